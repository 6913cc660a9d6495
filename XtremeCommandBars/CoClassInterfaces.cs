/*
 * Declares the COM interface types for the command bars library. For each interface carrying
 * CoClass, C# code can write new on the interface, for example new CommandBars(), and receive an
 * instance of the named Class. Interfaces that also inherit an _Event interface expose that
 * object's COM events as .NET events. The interfaces without CoClass can only be obtained from
 * members of other objects, and the last three dispatch-only interfaces declare no members of
 * their own.
 */
using System.Runtime.InteropServices;

namespace XtremeCommandBars
{
	// The coclass interfaces: each is its default interface, created as its Class.
	[ComImport]
	[Guid("3B8E1F6A-5C2D-4E7B-9A41-8D6C2F0E4B57")]
	[CoClass(typeof(CommandBarsClass))]
	public interface CommandBars : _DCommandBars, _DCommandBarsEvents_Event
	{
	}
	[ComImport]
	[Guid("A5CE0F75-CB1F-40FD-B073-4BC151A5205F")]
	[CoClass(typeof(CommandBarControlCustomClass))]
	public interface CommandBarControlCustom : ICommandBarControlCustom
	{
	}
	[ComImport]
	[Guid("D87BCC77-27BF-4CB1-9ABF-1788D9835223")]
	[CoClass(typeof(CommandBarControlsClass))]
	public interface CommandBarControls : ICommandBarControls
	{
	}
	[ComImport]
	[Guid("03C5E982-7A03-46D9-B095-9FB1F825530D")]
	[CoClass(typeof(CommandBarEditClass))]
	public interface CommandBarEdit : ICommandBarEdit
	{
	}
	[ComImport]
	[Guid("09028A35-789A-40D9-B564-7577DA549319")]
	[CoClass(typeof(CommandBarPopupClass))]
	public interface CommandBarPopup : ICommandBarPopup
	{
	}
	[ComImport]
	[Guid("4BE5CC96-7369-4EAB-9B25-1D5C52916D86")]
	[CoClass(typeof(KeyBindingsClass))]
	public interface KeyBindings : IKeyBindings
	{
	}
	[ComImport]
	[Guid("5E2D8A41-7B3C-4F96-A0D2-6C1B9E8F7A23")]
	[CoClass(typeof(TabToolBarClass))]
	public interface TabToolBar : ITabToolBar
	{
	}
	/// <summary>
	/// TabWorkspace also inherits its events interface, so handlers can attach to it directly, as
	/// with CommandBars.
	/// </summary>
	[ComImport]
	[Guid("F10C6EB2-2F2F-4C05-92CF-6AEB0BFA0E6D")]
	[CoClass(typeof(TabWorkspaceClass))]
	public interface TabWorkspace : ITabWorkspace, ITabWorkspaceEvents_Event
	{
	}
	/// <summary>
	/// TabControlItem, TabPaintManager and ToolTipContext here belong to XtremeCommandBars and are
	/// separate types from the XtremeSuiteControls types of the same names that AxTabControl uses.
	/// </summary>
	[ComImport]
	[Guid("CCC528A8-9479-48D5-A14D-077A9FD5D276")]
	[CoClass(typeof(TabControlItemClass))]
	public interface TabControlItem : ITabControlItem
	{
	}
	[ComImport]
	[Guid("1935891D-B4E9-45C7-AAF6-EF340E785590")]
	[CoClass(typeof(TabManagerMarginClass))]
	public interface TabManagerMargin : ITabManagerMargin
	{
	}
	[ComImport]
	[Guid("0EC716DE-9CE6-4D40-B6C5-3B9425FBB55A")]
	[CoClass(typeof(TabPaintManagerClass))]
	public interface TabPaintManager : ITabPaintManager
	{
	}
	[ComImport]
	[Guid("ABBB9842-AE6D-46A8-BC77-CEE7D5CE9ED7")]
	[CoClass(typeof(ToolTipContextClass))]
	public interface ToolTipContext : IToolTipContext
	{
	}
	/// <summary>
	/// ImageManager inherits _DImageManagerEvents_Event, so its events appear as .NET events.
	/// </summary>
	[ComImport]
	[Guid("1B4C4444-7540-4926-8D3D-82A953AE7B7B")]
	[CoClass(typeof(ImageManagerClass))]
	public interface ImageManager : _DImageManager, _DImageManagerEvents_Event
	{
	}
	[ComImport]
	[Guid("DCDB9842-AE6D-46A8-BC77-CEE7D5CE9ED7")]
	[CoClass(typeof(ImageManagerIconsClass))]
	public interface ImageManagerIcons : IImageManagerIcons
	{
	}
	[ComImport]
	[Guid("C4A2E6B8-1D3F-4A57-8C9E-2B4D6F8A0C13")]
	[CoClass(typeof(RibbonBarClass))]
	public interface RibbonBar : IRibbonBar
	{
	}
	[ComImport]
	[Guid("D5B3F7C9-2E4A-4B68-9DAF-3C5E7A9B1D24")]
	[CoClass(typeof(RibbonTabClass))]
	public interface RibbonTab : IRibbonTab
	{
	}
	[ComImport]
	[Guid("E6C4A8DA-3F5B-4C79-AEB0-4D6F8B0C2E35")]
	[CoClass(typeof(RibbonGroupClass))]
	public interface RibbonGroup : IRibbonGroup
	{
	}
	[ComImport]
	[Guid("F7D5B9EB-4A6C-4D8A-BFC1-5E7A9C1D3F46")]
	[CoClass(typeof(RibbonGroupsClass))]
	public interface RibbonGroups : IRibbonGroups
	{
	}
	/// <summary>
	/// StatusBar inherits IStatusBarEvents_Event for the same reason.
	/// </summary>
	[ComImport]
	[Guid("7A3E5C19-2B8D-4F60-9E14-3D5A7B9C1E82")]
	[CoClass(typeof(StatusBarClass))]
	public interface StatusBar : IStatusBar, IStatusBarEvents_Event
	{
	}
	/// <summary>
	/// PropExchange is the type that CommandBarsClass.DoPropExchange takes as its first argument.
	/// </summary>
	[ComImport]
	[Guid("A56F6C0F-BCC7-48A0-B69E-6DD726B9B309")]
	[CoClass(typeof(PropExchangeClass))]
	public interface PropExchange : _DPropExchange
	{
	}
	// Interfaces that the control hands out and that no Class here creates.
	[ComImport]
	[Guid("8A5A5650-9E8E-462F-9B50-627542D8B468")]
	public interface CommandBarsOptions : ICommandBarsOptions
	{
	}
	/// <summary>
	/// DialogBar is what AddDialogBar returns; because it has no CoClass, it cannot be created with
	/// new.
	/// </summary>
	[ComImport]
	[Guid("235113E7-46A4-4F99-83D8-C6D3C2B390FC")]
	public interface DialogBar : IDialogBar
	{
	}
	// What CreateStateOptions returns and the state methods take.
	[ComImport]
	[Guid("2C7F4A1E-8B3D-4E95-A6C0-7D1E9F3B5A28")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface StateOptions
	{
	}
	// The settings shared by every command bars control.
	[ComImport]
	[Guid("4E9B6C3A-0D5F-4A17-B8E2-9F3A1B5D7C40")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface CommandBarsGlobalSettings
	{
	}
	// What the Customization event hands to its handlers.
	[ComImport]
	[Guid("6A1D8E5C-2F7B-4C39-9A04-B15C3D7F9E62")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface CustomizeOptions
	{
	}
}
