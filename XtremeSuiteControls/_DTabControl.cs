/*
 * Declares the tab control's dispatch interface, its event source interface and the .NET events
 * built over them. Members of _DTabControl are called late-bound by DispId, so each number must
 * match the control's. Items come back as TabControlItem, and helper objects come back as the
 * coclass interfaces. TabControl joins _DTabControl with _DTabControlEvents_Event. That
 * interface's ComEventInterface attribute names _DTabControlEvents_EventProvider as the type the
 * runtime builds to connect the delegates below to the control's connection point.
 */
namespace XtremeSuiteControls {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [Guid("B5C9E1A4-3F2D-4C8E-9A71-6D0E2F4B8C13")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DTabControl {
        /// <summary>
        /// The negative DispIds here and on Enabled and AboutBox are the standard OLE ones for
        /// those members. The window handle is carried as a 32-bit int.
        /// </summary>
        [DispId(-515)]
        [ComAliasName("stdole.OLE_HANDLE")]
        int hWnd { get; set; }
        
        [DispId(-514)]
        bool Enabled { get; set; }
        
        [DispId(8)]
        bool AllowReorder { get; set; }
        
        [DispId(11)]
        ImageManagerIcons Icons { [return: MarshalAs(UnmanagedType.Interface)] get; [param: MarshalAs(UnmanagedType.Interface)] set; }
        
        [DispId(20)]
        bool DrawFocusRect { get; set; }
        
        [DispId(37)]
        bool RightToLeft { get; set; }
        
        [DispId(2)]
        TabPaintManager PaintManager { [return: MarshalAs(UnmanagedType.Interface)] get; }
        
        [DispId(7)]
        int ItemCount { get; }
        
        [DispId(10)]
        TabControlItem Selected { [return: MarshalAs(UnmanagedType.Interface)] get; }
        
        [DispId(12)]
        ToolTipContext ToolTipContext { [return: MarshalAs(UnmanagedType.Interface)] get; }
        
        /// <summary>
        /// The four client values are floats, while GetClientRect below returns the client area as
        /// ints through out parameters.
        /// </summary>
        [DispId(16)]
        float ClientLeft { get; }
        
        [DispId(17)]
        float ClientTop { get; }
        
        [DispId(18)]
        float ClientWidth { get; }
        
        [DispId(19)]
        float ClientHeight { get; }
        
        /// <summary>
        /// Child is a window handle passed as a 32-bit int, like hWnd.
        /// </summary>
        [DispId(1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TabControlItem InsertItem(int Index, [MarshalAs(UnmanagedType.BStr)] string Caption, [ComAliasName("stdole.OLE_HANDLE")] int Child, int Image);
        
        [DispId(3)]
        void SetImageList([MarshalAs(UnmanagedType.IDispatch)] object ImageList);
        
        [DispId(4)]
        void RemoveItem(int Index);
        
        /// <summary>
        /// DispId 0 makes Item the default member.
        /// </summary>
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TabControlItem Item(int Index);
        
        [DispId(6)]
        void RemoveAll();
        
        [DispId(9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TabControlItem HitTest(int x, int y);
        
        [DispId(13)]
        void ShowNavigateButton(XTPTabNavigateButton Button, XTPTabNavigateButtonFlags Flags);
        
        [DispId(15)]
        void GetClientRect(out int Left, out int Top, out int Right, out int Bottom);
        
        [DispId(-552)]
        void AboutBox();
    }
    
    /// <summary>
    /// Same Guid as _DTabControl; the CoClass attribute makes new TabControl() create
    /// TabControlClass.
    /// </summary>
    [ComImport()]
    [Guid("B5C9E1A4-3F2D-4C8E-9A71-6D0E2F4B8C13")]
    [CoClass(typeof(TabControlClass))]
    public interface TabControl : _DTabControl, _DTabControlEvents_Event {
    }
    
    [ComImport()]
    [Guid("9D0D8FA7-C2DC-4C83-8840-879B3C33E6BD")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DTabControlEvents {
        [DispId(1)]
        void MouseMove(short Button, short Shift, int x, int y);
        
        /// <summary>
        /// Cancel is a by-reference VARIANT, so a handler's assignment to it changes the value the
        /// caller reads back.
        /// </summary>
        [DispId(2)]
        void NavigateButtonClick(int Id, ref object Cancel);
        
        [DispId(3)]
        void MouseUp(short Button, short Shift, int x, int y);
        
        [DispId(4)]
        void SelectedChanged([MarshalAs(UnmanagedType.Interface)] TabControlItem Item);
    }
    
    [ComVisible(false)]
    [ComEventInterface(typeof(_DTabControlEvents), typeof(_DTabControlEvents_EventProvider))]
    public interface _DTabControlEvents_Event {
        event _DTabControlEvents_MouseMoveEventHandler MouseMove;
        
        event _DTabControlEvents_NavigateButtonClickEventHandler NavigateButtonClick;
        
        event _DTabControlEvents_MouseUpEventHandler MouseUp;
        
        event _DTabControlEvents_SelectedChangedEventHandler SelectedChanged;
    }
    
    [ComVisible(false)]
    public delegate void _DTabControlEvents_MouseMoveEventHandler(short Button, short Shift, int x, int y);
    
    /// <summary>
    /// Keeps Cancel as ref object so that the handler's assignment reaches the caller.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DTabControlEvents_NavigateButtonClickEventHandler(int Id, ref object Cancel);
    
    [ComVisible(false)]
    public delegate void _DTabControlEvents_MouseUpEventHandler(short Button, short Shift, int x, int y);
    
    [ComVisible(false)]
    public delegate void _DTabControlEvents_SelectedChangedEventHandler(TabControlItem Item);
    
    internal sealed partial class _DTabControlEvents_EventProvider {
        // Unadvises every sink that is still connected; Dispose calls it.
        public void Finalize() {
            System.Threading.Monitor.Enter(this);
            try {
                // Does nothing when no connection point is held. The empty catch swallows any
                // exception from Unadvise or ReleaseComObject, and the fields after the failing
                // step keep their values.
                if (this.m_ConnectionPoint != null) {
                    foreach (_DTabControlEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers) {
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
                }
            }
            catch (Exception) {
            }
            finally {
                // Runs in finally, so the lock is freed even when the catch is reached.
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}
