/*
 * Declares the hidden dispatch interface of the command bars host object, its outgoing event
 * interface, and the managed event interfaces that surface COM callbacks as .NET events. Callers
 * create bars through the Add methods on _DCommandBars and reach them again through Count, the
 * default indexer and the enumerator; layout, colors and saved state go through the same object.
 * ITabWorkspaceEvents_Event is tied by ComEventInterface to ITabWorkspaceEvents_EventProvider. The
 * provider's explicit event accessors, completed at the end of this file together with its
 * destructor, route += and -= into its add_ and remove_ methods.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeCommandBars
{
	/// <summary>
	/// FHidden keeps this interface out of type-library browsers, but calls through it still work
	/// like any dispinterface: by DispId.
	/// </summary>
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
	[Guid("3B8E1F6A-5C2D-4E7B-9A41-8D6C2F0E4B57")]
	public interface _DCommandBars
	{
		[DispId(-4)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		IEnumerator GetEnumerator();
		/// <summary>
		/// Name travels as a BSTR and Position is an XTPBarPosition. AddMenuBar, AddTabToolBar,
		/// AddRibbonBar and AddDialogBar are the other creators; each takes a name and returns its
		/// own bar interface.
		/// </summary>
		[DispId(2)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		CommandBar Add([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] XTPBarPosition Position);
		[DispId(3)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void AddImageList([MarshalAs(UnmanagedType.IDispatch)] object ImageList);
		[DispId(8)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void GetClientRect(out int Left, out int Top, out int Right, out int Bottom);
		[DispId(9)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RecalcLayout();
		/// <summary>
		/// Icon is a handle carried as a 32-bit int, so an IntPtr handle has to be narrowed by the
		/// caller before the call.
		/// </summary>
		[DispId(11)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void AddIconHandle([In] int Icon, [In] int Command, [In] int imageState, [In] bool Alpha);
		/// <summary>
		/// RegistryKey and AppName are optional VARIANTs placed before the required Section, so a
		/// caller that omits them uses a named argument, such as SaveCommandBars(Section: "Bars").
		/// LoadCommandBars takes the same three parameters in the same order.
		/// </summary>
		[DispId(13)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SaveCommandBars([Optional, MarshalAs(UnmanagedType.Struct), In] object RegistryKey, [Optional, MarshalAs(UnmanagedType.Struct), In] object AppName, [In, MarshalAs(UnmanagedType.BStr)] string Section);
		[DispId(14)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LoadCommandBars([Optional, MarshalAs(UnmanagedType.Struct), In] object RegistryKey, [Optional, MarshalAs(UnmanagedType.Struct), In] object AppName, [In, MarshalAs(UnmanagedType.BStr)] string Section);
		[DispId(15)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LoadDesignerBars([Optional, MarshalAs(UnmanagedType.Struct), In] object FileNameOrResource, [Optional, MarshalAs(UnmanagedType.Struct), In] object Instance);
		[DispId(16)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		CommandBarControl FindControl([Optional, MarshalAs(UnmanagedType.Struct), In] object Type, [In] int Id, [Optional, MarshalAs(UnmanagedType.Struct), In] object Visible, [Optional, MarshalAs(UnmanagedType.Struct), In] object Recursive);
		/// <summary>
		/// DispId -552 is the standard DISPID_ABOUTBOX, the id containers use to show a control's
		/// About box.
		/// </summary>
		[DispId(-552)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void AboutBox();
		[DispId(18)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void DockToolBar([In, MarshalAs(UnmanagedType.Interface)] CommandBar ToolBar, [In] int x, [In] int y, [In] XTPBarPosition Position);
		/// <summary>
		/// Returns an OLE_COLOR in a uint, the same form SetSpecialColor (DispId 35) accepts for
		/// the same XTPColorManagerColor index, so a value read here can be written back unchanged.
		/// </summary>
		[DispId(19)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: ComAliasName("stdole.OLE_COLOR")]
		uint GetSpecialColor([In] XTPColorManagerColor Index);
		[DispId(20)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		TabWorkspace ShowTabWorkspace([In] bool Show);
		/// <summary>
		/// Control goes in as a plain IDispatch, and four edges come back as outs in Left, Top,
		/// Right, Bottom order, matching GetClientRect.
		/// </summary>
		[DispId(21)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void MoveAlignedControl([MarshalAs(UnmanagedType.IDispatch), In] object Control, out int Left, out int Top, out int Right, out int Bottom);
		/// <summary>
		/// RestoreOptions and Silent default to false, so LoadStateFromString(profile, true) is the
		/// same call as LoadStateFromString(profile, true, false, false).
		/// </summary>
		[DispId(23)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LoadStateFromString([In, MarshalAs(UnmanagedType.BStr)] string Profile, [In] bool RestoreControls, [In] bool RestoreOptions = false, [In] bool Silent = false);
		/// <summary>
		/// Only SaveOptions has a default (false); SaveControls and SaveOnlyCustomized must always
		/// be given.
		/// </summary>
		[DispId(24)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string SaveStateToString([In] bool SaveControls, [In] bool SaveOnlyCustomized, [In] bool SaveOptions = false);
		[DispId(26)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void EnableCustomization([In] bool Enable);
		[DispId(31)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object GetDispatch();
		/// <summary>
		/// hWnd is an OLE_HANDLE carried as a 32-bit int, so a window's IntPtr handle must be
		/// converted before the call. AttachToWindow below takes its handle the same way.
		/// </summary>
		[DispId(32)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetMDIClient([ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[DispId(34)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void ClosePopups();
		[DispId(35)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetSpecialColor([In] XTPColorManagerColor Index, [ComAliasName("stdole.OLE_COLOR")] uint Color);
		[DispId(36)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DialogBar AddDialogBar([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] XTPBarPosition Position);
		/// <summary>
		/// Options defaults to null. A StateOptions made by CreateStateOptions (DispId 39) can be
		/// passed instead, as with SaveStateToXMLString and DoPropExchange. Unlike
		/// LoadStateFromString, the profile and the state arrive as separate strings here.
		/// </summary>
		[DispId(37)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LoadStateFromXMLString([In, MarshalAs(UnmanagedType.BStr)] string Profile, [In, MarshalAs(UnmanagedType.BStr)] string state, [In, MarshalAs(UnmanagedType.Interface)] StateOptions Options = null);
		[DispId(38)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string SaveStateToXMLString([In, MarshalAs(UnmanagedType.BStr)] string Profile, [In, MarshalAs(UnmanagedType.Interface)] StateOptions Options = null);
		[DispId(39)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		StateOptions CreateStateOptions();
		[DispId(45)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void DoPropExchange([In, MarshalAs(UnmanagedType.Interface)] PropExchange pPX, [In, MarshalAs(UnmanagedType.Interface)] StateOptions Options = null);
		[DispId(41)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void DeleteAll();
		[DispId(47)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		CommandBar AddMenuBar([In, MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(48)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		TabToolBar AddTabToolBar([In, MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(49)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		RibbonBar AddRibbonBar([In, MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(50)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void AttachToWindow([ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		/// <summary>
		/// The properties are declared after the methods but, as dispinterface members, are still
		/// reached by DispId. VisualTheme, Icons, ScaleMode and RightToLeft are the only ones with
		/// setters.
		/// </summary>
		[DispId(5)]
		XTPVisualTheme VisualTheme { get; set; }
		[DispId(29)]
		ImageManagerIcons Icons { [return: MarshalAs(UnmanagedType.Interface)] get; [param: MarshalAs(UnmanagedType.Interface)] set; }
		[DispId(30)]
		XTPScaleMode ScaleMode { get; set; }
		[DispId(46)]
		bool RightToLeft { get; set; }
		[DispId(1)]
		int Count { get; }
		/// <summary>
		/// DispId 0 is the standard DISPID_VALUE, the default member, which is why the indexer maps
		/// to it. Count (DispId 1) gives the number of entries it can be used with.
		/// </summary>
		[DispId(0)]
		CommandBar this[int Index] { [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(4)]
		CommandBar ActiveMenuBar { [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(10)]
		KeyBindings KeyBindings { [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(12)]
		CommandBarsOptions Options { [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(22)]
		TabWorkspace TabWorkspace { [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(25)]
		StatusBar StatusBar { [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(27)]
		CommandBarControls DesignerControls { [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(33)]
		CommandBarsGlobalSettings GlobalSettings { [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(40)]
		CommandBarControl CustomizedControl { [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(42)]
		ToolTipContext ToolTipContext { [return: MarshalAs(UnmanagedType.Interface)] get; }
		/// <summary>
		/// Read-only here. TrackingModeChanged in _DCommandBarsEvents passes the new Mode along
		/// with the CommandBar involved.
		/// </summary>
		[DispId(43)]
		bool TrackingMode { get; }
		[DispId(44)]
		CommandBar FocusedCommandBar { [return: MarshalAs(UnmanagedType.Interface)] get; }
	}
	/// <summary>
	/// Calls flow the other way on this interface: the object invokes these methods on a sink, by
	/// DispId, to raise its events.
	/// </summary>
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
	[Guid("8D4A2C6E-1F3B-4A59-B7E0-5C9D3F1A7B64")]
	public interface _DCommandBarsEvents
	{
		[DispId(1)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void CustomizationDeleteToolBar([MarshalAs(UnmanagedType.Interface)] CommandBar ToolBar);
		[DispId(2)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void CustomizationAddToolBar([MarshalAs(UnmanagedType.Interface)] CommandBar ToolBar);
		[DispId(3)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void CustomizationResetToolBar([MarshalAs(UnmanagedType.Interface)] CommandBar ToolBar);
		[DispId(4)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void TrackingModeChanged([MarshalAs(UnmanagedType.Interface)] CommandBar CommandBar, bool Mode);
		[DispId(5)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ToolBarContextMenu([MarshalAs(UnmanagedType.Interface)] CommandBar ToolBar, [MarshalAs(UnmanagedType.Interface)] CommandBar ContextMenu);
		/// <summary>
		/// KeyCode is passed by reference, so a sink can write a value back into it; Shift arrives
		/// as a plain short.
		/// </summary>
		[DispId(6)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void CommandBarKeyDown([MarshalAs(UnmanagedType.Interface)] CommandBar CommandBar, ref int KeyCode, short Shift);
		[DispId(7)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void CustomizationDone();
		[DispId(8)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ControlRButtonUp([MarshalAs(UnmanagedType.Interface)] CommandBarControl Control);
		[DispId(9)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ToolBarVisibleChanged([MarshalAs(UnmanagedType.Interface)] CommandBar ToolBar);
		[DispId(10)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Customization([MarshalAs(UnmanagedType.Interface)] CustomizeOptions Options);
		/// <summary>
		/// All four edges are passed by reference, as in GetClientBordersWidth (DispId 16), so a
		/// sink can overwrite them to return a changed rectangle.
		/// </summary>
		[DispId(11)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void RepositionAlignedControls(ref int Left, ref int Top, ref int Right, ref int Bottom);
		[DispId(12)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SpecialColorChanged();
		[DispId(13)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ResizeClient(int Left, int Top, int Right, int Bottom);
		[DispId(14)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void InitCommandsPopup([MarshalAs(UnmanagedType.Interface)] CommandBar CommandBar);
		[DispId(15)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ControlSelected([MarshalAs(UnmanagedType.Interface)] CommandBarControl Control);
		[DispId(16)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void GetClientBordersWidth(ref int Left, ref int Top, ref int Right, ref int Bottom);
		[DispId(17)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Resize();
		[DispId(18)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Update([MarshalAs(UnmanagedType.Interface)] CommandBarControl Control);
		[DispId(19)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Execute([MarshalAs(UnmanagedType.Interface)] CommandBarControl Control);
	}
	/// <summary>
	/// Exposes as .NET events only three of the nineteen callbacks declared in _DCommandBarsEvents.
	/// </summary>
	[ComVisible(false)]
	public interface _DCommandBarsEvents_Event
	{
		event _DCommandBarsEvents_ToolBarVisibleChangedEventHandler ToolBarVisibleChanged;
		event _DCommandBarsEvents_TrackingModeChangedEventHandler TrackingModeChanged;
		event _DCommandBarsEvents_UpdateEventHandler Update;
	}
	/// <summary>
	/// Declares no methods, so its Guid is the only thing that identifies it.
	/// </summary>
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
	[Guid("C3B3E592-E0F3-48CF-BD1D-5305A4F46C99")]
	public interface _DImageManagerEvents
	{
	}
	/// <summary>
	/// ComEventInterface pairs this interface with _DImageManagerEvents and a provider type; with
	/// no events declared, nothing can be subscribed through it.
	/// </summary>
	[ComVisible(false)]
	[ComEventInterface(typeof(_DImageManagerEvents), typeof(_DImageManagerEvents_EventProvider))]
	public interface _DImageManagerEvents_Event
	{
	}
	/// <summary>
	/// Carries neither events nor a ComEventInterface attribute.
	/// </summary>
	[ComVisible(false)]
	public interface IStatusBarEvents_Event
	{
	}
	/// <summary>
	/// ComEventInterface names ITabWorkspaceEvents as the source interface and
	/// ITabWorkspaceEvents_EventProvider as the type that performs subscriptions. The provider is
	/// built from the connection point container object passed to its constructor.
	/// </summary>
	[ComVisible(false)]
	[ComEventInterface(typeof(ITabWorkspaceEvents), typeof(ITabWorkspaceEvents_EventProvider))]
	public interface ITabWorkspaceEvents_Event
	{
		event ITabWorkspaceEvents_RClickEventHandler RClick;
		event ITabWorkspaceEvents_NewItemEventHandler NewItem;
		event ITabWorkspaceEvents_SelectedChangedEventHandler SelectedChanged;
		event ITabWorkspaceEvents_BeforeItemClickEventHandler BeforeItemClick;
	}
	public partial class TabWorkspaceClass
	{
		/// <summary>
		/// Lets callers use += and -= on the class itself. The four events match those of
		/// ITabWorkspaceEvents_Event one for one.
		/// </summary>
		public virtual extern event ITabWorkspaceEvents_RClickEventHandler RClick;
		public virtual extern event ITabWorkspaceEvents_NewItemEventHandler NewItem;
		public virtual extern event ITabWorkspaceEvents_SelectedChangedEventHandler SelectedChanged;
		public virtual extern event ITabWorkspaceEvents_BeforeItemClickEventHandler BeforeItemClick;
	}
	internal sealed partial class ITabWorkspaceEvents_EventProvider
	{
		/// <summary>
		/// These are explicit implementations, so the events are reachable only through
		/// ITabWorkspaceEvents_Event. Each accessor forwards to the add_ or remove_ method, which
		/// performs the Advise or Unadvise under the lock.
		/// </summary>
		event ITabWorkspaceEvents_RClickEventHandler ITabWorkspaceEvents_Event.RClick
		{
			add { add_RClick(value); }
			remove { remove_RClick(value); }
		}
		event ITabWorkspaceEvents_NewItemEventHandler ITabWorkspaceEvents_Event.NewItem
		{
			add { add_NewItem(value); }
			remove { remove_NewItem(value); }
		}
		event ITabWorkspaceEvents_SelectedChangedEventHandler ITabWorkspaceEvents_Event.SelectedChanged
		{
			add { add_SelectedChanged(value); }
			remove { remove_SelectedChanged(value); }
		}
		event ITabWorkspaceEvents_BeforeItemClickEventHandler ITabWorkspaceEvents_Event.BeforeItemClick
		{
			add { add_BeforeItemClick(value); }
			remove { remove_BeforeItemClick(value); }
		}

		// Unadvises every sink that is still connected; Dispose runs it.
		~ITabWorkspaceEvents_EventProvider()
		{
			// Takes the same lock as add_ and remove_, so teardown waits for any subscription
			// change already in progress.
			lock (this)
			{
				// Null when nothing was ever subscribed or the last sink was removed; in both
				// cases there is nothing to unadvise. A later run also stops here, because the
				// fields are cleared below.
				if (m_ConnectionPoint == null) return;
				// Each stored cookie is handed back to the connection point. Sinks for all four
				// events sit in this one list, so a single pass disconnects every subscriber.
				foreach (ITabWorkspaceEvents_SinkHelper sink in m_aEventSinkHelpers)
					m_ConnectionPoint.Unadvise(sink.m_dwCookie);
				m_aEventSinkHelpers = null;
				m_ConnectionPoint = null;
			}
		}
	}
}
