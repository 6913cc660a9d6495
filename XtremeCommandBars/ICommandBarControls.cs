/*
 * Declares the late-bound COM contract for a collection of controls. It can enumerate the
 * controls, add one of a given XTPControlType with an id and caption, find one, delete all, and
 * recreate the original set. Every call goes through IDispatch::Invoke by DispId.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("D87BCC77-27BF-4CB1-9ABF-1788D9835223"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ICommandBarControls
    {
        /// <summary>
        /// DispId -4 is the standard DISPID_NEWENUM. The custom marshaler turns the component's
        /// IEnumVARIANT into a .NET IEnumerator so foreach works on the collection. FRestricted
        /// hides the member from type-library browsers.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
        /// <summary>
        /// Only Type, Id and Caption are required. Before and Temporary are VARIANTs that may be
        /// omitted.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
        CommandBarControl Add([In] XTPControlType Type, [In] int Id, [MarshalAs(UnmanagedType.BStr), In] string Caption, [MarshalAs(UnmanagedType.Struct), In, Optional] object Before, [Optional, MarshalAs(UnmanagedType.Struct), In] object Temporary);
        /// <summary>
        /// Id is the only required argument. Type, Visible and Recursive are optional VARIANTs, so
        /// a caller can search by id alone.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)][return: MarshalAs(UnmanagedType.Interface)]
        CommandBarControl Find([In, MarshalAs(UnmanagedType.Struct), Optional] object Type, [In] int Id, [In, MarshalAs(UnmanagedType.Struct), Optional] object Visible, [MarshalAs(UnmanagedType.Struct), In, Optional] object Recursive);
        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DeleteAll();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
        void CreateOriginalControls();
    }
}
