/*
 * Declares the dispatch interface for one popup-control item. Managed code uses it to assign icons
 * by handle, center the icon and ask the item to recompute its height and width. Each call is
 * bound by DispId through IDispatch.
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
    ///   Interface IPopupControlItem.
    /// </summary>
    [Guid("569C30D0-E2D7-4AE7-ACCF-EC2209058C15")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    public interface IPopupControlItem
    {

        [DispId(9)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetIcon([ComAliasName("stdole.OLE_HANDLE")] Int32 Handle, XTPPopupItemIcon itemIcon);

        /// <summary>
        /// Handle is an OLE_HANDLE carried as a 32-bit integer, and TransparentColor is an
        /// OLE_COLOR carried as an unsigned 32-bit value; both pass unchanged to the component.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetIcons(
            [ComAliasName("stdole.OLE_HANDLE")] Int32 Handle, 
            [ComAliasName("stdole.OLE_COLOR")] UInt32 TransparentColor, 
            XTPPopupItemIcon itemIcon);

        [DispId(11)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CenterIcon();

        [DispId(12)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CalculateHeight();

        [DispId(13)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CalculateWidth();
    }
}

#pragma warning restore 1591
