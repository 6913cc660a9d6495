/*
 * Hosts an ActiveX property grid in a Windows Forms AxHost and exposes its properties, methods and
 * events to .NET code. Every member forwards to the ocx field, which AttachInterfaces fills by
 * casting GetOcx(). Until then each member except Enabled and Font throws
 * InvalidActiveXStateException, while those two fall back to the AxHost base values. CreateSink
 * advises an AxPropertyGridEventMulticaster on the control's _DPropertyGridEvents connection
 * point, and DetachSink disconnects it. Handlers are kept in private delegate fields through
 * synchronized add and remove accessors, and the internal RaiseOn methods invoke those delegates
 * when they are non-null.
 */
namespace AxXtremePropertyGrid {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.ComponentModel;
    using System.Windows.Forms;

    /// <summary>
    ///Hosts the Property Grid ActiveX control.
    ///</summary>
    [AxHost.ClsidAttribute("{78b7c872-667b-4fe7-896b-fd17343a20be}")]
    [DesignTimeVisibleAttribute(true)]
    [DefaultEventAttribute("PropertySortChanged")]
    public class AxPropertyGrid : AxHost {
        /// <summary>
        /// The control's dispatch interface, null until AttachInterfaces succeeds. Every forwarding
        /// member checks it before use.
        /// </summary>
        private XtremePropertyGrid._DPropertyGrid ocx;
        /// <summary>
        /// The sink created in CreateSink with this control as its owner, and the object the
        /// connection point calls.
        /// </summary>
        private AxPropertyGridEventMulticaster eventMulticaster;
        /// <summary>
        /// Represents the advise made in CreateSink, and DetachSink calls Disconnect on it. If
        /// CreateSink failed it stays null, and the resulting NullReferenceException in DetachSink
        /// is swallowed.
        /// </summary>
        private ConnectionPointCookie cookie;
        /// <summary>
        /// Backing delegates for the public events. Each event's add and remove accessors change
        /// one of these fields, and the matching RaiseOn method invokes it.
        /// </summary>
        private _DPropertyGridEvents_AfterEditEventHandler AfterEditEvent;
        private _DPropertyGridEvents_RequestEditEventHandler RequestEditEvent;
        private _DPropertyGridEvents_CancelEditEventHandler CancelEditEvent;
        /// <summary>
        /// Backing field of the public event KeyDownEvent. The doubled suffix follows from that
        /// event name, which is separate from the Control.KeyDown event inherited through AxHost.
        /// </summary>
        private _DPropertyGridEvents_KeyDownEventHandler KeyDownEventEvent;
        private _DPropertyGridEvents_KeyUpEventHandler KeyUpEventEvent;
        private _DPropertyGridEvents_VerbClickEventHandler VerbClickEvent;
        private _DPropertyGridEvents_RClickEventHandler RClickEvent;
        private _DPropertyGridEvents_DblClickEventHandler DblClickEvent;
        private _DPropertyGridEvents_InplaceButtonDownEventHandler InplaceButtonDownEvent;
        private _DPropertyGridEvents_ValueChangedEventHandler ValueChangedEvent;
        private _DPropertyGridEvents_SelectionChangedEventHandler SelectionChangedEvent;
        /// <summary>
        /// A plain EventHandler, because RaiseOnPropertySortChanged passes only EventArgs.
        /// </summary>
        private EventHandler PropertySortChangedEvent;

        /// <summary>
        /// The GUID string given to AxHost is the same class ID as in the ClsidAttribute above, and
        /// AxHost uses it to create the ActiveX control.
        /// </summary>
        public AxPropertyGrid() : 
                base("78b7c872-667b-4fe7-896b-fd17343a20be") {
            // Registers AboutBox as the delegate AxHost calls for its about-box request. AboutBox
            // itself throws while ocx is null.
            SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(AboutBox));
        }
        
        /// <summary>
        ///Indicates whether to show toolbar.
        ///</summary>
        [DispIdAttribute(1)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool ToolBarVisible {
            // Like every member of this class except Enabled and Font, the accessor checks ocx
            // first. It throws InvalidActiveXStateException carrying the member name and the kind
            // of access, so use before attachment fails with that exception rather than a
            // NullReferenceException.
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ToolBarVisible", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Nothing is cached in the wrapper, so each read is a call into the control.
                return ocx.ToolBarVisible;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ToolBarVisible", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ToolBarVisible = value;
            }
        }
        
        /// <summary>
        ///Indicates whether Help/Description bar is visible or hidden.
        ///</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(2)]
        public virtual bool HelpVisible {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("HelpVisible", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HelpVisible;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("HelpVisible", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HelpVisible = value;
            }
        }
        
        /// <summary>
        ///Retrieves or sets the sort order for categories and properties in the tree view.
        ///</summary>
        [DispIdAttribute(3)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual XtremePropertyGrid.PropertySort PropertySort {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PropertySort", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The XtremePropertyGrid.PropertySort enum passes through unconverted in both
                // directions.
                return ocx.PropertySort;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PropertySort", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PropertySort = value;
            }
        }
        
        /// <summary>
        ///Retrieves or sets the background color of the help description bar.
        ///</summary>
        [DispIdAttribute(4)]
        [ComAliasName("System.UInt32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color HelpBackColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("HelpBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The control stores OLE colors as unsigned values, hence the ComAliasName
                // System.UInt32. GetColorFromOleColor turns the value into a System.Drawing.Color
                // on each read.
                return AxHost.GetColorFromOleColor(ocx.HelpBackColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("HelpBackColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // GetOleColorFromColor does the reverse conversion. Every Color property in this
                // class uses this same pair.
                ocx.HelpBackColor = AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        ///Retrieves or sets the foreground text color of the help description bar.
        ///</summary>
        [ComAliasName("System.UInt32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(5)]
        public virtual System.Drawing.Color HelpForeColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("HelpForeColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // An OLE color holds no alpha, so alpha is lost on a set. For example,
                // Color.FromArgb(128, 255, 0, 0) set here reads back as an opaque red.
                return AxHost.GetColorFromOleColor(ocx.HelpForeColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("HelpForeColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HelpForeColor = AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        ///Retrieves or sets the view control's background color.
        ///</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [DispIdAttribute(6)]
        public virtual System.Drawing.Color ViewBackColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ViewBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.ViewBackColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ViewBackColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ViewBackColor = AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        ///Retrieves or sets the view control's foreground color.
        ///</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [DispIdAttribute(7)]
        public virtual System.Drawing.Color ViewForeColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ViewForeColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.ViewForeColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ViewForeColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ViewForeColor = AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        ///Retrieves or sets the color of the grid lines.
        ///</summary>
        [ComAliasName("System.UInt32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(8)]
        public virtual System.Drawing.Color LineColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LineColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.LineColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LineColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.LineColor = AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        ///Retrieves or sets the foreground color of PropertyGrid category items.
        ///</summary>
        [ComAliasName("System.UInt32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(10)]
        public virtual System.Drawing.Color ViewCategoryForeColor {
            // DispIdAttribute values here do not follow declaration order. 10 comes after 8, and 9
            // belongs to Categories further down, so each value must be kept as written and not
            // renumbered.
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ViewCategoryForeColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.ViewCategoryForeColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ViewCategoryForeColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ViewCategoryForeColor = AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        ///Retrieves or sets the foreground color of PropertyGrid read-only items.
        ///</summary>
        [ComAliasName("System.UInt32")]
        [DispIdAttribute(14)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color ViewReadOnlyForeColor {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ViewReadOnlyForeColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.ViewReadOnlyForeColor);
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ViewReadOnlyForeColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ViewReadOnlyForeColor = AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        ///Retrieves or sets the visualization theme.
        ///</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(11)]
        public virtual XtremePropertyGrid.XTPPropertyGridVisualTheme VisualTheme {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("VisualTheme", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Enum forwarded without conversion, like PropertySort.
                return ocx.VisualTheme;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("VisualTheme", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.VisualTheme = value;
            }
        }
        
        /// <summary>
        ///Retrieves or sets the height of the help description bar in pixels.
        ///</summary>
        [DispIdAttribute(12)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int HelpHeight {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("HelpHeight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // A plain int forwarded without a range check, so any limits on the pixel height
                // are enforced by the control, if at all.
                return ocx.HelpHeight;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("HelpHeight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HelpHeight = value;
            }
        }
        
        /// <summary>
        ///Retrieves or sets the splitter position between the property items and the help description bar.
        ///</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(13)]
        public virtual double SplitterPos {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SplitterPos", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // A double rather than an int, unlike the pixel heights. It is forwarded without
                // conversion or range check.
                return ocx.SplitterPos;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SplitterPos", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.SplitterPos = value;
            }
        }
        
        /// <summary>
        ///Retrieves or sets the height of verbs area in pixels.
        ///</summary>
        [DispIdAttribute(15)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int VerbsHeight {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("VerbsHeight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Forwarded as is, like HelpHeight.
                return ocx.VerbsHeight;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("VerbsHeight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.VerbsHeight = value;
            }
        }
        
        /// <summary>
        ///Indicates whether item navigation using the tab key is available
        ///</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(16)]
        public virtual bool NavigateItems {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("NavigateItems", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.NavigateItems;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("NavigateItems", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.NavigateItems = value;
            }
        }
        
        /// <summary>
        ///Indicates whether highlight changed items is turned on or off.
        ///</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(17)]
        public virtual bool HighlightChangedItems {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("HighlightChangedItems", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HighlightChangedItems;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("HighlightChangedItems", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HighlightChangedItems = value;
            }
        }
        
        /// <summary>
        ///Indicates whether setting the variable items height is turned on or off.
        ///</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(18)]
        public virtual bool VariableItemsHeight {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("VariableItemsHeight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.VariableItemsHeight;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("VariableItemsHeight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.VariableItemsHeight = value;
            }
        }
        
        /// <summary>
        ///Window Handle
        ///</summary>
        [DispIdAttribute(-515)]
        [ComAliasName("System.Int32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual int hWnd {
            // Hidden from the property browser by Browsable(false) and from designer code
            // generation. Unlike AxHost's window handle, it is a settable int forwarded to the
            // control.
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.hWnd;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.hWnd = value;
            }
        }
        
        /// <summary>
        ///Enabled property
        ///</summary>
        [Browsable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(-514)]
        public override bool Enabled {
            get {
                // Reads from the control only when ocx exists and base.PropsValid() returns true.
                // Otherwise it returns AxHost's own value, so this getter never throws
                // InvalidActiveXStateException.
                if (((ocx != null) 
                            && base.PropsValid())) {
                    return ocx.Enabled;
                }
                return base.Enabled;
            }
            set {
                // The base value is set first on every call, so it is kept even while ocx is null.
                // The control receives the value only once attached.
                base.Enabled = value;
                if ((ocx != null)) {
                    ocx.Enabled = value;
                }
            }
        }
        
        /// <summary>
        ///The font used to display text in the control.
        ///</summary>
        [Browsable(true)]
        [DispIdAttribute(-512)]
        [ComAliasName("stdole.StdFont")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override System.Drawing.Font Font {
            get {
                // Same guard as Enabled. GetFontFromIFont builds a System.Drawing.Font from the
                // control's font object on each read that reaches the control.
                if (((ocx != null) 
                            && base.PropsValid())) {
                    return AxHost.GetFontFromIFont(ocx.Font);
                }
                return base.Font;
            }
            set {
                // Set on the base first, so the value survives while ocx is still null.
                base.Font = value;
                if ((ocx != null)) {
                    // GetIFontFromFont returns an object that is cast to stdole.StdFont, the type
                    // the control's Font property takes.
                    ocx.Font = ((stdole.StdFont)(AxHost.GetIFontFromFont(value)));
                }
            }
        }
        
        /// <summary>
        ///Retrieves or sets the manager of icons.
        ///</summary>
        [DispIdAttribute(19)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual XtremePropertyGrid.ImageManagerIcons Icons {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Icons", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Returns the control's icon manager object directly. Browsable(false) keeps it
                // out of the property browser.
                return ocx.Icons;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Icons", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Icons = value;
            }
        }
        
        /// <summary>
        ///Indicates whether text displayed in a control should appear from right to left.
        ///</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(20)]
        public virtual bool CtlRightToLeft {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CtlRightToLeft", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Named CtlRightToLeft and forwarded to the control's RightToLeft. This bool is
                // separate from the inherited Control.RightToLeft property, which this class does
                // not override.
                return ocx.RightToLeft;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CtlRightToLeft", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.RightToLeft = value;
            }
        }
        
        /// <summary>
        ///Retrieves or sets the current top index
        ///</summary>
        [DispIdAttribute(21)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int TopIndex {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("TopIndex", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Forwarded unchecked in both directions.
                return ocx.TopIndex;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("TopIndex", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TopIndex = value;
            }
        }
        
        /// <summary>
        ///Indicates whether the height of help description bar is allowed to change automatically during runtime.
        ///</summary>
        [DispIdAttribute(23)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool VariableHelpHeight {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("VariableHelpHeight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // This flag and VariableSplitterPos below are plain bools forwarded to the
                // control. The wrapper does not itself change HelpHeight or SplitterPos when they
                // are set.
                return ocx.VariableHelpHeight;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("VariableHelpHeight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.VariableHelpHeight = value;
            }
        }
        
        /// <summary>
        ///Indicates whether control must keep the proportion between the value and help description bar.
        ///</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(24)]
        public virtual bool VariableSplitterPos {
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("VariableSplitterPos", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.VariableSplitterPos;
            }
            set {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("VariableSplitterPos", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.VariableSplitterPos = value;
            }
        }
        
        /// <summary>
        ///Retrieves the collection of category items.
        ///</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [DispIdAttribute(9)]
        public virtual XtremePropertyGrid.PropertyGridItems Categories {
            // No setter; the wrapper adds categories only through AddCategory and InsertCategory.
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Categories", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Categories;
            }
        }
        
        /// <summary>
        ///Retrieves a currently selected PropertyGridItem object.
        ///</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispIdAttribute(102)]
        [Browsable(false)]
        public virtual XtremePropertyGrid.PropertyGridItem Selected {
            // No setter, and each read calls the control, so the result is whatever the control
            // reports as selected at that moment.
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Selected", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Selected;
            }
        }
        
        /// <summary>
        ///Retrieves the collection of PropertyGridVerbs
        ///</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [DispIdAttribute(104)]
        public virtual XtremePropertyGrid.PropertyGridVerbs Verbs {
            // No setter; returns the control's verbs collection object.
            get {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Verbs", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Verbs;
            }
        }
        
        public event _DPropertyGridEvents_AfterEditEventHandler AfterEdit {
            // MethodImplOptions.Synchronized locks this instance for each add and remove, so
            // concurrent subscriptions on different threads do not overwrite each other's change.
            // The same holds for every event below.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.AfterEditEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.AfterEditEvent -= value;
            }
        }

        public event _DPropertyGridEvents_RequestEditEventHandler RequestEdit {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.RequestEditEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.RequestEditEvent -= value;
            }
        }
        
        public event _DPropertyGridEvents_CancelEditEventHandler CancelEdit {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.CancelEditEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.CancelEditEvent -= value;
            }
        }

        /// <summary>
        /// Named KeyDownEvent, separate from Control.KeyDown inherited through AxHost. Subscribers
        /// here get the _DPropertyGridEvents_KeyDownEventHandler signature.
        /// </summary>
        public event _DPropertyGridEvents_KeyDownEventHandler KeyDownEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.KeyDownEventEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.KeyDownEventEvent -= value;
            }
        }

        /// <summary>
        /// Named KeyUpEvent in the same way as KeyDownEvent.
        /// </summary>
        public event _DPropertyGridEvents_KeyUpEventHandler KeyUpEvent {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.KeyUpEventEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.KeyUpEventEvent -= value;
            }
        }

        public event _DPropertyGridEvents_VerbClickEventHandler VerbClick {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.VerbClickEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.VerbClickEvent -= value;
            }
        }
        
        public event _DPropertyGridEvents_RClickEventHandler RClick {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.RClickEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.RClickEvent -= value;
            }
        }
        
        public event _DPropertyGridEvents_DblClickEventHandler DblClick {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.DblClickEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.DblClickEvent -= value;
            }
        }
        
        public event _DPropertyGridEvents_InplaceButtonDownEventHandler InplaceButtonDown {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.InplaceButtonDownEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.InplaceButtonDownEvent -= value;
            }
        }

        public event _DPropertyGridEvents_ValueChangedEventHandler ValueChanged {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.ValueChangedEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.ValueChangedEvent -= value;
            }
        }
        
        public event _DPropertyGridEvents_SelectionChangedEventHandler SelectionChanged {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.SelectionChangedEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.SelectionChangedEvent -= value;
            }
        }

        /// <summary>
        /// Named by DefaultEventAttribute on the class, so a designer double-click on the control
        /// creates a handler for this event.
        /// </summary>
        public event EventHandler PropertySortChanged {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                this.PropertySortChangedEvent += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                this.PropertySortChangedEvent -= value;
            }
        }
        
        /// <summary>
        ///Ends an update issued by another component or user and
        ///updates the property grid's UI accordingly.
        ///</summary>
        public virtual void EndUpdate(XtremePropertyGrid.PropertyGridUpdateContext context) {
            // Takes the context returned by BeginUpdate. The wrapper only forwards, so pairing the
            // two calls and passing the right context is left to the caller.
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("EndUpdate", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.EndUpdate(context);
        }
        
        /// <summary>
        ///Suspends the drawing of PropertyGrid till EndUpdate call.
        ///</summary>
        public virtual XtremePropertyGrid.PropertyGridUpdateContext BeginUpdate() {
            // The returned context is what EndUpdate expects. For example: ctx = BeginUpdate();
            // AddCategory("A"); AddCategory("B"); EndUpdate(ctx).
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("BeginUpdate", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.BeginUpdate();
        }
        
        /// <summary>
        ///Inserts a category
        ///</summary>
        public virtual XtremePropertyGrid.PropertyGridItem InsertCategory(int index, string title) {
            // index and title are forwarded unchecked, so the wrapper adds no bounds or null
            // checks of its own.
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("InsertCategory", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.InsertCategory(index, title);
        }
        
        /// <summary>
        ///Finds the item by caption or ID.
        ///</summary>
        public virtual XtremePropertyGrid.PropertyGridItem FindItem(object captionOrId) {
            // captionOrId is typed object and forwarded as is, leaving the control to tell a
            // caption from an ID.
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("FindItem", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.FindItem(captionOrId);
        }
        
        /// <summary>
        ///Adds a category to the control.
        ///</summary>
        public virtual XtremePropertyGrid.PropertyGridItem AddCategory(string title) {
            // Returns the item the control creates, which is also reachable later through
            // Categories.
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("AddCategory", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.AddCategory(title);
        }
        
        /// <summary>
        ///Shows the about box.
        ///</summary>
        public virtual void AboutBox() {
            // Also reached through the delegate registered in the constructor.
            if ((ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AboutBox();
        }
        
        protected override void CreateSink() {
            // Uses ocx, so it depends on AttachInterfaces having set it. Any exception is
            // swallowed, which can leave eventMulticaster set but cookie null, and then no events
            // arrive.
            try {
                eventMulticaster = new AxPropertyGridEventMulticaster(this);
                // ConnectionPointCookie finds the _DPropertyGridEvents connection point on ocx and
                // advises eventMulticaster as its sink. The control then calls the sink's methods
                // as events occur.
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(XtremePropertyGrid._DPropertyGridEvents));
            }
            catch (Exception) {
            }
        }
        
        protected override void DetachSink() {
            try {
                // Ends the advise made in CreateSink. Exceptions are swallowed, including the
                // NullReferenceException raised when CreateSink never set cookie.
                cookie.Disconnect();
            }
            catch (Exception) {
            }
        }
        
        protected override void AttachInterfaces() {
            try {
                // A failed cast is swallowed and leaves ocx null. Every member except Enabled and
                // Font then throws InvalidActiveXStateException.
                ocx = ((XtremePropertyGrid._DPropertyGrid)(GetOcx()));
            }
            catch (Exception) {
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly can raise the event. The delegate calls its
        /// handlers in subscription order with the sender and argument object exactly as given. It
        /// does nothing when no handler is subscribed, and a handler that throws stops the ones
        /// after it. Every RaiseOn method below works the same way.
        /// </summary>
        internal void RaiseOnAfterEdit(object sender, _DPropertyGridEvents_AfterEditEvent e) {
            if ((this.AfterEditEvent != null)) {
                this.AfterEditEvent(sender, e);
            }
        }
        
        internal void RaiseOnRequestEdit(object sender, _DPropertyGridEvents_RequestEditEvent e) {
            if ((this.RequestEditEvent != null)) {
                this.RequestEditEvent(sender, e);
            }
        }
        
        internal void RaiseOnCancelEdit(object sender, _DPropertyGridEvents_CancelEditEvent e) {
            if ((this.CancelEditEvent != null)) {
                this.CancelEditEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Raises the public KeyDownEvent event through its KeyDownEventEvent backing field.
        /// </summary>
        internal void RaiseOnKeyDownEvent(object sender, _DPropertyGridEvents_KeyDownEvent e) {
            if ((this.KeyDownEventEvent != null)) {
                this.KeyDownEventEvent(sender, e);
            }
        }
        
        internal void RaiseOnKeyUpEvent(object sender, _DPropertyGridEvents_KeyUpEvent e) {
            if ((this.KeyUpEventEvent != null)) {
                this.KeyUpEventEvent(sender, e);
            }
        }
        
        internal void RaiseOnVerbClick(object sender, _DPropertyGridEvents_VerbClickEvent e) {
            if ((this.VerbClickEvent != null)) {
                this.VerbClickEvent(sender, e);
            }
        }
        
        internal void RaiseOnRClick(object sender, _DPropertyGridEvents_RClickEvent e) {
            if ((this.RClickEvent != null)) {
                this.RClickEvent(sender, e);
            }
        }
        
        internal void RaiseOnDblClick(object sender, _DPropertyGridEvents_DblClickEvent e) {
            if ((this.DblClickEvent != null)) {
                this.DblClickEvent(sender, e);
            }
        }
        
        internal void RaiseOnInplaceButtonDown(object sender, _DPropertyGridEvents_InplaceButtonDownEvent e) {
            if ((this.InplaceButtonDownEvent != null)) {
                this.InplaceButtonDownEvent(sender, e);
            }
        }
        
        internal void RaiseOnValueChanged(object sender, _DPropertyGridEvents_ValueChangedEvent e) {
            if ((this.ValueChangedEvent != null)) {
                this.ValueChangedEvent(sender, e);
            }
        }
        
        internal void RaiseOnSelectionChanged(object sender, _DPropertyGridEvents_SelectionChangedEvent e) {
            if ((this.SelectionChangedEvent != null)) {
                this.SelectionChangedEvent(sender, e);
            }
        }
        
        /// <summary>
        /// The only RaiseOn method taking plain EventArgs, matching the EventHandler type of
        /// PropertySortChanged.
        /// </summary>
        internal void RaiseOnPropertySortChanged(object sender, EventArgs e) {
            if ((this.PropertySortChangedEvent != null)) {
                this.PropertySortChangedEvent(sender, e);
            }
        }
    }
}
