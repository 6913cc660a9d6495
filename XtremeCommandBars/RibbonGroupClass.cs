/*
 * Binds .NET code to a COM ribbon-group object. The Guid attribute carries the COM class id, and
 * no member has a body of its own, so the runtime routes each call to the underlying COM object by
 * the dispatch id shown on it. Add creates a control in the group, DeleteAt and DeleteAll remove
 * controls, and GetEnumerator lets foreach walk the group.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Collections;
    


    [ComImport, Guid("A771E32A-73F4-4849-A08C-8A64228AA2E3"), ClassInterface(ClassInterfaceType.None)]
    public class RibbonGroupClass : IRibbonGroup, RibbonGroup, IEnumerable {
        /// <summary>
        /// Dispatch id -4 is the standard COM new-enum slot. The custom marshaler wraps the
        /// returned IEnumVARIANT as an IEnumerator, and the restricted flag hides the member from
        /// scripting browsers.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern  IEnumerator GetEnumerator();
        /// <summary>
        /// Before and Temporary travel as VARIANTs and may be left out by callers. Caption is
        /// passed as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern  CommandBarControl Add([In] XTPControlType Type, [In] int Id, [In, MarshalAs(UnmanagedType.BStr)] string Caption, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Before, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Temporary);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        public virtual extern  void DeleteAll();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
        public virtual extern  void DeleteAt(int Index);
    }
}
