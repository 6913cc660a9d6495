/*
 * Declares the managed side of a COM property grid control and its helper objects, and every
 * member is extern and bound by the runtime. A call on a dispatch interface goes through IDispatch
 * with the member's DispId. Calling new on a ComImport class creates the COM object named by that
 * class's GUID. The grid hands out items, item collections, verbs and icon sets as interface
 * references. A typical path starts at PropertyGridClass, adds categories, adds child items under
 * them, and walks collections with foreach through the DispId -4 enumerators. Events from the
 * control reach handlers attached to the class's event members.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremePropertyGrid
{
	/// <summary>
	/// Calls on this interface are resolved by DispId at run time, so member order here does not
	/// matter but each DispId must equal the one the control publishes; a wrong number calls
	/// another member or ends in a COMException. DefaultMember makes Value the member a late-bound
	/// caller reaches when it uses the item without naming one.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[DefaultMember("Value")]
	[ComImport]
	[Guid("123773A5-62A8-4D96-B165-EE284F8AB188")]
	public interface IPropertyGridItemPicture
	{
		/// <summary>
		/// Title crosses as a BSTR and Value as a VARIANT. Because of [Optional], a C# caller may
		/// leave Value out; the runtime then passes a missing-argument marker, and the control
		/// decides what initial value the new child gets.
		/// </summary>
		[DispId(100)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		PropertyGridItem AddChildItem([In] PropertyItemType Type, [In] [MarshalAs(UnmanagedType.BStr)] string Title, [In] [MarshalAs(UnmanagedType.Struct)] [Optional] object Value);

		/// <summary>
		/// Handler goes across as an IDispatch pointer and Property as a BSTR name, which gives the
		/// control an object and a member name it can reach by late binding.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(102)]
		[return: MarshalAs(UnmanagedType.Interface)]
		PropertyGridItem AddChildItemBinded([In] PropertyItemType Type, [In] [MarshalAs(UnmanagedType.IDispatch)] object Handler, [In] [MarshalAs(UnmanagedType.BStr)] string Property);

		/// <summary>
		/// Prompt is optional in the same way as Value in AddChildItem. Mask and Literal are
		/// required; a null string crosses as a null BSTR.
		/// </summary>
		[DispId(103)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void SetMask([In] [MarshalAs(UnmanagedType.BStr)] string Mask, [In] [MarshalAs(UnmanagedType.BStr)] string Literal, [In] [MarshalAs(UnmanagedType.Struct)] [Optional] object Prompt);

		/// <summary>
		/// Unlike AddChildItem, Value has no [Optional], so every caller must pass it. Index places
		/// the child among its siblings, and what an out-of-range Index does is up to the control.
		/// </summary>
		[DispId(105)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		PropertyGridItem InsertChildItem([In] int Index, [In] PropertyItemType Type, [In] [MarshalAs(UnmanagedType.BStr)] string Title, [In] [MarshalAs(UnmanagedType.Struct)] object Value);

		/// <summary>
		/// Takes no index because the item removes itself, in contrast to
		/// IPropertyGridItems.Remove, which takes a position.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(106)]
		void Remove();

		[DispId(112)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void EnsureVisible();
	}
	/// <summary>
	/// A dispatch collection of items: entries are removed by position, and GetEnumerator is what
	/// lets foreach walk it.
	/// </summary>
	[ComImport]
	[Guid("ABA49F02-30A2-44EC-80AB-2ED11DD3D998")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface IPropertyGridItems
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(2)]
		void Remove([In] int Index);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(3)]
		void Clear();

		/// <summary>
		/// DispId -4 is the standard enumerator slot. The control returns an IEnumVARIANT, which
		/// the custom marshaler wraps as an IEnumerator so managed foreach can iterate it.
		/// FRestricted hides the member from type-library browsers.
		/// </summary>
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[DispId(-4)]

		global::System.Collections.IEnumerator GetEnumerator();
	}
	[Guid("13349F02-30A2-44EC-80AB-2ED11DD3D998")]
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface IPropertyGridVerbs
	{
		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Clear();

		/// <summary>
		/// Adds a verb from a BSTR title and an int id; nothing on this side checks for a duplicate
		/// id.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(5)]
		void Add([In] [MarshalAs(UnmanagedType.BStr)] string Title, [In] int Id);


		/// <summary>
		/// Follows the same enumerator pattern as IPropertyGridItems.GetEnumerator, so verbs can be
		/// walked with foreach.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(-4)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		global::System.Collections.IEnumerator GetEnumerator();
	}
	/// <summary>
	/// Every property has only a getter, so an icon obtained from GetImage can be read and drawn
	/// through this interface but not altered.
	/// </summary>
	[Guid("1CDB9842-AE6D-46A8-BC77-CEE7D5CE9ED7")]
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface ImageManagerIcon
	{
		[DispId(1)]
		int Id
		{
			[DispId(1)]
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			get;
		}

		[DispId(2)]
		int Width
		{
			[DispId(2)]
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			get;
		}

		[DispId(3)]
		int Height
		{
			[DispId(3)]
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			get;
		}

		[DispId(4)]
		bool Scaled
		{
			[DispId(4)]
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			get;
		}

		[DispId(5)]
		bool Alpha
		{
			[DispId(5)]
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			get;
		}

		/// <summary>
		/// OLE_HANDLE is carried as a 32-bit value, which is why the handle is exposed as int.
		/// </summary>
		[DispId(6)]
		[ComAliasName("stdole.OLE_HANDLE")]
		int Handle
		{
			[DispId(6)]
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[return: ComAliasName("stdole.OLE_HANDLE")]
			get;
		}

		/// <summary>
		/// hDC is a device-context handle carried in an int. x, y, cx and cy give the target
		/// rectangle in that context, and state is passed through as an XTPImageState value.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(7)]
		void Draw([ComAliasName("stdole.OLE_HANDLE")] int hDC, int x, int y, int cx, int cy, XTPImageState state);

		/// <summary>
		/// Returns the picture as a plain IDispatch object, so using it needs late binding or a
		/// cast to a picture interface.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		[DispId(8)]
		object CreatePicture(XTPImageState state);
	}
	/// <summary>
	/// ClassInterface(None) means the class adds no interface of its own; its members are reached
	/// through the interfaces it lists. Calling new creates the COM object named by this GUID.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("1232C4DB-8C00-4F05-AF87-9F05BCB55475")]
	[ComImport]
	public class ImageManagerIconsClass : IImageManagerIcons, ImageManagerIcons
	{
		/// <summary>
		/// Command is the int key the image is filed under; RemoveIcon and GetImage take the same
		/// key to find it again.
		/// </summary>
		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void AddIcon(int Handle, int Command, XTPImageState imageState);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(3)]
		public virtual extern void LoadIcon([MarshalAs(UnmanagedType.BStr)] string Path, int Command, XTPImageState imageState);

		/// <summary>
		/// Commands travels as a VARIANT, so its shape is not checked at compile time and a wrong
		/// one only fails inside the control. Alpha is passed straight through.
		/// </summary>
		[DispId(8)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void AddBitmap(int Handle, [MarshalAs(UnmanagedType.Struct)] [In] object Commands, XTPImageState imageState, bool Alpha);
		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void LoadBitmap([MarshalAs(UnmanagedType.BStr)] string Path, [In] [MarshalAs(UnmanagedType.Struct)] object Commands, XTPImageState imageState);

		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void RemoveAll();
		/// <summary>
		/// Takes another set typed as ImageManagerIcons, so any object exposing that interface can
		/// be passed, including the one from the grid's Icons property.
		/// </summary>
		[DispId(7)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void AddIcons([MarshalAs(UnmanagedType.Interface)] ImageManagerIcons Icons);
		[DispId(10)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void RemoveIcon(int Command);
		[DispId(12)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void RefreshAll();
		/// <summary>
		/// Looks an image up by Command and Width. What comes back when nothing matches is up to
		/// the control, so check the result for null before using it.
		/// </summary>
		[DispId(13)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ImageManagerIcon GetImage(int Command, int Width);
	}
	/// <summary>
	/// FCanCreate and FControl mark the class as creatable and as a control. ComSourceInterfaces
	/// names _DPropertyGridEvents as the source of events, written as a list ending in two null
	/// characters; the runtime uses it to tie the extern events below to the control's outgoing
	/// calls.
	/// </summary>
	[Guid("78B7C872-667B-4FE7-896B-FD17343A20BE")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("XtremePropertyGrid._DPropertyGridEvents\0\0")]
	[ComImport]
	public class PropertyGridClass : _DPropertyGrid, PropertyGrid, _DPropertyGridEvents_Event
	{
		/// <summary>
		/// -552 is the stock DispId for an About box.
		/// </summary>
		[DispId(-552)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void AboutBox();
		/// <summary>
		/// The new category comes back as a PropertyGridItem, so its children are added by calling
		/// AddChildItem on that result.
		/// </summary>
		[DispId(100)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern PropertyGridItem AddCategory([In] [MarshalAs(UnmanagedType.BStr)] string Title);
		/// <summary>
		/// CaptionOrId is sent as a VARIANT, so a string or a number fits the one signature; how a
		/// match is found is decided by the control.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(101)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern PropertyGridItem FindItem([In] [MarshalAs(UnmanagedType.Struct)] object CaptionOrId);
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(103)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern PropertyGridItem InsertCategory([In] int Index, [In] [MarshalAs(UnmanagedType.BStr)] string Title);
		/// <summary>
		/// Put the work between this call and EndUpdate in try/finally, so EndUpdate still receives
		/// the returned context if an edit throws.
		/// </summary>
		[DispId(105)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern PropertyGridUpdateContext BeginUpdate();
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(106)]
		public virtual extern void EndUpdate([MarshalAs(UnmanagedType.Interface)] PropertyGridUpdateContext Context);
		[DispId(1)]
		public virtual extern bool ToolBarVisible { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		[DispId(2)]
		public virtual extern bool HelpVisible { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		[DispId(3)]
		public virtual extern PropertySort PropertySort { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Colors are OLE_COLOR values held in a uint, with red, green and blue in the low three
		/// bytes starting from the lowest. Pure red is therefore 0x000000FF and pure blue is
		/// 0x00FF0000.
		/// </summary>
		[DispId(4)]
		[ComAliasName("stdole.OLE_COLOR")]
		public virtual extern uint HelpBackColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		[DispId(5)]
		[ComAliasName("stdole.OLE_COLOR")]
		public virtual extern uint HelpForeColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		[DispId(6)]
		[ComAliasName("stdole.OLE_COLOR")]
		public virtual extern uint ViewBackColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		[DispId(7)]
		[ComAliasName("stdole.OLE_COLOR")]
		public virtual extern uint ViewForeColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		[DispId(8)]
		[ComAliasName("stdole.OLE_COLOR")]
		public virtual extern uint LineColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		[DispId(10)]
		[ComAliasName("stdole.OLE_COLOR")]
		public virtual extern uint ViewCategoryForeColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		[DispId(14)]
		[ComAliasName("stdole.OLE_COLOR")]
		public virtual extern uint ViewReadOnlyForeColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		[DispId(11)]
		public virtual extern XTPPropertyGridVisualTheme VisualTheme { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		[DispId(12)]
		public virtual extern int HelpHeight { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		/// <summary>
		/// SplitterPos is a double, unlike the int heights declared around it.
		/// </summary>
		[DispId(13)]
		public virtual extern double SplitterPos { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		[DispId(15)]
		public virtual extern int VerbsHeight { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		[DispId(16)]
		public virtual extern bool NavigateItems { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		[DispId(17)]
		public virtual extern bool HighlightChangedItems { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		[DispId(18)]
		public virtual extern bool VariableItemsHeight { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		/// <summary>
		/// -515 is the stock DispId for the window handle, which is carried in an int as an
		/// OLE_HANDLE.
		/// </summary>
		[DispId(-515)]
		[ComAliasName("stdole.OLE_HANDLE")]
		public virtual extern int hWnd { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		/// <summary>
		/// -514 is the stock DispId for Enabled.
		/// </summary>
		[DispId(-514)]
		public virtual extern bool Enabled { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		/// <summary>
		/// -512 is the stock Font DispId; the font crosses as a StdFont interface pointer in both
		/// directions.
		/// </summary>
		[DispId(-512)]
		public virtual extern stdole.StdFont Font { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: MarshalAs(UnmanagedType.Interface)] set; }
		/// <summary>
		/// Setting Icons hands the grid an image set by interface, and reading it returns the set
		/// the grid holds.
		/// </summary>
		[DispId(19)]
		public virtual extern ImageManagerIcons Icons { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: MarshalAs(UnmanagedType.Interface)] set; }
		[DispId(20)]
		public virtual extern bool RightToLeft { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		[DispId(21)]
		public virtual extern int TopIndex { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		[DispId(23)]
		public virtual extern bool VariableHelpHeight { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		[DispId(24)]
		public virtual extern bool VariableSplitterPos { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] set; }
		/// <summary>
		/// Categories, Selected and Verbs have only getters, so changes go through the objects they
		/// return, such as Verbs.Add.
		/// </summary>
		[DispId(9)]
		public virtual extern PropertyGridItems Categories { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(102)]
		public virtual extern PropertyGridItem Selected { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(104)]
		public virtual extern PropertyGridVerbs Verbs { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
		/// <summary>
		/// Each of these events matches one in _DPropertyGridEvents_Event. Attaching a handler here
		/// subscribes through the source named in ComSourceInterfaces, and the handler runs when
		/// the control raises the event.
		/// </summary>
		public virtual extern event _DPropertyGridEvents_PropertySortChangedEventHandler PropertySortChanged;
		public virtual extern event _DPropertyGridEvents_SelectionChangedEventHandler SelectionChanged;
		public virtual extern event _DPropertyGridEvents_ValueChangedEventHandler ValueChanged;
		public virtual extern event _DPropertyGridEvents_InplaceButtonDownEventHandler InplaceButtonDown;
		public virtual extern event _DPropertyGridEvents_DblClickEventHandler DblClick;
		public virtual extern event _DPropertyGridEvents_RClickEventHandler RClick;
		public virtual extern event _DPropertyGridEvents_VerbClickEventHandler VerbClick;
		public virtual extern event _DPropertyGridEvents_KeyUpEventHandler KeyUp;
		public virtual extern event _DPropertyGridEvents_KeyDownEventHandler KeyDown;
		public virtual extern event _DPropertyGridEvents_CancelEditEventHandler CancelEdit;
		public virtual extern event _DPropertyGridEvents_RequestEditEventHandler RequestEdit;
		public virtual extern event _DPropertyGridEvents_AfterEditEventHandler AfterEdit;
	}
	/// <summary>
	/// Has the same six members and DispIds as PropertyGridItemClass. Calling new creates the COM
	/// object named by this class's GUID.
	/// </summary>
	[Guid("1230F9B8-B638-4D37-815C-C132889B8982")]
	[DefaultMember("Value")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class PropertyGridItemBoolClass : IPropertyGridItemBool, PropertyGridItemBool
	{
		[DispId(100)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern PropertyGridItem AddChildItem([In] PropertyItemType Type, [In] [MarshalAs(UnmanagedType.BStr)] string Title, [In] [MarshalAs(UnmanagedType.Struct)] [Optional] object Value);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(102)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern PropertyGridItem AddChildItemBinded([In] PropertyItemType Type, [In] [MarshalAs(UnmanagedType.IDispatch)] object Handler, [In] [MarshalAs(UnmanagedType.BStr)] string Property);

		[DispId(103)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void SetMask([In] [MarshalAs(UnmanagedType.BStr)] string Mask, [In] [MarshalAs(UnmanagedType.BStr)] string Literal, [In] [MarshalAs(UnmanagedType.Struct)] [Optional] object Prompt);
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(105)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern PropertyGridItem InsertChildItem([In] int Index, [In] PropertyItemType Type, [In] [MarshalAs(UnmanagedType.BStr)] string Title, [In] [MarshalAs(UnmanagedType.Struct)] object Value);

		[DispId(106)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void Remove();
		[DispId(112)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void EnsureVisible();
	}
	/// <summary>
	/// This is the class behind PropertyGridItem. Its extern members are reached through
	/// IPropertyGridItem, so each DispId here must stay equal to the interface's.
	/// </summary>
	[Guid("D7AB62BF-2D10-412D-9C62-7BADC3142A14")]
	[DefaultMember("Value")]
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	public class PropertyGridItemClass : IPropertyGridItem, PropertyGridItem
	{
		[DispId(100)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern PropertyGridItem AddChildItem([In] PropertyItemType Type, [In] [MarshalAs(UnmanagedType.BStr)] string Title, [In] [MarshalAs(UnmanagedType.Struct)] [Optional] object Value);
		[DispId(102)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern PropertyGridItem AddChildItemBinded([In] PropertyItemType Type, [In] [MarshalAs(UnmanagedType.IDispatch)] object Handler, [In] [MarshalAs(UnmanagedType.BStr)] string Property);

		[DispId(103)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void SetMask([In] [MarshalAs(UnmanagedType.BStr)] string Mask, [In] [MarshalAs(UnmanagedType.BStr)] string Literal, [In] [MarshalAs(UnmanagedType.Struct)] [Optional] object Prompt);
		[DispId(105)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern PropertyGridItem InsertChildItem([In] int Index, [In] PropertyItemType Type, [In] [MarshalAs(UnmanagedType.BStr)] string Title, [In] [MarshalAs(UnmanagedType.Struct)] object Value);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(106)]
		public virtual extern void Remove();
		[DispId(112)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void EnsureVisible();
	}
	/// <summary>
	/// Also implements IEnumerable, so a constraints object can go straight into foreach, with
	/// GetEnumerator at DispId -4 supplying the entries.
	/// </summary>
	[ComImport]
	[Guid("17AB62BF-2D10-412D-9C62-7BADC3142A14")]
	[ClassInterface(ClassInterfaceType.None)]
	public class PropertyGridItemConstraintsClass : IPropertyGridItemConstraints, PropertyGridItemConstraints, global::System.Collections.IEnumerable
	{
		/// <summary>
		/// Removes by position, like IPropertyGridItems.Remove.
		/// </summary>
		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void Remove([In] int Index);
		/// <summary>
		/// Data is optional and sent as a VARIANT, so any value can travel with a constraint string
		/// or be left out.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(3)]
		public virtual extern void Add([In] [MarshalAs(UnmanagedType.BStr)] string Constraint, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Data);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(4)]
		public virtual extern void Clear();
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(-4)]
		public virtual extern global::System.Collections.IEnumerator GetEnumerator();
	}
}
