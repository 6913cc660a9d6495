/*
 * Declares IDispatch-only COM interfaces that let managed code drive command bars, tab toolbars,
 * tab painting and margins, tab items, status bars, and ribbon bars, tabs and groups. Every member
 * is late-bound: the runtime calls IDispatch::Invoke with the member's DispId, so the DispId
 * decides which object method runs, not the member's position in the declaration. ITabToolBar and
 * IRibbonBar repeat ICommandBar members under the same DispIds, then add their own insert, remove
 * and enumerator members. Methods that return CommandBarControl, TabControlItem, StatusBarPane,
 * RibbonTab or RibbonGroup let callers go from a container to the items it creates.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeCommandBars
{
	// The default interfaces of the Classes beside them, with the members that each Class defines.
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("9F1B7C2E-4D3A-4E58-8B6F-1A2C3D4E5F60")]
	public interface ICommandBar
	{
		/// <summary>
		/// ITabToolBar and IRibbonBar bind this same call to DispId 8. Changing the id here means
		/// changing it in all three interfaces, or they stop reaching the same object method.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(8)]
		void EnableDocking(XTPToolBarFlags dwFlags);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(14)]
		void Delete();
		/// <summary>
		/// The four out values are the bar's edges, so a size comes from subtraction. For example,
		/// Left 10, Top 20, Right 210, Bottom 50 gives a bar 200 wide and 30 high.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(17)]
		void GetWindowRect(out int Left, out int Top, out int Right, out int Bottom);
		/// <summary>
		/// Each argument is an optional object marshaled as a VARIANT. ShowPopup() with no
		/// arguments is therefore a legal C# call that sends all three as missing, and x and y
		/// accept any value a VARIANT can hold at compile time.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(6)]
		int ShowPopup([In, Optional, MarshalAs(UnmanagedType.Struct)] object Flags, [In, Optional, MarshalAs(UnmanagedType.Struct)] object x, [In, Optional, MarshalAs(UnmanagedType.Struct)] object y);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(7)]
		void SetIconSize([In] int cx, [In] int cy);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(9)]
		void SetTearOffPopup([In, MarshalAs(UnmanagedType.BStr)] string Caption, [In] int Id, [In] int Width);
		/// <summary>
		/// Id is required but comes after the optional Type, so a C# caller cannot drop Type by
		/// position. Either pass Type.Missing first or use a named argument such as FindControl(Id:
		/// 120), which leaves Type, Visible and Recursive missing.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(11)]
		[return: MarshalAs(UnmanagedType.Interface)]
		CommandBarControl FindControl([In, Optional, MarshalAs(UnmanagedType.Struct)] object Type, [In] int Id, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Visible, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Recursive);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(20)]
		void SetPopupToolBar(bool ToolBarType);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(18)]
		void SetFlags(XTPMenuBarFlags Add, XTPMenuBarFlags Remove);
		/// <summary>
		/// The parameters here are named Remove then Add, the reverse of SetFlags, which takes Add
		/// first. Writing the arguments in SetFlags order turns an intended addition into a
		/// removal.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(16)]
		void ModifyStyle(XTPCommandBarStyle Remove, XTPCommandBarStyle Add);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(31)]
		void RedrawBar();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(32)]
		void RecalcLayout();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(35)]
		void Reset();
	}
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("63C40CBE-DE43-4B56-BCEB-E14B825CF245")]
	public interface IColorManager
	{
		/// <summary>
		/// Color is an OLE_COLOR carried in a uint, so a System.Drawing.Color has to be converted
		/// first, for example with (uint)ColorTranslator.ToOle(color).
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(1)]
		void SetColor(XTPColorManagerColor Index, [ComAliasName("stdole.OLE_COLOR")] uint Color);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(2)]
		XTPCurrentSystemTheme GetCurrentSystemTheme();
	}
	/// <summary>
	/// Carries the whole ICommandBar member set under identical DispIds, plus category members at
	/// DispIds 100, 102 and 105 and an enumerator. Calls written against ICommandBar can be
	/// repeated here unchanged.
	/// </summary>
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("5E2D8A41-7B3C-4F96-A0D2-6C1B9E8F7A23")]
	public interface ITabToolBar
	{
		/// <summary>
		/// MethodCodeType.Runtime here adds nothing beyond the ICommandBar form: in both, the body
		/// is the runtime's dispatch call, not managed code.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(8)]
		void EnableDocking(XTPToolBarFlags dwFlags);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14)]
		void Delete();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(17)]
		void GetWindowRect(out int Left, out int Top, out int Right, out int Bottom);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
		int ShowPopup([In, Optional, MarshalAs(UnmanagedType.Struct)] object Flags, [In, Optional, MarshalAs(UnmanagedType.Struct)] object x, [In, Optional, MarshalAs(UnmanagedType.Struct)] object y);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7)]
		void SetIconSize([In] int cx, [In] int cy);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(9)]
		void SetTearOffPopup([In, MarshalAs(UnmanagedType.BStr)] string Caption, [In] int Id, [In] int Width);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11)]
		[return: MarshalAs(UnmanagedType.Interface)]
		CommandBarControl FindControl([In, Optional, MarshalAs(UnmanagedType.Struct)] object Type, [In] int Id, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Visible, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Recursive);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(20)]
		void SetPopupToolBar(bool ToolBarType);
		[DispId(16), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void ModifyStyle(XTPCommandBarStyle Remove, XTPCommandBarStyle Add);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(18)]
		void SetFlags(XTPMenuBarFlags Add, XTPMenuBarFlags Remove);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(31)]
		void RedrawBar();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(32)]
		void RecalcLayout();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(35)]
		void Reset();
		/// <summary>
		/// Categories are addressed by position. InsertCategory takes the target Index and a
		/// caption, and RemoveCategory takes an Index rather than the returned TabControlItem, so a
		/// caller removing a category must know its current position.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(100)]
		[return: MarshalAs(UnmanagedType.Interface)]
		TabControlItem InsertCategory(int Index, [MarshalAs(UnmanagedType.BStr)] string Category);
		/// <summary>
		/// DispId -4 is the standard DISPID_NEWENUM. The custom marshaler wraps the object's
		/// IEnumVARIANT as an IEnumerator so foreach works over the interface, and FRestricted
		/// keeps the member out of type-library browsers and scripting.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		IEnumerator GetEnumerator();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(102)]
		void RemoveCategory(int Index);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(105)]
		void UpdateTabs();
	}
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("0EC716DE-9CE6-4D40-B6C5-3B9425FBB55A")]
	public interface ITabPaintManager
	{
		[DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		bool IsColorSupported(XTPTabColorStyle Color);
		/// <summary>
		/// This has the same name as ICommandBar.SetIconSize but uses DispId 20 instead of 7.
		/// DispIds are scoped to each interface, so equal names do not imply equal ids.
		/// </summary>
		[DispId(20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetIconSize(int cx, int cy);
	}
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("1935891D-B4E9-45C7-AAF6-EF340E785590")]
	public interface ITabManagerMargin
	{
		/// <summary>
		/// Takes all four edges in one call, in Left, Top, Right, Bottom order, the same order
		/// GetWindowRect hands them back.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
		void SetRect(int Left, int Top, int Right, int Bottom);
	}
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("CCC528A8-9479-48D5-A14D-077A9FD5D276")]
	public interface ITabControlItem
	{
		/// <summary>
		/// Index is the destination position. ITabControlItem.Move and IRibbonTab.Move both bind to
		/// DispId 11.
		/// </summary>
		[DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Move(int Index);
	}
	/// <summary>
	/// Panes are reached in two ways: by Id, a caller-chosen identifier used by AddPane, InsertPane
	/// and FindPane, and by Index, a position used by the three SetPane methods. For example,
	/// InsertPane(0, 500) asks for Id 500 at Index 0; its text is then set with SetPaneText(0,
	/// text), while FindPane(500) looks it up by Id.
	/// </summary>
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("7A3E5C19-2B8D-4F60-9E14-3D5A7B9C1E82")]
	public interface IStatusBar
	{
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
		[return: MarshalAs(UnmanagedType.Interface)]
		StatusBarPane AddPane(int Id);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
		void SetPaneText(int Index, [MarshalAs(UnmanagedType.BStr)] string Text);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
		void SetPaneWidth(int Index, int Width);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
		void SetPaneStyle(int Index, XTPStatusPaneStyle Style);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		IEnumerator GetEnumerator();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(8)]
		void RemoveAll();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(10)]
		[return: MarshalAs(UnmanagedType.Interface)]
		StatusBarPane InsertPane(int Index, int Id);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11)]
		[return: MarshalAs(UnmanagedType.Interface)]
		StatusBarPane FindPane(int Id);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14)]
		[return: MarshalAs(UnmanagedType.Interface)]
		StatusBarPane HitTest(int x, int y);
	}
	/// <summary>
	/// Shares nine ICommandBar members with identical DispIds but leaves out ShowPopup,
	/// SetTearOffPopup, SetPopupToolBar and ModifyStyle. Its ribbon-specific members start at
	/// DispId 100.
	/// </summary>
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("C4A2E6B8-1D3F-4A57-8C9E-2B4D6F8A0C13")]
	public interface IRibbonBar
	{
		[DispId(8)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void EnableDocking(XTPToolBarFlags dwFlags);
		[DispId(14)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Delete();
		[DispId(17)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void GetWindowRect(out int Left, out int Top, out int Right, out int Bottom);
		[DispId(7)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SetIconSize([In] int cx, [In] int cy);
		[DispId(11)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		CommandBarControl FindControl([In, Optional, MarshalAs(UnmanagedType.Struct)]  object Type, [In] int Id, [In, Optional, MarshalAs(UnmanagedType.Struct)]  object Visible, [In, Optional, MarshalAs(UnmanagedType.Struct)]  object Recursive);
		[DispId(18)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SetFlags(XTPMenuBarFlags Add, XTPMenuBarFlags Remove);
		[DispId(31)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void RedrawBar();
		[DispId(32)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void RecalcLayout();
		[DispId(35)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Reset();
		/// <summary>
		/// Index is a position and Caption a BSTR; the returned RibbonTab exposes Move through
		/// IRibbonTab for later reordering.
		/// </summary>
		[DispId(100)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		RibbonTab InsertTab(int Index, [MarshalAs(UnmanagedType.BStr)] string Caption);
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[DispId(-4)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		IEnumerator GetEnumerator();
		/// <summary>
		/// RibbonPaintManager and TabPaintManager are methods, not properties, even though they
		/// share their return types' names. They are called with parentheses, as in
		/// bar.TabPaintManager().
		/// </summary>
		[DispId(102)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		RibbonPaintManager RibbonPaintManager();
		[DispId(103)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		TabPaintManager TabPaintManager();
	}
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("D5B3F7C9-2E4A-4B68-9DAF-3C5E7A9B1D24")]
	public interface IRibbonTab
	{
		[DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Move(int Index);
	}
	/// <summary>
	/// A group's controls are added by type, Id and caption, and removed either all at once or one
	/// at a time by position with DeleteAt.
	/// </summary>
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("E6C4A8DA-3F5B-4C79-AEB0-4D6F8B0C2E35")]
	public interface IRibbonGroup
	{
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		IEnumerator GetEnumerator();
		/// <summary>
		/// Before and Temporary are optional VARIANTs that may be left out, so Add(type, id,
		/// caption) is a complete call. Id and Caption are required and must come in that order.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
		[return: MarshalAs(UnmanagedType.Interface)]
		CommandBarControl Add([In] XTPControlType Type, [In] int Id, [In, MarshalAs(UnmanagedType.BStr)] string Caption, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Before, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Temporary);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
		void DeleteAll();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
		void DeleteAt(int Index);
	}
	/// <summary>
	/// Groups are created either at a position with InsertGroup(Index, Caption, Id) or with
	/// AddGroup(Caption, Id), which takes no position. Caption precedes Id in both, and RemoveGroup
	/// works only by Index.
	/// </summary>
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("F7D5B9EB-4A6C-4D8A-BFC1-5E7A9C1D3F46")]
	public interface IRibbonGroups
	{
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(100)]
		[return: MarshalAs(UnmanagedType.Interface)]
		RibbonGroup InsertGroup(int Index, [MarshalAs(UnmanagedType.BStr)] string Caption, int Id);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		IEnumerator GetEnumerator();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(102)]
		[return: MarshalAs(UnmanagedType.Interface)]
		RibbonGroup AddGroup([MarshalAs(UnmanagedType.BStr)] string Caption, int Id);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(103)]
		void RemoveGroup(int Index);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(104)]
		void RemoveAll();
	}
}
