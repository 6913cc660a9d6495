using System;
using System.Runtime.InteropServices;
namespace XtremePropertyGrid
{
	#region Enum PropertyItemDrawTextFormat

	/// <summary>
	/// Represents the PropertyItemDrawTextFormat enumeration in type library.
	/// </summary>
	[Guid("FDFE566B-5DA5-48E6-AA90-854969926E69")]
	public enum PropertyItemDrawTextFormat
	{
		/// <summary>Represents predefined constant DrawTextCenter with value 1.</summary>
		DrawTextCenter = 1,
		/// <summary>Represents predefined constant DrawTextRight with value 2.</summary>
		DrawTextRight = 2,
		/// <summary>Represents predefined constant DrawTextVcenter with value 4.</summary>
		DrawTextVcenter = 4,
		/// <summary>Represents predefined constant DrawTextBottom with value 8.</summary>
		DrawTextBottom = 8,
		/// <summary>Represents predefined constant DrawTextWordBreak with value 16.</summary>
		DrawTextWordBreak = 16,
		/// <summary>Represents predefined constant DrawTextSingleLine with value 32.</summary>
		DrawTextSingleLine = 32,
		/// <summary>Represents predefined constant DrawTextNoprefix with value 2048.</summary>
		DrawTextNoprefix = 2048,
	}
	#endregion
	#region Enum PropertyItemEditStyle

	/// <summary>
	/// Represents the PropertyItemEditStyle enumeration in type library.
	/// </summary>
	[Guid("455E566B-5DA5-48E6-AA90-854969926E69")]
	public enum PropertyItemEditStyle
	{
		/// <summary>Represents predefined constant EditStyleLeft with value 0.</summary>
		EditStyleLeft = 0,
		/// <summary>Represents predefined constant EditStyleCenter with value 1.</summary>
		EditStyleCenter = 1,
		/// <summary>Represents predefined constant EditStyleRight with value 2.</summary>
		EditStyleRight = 2,
		/// <summary>Represents predefined constant EditStyleMultiLine with value 4.</summary>
		EditStyleMultiLine = 4,
		/// <summary>Represents predefined constant EditStyleUpperCase with value 8.</summary>
		EditStyleUpperCase = 8,
		/// <summary>Represents predefined constant EditStyleLowerCase with value 16.</summary>
		EditStyleLowerCase = 16,
		/// <summary>Represents predefined constant EditStyleAutoVscroll with value 64.</summary>
		EditStyleAutoVscroll = 64,
		/// <summary>Represents predefined constant EditStyleAutoHscroll with value 128.</summary>
		EditStyleAutoHscroll = 128,
		/// <summary>Represents predefined constant EditStyleNumber with value 8192.</summary>
		EditStyleNumber = 8192,
	}
	#endregion
	#region Enum PropertyItemFlags

	/// <summary>
	/// Represents the PropertyItemFlags enumeration in type library.
	/// </summary>
	[Guid("D280FA2F-4700-44D7-844A-8E77479A1000")]
	public enum PropertyItemFlags
	{
		/// <summary>Represents predefined constant ItemHasEdit with value 1.</summary>
		ItemHasEdit = 1,
		/// <summary>Represents predefined constant ItemHasExpandButton with value 2.</summary>
		ItemHasExpandButton = 2,
		/// <summary>Represents predefined constant ItemHasComboButton with value 4.</summary>
		ItemHasComboButton = 4,
	}
	#endregion
	#region Enum PropertyItemType

	/// <summary>
	/// Represents the PropertyItemType enumeration in type library.
	/// </summary>
	[Guid("D280FA2F-4700-44D7-844A-8E77479A1EE0")]
	public enum PropertyItemType
	{
		/// <summary>Represents predefined constant PropertyItemString with value 0.</summary>
		PropertyItemString = 0,
		/// <summary>Represents predefined constant PropertyItemNumber with value 1.</summary>
		PropertyItemNumber = 1,
		/// <summary>Represents predefined constant PropertyItemBool with value 2.</summary>
		PropertyItemBool = 2,
		/// <summary>Represents predefined constant PropertyItemColor with value 3.</summary>
		PropertyItemColor = 3,
		/// <summary>Represents predefined constant PropertyItemFont with value 4.</summary>
		PropertyItemFont = 4,
		/// <summary>Represents predefined constant PropertyItemDouble with value 5.</summary>
		PropertyItemDouble = 5,
		/// <summary>Represents predefined constant PropertyItemDate with value 6.</summary>
		PropertyItemDate = 6,
		/// <summary>Represents predefined constant PropertyItemPicture with value 7.</summary>
		PropertyItemPicture = 7,
		/// <summary>Represents predefined constant PropertyItemEnum with value 8.</summary>
		PropertyItemEnum = 8,
		/// <summary>Represents predefined constant PropertyItemEnumFlags with value 9.</summary>
		PropertyItemEnumFlags = 9,
		/// <summary>Represents predefined constant PropertyItemCategory with value 10.</summary>
		PropertyItemCategory = 10,
	}
	#endregion
	#region Enum PropertySort

	/// <summary>
	/// Represents the PropertySort enumeration in type library.
	/// </summary>
	[Guid("D280FA2F-4700-44D7-844A-8E77479A1FF0")]
	public enum PropertySort
	{
		/// <summary>Represents predefined constant Categorized with value 0.</summary>
		Categorized = 0,
		/// <summary>Represents predefined constant Alphabetical with value 1.</summary>
		Alphabetical = 1,
		/// <summary>Represents predefined constant NoSort with value 2.</summary>
		NoSort = 2,
	}
	#endregion
	#region Enum XTPColorManagerColor

	/// <summary>
	/// Represents the XTPColorManagerColor enumeration in type library.
	/// </summary>
	[Guid("45675D54-0E11-4AE3-AD8D-AD6D22403E31")]
	public enum XTPColorManagerColor
	{
		/// <summary>Represents predefined constant STDCOLOR_BACKGROUND with value 1.</summary>
		STDCOLOR_BACKGROUND = 1,
		/// <summary>Represents predefined constant STDCOLOR_ACTIVECAPTION with value 2.</summary>
		STDCOLOR_ACTIVECAPTION = 2,
		/// <summary>Represents predefined constant STDCOLOR_INACTIVECAPTION with value 3.</summary>
		STDCOLOR_INACTIVECAPTION = 3,
		/// <summary>Represents predefined constant STDCOLOR_MENU with value 4.</summary>
		STDCOLOR_MENU = 4,
		/// <summary>Represents predefined constant STDCOLOR_WINDOW with value 5.</summary>
		STDCOLOR_WINDOW = 5,
		/// <summary>Represents predefined constant STDCOLOR_WINDOWFRAME with value 6.</summary>
		STDCOLOR_WINDOWFRAME = 6,
		/// <summary>Represents predefined constant STDCOLOR_MENUTEXT with value 7.</summary>
		STDCOLOR_MENUTEXT = 7,
		/// <summary>Represents predefined constant STDCOLOR_WINDOWTEXT with value 8.</summary>
		STDCOLOR_WINDOWTEXT = 8,
		/// <summary>Represents predefined constant STDCOLOR_CAPTIONTEXT with value 9.</summary>
		STDCOLOR_CAPTIONTEXT = 9,
		/// <summary>Represents predefined constant STDCOLOR_ACTIVEBORDER with value 10.</summary>
		STDCOLOR_ACTIVEBORDER = 10,
		/// <summary>Represents predefined constant STDCOLOR_INACTIVEBORDER with value 11.</summary>
		STDCOLOR_INACTIVEBORDER = 11,
		/// <summary>Represents predefined constant STDCOLOR_APPWORKSPACE with value 12.</summary>
		STDCOLOR_APPWORKSPACE = 12,
		/// <summary>Represents predefined constant STDCOLOR_HIGHLIGHT with value 13.</summary>
		STDCOLOR_HIGHLIGHT = 13,
		/// <summary>Represents predefined constant STDCOLOR_HIGHLIGHTTEXT with value 14.</summary>
		STDCOLOR_HIGHLIGHTTEXT = 14,
		/// <summary>Represents predefined constant STDCOLOR_BTNFACE with value 15.</summary>
		STDCOLOR_BTNFACE = 15,
		/// <summary>Represents predefined constant STDCOLOR_BTNSHADOW with value 16.</summary>
		STDCOLOR_BTNSHADOW = 16,
		/// <summary>Represents predefined constant STDCOLOR_GRAYTEXT with value 17.</summary>
		STDCOLOR_GRAYTEXT = 17,
		/// <summary>Represents predefined constant STDCOLOR_BTNTEXT with value 18.</summary>
		STDCOLOR_BTNTEXT = 18,
		/// <summary>Represents predefined constant STDCOLOR_INACTIVECAPTIONTEXT with value 19.</summary>
		STDCOLOR_INACTIVECAPTIONTEXT = 19,
		/// <summary>Represents predefined constant STDCOLOR_BTNHIGHLIGHT with value 20.</summary>
		STDCOLOR_BTNHIGHLIGHT = 20,
		/// <summary>Represents predefined constant STDCOLOR_3DDKSHADOW with value 21.</summary>
		STDCOLOR_3DDKSHADOW = 21,
		/// <summary>Represents predefined constant STDCOLOR_3DLIGHT with value 22.</summary>
		STDCOLOR_3DLIGHT = 22,
		/// <summary>Represents predefined constant STDCOLOR_INFOTEXT with value 23.</summary>
		STDCOLOR_INFOTEXT = 23,
		/// <summary>Represents predefined constant STDCOLOR_INFOBK with value 24.</summary>
		STDCOLOR_INFOBK = 24,
		/// <summary>Represents predefined constant STDCOLOR_HOTLIGHT with value 26.</summary>
		STDCOLOR_HOTLIGHT = 26,
		/// <summary>Represents predefined constant STDCOLOR_GRADIENTACTIVECAPTION with value 27.</summary>
		STDCOLOR_GRADIENTACTIVECAPTION = 27,
		/// <summary>Represents predefined constant STDCOLOR_GRADIENTINACTIVECAPTION with value 28.</summary>
		STDCOLOR_GRADIENTINACTIVECAPTION = 28,
		/// <summary>Represents predefined constant XPCOLOR_TOOLBAR_FACE with value 30.</summary>
		XPCOLOR_TOOLBAR_FACE = 30,
		/// <summary>Represents predefined constant XPCOLOR_HIGHLIGHT with value 31.</summary>
		XPCOLOR_HIGHLIGHT = 31,
		/// <summary>Represents predefined constant XPCOLOR_HIGHLIGHT_BORDER with value 32.</summary>
		XPCOLOR_HIGHLIGHT_BORDER = 32,
		/// <summary>Represents predefined constant XPCOLOR_HIGHLIGHT_PUSHED with value 33.</summary>
		XPCOLOR_HIGHLIGHT_PUSHED = 33,
		/// <summary>Represents predefined constant XPCOLOR_HIGHLIGHT_CHECKED with value 36.</summary>
		XPCOLOR_HIGHLIGHT_CHECKED = 36,
		/// <summary>Represents predefined constant XPCOLOR_HIGHLIGHT_CHECKED_BORDER with value 37.</summary>
		XPCOLOR_HIGHLIGHT_CHECKED_BORDER = 37,
		/// <summary>Represents predefined constant XPCOLOR_ICONSHADDOW with value 34.</summary>
		XPCOLOR_ICONSHADDOW = 34,
		/// <summary>Represents predefined constant XPCOLOR_GRAYTEXT with value 35.</summary>
		XPCOLOR_GRAYTEXT = 35,
		/// <summary>Represents predefined constant XPCOLOR_TOOLBAR_GRIPPER with value 38.</summary>
		XPCOLOR_TOOLBAR_GRIPPER = 38,
		/// <summary>Represents predefined constant XPCOLOR_SEPARATOR with value 39.</summary>
		XPCOLOR_SEPARATOR = 39,
		/// <summary>Represents predefined constant XPCOLOR_DISABLED with value 40.</summary>
		XPCOLOR_DISABLED = 40,
		/// <summary>Represents predefined constant XPCOLOR_MENUBAR_FACE with value 41.</summary>
		XPCOLOR_MENUBAR_FACE = 41,
		/// <summary>Represents predefined constant XPCOLOR_MENUBAR_EXPANDED with value 42.</summary>
		XPCOLOR_MENUBAR_EXPANDED = 42,
		/// <summary>Represents predefined constant XPCOLOR_MENUBAR_BORDER with value 43.</summary>
		XPCOLOR_MENUBAR_BORDER = 43,
		/// <summary>Represents predefined constant XPCOLOR_MENUBAR_TEXT with value 44.</summary>
		XPCOLOR_MENUBAR_TEXT = 44,
		/// <summary>Represents predefined constant XPCOLOR_HIGHLIGHT_TEXT with value 45.</summary>
		XPCOLOR_HIGHLIGHT_TEXT = 45,
		/// <summary>Represents predefined constant XPCOLOR_TOOLBAR_TEXT with value 46.</summary>
		XPCOLOR_TOOLBAR_TEXT = 46,
		/// <summary>Represents predefined constant XPCOLOR_PUSHED_TEXT with value 47.</summary>
		XPCOLOR_PUSHED_TEXT = 47,
		/// <summary>Represents predefined constant XPCOLOR_TAB_INACTIVE_BACK with value 48.</summary>
		XPCOLOR_TAB_INACTIVE_BACK = 48,
		/// <summary>Represents predefined constant XPCOLOR_TAB_INACTIVE_TEXT with value 49.</summary>
		XPCOLOR_TAB_INACTIVE_TEXT = 49,
		/// <summary>Represents predefined constant XPCOLOR_HIGHLIGHT_PUSHED_BORDER with value 50.</summary>
		XPCOLOR_HIGHLIGHT_PUSHED_BORDER = 50,
		/// <summary>Represents predefined constant XPCOLOR_3DFACE with value 51.</summary>
		XPCOLOR_3DFACE = 51,
		/// <summary>Represents predefined constant XPCOLOR_3DSHADOW with value 52.</summary>
		XPCOLOR_3DSHADOW = 52,
		/// <summary>Represents predefined constant XPCOLOR_FRAME with value 54.</summary>
		XPCOLOR_FRAME = 54,
		/// <summary>Represents predefined constant XPCOLOR_SPLITTER_FACE with value 55.</summary>
		XPCOLOR_SPLITTER_FACE = 55,
		/// <summary>Represents predefined constant XPCOLOR_LABEL with value 56.</summary>
		XPCOLOR_LABEL = 56,
		/// <summary>Represents predefined constant XPCOLOR_STATICFRAME with value 57.</summary>
		XPCOLOR_STATICFRAME = 57,
	}
	#endregion
	#region Enum XTPCurrentSystemTheme

	/// <summary>
	/// Represents the XTPCurrentSystemTheme enumeration in type library.
	/// </summary>
	[Guid("12375D54-0E11-4AE3-AD8D-AD6D22403E31")]
	public enum XTPCurrentSystemTheme
	{
		/// <summary>Represents predefined constant xtpSystemThemeUnknown with value 0.</summary>
		xtpSystemThemeUnknown = 0,
		/// <summary>Represents predefined constant xtpSystemThemeBlue with value 1.</summary>
		xtpSystemThemeBlue = 1,
		/// <summary>Represents predefined constant xtpSystemThemeOlive with value 2.</summary>
		xtpSystemThemeOlive = 2,
		/// <summary>Represents predefined constant xtpSystemThemeSilver with value 3.</summary>
		xtpSystemThemeSilver = 3,
		/// <summary>Represents predefined constant xtpSystemThemeAuto with value 4.</summary>
		xtpSystemThemeAuto = 4,
	}
	#endregion
	#region Enum XTPImageState

	/// <summary>
	/// Represents the XTPImageState enumeration in type library.
	/// </summary>
	[Guid("1333223A-5DA5-48E6-AA90-433DF9926E69")]
	public enum XTPImageState
	{
		/// <summary>Represents predefined constant xtpImageNormal with value 0.</summary>
		xtpImageNormal = 0,
		/// <summary>Represents predefined constant xtpImageDisabled with value 1.</summary>
		xtpImageDisabled = 1,
		/// <summary>Represents predefined constant xtpImageHot with value 2.</summary>
		xtpImageHot = 2,
		/// <summary>Represents predefined constant xtpImageChecked with value 3.</summary>
		xtpImageChecked = 3,
		/// <summary>Represents predefined constant xtpImagePressed with value 4.</summary>
		xtpImagePressed = 4,
	}
	#endregion
	#region Enum XTPPropertyGridVisualTheme

	/// <summary>
	/// Represents the XTPPropertyGridVisualTheme enumeration in type library.
	/// </summary>
	[Guid("123B566B-5DA5-48E6-AA90-854969926E69")]
	public enum XTPPropertyGridVisualTheme
	{
		/// <summary>Represents predefined constant xtpGridThemeDefault with value 0.</summary>
		xtpGridThemeDefault = 0,
		/// <summary>Represents predefined constant xtpGridThemeNativeWinXP with value 1.</summary>
		xtpGridThemeNativeWinXP = 1,
		/// <summary>Represents predefined constant xtpGridThemeOffice2003 with value 2.</summary>
		xtpGridThemeOffice2003 = 2,
		/// <summary>Represents predefined constant xtpGridThemeCool with value 3.</summary>
		xtpGridThemeCool = 3,
		/// <summary>Represents predefined constant xtpGridThemeSimple with value 4.</summary>
		xtpGridThemeSimple = 4,
		/// <summary>Represents predefined constant xtpGridThemeDelphi with value 5.</summary>
		xtpGridThemeDelphi = 5,
		/// <summary>Represents predefined constant xtpGridThemeWhidbey with value 6.</summary>
		xtpGridThemeWhidbey = 6,
	}
	#endregion
}
