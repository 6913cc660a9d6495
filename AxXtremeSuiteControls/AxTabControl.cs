/*
 * Hosts the ActiveX tab control inside Windows Forms by deriving from AxHost and forwarding
 * properties and methods to the control's _DTabControl interface. AxHost calls AttachInterfaces to
 * store that interface in ocx, and CreateSink and DetachSink to connect and disconnect event
 * delivery. Every member that forwards to ocx throws InvalidActiveXStateException while ocx is
 * null, except Enabled, which falls back to AxHost's own value. Control events reach
 * AxTabControlEventMulticaster, which packs each call's arguments into an event-argument object
 * and passes it to an internal RaiseOn method; that method fires the matching public event with
 * the host as sender. NavigateButtonClick is the one event that passes a value back: after its
 * handlers run, their cancel value is copied into the control's by-reference argument.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Reflection;
using System.Security.Permissions;
using System.Runtime.InteropServices;
namespace AxXtremeSuiteControls
{
    /// <summary>
    ///
    /// This class contains the wrapper code for hosting Active X Controls in a 
    /// Windows Forms Project.
    /// </summary>
	[
		DefaultEvent("SelectedChanged"),
		DesignTimeVisible(true),
		System.Windows.Forms.AxHost.ClsidAttribute("{62c624ce-dfd9-4daa-b0f1-cfac7d5f1820}")
	]
	public class AxTabControl : AxHost
	{
		/// <summary>
		/// Raw instance of the underlying COCType
		/// </summary>
		private XtremeSuiteControls._DTabControl ocx = null;

		/// <summary>
		/// Multicaster receives events from the COCType
		/// </summary>
		private AxTabControlEventMulticaster eventMulticaster = null;

		/// <summary>
		/// Manages the extended event multicaster COM IConnectionPoint hookup
		/// </summary>
		private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;

		/// <summary>
		/// AxHost creates the ActiveX control from the class id string given here, which is the
		/// same value as the ClsidAttribute above.
		/// </summary>
		public AxTabControl() : base("62c624ce-dfd9-4daa-b0f1-cfac7d5f1820")
		{
			// Registers AboutBox as the delegate AxHost calls when an about box is requested, so
			// the request goes to ocx.AboutBox and throws if no control is attached.
			base.SetAboutBoxDelegate(new AxHost.AboutBoxDelegate(AboutBox));
		}

		/// <summary>
		/// <para>Window handle</para>
		/// </summary>
		[Browsable(false)] 
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(-515)]
		[ComAliasName("System.Int32")]
		public virtual int hWnd
		{
			get
			{
				// ocx stays null until AttachInterfaces succeeds, so use before the control exists
				// raises InvalidActiveXStateException naming the member and the access kind; the
				// guards below follow the same pattern.
				if(ocx == null)throw new AxHost.InvalidActiveXStateException("hWnd",AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.hWnd;
			}
			set
			{
				if(ocx == null)throw new AxHost.InvalidActiveXStateException("hWnd",AxHost.ActiveXInvokeKind.PropertySet);
				ocx.hWnd = value;
			}
		}

		/// <summary>
		/// Overrides Control.Enabled so the value reaches the ActiveX control as well as AxHost.
		/// </summary>
		[DispId(-514)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]  
		[Browsable(true)]
		public override bool Enabled 
		{
		
			get
			{
				// The control's value is read only when ocx exists and AxHost reports its
				// properties valid; otherwise AxHost's stored value is returned, so reading
				// Enabled never throws.
				if( ocx != null && base.PropsValid() )
					return ocx.Enabled;
				return base.Enabled;
			}
		
			set
			{
				// The base value is set first and always, so it is kept even when no control is
				// attached; the control receives it only when ocx exists.
				base.Enabled = value;
				if(ocx != null) 
					ocx.Enabled = value;
			}
		
		}

		/// <summary>
		/// <para>AllowReorder</para>
		/// </summary>

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(8)]
		public virtual bool AllowReorder
		{
			get
			{
				if(ocx == null)throw new AxHost.InvalidActiveXStateException("AllowReorder",AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.AllowReorder;
			}
			set
			{
				if(ocx == null)throw new AxHost.InvalidActiveXStateException("AllowReorder",AxHost.ActiveXInvokeKind.PropertySet);
				ocx.AllowReorder = value;
			}
		}

		/// <summary>
		/// <para>Icons</para>
		/// </summary>

		[DispId(11)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)] 
		[Browsable(false)]
		public virtual XtremeSuiteControls.ImageManagerIcons Icons
		{
			get
			{
				if(ocx == null)throw new AxHost.InvalidActiveXStateException("Icons",AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Icons;
			}
			set
			{
				if(ocx == null)throw new AxHost.InvalidActiveXStateException("Icons",AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Icons = value;
			}
		}

		/// <summary>
		/// <para>DrawFocusRect</para>
		/// </summary>

		[DispId(20)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool DrawFocusRect
		{
			get
			{
				if(ocx == null)throw new AxHost.InvalidActiveXStateException("DrawFocusRect",AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.DrawFocusRect;
			}
			set
			{
				if(ocx == null)throw new AxHost.InvalidActiveXStateException("DrawFocusRect",AxHost.ActiveXInvokeKind.PropertySet);
				ocx.DrawFocusRect = value;
			}
		}

		/// <summary>
		/// <para>CtlRightToLeft</para>
		/// </summary>

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(37)]
		public virtual bool CtlRightToLeft
		{
			get
			{
				if(ocx == null)throw new AxHost.InvalidActiveXStateException("CtlRightToLeft",AxHost.ActiveXInvokeKind.PropertyGet);
				// Maps to the control's bool RightToLeft; Control already has an inherited
				// RightToLeft of enum type, which is why this wrapper carries a different name.
				return ocx.RightToLeft;
			}
			set
			{
				if(ocx == null)throw new AxHost.InvalidActiveXStateException("CtlRightToLeft",AxHost.ActiveXInvokeKind.PropertySet);
				ocx.RightToLeft = value;
			}
		}

		/// <summary>
		/// <para>Gets the Paint Manager.</para>
		/// </summary>

		[Browsable(false)] 
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(2)]
		public virtual XtremeSuiteControls.TabPaintManager PaintManager
		{
			// Read-only here: the wrapper has no setter for PaintManager.
			get
			{
				if(ocx == null)throw new AxHost.InvalidActiveXStateException("PaintManager",AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.PaintManager;
			}
		}

		/// <summary>
		/// <para>Returns the number of items in the TabControl.</para>
		/// </summary>

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(7)]
		public virtual int ItemCount
		{
			get
			{
				if(ocx == null)throw new AxHost.InvalidActiveXStateException("ItemCount",AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ItemCount;
			}
		}

		/// <summary>
		/// <para>Returns the selected item.</para>
		/// </summary>
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), 
		Browsable(false),
		DispId(10)]
		public virtual XtremeSuiteControls.TabControlItem Selected
		{
			get
			{
				if(ocx == null)throw new AxHost.InvalidActiveXStateException("Selected",AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Selected;
			}
		}

		/// <summary>
		/// <para>Returns the TabControl ToolTip context.</para>
		/// </summary>
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), 
		DispId(12),
		Browsable(false)]
		public virtual XtremeSuiteControls.ToolTipContext ToolTipContext
		{
			get
			{
				if(ocx == null)throw new AxHost.InvalidActiveXStateException("ToolTipContext",AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ToolTipContext;
			}
		}

		/// <summary>
		/// <para>ClientLeft</para>
		/// </summary>

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(16)]
		public virtual float ClientLeft
		{
			get
			{
				if(ocx == null)throw new AxHost.InvalidActiveXStateException("ClientLeft",AxHost.ActiveXInvokeKind.PropertyGet);
				// ClientLeft, ClientTop, ClientWidth and ClientHeight are read one at a time as
				// floats; GetClientRect below returns four int values in a single call instead.
				return ocx.ClientLeft;
			}
		}

		/// <summary>
		/// <para>ClientTop</para>
		/// </summary>

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(17)]
		public virtual float ClientTop
		{
			get
			{
				if(ocx == null)throw new AxHost.InvalidActiveXStateException("ClientTop",AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ClientTop;
			}
		}

		/// <summary>
		/// <para>ClientWidth</para>
		/// </summary>

		[DispId(18)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual float ClientWidth
		{
			get
			{
				if(ocx == null)throw new AxHost.InvalidActiveXStateException("ClientWidth",AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ClientWidth;
			}
		}

		/// <summary>
		/// <para>ClientHeight</para>
		/// </summary>

		[DispId(19)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual float ClientHeight
		{
			get
			{
				if(ocx == null)throw new AxHost.InvalidActiveXStateException("ClientHeight",AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ClientHeight;
			}
		}

		/// <summary>
		/// Adds an event handler for MouseMove
		/// </summary>
		public event _DTabControlEvents_MouseMoveEventHandler MouseMoveEvent;

		/// <summary>
		/// Adds an event handler for NavigateButtonClick
		/// </summary>
		public event _DTabControlEvents_NavigateButtonClickEventHandler NavigateButtonClick;

		/// <summary>
		/// Adds an event handler for MouseUp
		/// </summary>
		public event _DTabControlEvents_MouseUpEventHandler MouseUpEvent;

		/// <summary>
		/// Adds an event handler for SelectedChanged
		/// </summary>
		public event _DTabControlEvents_SelectedChangedEventHandler SelectedChanged;

		public virtual void AboutBox()
		{
			if(ocx == null)throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
			ocx.AboutBox();
		}

		/// <summary>
		/// All four values come back through out parameters from one call to the control.
		/// </summary>
		public virtual void GetClientRect(out int left, out int top, out int right, out int bottom)
		{
			if(ocx == null)throw new AxHost.InvalidActiveXStateException("GetClientRect", AxHost.ActiveXInvokeKind.MethodInvoke);
			ocx.GetClientRect(out left, out top, out right, out bottom);
		}

		public virtual void ShowNavigateButton(XtremeSuiteControls.XTPTabNavigateButton button, XtremeSuiteControls.XTPTabNavigateButtonFlags flags)
		{
			if(ocx == null)throw new AxHost.InvalidActiveXStateException("ShowNavigateButton", AxHost.ActiveXInvokeKind.MethodInvoke);
			ocx.ShowNavigateButton(button, flags);
		}

		/// <summary>
		/// x and y are passed to the control unchanged; the returned item is whatever the control
		/// reports at that point.
		/// </summary>
		public virtual XtremeSuiteControls.TabControlItem HitTest(int x, int y)
		{ 
			if(ocx == null)throw new AxHost.InvalidActiveXStateException("HitTest", AxHost.ActiveXInvokeKind.MethodInvoke);
			return ocx.HitTest(x, y);
		}

		public virtual void RemoveAll()
		{
			if(ocx == null)throw new AxHost.InvalidActiveXStateException("RemoveAll", AxHost.ActiveXInvokeKind.MethodInvoke);
			ocx.RemoveAll();
		}

		/// <summary>
		/// A method rather than an indexer; index goes to the control unchanged, so its range and
		/// base are the control's.
		/// </summary>
		public virtual XtremeSuiteControls.TabControlItem Item(int index)
		{ 
			if(ocx == null)throw new AxHost.InvalidActiveXStateException("Item", AxHost.ActiveXInvokeKind.MethodInvoke);
			return ocx.Item(index);
		}

		public virtual void RemoveItem(int index)
		{
			if(ocx == null)throw new AxHost.InvalidActiveXStateException("RemoveItem", AxHost.ActiveXInvokeKind.MethodInvoke);
			ocx.RemoveItem(index);
		}

		public virtual void SetImageList(object imageList)
		{
			if(ocx == null)throw new AxHost.InvalidActiveXStateException("SetImageList", AxHost.ActiveXInvokeKind.MethodInvoke);
			ocx.SetImageList(imageList);
		}

		/// <summary>
		/// index, caption, child and image are passed unchanged, and the item the control creates
		/// is returned.
		/// </summary>
		public virtual XtremeSuiteControls.TabControlItem InsertItem(int index, string caption, int child, int image)
		{ 
			if(ocx == null)throw new AxHost.InvalidActiveXStateException("InsertItem", AxHost.ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertItem(index, caption, child, image);
		}

		/// <summary>
		/// Creates the multicaster first because the connection point needs it as the sink; the
		/// cookie is kept so DetachSink can disconnect later. Any exception is caught and dropped,
		/// so if the hookup fails, none of the four events reach the public event fields.
		/// </summary>
		protected override void CreateSink()
		{
			// ocx is passed to the connection point here, so this relies on AttachInterfaces
			// having set it.
			try {
				//Create the Event Binder for COCType Events
				eventMulticaster = new AxTabControlEventMulticaster(this);

				// Wire up the basic event connection point for the activeX control
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(XtremeSuiteControls._DTabControlEvents));
			}
			catch(Exception) {
			}
		}

		protected override void DetachSink()
		{
			try {
				// Ends the connection made in CreateSink so the control stops calling the
				// multicaster; if no connection exists, the exception from this call is caught and
				// ignored.
				cookie.Disconnect();
			}
			catch(Exception) {
			}
		}

		protected override void AttachInterfaces()
		{
			try { 
				// GetOcx returns the created control's object, which is cast to _DTabControl; if
				// this fails, ocx stays null and the guarded members throw.
				ocx = (XtremeSuiteControls._DTabControl) GetOcx();
			}
			catch(Exception) {
			}
		}

		/// <summary>
		/// The event field is null when no handler is attached, hence the check; sender is the host
		/// passed in by the multicaster, not the COM object.
		/// </summary>
		internal void RaiseOnMouseMoveEvent(object sender, _DTabControlEvents_MouseMoveEvent e)
		{
			if(MouseMoveEvent != null)
				MouseMoveEvent(sender, e);
		}

		internal void RaiseOnNavigateButtonClick(object sender, _DTabControlEvents_NavigateButtonClickEvent e)
		{
			if(NavigateButtonClick != null)
				NavigateButtonClick(sender, e);
		}

		internal void RaiseOnMouseUpEvent(object sender, _DTabControlEvents_MouseUpEvent e)
		{
			if(MouseUpEvent != null)
				MouseUpEvent(sender, e);
		}

		internal void RaiseOnSelectedChanged(object sender, _DTabControlEvents_SelectedChangedEvent e)
		{
			if(SelectedChanged != null)
				SelectedChanged(sender, e);
		}

	}
}
namespace AxXtremeSuiteControls
{
	/// <summary>
	///This class offers a convenient wrapper for an event delegate, so that 
	///the COM Control and the parent form do not have to know how the wrapper
	///class was created.
	/// </summary>

	public class _DTabControlEvents_MouseMoveEvent 
	{
	
		/// <summary>
		/// button and shift keep the short values the control sent, and x and y the int values, all
		/// copied unchanged by the multicaster.
		/// </summary>
		public short button;
	
		public short shift;
	
		public int x;
	
		public int y;
	
		public _DTabControlEvents_MouseMoveEvent(short button, short shift, int x, int y)
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	
	public class _DTabControlEvents_NavigateButtonClickEvent 	{
	
		public int id;
	
		/// <summary>
		/// Handlers may assign a new value to cancel; the multicaster copies it back into the
		/// control's by-reference argument once every handler has returned.
		/// </summary>
		public object cancel;
	
		public _DTabControlEvents_NavigateButtonClickEvent(int id, object cancel)
		{
			this.id = id;
			this.cancel = cancel;
		}
	}

	
	public class _DTabControlEvents_MouseUpEvent 
	{
	
		public short button;
	
		public short shift;
	
		public int x;
	
		public int y;
	
		public _DTabControlEvents_MouseUpEvent(short button, short shift, int x, int y)
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}

	
	public class _DTabControlEvents_SelectedChangedEvent 
	{
	
		/// <summary>
		/// The item the control reports in SelectedChanged, passed through as is.
		/// </summary>
		public XtremeSuiteControls.TabControlItem item;
	
		public _DTabControlEvents_SelectedChangedEvent(XtremeSuiteControls.TabControlItem item)
		{
			this.item = item;
		}
	}

	
}
namespace AxXtremeSuiteControls
{
	/// <summary>
	/// This class is used for receiving Events from an ActiveX control and rerouting them
	/// to the parent control.
	/// </summary>
	public class AxTabControlEventMulticaster :
		XtremeSuiteControls._DTabControlEvents
	{
		/// <summary>
		/// The host whose RaiseOn methods receive every event; it is set once in the constructor.
		/// </summary>
		private AxTabControl parent;

		public AxTabControlEventMulticaster(AxTabControl parent)
		{
			this.parent = parent;
		}

		/// <summary>
		/// Occurs when the user moves the mouse.
		/// </summary>
		public virtual void MouseMove(short button, short shift, int x, int y)
		{
			// Wraps the four values so handlers receive one object, then raises the event with
			// parent as sender.
			_DTabControlEvents_MouseMoveEvent e = new _DTabControlEvents_MouseMoveEvent(button, shift, x, y);
			parent.RaiseOnMouseMoveEvent(parent, e);

		
		}

		/// <summary>Occurs when the user presses the Navigation buttons.</summary>
		public virtual void NavigateButtonClick(int id, ref object cancel)
		{
			// cancel arrives by reference from the control and is wrapped in the event object so
			// handlers can read or replace it.
			_DTabControlEvents_NavigateButtonClickEvent e = new _DTabControlEvents_NavigateButtonClickEvent(id, cancel);
			parent.RaiseOnNavigateButtonClick(parent, e);
			// Writes the handlers' choice back into the by-reference argument; without this step
			// the control would still see the value it sent.
			cancel = e.cancel;
		}

		/// <summary>Occurs when the user releases a mouse button.</summary>
		public virtual void MouseUp(short button, short shift, int x, int y)
		{
			// Same wrapping as MouseMove, but routed to the MouseUpEvent event.
			_DTabControlEvents_MouseUpEvent e = new _DTabControlEvents_MouseUpEvent(button, shift, x, y);
			parent.RaiseOnMouseUpEvent(parent, e);

		
		}

		/// <summary>Occurs after the selected <see cref="XtremeSuiteControls.TabControlItem" /> has been changed</summary>
		public virtual void SelectedChanged(XtremeSuiteControls.TabControlItem item)
		{
			// The control's item is wrapped and raised with parent as sender.
			_DTabControlEvents_SelectedChangedEvent e = new _DTabControlEvents_SelectedChangedEvent(item);
			parent.RaiseOnSelectedChanged(parent, e);

		
		}

  }
}
