/*
 * Wraps a COM command-bars control in a Windows Forms control, so forms can host it and .NET code
 * can use it like any other control. The inherited AxHost base creates the control and calls
 * AttachInterfaces, which keeps the control's dispatch interface in the ocx field. Every property
 * and method first checks ocx and throws InvalidActiveXStateException while it is null; otherwise
 * it forwards the call to the control. Events flow the other way: CreateSink connects a sink
 * object to the control's event interface, and the internal RaiseOn methods pass each notification
 * to whatever handlers are subscribed to the matching public event. Overloads with fewer arguments
 * either fill the omitted optional parameters with Missing.Value and call through reflection, or
 * pass fixed false values.
 */
namespace AxXtremeCommandBars {
    
    
    /// <summary>
    /// The class-level attributes tell the designer that the control can be placed on forms, that
    /// the indexer (which C# exposes as "Item") is its default property, and that Execute is its
    /// default event. The ClsidAttribute holds the same class id string that the constructor passes
    /// to AxHost, which uses it to create the control. IEnumerable is implemented by GetEnumerator,
    /// so foreach over this control walks the collection the control itself reports.
    /// </summary>
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.ComponentModel.DefaultPropertyAttribute("Item")]
    [System.Windows.Forms.AxHost.ClsidAttribute("{77a84002-25cf-4e2b-830e-7fe667095410}")]
    [System.ComponentModel.DefaultEventAttribute("Execute")]
    public class AxCommandBars : System.Windows.Forms.AxHost, System.Collections.IEnumerable {
        
        /// <summary>
        /// Holds the control's dispatch interface once AttachInterfaces has cast it. It stays null
        /// until then, and also stays null if that cast fails, in which case every forwarding
        /// member throws InvalidActiveXStateException.
        /// </summary>
        private XtremeCommandBars._DCommandBars ocx;
        
        /// <summary>
        /// Sink object built in CreateSink with a reference back to this host. It is registered for
        /// the control's _DCommandBarsEvents interface, so control events reach it.
        /// </summary>
        private AxCommandBarsEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Connection made in CreateSink and released in DetachSink. If CreateSink failed, this
        /// stays null.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// Each backing delegate below is named after its public event plus the suffix "Event". It
        /// is null while nothing is subscribed, and each RaiseOn method checks for that.
        /// </summary>
        private _DCommandBarsEvents_CustomizationDeleteToolBarEventHandler CustomizationDeleteToolBarEvent;

        private _DCommandBarsEvents_CustomizationAddToolBarEventHandler CustomizationAddToolBarEvent;

        private _DCommandBarsEvents_CustomizationResetToolBarEventHandler CustomizationResetToolBarEvent;

        private _DCommandBarsEvents_TrackingModeChangedEventHandler TrackingModeChangedEvent;

        private _DCommandBarsEvents_ToolBarContextMenuEventHandler ToolBarContextMenuEvent;

        private _DCommandBarsEvents_CommandBarKeyDownEventHandler CommandBarKeyDownEvent;

        /// <summary>
        /// CustomizationDone, SpecialColorChanged and ResizeEvent carry no data of their own, so
        /// they use plain System.EventHandler instead of a dedicated handler type.
        /// </summary>
        private System.EventHandler CustomizationDoneEvent;

        private _DCommandBarsEvents_ControlRButtonUpEventHandler ControlRButtonUpEvent;

        private _DCommandBarsEvents_ToolBarVisibleChangedEventHandler ToolBarVisibleChangedEvent;

        private _DCommandBarsEvents_CustomizationEventHandler CustomizationEvent;

        private _DCommandBarsEvents_RepositionAlignedControlsEventHandler RepositionAlignedControlsEvent;

        private System.EventHandler SpecialColorChangedEvent;

        private _DCommandBarsEvents_ResizeClientEventHandler ResizeClientEvent;

        private _DCommandBarsEvents_InitCommandsPopupEventHandler InitCommandsPopupEvent;

        private _DCommandBarsEvents_ControlSelectedEventHandler ControlSelectedEvent;

        private _DCommandBarsEvents_GetClientBordersWidthEventHandler GetClientBordersWidthEvent;

        /// <summary>
        /// Gets a doubled suffix because the public event it backs is itself called ResizeEvent.
        /// </summary>
        private System.EventHandler ResizeEventEvent;

        private _DCommandBarsEvents_UpdateEventHandler UpdateEventEvent;

        private _DCommandBarsEvents_ExecuteEventHandler ExecuteEvent;
        
        /// <summary>
        /// Passes the same class id as the ClsidAttribute, which AxHost uses to create the control.
        /// The control does not exist yet when this constructor returns, so ocx is still null.
        /// </summary>
        public AxCommandBars() : 
                base("77a84002-25cf-4e2b-830e-7fe667095410") {
            // Registers AboutBox as the handler AxHost uses for its About box command. That method
            // forwards to the control and throws InvalidActiveXStateException until the control is
            // attached.
            this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
        }
        
        /// <summary>
        /// Hidden serialization keeps the designer from writing this value into generated form
        /// code, so any theme has to be set at run time. The getter and setter both forward to the
        /// control.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual XtremeCommandBars.XTPVisualTheme VisualTheme {
            get {
                // The same guard appears in every member. Until AttachInterfaces has set ocx, the
                // call fails with InvalidActiveXStateException, which names the member and says
                // whether it was a get, a set or a method call.
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("VisualTheme", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.VisualTheme;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("VisualTheme", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.VisualTheme = value;
            }
        }
        
        /// <summary>
        /// Browsable(false) hides the image manager from the property grid, and Hidden keeps it out
        /// of generated code. Unlike most object properties here, it also has a setter, which hands
        /// the given object straight to the control.
        /// </summary>
        [System.ComponentModel.BrowsableAttribute(false)]
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual XtremeCommandBars.ImageManagerIcons Icons {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Icons", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Icons;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Icons", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Icons = value;
            }
        }
        
        /// <summary>
        /// Read and written on the control without any conversion in between.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual XtremeCommandBars.XTPScaleMode ScaleMode {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScaleMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ScaleMode;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScaleMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ScaleMode = value;
            }
        }
        
        /// <summary>
        /// Named CtlRightToLeft because Control already has a RightToLeft property. This one reads
        /// and writes the control's own RightToLeft flag, not the inherited Windows Forms setting.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(46)]
        public virtual bool CtlRightToLeft {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlRightToLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RightToLeft;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlRightToLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RightToLeft = value;
            }
        }
        
        /// <summary>
        /// Read-only. The value comes from the control on every read, so it reflects bars added or
        /// deleted since the last read.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual int Count {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Count", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Count;
            }
        }
        
        /// <summary>
        /// Both the designer and callers see this indexer as "Item" (dispatch id 0). The index is
        /// passed to the control unchanged, and the control decides which bar it selects and what
        /// happens when it is out of range.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.BrowsableAttribute(false)]
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        public virtual XtremeCommandBars.CommandBar this[int index] {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Item", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx[index];
            }
        }
        
        /// <summary>
        /// Read-only and hidden from the property grid. It returns whatever the control reports,
        /// which is not cached here.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual XtremeCommandBars.CommandBar ActiveMenuBar {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ActiveMenuBar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ActiveMenuBar;
            }
        }
        
        /// <summary>
        /// Read-only. Like the other object-valued getters below, it returns the object the control
        /// hands back and keeps no reference to it in this class.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual XtremeCommandBars.KeyBindings KeyBindings {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("KeyBindings", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.KeyBindings;
            }
        }
        
        /// <summary>
        /// Read-only and hidden from the property grid. It is forwarded as is.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual XtremeCommandBars.CommandBarsOptions Options {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Options", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Options;
            }
        }
        
        /// <summary>
        /// Read-only. ShowTabWorkspace is the method here that takes a show flag and also returns a
        /// TabWorkspace.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.BrowsableAttribute(false)]
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        public virtual XtremeCommandBars.TabWorkspace TabWorkspace {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TabWorkspace", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TabWorkspace;
            }
        }
        
        /// <summary>
        /// Read-only and forwarded on every access.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual XtremeCommandBars.StatusBar StatusBar {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StatusBar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.StatusBar;
            }
        }
        
        /// <summary>
        /// Read-only. LoadDesignerBars is the related method in this class.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual XtremeCommandBars.CommandBarControls DesignerControls {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DesignerControls", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DesignerControls;
            }
        }
        
        /// <summary>
        /// Read-only and forwarded.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual XtremeCommandBars.CommandBarsGlobalSettings GlobalSettings {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GlobalSettings", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GlobalSettings;
            }
        }
        
        /// <summary>
        /// Read-only and forwarded, with no caching between reads.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual XtremeCommandBars.CommandBarControl CustomizedControl {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CustomizedControl", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CustomizedControl;
            }
        }
        
        /// <summary>
        /// Read-only and forwarded.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(42)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual XtremeCommandBars.ToolTipContext ToolTipContext {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ToolTipContext", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ToolTipContext;
            }
        }
        
        /// <summary>
        /// Read-only here. The control reports changes to this state through the
        /// TrackingModeChanged event.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool TrackingMode {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TrackingMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TrackingMode;
            }
        }
        
        /// <summary>
        /// Read-only and forwarded. Whatever the control returns, including the case where no bar
        /// has focus, reaches the caller unchanged.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual XtremeCommandBars.CommandBar FocusedCommandBar {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FocusedCommandBar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FocusedCommandBar;
            }
        }
        
        /// <summary>
        /// Every event in this class follows the same pattern: add and remove edit the private
        /// backing delegate, and the matching internal RaiseOn method invokes it.
        /// </summary>
        public event _DCommandBarsEvents_CustomizationDeleteToolBarEventHandler CustomizationDeleteToolBar {
            // Synchronized on an instance accessor takes a lock on this object, so adds and
            // removes from different threads cannot overwrite each other's change to the backing
            // delegate.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // Delegate.Combine returns value itself when the field is null, and adding the
                // same handler twice makes it run twice per event.
                this.CustomizationDeleteToolBarEvent = ((_DCommandBarsEvents_CustomizationDeleteToolBarEventHandler)(System.Delegate.Combine(this.CustomizationDeleteToolBarEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                // Delegate.Remove drops the last matching occurrence of the handler. It returns
                // the field unchanged if the handler is absent, and null once the last handler is
                // removed.
                this.CustomizationDeleteToolBarEvent = ((_DCommandBarsEvents_CustomizationDeleteToolBarEventHandler)(System.Delegate.Remove(this.CustomizationDeleteToolBarEvent, value)));
            }
        }
        
        public event _DCommandBarsEvents_CustomizationAddToolBarEventHandler CustomizationAddToolBar {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.CustomizationAddToolBarEvent = ((_DCommandBarsEvents_CustomizationAddToolBarEventHandler)(System.Delegate.Combine(this.CustomizationAddToolBarEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.CustomizationAddToolBarEvent = ((_DCommandBarsEvents_CustomizationAddToolBarEventHandler)(System.Delegate.Remove(this.CustomizationAddToolBarEvent, value)));
            }
        }
        
        public event _DCommandBarsEvents_CustomizationResetToolBarEventHandler CustomizationResetToolBar {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.CustomizationResetToolBarEvent = ((_DCommandBarsEvents_CustomizationResetToolBarEventHandler)(System.Delegate.Combine(this.CustomizationResetToolBarEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.CustomizationResetToolBarEvent = ((_DCommandBarsEvents_CustomizationResetToolBarEventHandler)(System.Delegate.Remove(this.CustomizationResetToolBarEvent, value)));
            }
        }
        
        public event _DCommandBarsEvents_TrackingModeChangedEventHandler TrackingModeChanged {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.TrackingModeChangedEvent = ((_DCommandBarsEvents_TrackingModeChangedEventHandler)(System.Delegate.Combine(this.TrackingModeChangedEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.TrackingModeChangedEvent = ((_DCommandBarsEvents_TrackingModeChangedEventHandler)(System.Delegate.Remove(this.TrackingModeChangedEvent, value)));
            }
        }
        
        public event _DCommandBarsEvents_ToolBarContextMenuEventHandler ToolBarContextMenu {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.ToolBarContextMenuEvent = ((_DCommandBarsEvents_ToolBarContextMenuEventHandler)(System.Delegate.Combine(this.ToolBarContextMenuEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.ToolBarContextMenuEvent = ((_DCommandBarsEvents_ToolBarContextMenuEventHandler)(System.Delegate.Remove(this.ToolBarContextMenuEvent, value)));
            }
        }
        
        public event _DCommandBarsEvents_CommandBarKeyDownEventHandler CommandBarKeyDown {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.CommandBarKeyDownEvent = ((_DCommandBarsEvents_CommandBarKeyDownEventHandler)(System.Delegate.Combine(this.CommandBarKeyDownEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.CommandBarKeyDownEvent = ((_DCommandBarsEvents_CommandBarKeyDownEventHandler)(System.Delegate.Remove(this.CommandBarKeyDownEvent, value)));
            }
        }
        
        /// <summary>
        /// Subscribers receive the sender and an EventArgs passed through RaiseOnCustomizationDone.
        /// </summary>
        public event System.EventHandler CustomizationDone {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.CustomizationDoneEvent = ((System.EventHandler)(System.Delegate.Combine(this.CustomizationDoneEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.CustomizationDoneEvent = ((System.EventHandler)(System.Delegate.Remove(this.CustomizationDoneEvent, value)));
            }
        }
        
        public event _DCommandBarsEvents_ControlRButtonUpEventHandler ControlRButtonUp {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.ControlRButtonUpEvent = ((_DCommandBarsEvents_ControlRButtonUpEventHandler)(System.Delegate.Combine(this.ControlRButtonUpEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.ControlRButtonUpEvent = ((_DCommandBarsEvents_ControlRButtonUpEventHandler)(System.Delegate.Remove(this.ControlRButtonUpEvent, value)));
            }
        }
        
        public event _DCommandBarsEvents_ToolBarVisibleChangedEventHandler ToolBarVisibleChanged {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.ToolBarVisibleChangedEvent = ((_DCommandBarsEvents_ToolBarVisibleChangedEventHandler)(System.Delegate.Combine(this.ToolBarVisibleChangedEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.ToolBarVisibleChangedEvent = ((_DCommandBarsEvents_ToolBarVisibleChangedEventHandler)(System.Delegate.Remove(this.ToolBarVisibleChangedEvent, value)));
            }
        }
        
        public event _DCommandBarsEvents_CustomizationEventHandler Customization {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.CustomizationEvent = ((_DCommandBarsEvents_CustomizationEventHandler)(System.Delegate.Combine(this.CustomizationEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.CustomizationEvent = ((_DCommandBarsEvents_CustomizationEventHandler)(System.Delegate.Remove(this.CustomizationEvent, value)));
            }
        }
        
        public event _DCommandBarsEvents_RepositionAlignedControlsEventHandler RepositionAlignedControls {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.RepositionAlignedControlsEvent = ((_DCommandBarsEvents_RepositionAlignedControlsEventHandler)(System.Delegate.Combine(this.RepositionAlignedControlsEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.RepositionAlignedControlsEvent = ((_DCommandBarsEvents_RepositionAlignedControlsEventHandler)(System.Delegate.Remove(this.RepositionAlignedControlsEvent, value)));
            }
        }
        
        /// <summary>
        /// Uses the plain EventHandler signature. SetSpecialColor is the method in this class that
        /// changes special colors.
        /// </summary>
        public event System.EventHandler SpecialColorChanged {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.SpecialColorChangedEvent = ((System.EventHandler)(System.Delegate.Combine(this.SpecialColorChangedEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.SpecialColorChangedEvent = ((System.EventHandler)(System.Delegate.Remove(this.SpecialColorChangedEvent, value)));
            }
        }
        
        public event _DCommandBarsEvents_ResizeClientEventHandler ResizeClient {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.ResizeClientEvent = ((_DCommandBarsEvents_ResizeClientEventHandler)(System.Delegate.Combine(this.ResizeClientEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.ResizeClientEvent = ((_DCommandBarsEvents_ResizeClientEventHandler)(System.Delegate.Remove(this.ResizeClientEvent, value)));
            }
        }
        
        /// <summary>
        /// Handlers are run through RaiseOnInitCommandsPopup, with the sender and event object
        /// passed in there.
        /// </summary>
        public event _DCommandBarsEvents_InitCommandsPopupEventHandler InitCommandsPopup {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.InitCommandsPopupEvent = ((_DCommandBarsEvents_InitCommandsPopupEventHandler)(System.Delegate.Combine(this.InitCommandsPopupEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.InitCommandsPopupEvent = ((_DCommandBarsEvents_InitCommandsPopupEventHandler)(System.Delegate.Remove(this.InitCommandsPopupEvent, value)));
            }
        }
        
        public event _DCommandBarsEvents_ControlSelectedEventHandler ControlSelected {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.ControlSelectedEvent = ((_DCommandBarsEvents_ControlSelectedEventHandler)(System.Delegate.Combine(this.ControlSelectedEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.ControlSelectedEvent = ((_DCommandBarsEvents_ControlSelectedEventHandler)(System.Delegate.Remove(this.ControlSelectedEvent, value)));
            }
        }
        
        /// <summary>
        /// Handlers receive the event object given to RaiseOnGetClientBordersWidth, and the same
        /// object is what the caller of that method holds afterwards.
        /// </summary>
        public event _DCommandBarsEvents_GetClientBordersWidthEventHandler GetClientBordersWidth {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.GetClientBordersWidthEvent = ((_DCommandBarsEvents_GetClientBordersWidthEventHandler)(System.Delegate.Combine(this.GetClientBordersWidthEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.GetClientBordersWidthEvent = ((_DCommandBarsEvents_GetClientBordersWidthEventHandler)(System.Delegate.Remove(this.GetClientBordersWidthEvent, value)));
            }
        }
        
        /// <summary>
        /// Named ResizeEvent so that it stays separate from the Resize event inherited from
        /// Control, which reports resizing of the host window itself.
        /// </summary>
        public event System.EventHandler ResizeEvent {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.ResizeEventEvent = ((System.EventHandler)(System.Delegate.Combine(this.ResizeEventEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.ResizeEventEvent = ((System.EventHandler)(System.Delegate.Remove(this.ResizeEventEvent, value)));
            }
        }
        
        /// <summary>
        /// Named UpdateEvent. Its backing field is UpdateEventEvent by the same naming rule.
        /// </summary>
        public event _DCommandBarsEvents_UpdateEventHandler UpdateEvent {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.UpdateEventEvent = ((_DCommandBarsEvents_UpdateEventHandler)(System.Delegate.Combine(this.UpdateEventEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.UpdateEventEvent = ((_DCommandBarsEvents_UpdateEventHandler)(System.Delegate.Remove(this.UpdateEventEvent, value)));
            }
        }
        
        /// <summary>
        /// The class names Execute as its default event, so the designer offers it first for this
        /// control.
        /// </summary>
        public event _DCommandBarsEvents_ExecuteEventHandler Execute {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.ExecuteEvent = ((_DCommandBarsEvents_ExecuteEventHandler)(System.Delegate.Combine(this.ExecuteEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.ExecuteEvent = ((_DCommandBarsEvents_ExecuteEventHandler)(System.Delegate.Remove(this.ExecuteEvent, value)));
            }
        }
        
        /// <summary>
        /// The window handle is taken as an int and passed to the control unchanged.
        /// </summary>
        public virtual void AttachToWindow(int hWnd) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AttachToWindow", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AttachToWindow(hWnd);
        }
        
        /// <summary>
        /// Forwards the name and returns the RibbonBar object the control creates.
        /// </summary>
        public virtual XtremeCommandBars.RibbonBar AddRibbonBar(string name) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddRibbonBar", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddRibbonBar(name);
        }
        
        /// <summary>
        /// Forwards the name and returns the TabToolBar the control creates.
        /// </summary>
        public virtual XtremeCommandBars.TabToolBar AddTabToolBar(string name) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddTabToolBar", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddTabToolBar(name);
        }
        
        /// <summary>
        /// Forwards the name. ActiveMenuBar is the read-only property on the same control.
        /// </summary>
        public virtual XtremeCommandBars.CommandBar AddMenuBar(string name) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddMenuBar", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddMenuBar(name);
        }
        
        /// <summary>
        /// Forwarded with no arguments. Count and the indexer read from the control afterwards, so
        /// they reflect the result.
        /// </summary>
        public virtual void DeleteAll() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeleteAll", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DeleteAll();
        }
        
        /// <summary>
        /// The interface method takes an optional StateOptions argument. This overload calls it
        /// through reflection with that slot left as Missing.Value, so the control receives an
        /// omitted argument. Errors raised by the control arrive wrapped in
        /// TargetInvocationException, unlike the two-argument overload, which calls the interface
        /// directly.
        /// </summary>
        public virtual void DoPropExchange(XtremeCommandBars.PropExchange pPX) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoPropExchange", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The array must have one slot per interface parameter, in order: the exchange object
            // first, then the omitted options.
            object[] paramsArray = new object[2];
            paramsArray[0] = pPX;
            paramsArray[1] = System.Reflection.Missing.Value;
            // GetMethod looks the method up by name on the interface type. The call is made on the
            // ocx instance, not on this host.
            typeof(XtremeCommandBars._DCommandBars).GetMethod("DoPropExchange").Invoke(this.ocx, paramsArray);
        }
        
        /// <summary>
        /// Direct interface call. Exceptions from the control propagate without the reflection
        /// wrapper.
        /// </summary>
        public virtual void DoPropExchange(XtremeCommandBars.PropExchange pPX, XtremeCommandBars.StateOptions options) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoPropExchange", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DoPropExchange(pPX, options);
        }
        
        /// <summary>
        /// Asks the control for a StateOptions object, which callers can pass to the overloads that
        /// take options.
        /// </summary>
        public virtual XtremeCommandBars.StateOptions CreateStateOptions() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateStateOptions", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CreateStateOptions();
        }
        
        /// <summary>
        /// Calls through reflection with options omitted, so the control applies its defaults. The
        /// result is cast to string, so a null return stays null.
        /// </summary>
        public virtual string SaveStateToXMLString(string profile) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveStateToXMLString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Slot 0 holds the profile and slot 1 the omitted options, matching the interface
            // parameter order.
            object[] paramsArray = new object[2];
            paramsArray[0] = profile;
            paramsArray[1] = System.Reflection.Missing.Value;
            return ((string)(typeof(XtremeCommandBars._DCommandBars).GetMethod("SaveStateToXMLString").Invoke(this.ocx, paramsArray)));
        }
        
        /// <summary>
        /// Direct call with explicit options, returning the control's string as is.
        /// </summary>
        public virtual string SaveStateToXMLString(string profile, XtremeCommandBars.StateOptions options) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveStateToXMLString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SaveStateToXMLString(profile, options);
        }
        
        /// <summary>
        /// Like the save overload, this leaves options as Missing.Value and calls through
        /// reflection. The profile and state strings reach the control unchanged, and errors
        /// surface as TargetInvocationException.
        /// </summary>
        public virtual void LoadStateFromXMLString(string profile, string state) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadStateFromXMLString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[3];
            paramsArray[0] = profile;
            paramsArray[1] = state;
            // The third slot stands for the options parameter. With Missing.Value there, the
            // control receives the argument as omitted.
            paramsArray[2] = System.Reflection.Missing.Value;
            typeof(XtremeCommandBars._DCommandBars).GetMethod("LoadStateFromXMLString").Invoke(this.ocx, paramsArray);
        }
        
        /// <summary>
        /// Direct interface call with all three arguments.
        /// </summary>
        public virtual void LoadStateFromXMLString(string profile, string state, XtremeCommandBars.StateOptions options) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadStateFromXMLString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LoadStateFromXMLString(profile, state, options);
        }
        
        /// <summary>
        /// Name and docking position are forwarded, and the resulting DialogBar is returned.
        /// </summary>
        public virtual XtremeCommandBars.DialogBar AddDialogBar(string name, XtremeCommandBars.XTPBarPosition position) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddDialogBar", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddDialogBar(name, position);
        }
        
        /// <summary>
        /// The color is forwarded as a raw uint with no conversion. GetSpecialColor, in contrast,
        /// converts the control's value into a System.Drawing.Color.
        /// </summary>
        public virtual void SetSpecialColor(XtremeCommandBars.XTPColorManagerColor index, uint color) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetSpecialColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetSpecialColor(index, color);
        }
        
        /// <summary>
        /// Forwarded with no arguments.
        /// </summary>
        public virtual void ClosePopups() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ClosePopups", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ClosePopups();
        }
        
        /// <summary>
        /// The int window handle goes to the control unchanged.
        /// </summary>
        public virtual void SetMDIClient(int hWnd) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetMDIClient", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetMDIClient(hWnd);
        }
        
        /// <summary>
        /// Returns the control's GetDispatch result typed as object.
        /// </summary>
        public virtual object GetDispatch() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDispatch", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetDispatch();
        }
        
        /// <summary>
        /// The flag is forwarded unchanged. The customization events declared above are raised
        /// through this class's RaiseOn methods.
        /// </summary>
        public virtual void EnableCustomization(bool enable) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableCustomization", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.EnableCustomization(enable);
        }
        
        /// <summary>
        /// The shorter overload always passes false for saveOptions. For example,
        /// SaveStateToString(true, false) calls the control with (true, false, false).
        /// </summary>
        public virtual string SaveStateToString(bool saveControls, bool saveOnlyCustomized) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveStateToString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The third argument is fixed, unlike the reflection-based overloads, which leave
            // omitted parameters as Missing.Value.
            return this.ocx.SaveStateToString(saveControls, saveOnlyCustomized, false);
        }
        
        /// <summary>
        /// All three flags go to the control as given.
        /// </summary>
        public virtual string SaveStateToString(bool saveControls, bool saveOnlyCustomized, bool saveOptions) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveStateToString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SaveStateToString(saveControls, saveOnlyCustomized, saveOptions);
        }
        
        /// <summary>
        /// The short form fixes restoreOptions and silent to false. For example,
        /// LoadStateFromString(s, true) calls the control with (s, true, false, false).
        /// </summary>
        public virtual void LoadStateFromString(string profile, bool restoreControls) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadStateFromString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Passes literal false values rather than omitting the arguments, so the control
            // always sees both flags explicitly.
            this.ocx.LoadStateFromString(profile, restoreControls, false, false);
        }
        
        /// <summary>
        /// Full form with every flag passed through.
        /// </summary>
        public virtual void LoadStateFromString(string profile, bool restoreControls, bool restoreOptions, bool silent) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadStateFromString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LoadStateFromString(profile, restoreControls, restoreOptions, silent);
        }
        
        /// <summary>
        /// The control fills all four out parameters. C# requires each to be assigned before
        /// return, and the interface call with out arguments satisfies that.
        /// </summary>
        public virtual void MoveAlignedControl(object control, out int left, out int top, out int right, out int bottom) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MoveAlignedControl", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.MoveAlignedControl(control, out left, out top, out right, out bottom);
        }
        
        /// <summary>
        /// Forwards the show flag and returns the TabWorkspace the control reports.
        /// </summary>
        public virtual XtremeCommandBars.TabWorkspace ShowTabWorkspace(bool show) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowTabWorkspace", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ShowTabWorkspace(show);
        }
        
        /// <summary>
        /// The control returns an OLE color value. GetColorFromOleColor, inherited from AxHost,
        /// turns it into a System.Drawing.Color before it reaches the caller.
        /// </summary>
        public virtual System.Drawing.Color GetSpecialColor(XtremeCommandBars.XTPColorManagerColor index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSpecialColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return GetColorFromOleColor(this.ocx.GetSpecialColor(index));
        }
        
        /// <summary>
        /// Bar, coordinates and position are passed through as given.
        /// </summary>
        public virtual void DockToolBar(XtremeCommandBars.CommandBar toolBar, int x, int y, XtremeCommandBars.XTPBarPosition position) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DockToolBar", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DockToolBar(toolBar, x, y, position);
        }
        
        /// <summary>
        /// The delegate registered in the constructor points here, so the About box command and
        /// direct calls take the same path.
        /// </summary>
        public virtual void AboutBox() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        
        /// <summary>
        /// The interface method takes type, id, visible and recursive. This overload supplies only
        /// id and calls through reflection, so the other three reach the control as omitted
        /// arguments.
        /// </summary>
        public virtual XtremeCommandBars.CommandBarControl FindControl(int id) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FindControl", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Order matters: the id must sit in slot 1, and slots 0, 2 and 3 stay Missing.Value.
            // Any other order would send the id as the type argument.
            object[] paramsArray = new object[4];
            paramsArray[0] = System.Reflection.Missing.Value;
            paramsArray[1] = id;
            paramsArray[2] = System.Reflection.Missing.Value;
            paramsArray[3] = System.Reflection.Missing.Value;
            // The reflection result is cast to CommandBarControl, so a null result comes back as
            // null.
            return ((XtremeCommandBars.CommandBarControl)(typeof(XtremeCommandBars._DCommandBars).GetMethod("FindControl").Invoke(this.ocx, paramsArray)));
        }
        
        /// <summary>
        /// Direct call. The object-typed arguments are passed through exactly as the caller gives
        /// them.
        /// </summary>
        public virtual XtremeCommandBars.CommandBarControl FindControl(object type, int id, object visible, object recursive) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FindControl", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FindControl(type, id, visible, recursive);
        }
        
        /// <summary>
        /// Both parameters are left as Missing.Value, so the control receives them as omitted. The
        /// call goes through reflection, so errors arrive wrapped in TargetInvocationException.
        /// </summary>
        public virtual void LoadDesignerBars() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadDesignerBars", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[2];
            paramsArray[0] = System.Reflection.Missing.Value;
            paramsArray[1] = System.Reflection.Missing.Value;
            typeof(XtremeCommandBars._DCommandBars).GetMethod("LoadDesignerBars").Invoke(this.ocx, paramsArray);
        }
        
        /// <summary>
        /// Direct call. Both arguments are object-typed and forwarded unchanged.
        /// </summary>
        public virtual void LoadDesignerBars(object fileNameOrResource, object instance) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadDesignerBars", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LoadDesignerBars(fileNameOrResource, instance);
        }
        
        /// <summary>
        /// Only the section is supplied, in slot 2, while the registry key and application name
        /// stay Missing.Value. This mirrors the parameter order of the three-argument overload.
        /// </summary>
        public virtual void LoadCommandBars(string section) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadCommandBars", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[3];
            paramsArray[0] = System.Reflection.Missing.Value;
            paramsArray[1] = System.Reflection.Missing.Value;
            paramsArray[2] = section;
            typeof(XtremeCommandBars._DCommandBars).GetMethod("LoadCommandBars").Invoke(this.ocx, paramsArray);
        }
        
        /// <summary>
        /// Direct call with all three arguments.
        /// </summary>
        public virtual void LoadCommandBars(object registryKey, object appName, string section) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadCommandBars", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LoadCommandBars(registryKey, appName, section);
        }
        
        /// <summary>
        /// Same argument layout as LoadCommandBars(string): only the section, in slot 2, is filled.
        /// </summary>
        public virtual void SaveCommandBars(string section) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveCommandBars", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[3];
            paramsArray[0] = System.Reflection.Missing.Value;
            paramsArray[1] = System.Reflection.Missing.Value;
            paramsArray[2] = section;
            typeof(XtremeCommandBars._DCommandBars).GetMethod("SaveCommandBars").Invoke(this.ocx, paramsArray);
        }
        
        /// <summary>
        /// Direct interface call taking the same three arguments as the matching load method.
        /// </summary>
        public virtual void SaveCommandBars(object registryKey, object appName, string section) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveCommandBars", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SaveCommandBars(registryKey, appName, section);
        }
        
        /// <summary>
        /// Icon handle, command, image state and alpha flag are passed through as plain values.
        /// </summary>
        public virtual void AddIconHandle(int icon, int command, int imageState, bool alpha) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddIconHandle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AddIconHandle(icon, command, imageState, alpha);
        }
        
        /// <summary>
        /// Forwarded with no arguments.
        /// </summary>
        public virtual void RecalcLayout() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RecalcLayout", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RecalcLayout();
        }
        
        /// <summary>
        /// Like MoveAlignedControl, the control fills all four out values.
        /// </summary>
        public virtual void GetClientRect(out int left, out int top, out int right, out int bottom) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetClientRect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GetClientRect(out left, out top, out right, out bottom);
        }
        
        /// <summary>
        /// The image list is taken as object and handed to the control without any type check here.
        /// </summary>
        public virtual void AddImageList(object imageList) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddImageList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AddImageList(imageList);
        }
        
        /// <summary>
        /// Returns the CommandBar the control creates for the given name and position.
        /// </summary>
        public virtual XtremeCommandBars.CommandBar Add(string name, XtremeCommandBars.XTPBarPosition position) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Add", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Add(name, position);
        }
        
        /// <summary>
        /// Satisfies IEnumerable by returning the control's own enumerator. A foreach over the
        /// wrapper therefore throws InvalidActiveXStateException until the control is attached.
        /// </summary>
        public virtual System.Collections.IEnumerator GetEnumerator() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetEnumerator", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetEnumerator();
        }
        
        /// <summary>
        /// AxHost calls this when it connects events. Any exception is caught and dropped, so if
        /// the connection fails, no events are raised and no error reaches the caller.
        /// </summary>
        protected override void CreateSink() {
            try {
                // The sink gets a reference to this host. The RaiseOn methods below are internal,
                // so only code in this assembly can call them.
                this.eventMulticaster = new AxCommandBarsEventMulticaster(this);
                // Registers the sink on the control's connection point for _DCommandBarsEvents.
                // This needs ocx to be set already; if it is null, the cookie constructor throws
                // and the catch leaves events unconnected.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(XtremeCommandBars._DCommandBarsEvents));
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// Releases the connection made in CreateSink. If no cookie exists because CreateSink
        /// failed, the resulting exception is caught silently.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// AxHost calls this once the control instance exists. It stores the control's dispatch
        /// interface in ocx for all the forwarding members.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                // If GetOcx returns an object that does not support _DCommandBars, the cast
                // throws. The catch then leaves ocx null, so every later call fails with
                // InvalidActiveXStateException.
                this.ocx = ((XtremeCommandBars._DCommandBars)(this.GetOcx()));
            }
            catch (System.Exception) {
            }
        }

        /// <summary>
        /// Each RaiseOn method passes the sender and event object on to every subscribed handler,
        /// in subscription order. Nothing in this class calls these methods.
        /// </summary>
        internal void RaiseOnCustomizationDeleteToolBar(object sender, _DCommandBarsEvents_CustomizationDeleteToolBarEvent e) {
            // With no subscribers the backing delegate is null and the notification is ignored. An
            // exception thrown by a handler propagates to whoever called this method.
            if ((this.CustomizationDeleteToolBarEvent != null)) {
                this.CustomizationDeleteToolBarEvent(sender, e);
            }
        }

        internal void RaiseOnCustomizationAddToolBar(object sender, _DCommandBarsEvents_CustomizationAddToolBarEvent e) {
            if ((this.CustomizationAddToolBarEvent != null)) {
                this.CustomizationAddToolBarEvent(sender, e);
            }
        }

        internal void RaiseOnCustomizationResetToolBar(object sender, _DCommandBarsEvents_CustomizationResetToolBarEvent e) {
            if ((this.CustomizationResetToolBarEvent != null)) {
                this.CustomizationResetToolBarEvent(sender, e);
            }
        }

        internal void RaiseOnTrackingModeChanged(object sender, _DCommandBarsEvents_TrackingModeChangedEvent e) {
            if ((this.TrackingModeChangedEvent != null)) {
                this.TrackingModeChangedEvent(sender, e);
            }
        }

        internal void RaiseOnToolBarContextMenu(object sender, _DCommandBarsEvents_ToolBarContextMenuEvent e) {
            if ((this.ToolBarContextMenuEvent != null)) {
                this.ToolBarContextMenuEvent(sender, e);
            }
        }

        internal void RaiseOnCommandBarKeyDown(object sender, _DCommandBarsEvents_CommandBarKeyDownEvent e) {
            if ((this.CommandBarKeyDownEvent != null)) {
                this.CommandBarKeyDownEvent(sender, e);
            }
        }

        /// <summary>
        /// Passes the sender and EventArgs unchanged to CustomizationDone handlers.
        /// </summary>
        internal void RaiseOnCustomizationDone(object sender, System.EventArgs e) {
            if ((this.CustomizationDoneEvent != null)) {
                this.CustomizationDoneEvent(sender, e);
            }
        }

        internal void RaiseOnControlRButtonUp(object sender, _DCommandBarsEvents_ControlRButtonUpEvent e) {
            if ((this.ControlRButtonUpEvent != null)) {
                this.ControlRButtonUpEvent(sender, e);
            }
        }

        internal void RaiseOnToolBarVisibleChanged(object sender, _DCommandBarsEvents_ToolBarVisibleChangedEvent e) {
            if ((this.ToolBarVisibleChangedEvent != null)) {
                this.ToolBarVisibleChangedEvent(sender, e);
            }
        }

        internal void RaiseOnCustomization(object sender, _DCommandBarsEvents_CustomizationEvent e) {
            if ((this.CustomizationEvent != null)) {
                this.CustomizationEvent(sender, e);
            }
        }

        internal void RaiseOnRepositionAlignedControls(object sender, _DCommandBarsEvents_RepositionAlignedControlsEvent e) {
            if ((this.RepositionAlignedControlsEvent != null)) {
                this.RepositionAlignedControlsEvent(sender, e);
            }
        }

        /// <summary>
        /// Same null check and pass-through as the other RaiseOn methods, for SpecialColorChanged.
        /// </summary>
        internal void RaiseOnSpecialColorChanged(object sender, System.EventArgs e) {
            if ((this.SpecialColorChangedEvent != null)) {
                this.SpecialColorChangedEvent(sender, e);
            }
        }

        internal void RaiseOnResizeClient(object sender, _DCommandBarsEvents_ResizeClientEvent e) {
            if ((this.ResizeClientEvent != null)) {
                this.ResizeClientEvent(sender, e);
            }
        }

        internal void RaiseOnInitCommandsPopup(object sender, _DCommandBarsEvents_InitCommandsPopupEvent e) {
            if ((this.InitCommandsPopupEvent != null)) {
                this.InitCommandsPopupEvent(sender, e);
            }
        }

        internal void RaiseOnControlSelected(object sender, _DCommandBarsEvents_ControlSelectedEvent e) {
            if ((this.ControlSelectedEvent != null)) {
                this.ControlSelectedEvent(sender, e);
            }
        }

        internal void RaiseOnGetClientBordersWidth(object sender, _DCommandBarsEvents_GetClientBordersWidthEvent e) {
            if ((this.GetClientBordersWidthEvent != null)) {
                this.GetClientBordersWidthEvent(sender, e);
            }
        }

        /// <summary>
        /// Raises the ResizeEvent event, not the Resize event inherited from Control.
        /// </summary>
        internal void RaiseOnResizeEvent(object sender, System.EventArgs e) {
            if ((this.ResizeEventEvent != null)) {
                this.ResizeEventEvent(sender, e);
            }
        }

        internal void RaiseOnUpdateEvent(object sender, _DCommandBarsEvents_UpdateEvent e) {
            if ((this.UpdateEventEvent != null)) {
                this.UpdateEventEvent(sender, e);
            }
        }

        /// <summary>
        /// Delivers the Execute notification to subscribers in the same way as the other events.
        /// </summary>
        internal void RaiseOnExecute(object sender, _DCommandBarsEvents_ExecuteEvent e) {
            if ((this.ExecuteEvent != null)) {
                this.ExecuteEvent(sender, e);
            }
        }
    }
}
