/*
 * Wraps one popup item, as returned by AddItem or Item, and forwards each call to the native
 * object. Icons are given as a handle held in an int together with an XTPPopupItemIcon, and
 * SetIcons also takes a transparent colour. CenterIcon, CalculateHeight and CalculateWidth take no
 * arguments.
 */
namespace XtremeSuiteControls {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [Guid("1AC5136A-B94D-4848-955C-1D0AFDD2862F")]
    [ClassInterface(ClassInterfaceType.None)]
    public class PopupControlItemClass : IPopupControlItem, PopupControlItem {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(9)]
        public virtual extern void SetIcon(
                        [ComAliasName("stdole.OLE_HANDLE")] int Handle, 
                        XTPPopupItemIcon itemIcon);
        
        /// <summary>
        /// TransparentColor is an OLE_COLOR held in an unsigned 32-bit int, so values above
        /// int.MaxValue pass without a sign problem.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(10)]
        public virtual extern void SetIcons(
                        [ComAliasName("stdole.OLE_HANDLE")] int Handle, 
                        [ComAliasName("stdole.OLE_COLOR")] uint TransparentColor, 
                        XTPPopupItemIcon itemIcon);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(11)]
        public virtual extern void CenterIcon();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        public virtual extern void CalculateHeight();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(13)]
        public virtual extern void CalculateWidth();
    }
}
