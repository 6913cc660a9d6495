/*
 * Declares a dispatch interface with a single call that sets a tab manager's margin as four edges.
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
    ///   Interface ITabManagerMargin.
    /// </summary>
    [Guid("1935891D-B4E9-45C7-AAF6-EF340E785590")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    public interface ITabManagerMargin
    {

        /// <summary>
        /// Each edge is marshaled as a 4-byte signed integer in left, top, right, bottom order, so
        /// swapping arguments sets the wrong edges without any error.
        /// </summary>
        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetRect([MarshalAs(UnmanagedType.I4)] Int32 Left, [MarshalAs(UnmanagedType.I4)] Int32 Top, [MarshalAs(UnmanagedType.I4)] Int32 Right, [MarshalAs(UnmanagedType.I4)] Int32 Bottom);
    }
}

#pragma warning restore 1591
