/*
 * Exposes a COM tab control whose tabs are TabControlItem interfaces. InsertItem adds a tab at an
 * index with a caption, a child window handle and an image number, and tabs are read back through
 * Item, Selected, HitTest and ItemCount. Images are supplied through SetImageList or the Icons
 * property, and drawing settings are reached through PaintManager and the boolean properties.
 * Every member, including the four events, is extern and handled by the native control.
 */
namespace XtremeSuiteControls {
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// FCanCreate and FControl mark the class in its type library as creatable and as a control.
    /// The double-null ComSourceInterfaces string lists one event source interface.
    /// </summary>
    [ComImport()]
    [Guid("62C624CE-DFD9-4DAA-B0F1-CFAC7D5F1820")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("XtremeSuiteControls._DTabControlEvents\0\0")]
    [DefaultMember("Item")]
    public class TabControlClass : _DTabControl, TabControl, _DTabControlEvents_Event {
        /// <summary>
        /// Child is an OLE_HANDLE carried as a 32-bit int, and the new tab comes back as an
        /// interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TabControlItem InsertItem(
                        int Index, 
                        [MarshalAs(UnmanagedType.BStr)] string Caption, 
                        [ComAliasName("stdole.OLE_HANDLE")] int Child, 
                        int Image);
        
        /// <summary>
        /// ImageList is marshalled as an IDispatch pointer, so the object passed must be reachable
        /// through IDispatch even though the managed type is just object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void SetImageList(
                        [MarshalAs(UnmanagedType.IDispatch)] object ImageList);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void RemoveItem(
                        int Index);
        
        /// <summary>
        /// DispId(0) makes Item the default member, matching DefaultMember("Item") on the class, so
        /// late-bound callers can index the control directly.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TabControlItem Item(
                        int Index);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern void RemoveAll();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TabControlItem HitTest(
                        int x, 
                        int y);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(13)]
        public virtual extern void ShowNavigateButton(
                        XTPTabNavigateButton Button, 
                        XTPTabNavigateButtonFlags Flags);
        
        /// <summary>
        /// The four edges come back through out parameters rather than a returned rectangle, so C#
        /// callers need four int variables.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(15)]
        public virtual extern void GetClientRect(
                        out int Left, 
                        out int Top, 
                        out int Right, 
                        out int Bottom);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-552)]
        public virtual extern void AboutBox();
        
        /// <summary>
        /// DispIds -515 and -514 on hWnd and Enabled are the standard OLE ids for a control's
        /// window handle and enabled state.
        /// </summary>
        [DispId(-515)]
        [ComAliasName("stdole.OLE_HANDLE")]
        public virtual extern int hWnd {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }
        
        [DispId(-514)]
        public virtual extern bool Enabled {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }
        
        [DispId(8)]
        public virtual extern bool AllowReorder {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// Icons is marshalled as an interface pointer in both directions, so the setter accepts
        /// any ImageManagerIcons object, such as an ImageManagerIconsClass instance.
        /// </summary>
        [DispId(11)]
        public virtual extern ImageManagerIcons Icons {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }
        
        [DispId(20)]
        public virtual extern bool DrawFocusRect {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }
        
        [DispId(37)]
        public virtual extern bool RightToLeft {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        /// This property, like ItemCount, Selected, ToolTipContext and the four Client properties,
        /// has only a getter, so managed code can read it but never assign it.
        /// </summary>
        [DispId(2)]
        public virtual extern TabPaintManager PaintManager {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(7)]
        public virtual extern int ItemCount {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        [DispId(10)]
        public virtual extern TabControlItem Selected {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(12)]
        public virtual extern ToolTipContext ToolTipContext {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// ClientLeft through ClientHeight are floats while GetClientRect gives ints, and no
        /// conversion between them is done here.
        /// </summary>
        [DispId(16)]
        public virtual extern float ClientLeft {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        [DispId(17)]
        public virtual extern float ClientTop {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        [DispId(18)]
        public virtual extern float ClientWidth {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        [DispId(19)]
        public virtual extern float ClientHeight {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Each event is tied to _DTabControlEvents through ComSourceInterfaces, so adding a
        /// handler connects it to the native control's event source.
        /// </summary>
        public virtual extern event _DTabControlEvents_MouseMoveEventHandler MouseMove;
        
        public virtual extern event _DTabControlEvents_NavigateButtonClickEventHandler NavigateButtonClick;
        
        public virtual extern event _DTabControlEvents_MouseUpEventHandler MouseUp;
        
        public virtual extern event _DTabControlEvents_SelectedChangedEventHandler SelectedChanged;
    }
}
