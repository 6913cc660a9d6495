/*
 * Declares the managed side of a COM property grid control: a dispatch interface to drive it, a
 * dispatch event interface it fires, and one delegate for each event with the same parameters.
 * Calls to _DPropertyGrid members become IDispatch calls routed by DispId, and the runtime
 * supplies every body. The control reports events by calling _DPropertyGridEvents methods on a
 * sink object, and the delegates mirror those signatures one to one. Several event parameters are
 * passed by reference so a handler can write a value back. A PropertyGridUpdateContext returned by
 * BeginUpdate is the value to hand to EndUpdate.
 */
namespace XtremePropertyGrid
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComVisible(false) keeps this delegate and every delegate below out of what COM sees, so they
    /// are only for managed code. This one takes no arguments, matching PropertySortChanged (DispId
    /// 1) on the event interface. If an event method's parameters change, its delegate must change
    /// in the same way, or the two signatures no longer match.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DPropertyGridEvents_PropertySortChangedEventHandler();
    
    /// <summary>
    ///_DPropertyGridEvents_SelectionChangedEventHandler delegate
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DPropertyGridEvents_SelectionChangedEventHandler(
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridItem Item);
    
    /// <summary>
    ///_DPropertyGridEvents_ValueChangedEventHandler delegate
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DPropertyGridEvents_ValueChangedEventHandler(
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridItem Item);
    
    /// <summary>
    ///_DPropertyGridEvents_InplaceButtonDownEventHandler delegate
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DPropertyGridEvents_InplaceButtonDownEventHandler(
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridItem Item);
    
    /// <summary>
    ///_DPropertyGridEvents_DblClickEventHandler delegate
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DPropertyGridEvents_DblClickEventHandler(
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridItem Item);
    
    /// <summary>
    ///_DPropertyGridEvents_RClickEventHandler delegate
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DPropertyGridEvents_RClickEventHandler(
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridItem Item);
    
    /// <summary>
    ///_DPropertyGridEvents_VerbClickEventHandler delegate
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DPropertyGridEvents_VerbClickEventHandler(
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridVerb Verb);
    
    /// <summary>
    ///_DPropertyGridEvents_KeyUpEventHandler delegate
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DPropertyGridEvents_KeyUpEventHandler(ref short KeyCode, short Shift);
    
    /// <summary>
    ///_DPropertyGridEvents_KeyDownEventHandler delegate
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DPropertyGridEvents_KeyDownEventHandler(ref short KeyCode, short Shift);
    
    /// <summary>
    ///_DPropertyGridEvents_CancelEditEventHandler delegate
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DPropertyGridEvents_CancelEditEventHandler(
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridItem Item);
    
    /// <summary>
    ///_DPropertyGridEvents_RequestEditEventHandler delegate
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DPropertyGridEvents_RequestEditEventHandler(
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridItem Item, 
            [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool Cancel);
    
    /// <summary>
    ///_DPropertyGridEvents_AfterEditEventHandler delegate
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DPropertyGridEvents_AfterEditEventHandler(
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridItem Item, 
            [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string NewValue, 
            [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool Cancel);
    
    /// <summary>
    /// The event interface that a client implements to receive notifications. InterfaceIsIDispatch
    /// (value 2) means calls arrive through IDispatch::Invoke and are matched by DispId, not by
    /// method name or order. Renaming a method leaves delivery unchanged, but altering a DispId
    /// stops that event from reaching its handler. TypeLibType 4096 is the FDispatchable flag. The
    /// GUID identifies the interface to COM and must stay as it is for the control to find the
    /// sink.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("FDF3E632-9C8A-488B-8D2D-3B445A8FEA60")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((System.Int16)(2)))]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((System.Int16)(4096)))]
    public interface _DPropertyGridEvents
    {
        
        /// <summary>
        /// Takes no arguments. Any state the handler needs has to be read back from the grid, for
        /// example through the PropertySort property.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PropertySortChanged();
        
        /// <summary>
        /// Item arrives as a COM interface pointer wrapped in a runtime callable wrapper typed as
        /// PropertyGridItem. Because it is marshalled as UnmanagedType.Interface, a null pointer
        /// from the control arrives as null.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SelectionChanged([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridItem Item);
        
        /// <summary>
        /// Same Item marshalling as SelectionChanged. The handler receives the item object, not the
        /// old or new value, so it has to read the item to see the current value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ValueChanged([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridItem Item);
        
        /// <summary>
        /// Carries the item whose in-place button was pressed, as a COM interface, with the same
        /// marshalling as the other item events.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void InplaceButtonDown([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridItem Item);
        
        /// <summary>
        /// The DblClick event under DispId 5. The item is passed as an interface pointer, in the
        /// same way as for RClick.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DblClick([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridItem Item);
        
        /// <summary>
        /// The RClick event under DispId 6. It uses the same Item marshalling as DblClick, so both
        /// can be handled with code of the same shape.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RClick([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridItem Item);
        
        /// <summary>
        /// This is the only event here whose argument is a PropertyGridVerb rather than a
        /// PropertyGridItem. It is passed as a COM interface, in the same way as the items.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void VerbClick([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridVerb Verb);

        /// <summary>
        /// -604 is the standard OLE DISPID_KEYUP. KeyCode is passed by reference, so a value the
        /// handler assigns is copied back into the caller's variable. Shift is passed by value, and
        /// changing it has no effect outside the handler.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-604)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyUp(ref short KeyCode, short Shift);

        /// <summary>
        /// -602 is the standard OLE DISPID_KEYDOWN. Its parameters follow the same rule as KeyUp:
        /// only KeyCode comes back to the caller.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-602)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyDown(ref short KeyCode, short Shift);
        
        /// <summary>
        /// DispId 10 follows 7 in the numbering because the key events use negative standard ids.
        /// Item is passed as an interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CancelEdit([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridItem Item);
        
        /// <summary>
        /// Cancel is marked In and Out and passed by reference, so the handler sees the control's
        /// current value and can overwrite it. For example, setting Cancel = true sends true back
        /// through the VARIANT_BOOL argument. bool in a COM interop signature defaults to
        /// VARIANT_BOOL, where true is -1 and false is 0.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RequestEdit(
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridItem Item, 
                [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool Cancel);
        
        /// <summary>
        /// NewValue travels as a BSTR in both directions, so the handler receives the edited text
        /// and any string it assigns is returned as a new BSTR. Cancel follows the same in/out rule
        /// as in RequestEdit. Both are independent outputs, so a handler may change the text,
        /// cancel, or do both.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AfterEdit(
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridItem Item, 
                [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string NewValue, 
                [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool Cancel);
    }
    
    /// <summary>
    ///_DPropertyGrid Interface
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("FAE19CEB-F160-4F93-8988-2566B29C7D4F")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((System.Int16)(2)))]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((System.Int16)(4112)))]
    public interface _DPropertyGrid
    {
        /// <summary>
        /// The dispatch interface used to control the grid. InterfaceIsIDispatch routes every call
        /// through IDispatch by the DispId on each member. TypeLibType 4112 is FDispatchable
        /// (0x1000) plus FHidden (0x10). Each accessor is marked InternalCall with
        /// MethodCodeType.Runtime, so the runtime, not managed code, provides its body. This is the
        /// first property, under DispId 1.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        bool ToolBarVisible { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Like every bool property here, this is marshalled as VARIANT_BOOL by default.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        bool HelpVisible { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// PropertySort is an enum, and it crosses the COM boundary as its integer value. Setting
        /// it may be followed by the PropertySortChanged event from the event interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        PropertySort PropertySort { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// ComAliasName marks this as OLE_COLOR, held here as a uint. A plain color is packed as
        /// 0x00BBGGRR, so pure red is 0x000000FF and pure blue is 0x00FF0000, the reverse of .NET
        /// ARGB order. Converting with ColorTranslator.ToOle produces this form. The same encoding
        /// applies to every OLE_COLOR property below.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint HelpBackColor { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// OLE_COLOR in 0x00BBGGRR form. Setting it does not go through System.Drawing.Color, so
        /// conversion has to happen before assigning.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint HelpForeColor { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Another OLE_COLOR, using the same uint encoding as the help colors above.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint ViewBackColor { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// OLE_COLOR, with the same 0x00BBGGRR packing as ViewBackColor.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint ViewForeColor { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// OLE_COLOR, under DispId 8. The DispIds are not in source order, so later properties use
        /// numbers such as 10, 14 and 11.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint LineColor { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// OLE_COLOR under DispId 10. Only the DispId matters to the control, so the order of
        /// declarations here carries no meaning.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint ViewCategoryForeColor { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// OLE_COLOR under DispId 14, which is declared before DispId 11, as the calls are matched
        /// by DispId only.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint ViewReadOnlyForeColor { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// XTPPropertyGridVisualTheme is an enum, and it is passed as its integer value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        XTPPropertyGridVisualTheme VisualTheme { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Passed as a 32-bit int, with no check on this side. Whether negative values are accepted
        /// depends on the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        int HelpHeight { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// This is the only double property in the interface, and it is passed as a VT_R8 value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        double SplitterPos { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// A 32-bit int height, passed in the same way as HelpHeight.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        int VerbsHeight { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// A VARIANT_BOOL flag under DispId 16.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        bool NavigateItems { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// A VARIANT_BOOL flag under DispId 17.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        bool HighlightChangedItems { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// A VARIANT_BOOL flag under DispId 18.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        bool VariableItemsHeight { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// -515 is the standard OLE DISPID_HWND. The OLE_HANDLE alias maps it to a 32-bit int, and
        /// the property exposes both a getter and a setter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-515)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")]
        int hWnd { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// -514 is the standard OLE DISPID_ENABLED, the stock Enabled property.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-514)]
        bool Enabled { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// -512 is the standard OLE DISPID_FONT. The value is a stdole.StdFont passed as a COM
        /// interface in both directions, so the getter returns a wrapper around the control's font
        /// object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-512)]
        stdole.StdFont Font { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] set; }
        /// <summary>
        /// ImageManagerIcons is passed as a COM interface, so assigning it hands the control a
        /// reference to the same object, not a copy.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        ImageManagerIcons Icons { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] set; }
        /// <summary>
        /// A VARIANT_BOOL under DispId 20.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        bool RightToLeft { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// A 32-bit int under DispId 21.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        int TopIndex { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// A VARIANT_BOOL under DispId 23. Together with VariableSplitterPos below, these two
        /// continue the numbering after TopIndex.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        bool VariableHelpHeight { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// A VARIANT_BOOL under DispId 24.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        bool VariableSplitterPos { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Read-only: there is no setter, so the collection can only be changed through methods
        /// such as AddCategory and InsertCategory. It is returned as a COM interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        PropertyGridItems Categories { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; }
        /// <summary>
        /// Read-only, with DispId 102 placed among the method ids. It returns the selected item as
        /// an interface, and managed code receives null if the control returns a null pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(102)]
        PropertyGridItem Selected { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; }
        /// <summary>
        /// Read-only collection of PropertyGridVerb objects, the type that VerbClick passes to its
        /// handler.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(104)]
        PropertyGridVerbs Verbs { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; }
        
        /// <summary>
        /// -552 is the standard OLE DISPID_ABOUTBOX. It takes no arguments and returns nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AboutBox();
        
        /// <summary>
        /// Title is marshalled as an input BSTR, and the new category comes back as a
        /// PropertyGridItem interface. The Categories collection can then be used to reach it
        /// again.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(100)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        PropertyGridItem AddCategory([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Title);

        /// <summary>
        /// CaptionOrId is marshalled as UnmanagedType.Struct, which is a VARIANT, so the runtime
        /// type of the argument sets the VARIANT type. A string becomes VT_BSTR and an int becomes
        /// VT_I4. Passing 5 and passing "5" therefore send different VARIANTs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(101)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        PropertyGridItem FindItem([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object CaptionOrId);

        /// <summary>
        /// Index is an input int and Title an input BSTR. Unlike AddCategory, it takes a position.
        /// How an out-of-range Index is handled is up to the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(103)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        PropertyGridItem InsertCategory(
                        [System.Runtime.InteropServices.In()] int Index, 
                        [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Title);
        
        /// <summary>
        /// Returns a PropertyGridUpdateContext as a COM interface. Within this interface it is the
        /// only source of that type, and the caller must keep the object in order to pass it to
        /// EndUpdate.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(105)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        PropertyGridUpdateContext BeginUpdate();
        
        /// <summary>
        /// Takes the context object that BeginUpdate returned, so the order of calls is
        /// BeginUpdate, then the changes, then EndUpdate with that same object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(106)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void EndUpdate(
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PropertyGridUpdateContext Context);
    }
}
