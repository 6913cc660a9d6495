/*
 * Exposes a COM control that shows a popup built from positioned items. SetSize gives it a size,
 * AddItem places each captioned item by a Left, Top, Right, Bottom rectangle, and Show, Hide and
 * Close drive its display. Items come back as PopupControlItem interfaces from AddItem, or from
 * Item by index, and RemoveItem and RemoveAllItems take them away. Every member and event is
 * extern, so each call and each subscription goes straight to the native control.
 */
namespace XtremeSuiteControls {
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The ComSourceInterfaces string names the single event source interface and ends in a double
    /// null, as that attribute's list format requires. DefaultMember("Item") matches the DispId(0)
    /// on Item.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [Guid("D66076B9-B41E-4311-AF78-41DE20A0B075")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("XtremeSuiteControls._DPopupControlEvents\0\0")]
    [DefaultMember("Item")]
    public class PopupControlClass : _DPopupControl, PopupControl, _DPopupControlEvents_Event {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(10)]
        public virtual extern void SetSize(int cx, int cy);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(11)]
        public virtual extern void Show();
        
        /// <summary>
        /// BackgroundColor and BorderColor are Optional VARIANT parameters, so a caller may leave
        /// them out, and no colour check is done on the managed side.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern PopupControlItem AddItem(
                        int Left, 
                        int Top, 
                        int Right, 
                        int Bottom, 
                        [MarshalAs(UnmanagedType.BStr)] string Caption, 
                        [MarshalAs(UnmanagedType.Struct), In(), Optional()] object BackgroundColor, 
                        [MarshalAs(UnmanagedType.Struct), In(), Optional()] object BorderColor);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(13)]
        public virtual extern void RemoveAllItems();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(15)]
        public virtual extern void Close();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(16)]
        public virtual extern void Hide();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(19)]
        public virtual extern void RemoveItem(
                        int Index);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern PopupControlItem Item(
                        int Index);
        
        /// <summary>
        /// DispId -552 is the standard OLE id for an about box.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-552)]
        public virtual extern void AboutBox();
        
        public virtual extern event _DPopupControlEvents_ItemClickEventHandler ItemClick;
        
        public virtual extern event _DPopupControlEvents_StateChangedEventHandler StateChanged;
    }
}
