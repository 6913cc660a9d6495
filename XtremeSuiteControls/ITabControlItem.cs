/*
 * Declares a one-method dispatch interface for a tab-control item, used to move the item to
 * another position.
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
    ///   Interface ITabControlItem.
    /// </summary>
    [Guid("CCC528A8-9479-48D5-A14D-077A9FD5D276")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    public interface ITabControlItem
    {

        /// <summary>
        /// Index is marshaled explicitly as a 4-byte signed integer, and the call is dispatched by
        /// DispId 11.
        /// </summary>
        [DispId(11)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Move([MarshalAs(UnmanagedType.I4)] Int32 Index);
    }
}

#pragma warning restore 1591
