/*
 * Declares the popup control's late-bound dispatch interface, its event source interface, and the
 * .NET event plumbing around them. Calls on _DPopupControl go through IDispatch using the DispIds
 * listed, so those numbers must match the control's. PopupControl joins the methods with
 * _DPopupControlEvents_Event. Subscribing to one of its events makes the runtime create
 * _DPopupControlEvents_EventProvider, and the control calls that provider's sinks back through
 * _DPopupControlEvents.
 */
namespace XtremeSuiteControls {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [Guid("0E4F7A2C-5B1D-4E93-8C6A-2D7F9B3E1A45")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DPopupControl {
        [DispId(10)]
        void SetSize(int cx, int cy);
        
        [DispId(11)]
        void Show();
        
        /// <summary>
        /// The two colors are VARIANTs and may be omitted. The returned item is typed as the
        /// PopupControlItem coclass interface.
        /// </summary>
        [DispId(12)]
        [return: MarshalAs(UnmanagedType.Interface)]
        PopupControlItem AddItem(int Left, int Top, int Right, int Bottom, [MarshalAs(UnmanagedType.BStr)] string Caption, [MarshalAs(UnmanagedType.Struct), In(), Optional()] object BackgroundColor, [MarshalAs(UnmanagedType.Struct), In(), Optional()] object BorderColor);
        
        [DispId(13)]
        void RemoveAllItems();
        
        [DispId(15)]
        void Close();
        
        [DispId(16)]
        void Hide();
        
        [DispId(19)]
        void RemoveItem(int Index);
        
        /// <summary>
        /// DispId 0 is the dispatch default member, so this is the call made when the control is
        /// indexed.
        /// </summary>
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        PopupControlItem Item(int Index);
        
        [DispId(-552)]
        void AboutBox();
    }
    
    /// <summary>
    /// Shares its Guid with _DPopupControl, so a cast to it asks for the same interface.
    /// </summary>
    [ComImport()]
    [Guid("0E4F7A2C-5B1D-4E93-8C6A-2D7F9B3E1A45")]
    [CoClass(typeof(PopupControlClass))]
    public interface PopupControl : _DPopupControl, _DPopupControlEvents_Event {
    }
    
    [ComImport()]
    [Guid("39101C08-7787-44CF-AD0F-59D3D2737E5E")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DPopupControlEvents {
        [DispId(1)]
        void ItemClick([MarshalAs(UnmanagedType.Interface)] PopupControlItem Item);
        
        [DispId(2)]
        void StateChanged();
    }
    
    [ComVisible(false)]
    [ComEventInterface(typeof(_DPopupControlEvents), typeof(_DPopupControlEvents_EventProvider))]
    public interface _DPopupControlEvents_Event {
        event _DPopupControlEvents_ItemClickEventHandler ItemClick;
        
        event _DPopupControlEvents_StateChangedEventHandler StateChanged;
    }
    
    [ComVisible(false)]
    public delegate void _DPopupControlEvents_ItemClickEventHandler(PopupControlItem Item);
    
    [ComVisible(false)]
    public delegate void _DPopupControlEvents_StateChangedEventHandler();
    
    internal sealed partial class _DPopupControlEvents_EventProvider {
        // Unadvises every sink that is still connected; Dispose calls it.
        public void Finalize() {
            System.Threading.Monitor.Enter(this);
            try {
                // A null connection point means no handler is connected or this method already
                // ran, so a second call does nothing.
                if (this.m_ConnectionPoint != null) {
                    foreach (_DPopupControlEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers) {
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    // Drops the runtime's reference to the connection point once every cookie has
                    // been handed back.
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
                }
            }
            catch (Exception) {
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}
