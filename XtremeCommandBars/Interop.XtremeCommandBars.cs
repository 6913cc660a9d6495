#pragma warning disable CS1591

namespace XtremeCommandBars {
    
    
    /// <summary>
    /// TabWorkspaceClass
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("505B92E7-C1B2-4583-B022-37367FE0CF90")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("XtremeCommandBars.ITabWorkspaceEvents\0\0")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public partial class TabWorkspaceClass : ITabWorkspace, TabWorkspace, ITabWorkspaceEvents_Event, System.Collections.IEnumerable {

        /// <summary>
        /// Takes and returns nothing. The pair of attributes, dispatch identifier 5 and a
        /// runtime-supplied body, is what routes the call to the COM object, so both must stay as
        /// written.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void EnableGroups();

        /// <summary>
        /// Bound to dispatch identifier 6. Like EnableGroups, it passes no arguments, so what it
        /// does depends only on the COM object's current state.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void Refresh();

        /// <summary>
        /// Dispatch identifier 0 marks Item as the default member, so late-bound callers can reach
        /// it by indexing the object itself. The result comes back as a COM interface pointer
        /// wrapped as TabControlItem, and the COM object, not this code, decides which Index values
        /// are valid.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern TabControlItem Item(int Index);

        /// <summary>
        /// Dispatch identifier -4 is the standard new-enumerator member. The COM object hands back
        /// an IEnumVARIANT, and EnumeratorToEnumVariantMarshaler wraps it as IEnumerator, which
        /// lets foreach walk the workspace through System.Collections.IEnumerable. FRestricted
        /// hides the member from type-library browsing but not from this managed call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// Returns the TabControlItem under the point (x, y), marshaled as an interface. The COM
        /// object decides the coordinate space and what comes back when the point misses every tab.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern TabControlItem HitTest(int x, int y);

        /// <summary>
        /// Id crosses as its integer value; for example, XTP_ID_WORKSAPCE_MOVENEXT is sent as 9421.
        /// IsWorkspaceCommandEnabled takes the same enum, so one Id can be checked there and then
        /// run here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void DoWorkspaceCommand(XTPWorkspaceCommand Id);

        /// <summary>
        /// Returns the COM object's answer for the given command. COM interop marshals a bool on
        /// interface methods as VARIANT_BOOL by default, which is why no MarshalAs is needed here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern bool IsWorkspaceCommandEnabled(XTPWorkspaceCommand Id);

        /// <summary>
        /// Looks up a tab by window handle. ComAliasName only records the OLE_HANDLE type-library
        /// alias; the parameter itself is a 32-bit int, so a managed IntPtr handle has to be
        /// narrowed (for instance with ToInt32) before the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern TabControlItem FindItem([System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")] int hWnd);

        /// <summary>
        /// Sends pItem as a COM interface pointer and gets back an int. That int has the same type
        /// as MoveToGroup's Group argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern int FindGroup([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] TabControlItem pItem);

        /// <summary>
        /// Horiz is a single bool that picks between the two split orientations. Item travels as an
        /// interface pointer, the same kind that Item, HitTest and FindItem return.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void CreateGroup([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] TabControlItem Item, bool Horiz);

        /// <summary>
        /// Group is passed by value as a 32-bit int, the type FindGroup returns. Item travels as an
        /// interface pointer, as it does in CreateGroup.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void MoveToGroup([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] TabControlItem Item, int Group);
    }

    /// <summary>
    /// ToolTipContextClass
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("BDDDB4DB-8C00-4F05-AF87-9F05BCB55475")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public partial class ToolTipContextClass : IToolTipContext, ToolTipContext {

        /// <summary>
        /// The first parameter has the same name as the method, which C# allows. IconTitle is sent
        /// as its XTPToolTipIcon integer, from 0 (none) through 3 (error).
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void ShowTitleAndDescription(bool ShowTitleAndDescription, XTPToolTipIcon IconTitle);

        /// <summary>
        /// Returns the COM object's bool answer. XTPToolTipStyle.xtpToolTipBalloon, value 1, is the
        /// style value whose name matches this check.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern bool IsBalloonStyleSupported();

        /// <summary>
        /// Arguments are positional in Left, Top, Right, Bottom order. System.Drawing.Rectangle's
        /// constructor uses x, y, width, height instead, so passing a rectangle's fields straight
        /// through would give the right and bottom slots a width and a height.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void SetMargin(int Left, int Top, int Right, int Bottom);
    }
}

namespace XtremeCommandBars {
    
    
    /// <summary>
    /// XTPAnimationType
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("BCFDAA3A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPAnimationType {
        
        /// <summary>
        /// These are exclusive choices, not bits: combining Random and Unfold as 1|2 gives 3, which
        /// already names Slide. A default-initialized field reads as xtpAnimateWindowsDefault.
        /// </summary>
        xtpAnimateWindowsDefault = 0,
        
        xtpAnimateRandom = 1,
        
        xtpAnimateUnfold = 2,
        
        xtpAnimateSlide = 3,
        
        xtpAnimateFade = 4,
        
        xtpAnimateNone = 5,
    }
    
    /// <summary>
    /// XTPBarPosition
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("AA548966-A3F1-440B-A8BB-2C4FC8DE131A")]
    public enum XTPBarPosition {
        
        /// <summary>
        /// XTPBarPosition numbers its sides Top 0, Bottom 1, Left 2, Right 3, while XTPTabPosition
        /// uses Top 0, Left 1, Bottom 2, Right 3. Casting one enum to the other through int
        /// therefore turns a bottom bar into a left tab position.
        /// </summary>
        xtpBarTop = 0,
        
        xtpBarBottom = 1,
        
        xtpBarLeft = 2,
        
        xtpBarRight = 3,
        
        /// <summary>
        /// Floating, Popup and ListBox take 4 to 6, after the four sides, so a value of 4 or more
        /// is not one of the four sides.
        /// </summary>
        xtpBarFloating = 4,
        
        xtpBarPopup = 5,
        
        xtpBarListBox = 6,
    }
    
    /// <summary>
    /// XTPBarType
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("0D752F7F-60B9-472F-8ED0-50225CDF88BB")]
    public enum XTPBarType {
        
        /// <summary>
        /// Menu bar is 0, so a default-initialized XTPBarType field reads as xtpBarTypeMenuBar
        /// rather than Normal.
        /// </summary>
        xtpBarTypeMenuBar = 0,
        
        xtpBarTypeNormal = 1,
        
        xtpBarTypePopup = 2,
    }
    
    /// <summary>
    /// XTPButtonStyle
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F86F6CFC-C465-4EF4-8A30-328AD88EBE46")]
    public enum XTPButtonStyle {
        
        /// <summary>
        /// Automatic is 0, the value of an uninitialized field. IconAndCaption is 3, which is
        /// numerically Caption|Icon (1|2), even though the enum carries no Flags attribute.
        /// </summary>
        xtpButtonAutomatic = 0,
        
        xtpButtonCaption = 1,
        
        xtpButtonIcon = 2,
        
        xtpButtonIconAndCaption = 3,
    }
    
    /// <summary>
    /// XTPColorManagerColor
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("45675D54-0E11-4AE3-AD8D-AD6D22403E31")]
    public enum XTPColorManagerColor {
        
        /// <summary>
        /// Numbering starts at 1, so default(XTPColorManagerColor) is 0, which names no member. The
        /// value 25 is also skipped between INFOBK and HOTLIGHT, and 29 is skipped before the
        /// XPCOLOR range starts at 30.
        /// </summary>
        STDCOLOR_BACKGROUND = 1,
        
        STDCOLOR_ACTIVECAPTION = 2,
        
        STDCOLOR_INACTIVECAPTION = 3,
        
        STDCOLOR_MENU = 4,
        
        STDCOLOR_WINDOW = 5,
        
        STDCOLOR_WINDOWFRAME = 6,
        
        STDCOLOR_MENUTEXT = 7,
        
        STDCOLOR_WINDOWTEXT = 8,
        
        STDCOLOR_CAPTIONTEXT = 9,
        
        STDCOLOR_ACTIVEBORDER = 10,
        
        STDCOLOR_INACTIVEBORDER = 11,
        
        STDCOLOR_APPWORKSPACE = 12,
        
        STDCOLOR_HIGHLIGHT = 13,
        
        STDCOLOR_HIGHLIGHTTEXT = 14,
        
        STDCOLOR_BTNFACE = 15,
        
        STDCOLOR_BTNSHADOW = 16,
        
        STDCOLOR_GRAYTEXT = 17,
        
        STDCOLOR_BTNTEXT = 18,
        
        STDCOLOR_INACTIVECAPTIONTEXT = 19,
        
        STDCOLOR_BTNHIGHLIGHT = 20,
        
        STDCOLOR_3DDKSHADOW = 21,
        
        STDCOLOR_3DLIGHT = 22,
        
        STDCOLOR_INFOTEXT = 23,
        
        STDCOLOR_INFOBK = 24,
        
        STDCOLOR_HOTLIGHT = 26,
        
        STDCOLOR_GRADIENTACTIVECAPTION = 27,
        
        STDCOLOR_GRADIENTINACTIVECAPTION = 28,
        
        XPCOLOR_TOOLBAR_FACE = 30,
        
        XPCOLOR_HIGHLIGHT = 31,
        
        XPCOLOR_HIGHLIGHT_BORDER = 32,
        
        XPCOLOR_HIGHLIGHT_PUSHED = 33,
        
        /// <summary>
        /// The checked highlight colors take 36 and 37 but are declared ahead of 34 and 35. Only
        /// the explicit values count, though a new member without a value would take the previous
        /// member's value plus one and could collide with an existing one.
        /// </summary>
        XPCOLOR_HIGHLIGHT_CHECKED = 36,
        
        XPCOLOR_HIGHLIGHT_CHECKED_BORDER = 37,
        
        XPCOLOR_ICONSHADDOW = 34,
        
        XPCOLOR_GRAYTEXT = 35,
        
        XPCOLOR_TOOLBAR_GRIPPER = 38,
        
        XPCOLOR_SEPARATOR = 39,
        
        XPCOLOR_DISABLED = 40,
        
        XPCOLOR_MENUBAR_FACE = 41,
        
        XPCOLOR_MENUBAR_EXPANDED = 42,
        
        XPCOLOR_MENUBAR_BORDER = 43,
        
        XPCOLOR_MENUBAR_TEXT = 44,
        
        XPCOLOR_HIGHLIGHT_TEXT = 45,
        
        XPCOLOR_TOOLBAR_TEXT = 46,
        
        XPCOLOR_PUSHED_TEXT = 47,
        
        XPCOLOR_TAB_INACTIVE_BACK = 48,
        
        XPCOLOR_TAB_INACTIVE_TEXT = 49,
        
        XPCOLOR_HIGHLIGHT_PUSHED_BORDER = 50,
        
        XPCOLOR_3DFACE = 51,
        
        XPCOLOR_3DSHADOW = 52,
        
        /// <summary>
        /// The value 53 is unassigned between XPCOLOR_3DSHADOW (52) and XPCOLOR_FRAME (54), so
        /// Enum.IsDefined returns false for it.
        /// </summary>
        XPCOLOR_FRAME = 54,
        
        XPCOLOR_SPLITTER_FACE = 55,
        
        XPCOLOR_LABEL = 56,
        
        XPCOLOR_STATICFRAME = 57,
    }
    
    /// <summary>
    /// XTPComboStyle
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("A125C928-F635-46F2-8DDF-8A57EDB13A95")]
    public enum XTPComboStyle {
        
        /// <summary>
        /// Normal is 0 and so is the default combo style; Label is the only other value.
        /// </summary>
        xtpComboNormal = 0,
        
        xtpComboLabel = 1,
    }
    
    /// <summary>
    /// XTPCommandBarEditStyle
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("DFCE566B-5DA5-48E6-AA90-854969926E69")]
    public enum XTPCommandBarEditStyle {
        
        /// <summary>
        /// Alignment uses the low values 0 to 2, the same numbers as XTPTextAlignment, while
        /// LowerCase (16) and Password (32) are separate bits. For example, Right with Password is
        /// 2|32 = 34, and Left with Password is just 32 because Left is 0.
        /// </summary>
        xtpEditStyleLeft = 0,
        
        xtpEditStyleCenter = 1,
        
        xtpEditStyleRight = 2,
        
        xtpEditStyleLowerCase = 16,
        
        xtpEditStylePassword = 32,
    }
    
    /// <summary>
    /// XTPCommandBarStyle
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("CCBD4331-A3F1-440B-A8BB-2C4FC8DE131A")]
    public enum XTPCommandBarStyle {
        
        /// <summary>
        /// 4194304 is the single bit 0x400000. It is the only member, so any other style bit would
        /// have to be written as a raw integer.
        /// </summary>
        XTP_CBRS_GRIPPER = 4194304,
    }
    
    /// <summary>
    /// XTPControlCustomVerticalOptions
    /// </summary>
    public enum XTPControlCustomVerticalOptions {
        
        /// <summary>
        /// Three exclusive choices from 0 to 2, with Hide as the zero default.
        /// </summary>
        xtpVerticalHide = 0,
        
        xtpVerticalShow = 1,
        
        xtpVerticalButton = 2,
    }
    
    /// <summary>
    /// XTPControlFlags
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("ABBF6CFC-C465-4EF4-8A30-328AD88EBE46")]
    public enum XTPControlFlags {
        
        /// <summary>
        /// These are single bits 1, 2, 4, 16 and 32, with 8 unused, so they combine by OR:
        /// RightAlign|NoMovable = 17. The enum has no Flags attribute, so calling ToString on that
        /// combined value gives "17".
        /// </summary>
        xtpFlagRightAlign = 1,
        
        xtpFlagSkipFocus = 2,
        
        xtpFlagLeftPopup = 4,
        
        xtpFlagNoMovable = 16,
        
        xtpFlagControlStretched = 32,
    }
    
    /// <summary>
    /// XTPControlHideFlags
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("AACDAA3A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPControlHideFlags {
        
        /// <summary>
        /// NoHide is 0 and every other member is one bit, so a combined value such as Wrap|Scroll =
        /// 10 carries each reason at once. Only 0 has no bit set.
        /// </summary>
        xtpNoHide = 0,
        
        xtpHideGeneric = 1,
        
        xtpHideWrap = 2,
        
        xtpHideDockingPosition = 4,
        
        xtpHideScroll = 8,
        
        xtpHideCustomize = 16,
        
        xtpHideExpand = 32,
    }
    
    /// <summary>
    /// XTPControlType
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("12323442-A3F1-440B-A8BB-4235F3DE131A")]
    public enum XTPControlType {
        
        /// <summary>
        /// Error is 0, so a default-initialized XTPControlType reads as xtpControlError rather than
        /// a button.
        /// </summary>
        xtpControlError = 0,
        
        xtpControlButton = 1,
        
        xtpControlPopup = 2,
        
        xtpControlButtonPopup = 3,
        
        xtpControlSplitButtonPopup = 4,
        
        xtpControlComboBox = 5,
        
        xtpControlEdit = 6,
        
        xtpControlCustom = 7,
        
        xtpControlLabel = 8,
    }
    
    /// <summary>
    /// XTPCurrentSystemTheme
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("12375D54-0E11-4AE3-AD8D-AD6D22403E31")]
    public enum XTPCurrentSystemTheme {
        
        /// <summary>
        /// Unknown is 0, the default. Auto is 4, placed after the three named themes at 1 to 3.
        /// </summary>
        xtpSystemThemeUnknown = 0,
        
        xtpSystemThemeBlue = 1,
        
        xtpSystemThemeOlive = 2,
        
        xtpSystemThemeSilver = 3,
        
        xtpSystemThemeAuto = 4,
    }
    
    /// <summary>
    /// XTPImageState
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("1333223A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPImageState {
        
        /// <summary>
        /// Five exclusive states from 0 to 4, not bits: Disabled|Hot computes to 3 and would read
        /// as Checked.
        /// </summary>
        xtpImageNormal = 0,
        
        xtpImageDisabled = 1,
        
        xtpImageHot = 2,
        
        xtpImageChecked = 3,
        
        xtpImagePressed = 4,
    }
    
    /// <summary>
    /// XTPKeyboardCuesShow
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("ECDDAA3A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPKeyboardCuesShow {
        
        /// <summary>
        /// Always is 0 and is therefore the default.
        /// </summary>
        xtpKeyboardCuesShowAlways = 0,
        
        xtpKeyboardCuesShowNever = 1,
        
        xtpKeyboardCuesShowWindowsDefault = 2,
    }
    
    /// <summary>
    /// XTPKeyboardCuesUse
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("123AAA3A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPKeyboardCuesUse {
        
        /// <summary>
        /// MenuOnly is 0, and AmpersandOnly jumps to 4, which leaves 3 unnamed.
        /// </summary>
        xtpKeyboardCuesUseMenuOnly = 0,
        
        xtpKeyboardCuesUseAll = 1,
        
        xtpKeyboardCuesUseNone = 2,
        
        xtpKeyboardCuesUseAmpersandOnly = 4,
    }
    
    /// <summary>
    /// XTPMenuBarFlags
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("FCD4566B-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPMenuBarFlags {
        
        /// <summary>
        /// HideMinimizeBox 256, HideMaximizeBox 512 and HideClose 4096 are single bits that can be
        /// OR-ed together.
        /// </summary>
        xtpFlagHideMinimizeBox = 256,
        
        xtpFlagHideMaximizeBox = 512,
        
        xtpFlagHideClose = 4096,
        
        /// <summary>
        /// This is the union of the three hide bits, 256 + 512 + 4096 = 4864. A test such as (flags
        /// &amp; 4864) == 4864 holds only when all three are set.
        /// </summary>
        xtpFlagHideMDIButtons = 4864,
        
        /// <summary>
        /// 8192 is a separate bit outside the 4864 mask, so it overlaps none of the hide bits.
        /// </summary>
        xtpFlagAddMDISysPopup = 8192,
    }
    
    /// <summary>
    /// XTPScaleMode
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("ABCAAA3A-5DA5-48E6-AA90-433DF9922339")]
    public enum XTPScaleMode {
        
        /// <summary>
        /// Auto is 0; Pixel (1) and Twip (2) name explicit units.
        /// </summary>
        xtpScaleAuto = 0,
        
        xtpScalePixel = 1,
        
        xtpScaleTwip = 2,
    }
    
    /// <summary>
    /// XTPShellAutoCompleteFlags
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("A144C7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPShellAutoCompleteFlags {
        
        /// <summary>
        /// FileSystem 1, UrlHistory 2 and UrlMRU 4 are bits, and the composites are built from
        /// them: UrlAll 6 = 2|4 and All 7 = 1|2|4. FileSysOnly 16 lies outside All, so it has to be
        /// OR-ed in separately.
        /// </summary>
        xtpShellAutoCompleteFileSystem = 1,
        
        xtpShellAutoCompleteFileSysOnly = 16,
        
        xtpShellAutoCompleteUrlAll = 6,
        
        xtpShellAutoCompleteUrlHistory = 2,
        
        xtpShellAutoCompleteUrlMRU = 4,
        
        xtpShellAutoCompleteAll = 7,
    }
    
    /// <summary>
    /// XTPStatusPaneStyle
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("AAADAA3A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPStatusPaneStyle {
        
        /// <summary>
        /// Each value is one bit: 256 is 0x100, 67108864 is 0x4000000 and 134217728 is 0x8000000.
        /// They combine without overlap; for example, NoBorders|Stretch = 134217984.
        /// </summary>
        SBPS_NOBORDERS = 256,
        
        SBPS_DISABLED = 67108864,
        
        SBPS_STRETCH = 134217728,
    }
    
    /// <summary>
    /// XTPTabAppearanceStyle
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("DEF6C7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPTabAppearanceStyle {
        
        /// <summary>
        /// Ten exclusive appearance choices from 0 to 9, not bits; PropertyPage is the zero
        /// default.
        /// </summary>
        xtpTabAppearancePropertyPage = 0,
        
        xtpTabAppearancePropertyPageSelected = 1,
        
        xtpTabAppearancePropertyPageFlat = 2,
        
        xtpTabAppearancePropertyPage2003 = 3,
        
        xtpTabAppearanceStateButtons = 4,
        
        xtpTabAppearanceVisualStudio = 5,
        
        xtpTabAppearanceFlat = 6,
        
        xtpTabAppearanceExcel = 7,
        
        xtpTabAppearanceVisio = 8,
        
        xtpTabAppearanceVisualStudio2005 = 9,
    }
    
    /// <summary>
    /// XTPTabClientFrame
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("3333C7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPTabClientFrame {
        
        /// <summary>
        /// Border is 0 and the default; None is 2.
        /// </summary>
        xtpTabFrameBorder = 0,
        
        xtpTabFrameSingleLine = 1,
        
        xtpTabFrameNone = 2,
    }
    
    /// <summary>
    /// XTPTabColorStyle
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("FFF1C7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPTabColorStyle {
        
        /// <summary>
        /// Color styles are single bits 1, 2, 4, 8 and 16, starting at 1, so
        /// default(XTPTabColorStyle) is 0, which matches no member.
        /// </summary>
        xtpTabColorDefault = 1,
        
        xtpTabColorVisualStudio = 2,
        
        xtpTabColorOffice2003 = 4,
        
        xtpTabColorWinXP = 8,
        
        xtpTabColorWhidbey = 16,
    }
    
    /// <summary>
    /// XTPTabLayoutStyle
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("BCAAC7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPTabLayoutStyle {
        
        /// <summary>
        /// Six exclusive layout choices from 0 to 5, with AutoSize as the zero default.
        /// </summary>
        xtpTabLayoutAutoSize = 0,
        
        xtpTabLayoutSizeToFit = 1,
        
        xtpTabLayoutFixed = 2,
        
        xtpTabLayoutCompressed = 3,
        
        xtpTabLayoutMultiRow = 4,
        
        xtpTabLayoutRotated = 5,
    }
    
    /// <summary>
    /// XTPTabPosition
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("ABCDC7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPTabPosition {
        
        /// <summary>
        /// Left is 1 here but 2 in XTPBarPosition, and Bottom is 2 here but 1 there.
        /// </summary>
        xtpTabPositionTop = 0,
        
        xtpTabPositionLeft = 1,
        
        xtpTabPositionBottom = 2,
        
        xtpTabPositionRight = 3,
    }
    
    /// <summary>
    /// XTPTabToolTipBehaviour
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("98ABC7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPTabToolTipBehaviour {
        
        /// <summary>
        /// Never is 0, so an uninitialized value means no tab tooltips.
        /// </summary>
        xtpTabToolTipNever = 0,
        
        xtpTabToolTipAlways = 1,
        
        xtpTabToolTipShrinkedOnly = 2,
    }
    
    /// <summary>
    /// XTPTextAlignment
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("ADBFC7D4-A6AC-46F6-A791-FF522EC9F482")]
    public enum XTPTextAlignment {
        
        /// <summary>
        /// Uses the same 0 to 2 numbering as the alignment part of XTPCommandBarEditStyle.
        /// </summary>
        xtpAlignmentLeft = 0,
        
        xtpAlignmentCenter = 1,
        
        xtpAlignmentRight = 2,
    }
    
    /// <summary>
    /// XTPToolBarFlags
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("43AB566B-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPToolBarFlags {
        
        /// <summary>
        /// The docking sides are bits 1, 2, 4 and 8, and AlignAny is their union, 15. Floating 16,
        /// HideWrap 32 and Stretched 64 continue the bit sequence, and StretchedShared jumps to
        /// 1048576 (0x100000).
        /// </summary>
        xtpFlagAlignTop = 1,
        
        xtpFlagAlignBottom = 2,
        
        xtpFlagAlignLeft = 4,
        
        xtpFlagAlignRight = 8,
        
        xtpFlagAlignAny = 15,
        
        xtpFlagFloating = 16,
        
        xtpFlagHideWrap = 32,
        
        xtpFlagStretched = 64,
        
        xtpFlagStretchedShared = 1048576,
    }
    
    /// <summary>
    /// XTPToolTipIcon
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("1348923A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPToolTipIcon {
        
        /// <summary>
        /// These values, 0 to 3, are what ShowTitleAndDescription takes as IconTitle.
        /// </summary>
        xtpToolTipIconNone = 0,
        
        xtpToolTipIconInfo = 1,
        
        xtpToolTipIconWarning = 2,
        
        xtpToolTipIconError = 3,
    }
    
    /// <summary>
    /// XTPToolTipStyle
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("1238923A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPToolTipStyle {
        
        /// <summary>
        /// Six exclusive styles from 0 to 5, with Standard as the zero default.
        /// </summary>
        xtpToolTipStandard = 0,
        
        xtpToolTipBalloon = 1,
        
        xtpToolTipOffice = 2,
        
        xtpToolTipRTF = 3,
        
        xtpToolTipLuna = 4,
        
        xtpToolTipOffice2007 = 5,
    }
    
    /// <summary>
    /// XTPTrackPopupFlags
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("BACDAA3A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPTrackPopupFlags {
        
        /// <summary>
        /// The bits 256, 2, 8 and 1 combine by OR; for example, RETURNCMD|RIGHTBUTTON = 258. They
        /// are declared out of numeric order, which has no effect because every value is explicit.
        /// </summary>
        TPM_RETURNCMD = 256,
        
        TPM_RIGHTBUTTON = 2,
        
        TPM_RIGHTALIGN = 8,
        
        TPM_RECURSE = 1,
    }
    
    /// <summary>
    /// XTPVisualTheme
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("BFAB566B-5DA5-48E6-AA90-854969926E69")]
    public enum XTPVisualTheme {
        
        /// <summary>
        /// Six exclusive themes from 0 to 5, with Office2000 as the zero default.
        /// </summary>
        xtpThemeOffice2000 = 0,
        
        xtpThemeOfficeXP = 1,
        
        xtpThemeOffice2003 = 2,
        
        xtpThemeNativeWinXP = 3,
        
        xtpThemeWhidbey = 4,
        
        xtpThemeOffice2007 = 5,
    }
    
    /// <summary>
    /// XTPWorkspaceButtons
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("BBCAAA3A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPWorkspaceButtons {
        
        /// <summary>
        /// HideArrows 1 and HideClose 2 combine into HideAll 3, and ShowActiveFiles is bit 4.
        /// HideArrowsAlways 9 is 8|1: it sets HideArrows plus bit 8, which has no member of its
        /// own.
        /// </summary>
        xtpWorkspaceHideArrows = 1,
        
        xtpWorkspaceHideClose = 2,
        
        xtpWorkspaceHideAll = 3,
        
        xtpWorkspaceShowActiveFiles = 4,
        
        xtpWorkspaceHideArrowsAlways = 9,
    }
    
    /// <summary>
    /// XTPWorkspaceCommand
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("111D4331-A3F1-440B-A8BB-2C4FC8DE131A")]
    public enum XTPWorkspaceCommand {
        
        /// <summary>
        /// Four consecutive identifiers, 9420 to 9423, passed as integers to DoWorkspaceCommand and
        /// IsWorkspaceCommandEnabled. A value outside this range still compiles once cast, but it
        /// names no member.
        /// </summary>
        XTP_ID_WORKSAPCE_MOVEPREVIOUS = 9420,
        
        XTP_ID_WORKSAPCE_MOVENEXT = 9421,
        
        XTP_ID_WORKSAPCE_NEWHORIZONTAL = 9422,
        
        XTP_ID_WORKSAPCE_NEWVERTICAL = 9423,
    }
    
    /// <summary>
    /// XTPWorkspaceNewTabPosition
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("567AAA3A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPWorkspaceNewTabPosition {
        
        /// <summary>
        /// RightMost is 0 and therefore the default placement; LeftMost is 1 and NextToActive is 2.
        /// </summary>
        xtpWorkspaceNewTabRightMost = 0,
        
        xtpWorkspaceNewTabLeftMost = 1,
        
        xtpWorkspaceNewTabNextToActive = 2,
    }
}
