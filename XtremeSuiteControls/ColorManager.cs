/*
 * Declares the managed view of a COM color-manager component. ColorManagerClass is a creatable COM
 * class identified by its Guid, and IColorManager is the dispatch interface it exposes. Both
 * declare the same two members under the same DispIds, so a call through either one reaches the
 * component's SetColor or GetCurrentSystemTheme by dispatch ID.
 */
#pragma warning disable 1591

namespace XtremeSuiteControls
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security;
    using stdole;

    /// <summary>
    ///   Wrapper class for COM component "ColorManager".
    /// </summary>
    [Guid("E232C4DB-8C00-4F05-AF87-9F05BCB55475")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class ColorManagerClass : IColorManager, ColorManager
    {

        /// <summary>
        /// There is no managed body, so the runtime forwards the call to the COM object. Color is
        /// an OLE_COLOR carried as an unsigned 32-bit value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        public virtual extern void SetColor(XTPColorManagerColor Index, [ComAliasName("stdole.OLE_COLOR")] UInt32 Color);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern XTPCurrentSystemTheme GetCurrentSystemTheme();
    }


    /// <summary>
    ///   Interface IColorManager.
    /// </summary>
    [Guid("63C40CBE-DE43-4B56-BCEB-E14B825CF245")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    public interface IColorManager
    {

        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetColor(XTPColorManagerColor Index, [ComAliasName("stdole.OLE_COLOR")] UInt32 Color);

        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        XTPCurrentSystemTheme GetCurrentSystemTheme();
    }
}

#pragma warning restore 1591
