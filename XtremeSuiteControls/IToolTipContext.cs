/*
 * Declares the dispatch interface of a tooltip context. It toggles title-and-description display
 * with a title icon, asks whether balloon style is available and sets margins.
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
    ///   Interface IToolTipContext.
    /// </summary>
    [Guid("ABBB9842-AE6D-46A8-BC77-CEE7D5CE9ED7")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    public interface IToolTipContext
    {

        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ShowTitleAndDescription(bool ShowTitleAndDescription, XTPToolTipIcon IconTitle);

        /// <summary>
        /// Returns the component's answer as a bool; nothing is cached on the managed side.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsBalloonStyleSupported();

        /// <summary>
        /// The margins are four 4-byte integers in left, top, right, bottom order, the same layout
        /// as ITabManagerMargin.SetRect.
        /// </summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetMargin([MarshalAs(UnmanagedType.I4)] Int32 Left, [MarshalAs(UnmanagedType.I4)] Int32 Top, [MarshalAs(UnmanagedType.I4)] Int32 Right, [MarshalAs(UnmanagedType.I4)] Int32 Bottom);
    }
}
