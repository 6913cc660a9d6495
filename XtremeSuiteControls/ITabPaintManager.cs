/*
 * Declares a dispatch interface to a tab paint manager that reports whether a color style is
 * supported and sets the icon size.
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
    ///   Interface ITabPaintManager.
    /// </summary>
    [Guid("0EC716DE-9CE6-4D40-B6C5-3B9425FBB55A")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    public interface ITabPaintManager
    {

        /// <summary>
        /// The answer comes from the component; no managed state is consulted.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsColorSupported(XTPTabColorStyle Color);

        /// <summary>
        /// cx and cy are passed unchanged as 32-bit integers for width and height.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetIconSize(Int32 cx, Int32 cy);
    }
}

#pragma warning restore 1591
