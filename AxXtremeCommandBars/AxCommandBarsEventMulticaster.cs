/*
 * Forwards each callback of the XtremeCommandBars._DCommandBarsEvents interface to the
 * AxCommandBars instance given at construction, so .NET handlers subscribed there receive it. Each
 * method packs its arguments into a new argument object, or a plain System.EventArgs when there
 * are none. It passes that object to the matching RaiseOn method, with the parent as sender. For
 * arguments passed by ref, the method copies the argument object's fields back into the ref
 * parameters after raising. That copy-back is how handlers hand a changed key code or rectangle
 * back to the caller.
 */
using System;
using Microsoft.Win32;
using System.Drawing.Design;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
    public class AxCommandBarsEventMulticaster:
        XtremeCommandBars._DCommandBarsEvents
    {
        /// <summary>
        /// The wrapper whose RaiseOn methods receive every event. It is set only by the constructor
        /// and never checked for null, so a null parent makes each callback throw
        /// NullReferenceException.
        /// </summary>
        private AxCommandBars parent;
        public AxCommandBarsEventMulticaster(AxCommandBars parent)
        {
            this.parent = parent;
        }

        public virtual void CustomizationDeleteToolBar(XtremeCommandBars.CommandBar toolBar)
        {
            _DCommandBarsEvents_CustomizationDeleteToolBarEvent e = new _DCommandBarsEvents_CustomizationDeleteToolBarEvent(toolBar);
            parent.RaiseOnCustomizationDeleteToolBar(parent, e);
        }

        public virtual void CustomizationAddToolBar(XtremeCommandBars.CommandBar toolBar)
        {
            _DCommandBarsEvents_CustomizationAddToolBarEvent e = new _DCommandBarsEvents_CustomizationAddToolBarEvent(toolBar);
            parent.RaiseOnCustomizationAddToolBar(parent, e);
        }

        public virtual void CustomizationResetToolBar(XtremeCommandBars.CommandBar toolBar)
        {
            _DCommandBarsEvents_CustomizationResetToolBarEvent e = new _DCommandBarsEvents_CustomizationResetToolBarEvent(toolBar);
            parent.RaiseOnCustomizationResetToolBar(parent, e);
        }

        public virtual void TrackingModeChanged(XtremeCommandBars.CommandBar commandBar, bool mode)
        {
            _DCommandBarsEvents_TrackingModeChangedEvent e = new _DCommandBarsEvents_TrackingModeChangedEvent(commandBar, mode);
            parent.RaiseOnTrackingModeChanged(parent, e);
        }

        public virtual void ToolBarContextMenu(XtremeCommandBars.CommandBar toolBar, XtremeCommandBars.CommandBar contextMenu)
        {
            _DCommandBarsEvents_ToolBarContextMenuEvent e = new _DCommandBarsEvents_ToolBarContextMenuEvent(toolBar, contextMenu);
            parent.RaiseOnToolBarContextMenu(parent, e);
        }

        /// <summary>
        /// keyCode is ref and shift is not. A handler may change e.keyCode and the change reaches
        /// the caller, while a change to e.shift is dropped.
        /// </summary>
        public virtual void CommandBarKeyDown(XtremeCommandBars.CommandBar commandBar, ref int keyCode, short shift)
        {
            _DCommandBarsEvents_CommandBarKeyDownEvent e = new _DCommandBarsEvents_CommandBarKeyDownEvent(commandBar, keyCode, shift);
            parent.RaiseOnCommandBarKeyDown(parent, e);
            // Read only after all handlers have run, so the value left by the last handler that
            // set it wins. For example, 65 comes in, one handler sets e.keyCode to 0, and the
            // caller sees 0.
            keyCode = e.keyCode;
        }

        public virtual void CustomizationDone()
        {
            // The interface method has no parameters, so a fresh System.EventArgs is sent instead
            // of a custom argument object.
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnCustomizationDone(parent, e);
        }

        public virtual void ControlRButtonUp(XtremeCommandBars.CommandBarControl control)
        {
            _DCommandBarsEvents_ControlRButtonUpEvent e = new _DCommandBarsEvents_ControlRButtonUpEvent(control);
            parent.RaiseOnControlRButtonUp(parent, e);
        }

        public virtual void ToolBarVisibleChanged(XtremeCommandBars.CommandBar toolBar)
        {
            _DCommandBarsEvents_ToolBarVisibleChangedEvent e = new _DCommandBarsEvents_ToolBarVisibleChangedEvent(toolBar);
            parent.RaiseOnToolBarVisibleChanged(parent, e);
        }

        public virtual void Customization(XtremeCommandBars.CustomizeOptions options)
        {
            _DCommandBarsEvents_CustomizationEvent e = new _DCommandBarsEvents_CustomizationEvent(options);
            parent.RaiseOnCustomization(parent, e);
        }

        /// <summary>
        /// All four edges are ref. The same copy-in, raise, copy-back sequence as CommandBarKeyDown
        /// lets handlers move any edge, and edges no handler touches come back unchanged.
        /// </summary>
        public virtual void RepositionAlignedControls(ref int left, ref int top, ref int right, ref int bottom)
        {
            _DCommandBarsEvents_RepositionAlignedControlsEvent e = new _DCommandBarsEvents_RepositionAlignedControlsEvent(left, top, right, bottom);
            parent.RaiseOnRepositionAlignedControls(parent, e);
            left = e.left;
            top = e.top;
            right = e.right;
            bottom = e.bottom;
        }

        public virtual void SpecialColorChanged()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnSpecialColorChanged(parent, e);
        }

        /// <summary>
        /// Unlike RepositionAlignedControls, the edges arrive by value and nothing is read back, so
        /// handler edits to e's fields never reach the caller.
        /// </summary>
        public virtual void ResizeClient(int left, int top, int right, int bottom)
        {
            _DCommandBarsEvents_ResizeClientEvent e = new _DCommandBarsEvents_ResizeClientEvent(left, top, right, bottom);
            parent.RaiseOnResizeClient(parent, e);
        }

        public virtual void InitCommandsPopup(XtremeCommandBars.CommandBar commandBar)
        {
            _DCommandBarsEvents_InitCommandsPopupEvent e = new _DCommandBarsEvents_InitCommandsPopupEvent(commandBar);
            parent.RaiseOnInitCommandsPopup(parent, e);
        }

        public virtual void ControlSelected(XtremeCommandBars.CommandBarControl control)
        {
            _DCommandBarsEvents_ControlSelectedEvent e = new _DCommandBarsEvents_ControlSelectedEvent(control);
            parent.RaiseOnControlSelected(parent, e);
        }

        /// <summary>
        /// Same copy-back as RepositionAlignedControls. If no handler is subscribed, the four
        /// values return exactly as they came in.
        /// </summary>
        public virtual void GetClientBordersWidth(ref int left, ref int top, ref int right, ref int bottom)
        {
            _DCommandBarsEvents_GetClientBordersWidthEvent e = new _DCommandBarsEvents_GetClientBordersWidthEvent(left, top, right, bottom);
            parent.RaiseOnGetClientBordersWidth(parent, e);
            left = e.left;
            top = e.top;
            right = e.right;
            bottom = e.bottom;
        }

        public virtual void Resize()
        {
            System.EventArgs e = new System.EventArgs();
            // Goes to RaiseOnResizeEvent, and Update below goes to RaiseOnUpdateEvent, so a search
            // for a plain RaiseOnResize or RaiseOnUpdate finds nothing.
            parent.RaiseOnResizeEvent(parent, e);
        }

        public virtual void Update(XtremeCommandBars.CommandBarControl control)
        {
            _DCommandBarsEvents_UpdateEvent e = new _DCommandBarsEvents_UpdateEvent(control);
            parent.RaiseOnUpdateEvent(parent, e);
        }

        public virtual void Execute(XtremeCommandBars.CommandBarControl control)
        {
            _DCommandBarsEvents_ExecuteEvent e = new _DCommandBarsEvents_ExecuteEvent(control);
            parent.RaiseOnExecute(parent, e);
        }
    }
}
