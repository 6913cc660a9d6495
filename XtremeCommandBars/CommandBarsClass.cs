/*
 * Declares the creatable COM class behind the CommandBars interface. Every member is extern, so
 * the runtime routes each method call, property accessor and event subscription to the underlying
 * COM object. Each DispId is the dispatch id the object recognises. The MarshalAs attributes state
 * how values cross the boundary: strings as BStr, objects as interface or IDispatch pointers, and
 * optional arguments as VARIANTs. The class implements IEnumerable through GetEnumerator, and its
 * three events come from the _DCommandBarsEvents source interface named in ComSourceInterfaces.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace XtremeCommandBars
{
	//
	// CoClass: CommandBarsClass
	//
	[ComImport]
	[ComSourceInterfaces("XtremeCommandBars._DCommandBarsEvents\0\0")]
	[Guid("77A84002-25CF-4E2B-830E-7FE667095410")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
	[ClassInterface(ClassInterfaceType.None)]
	public class CommandBarsClass : _DCommandBars, CommandBars, _DCommandBarsEvents_Event, IEnumerable
	{
		/// <summary>
		/// Id -4 is the standard dispatch id of a collection's enumerator. The custom marshaler
		/// presents the COM enumerator as an IEnumerator, so foreach can walk the bars. FRestricted
		/// hides the member in type-library browsers.
		/// </summary>
		[DispId(-4)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
		/// <summary>
		/// Name goes as a BStr and Position as the enum value; the new bar comes back as a
		/// CommandBar interface.
		/// </summary>
		[DispId(2)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern CommandBar Add([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] XTPBarPosition Position);
		/// <summary>
		/// The image list is passed as an IDispatch pointer, so any automation object can be given.
		/// </summary>
		[DispId(3)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void AddImageList([MarshalAs(UnmanagedType.IDispatch)] object ImageList);
		[DispId(8)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void GetClientRect(out int Left, out int Top, out int Right, out int Bottom);
		[DispId(9)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void RecalcLayout();
		/// <summary>
		/// Icon, Command and imageState go as plain ints and Alpha as a bool, unchanged.
		/// </summary>
		[DispId(11)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void AddIconHandle([In] int Icon, [In] int Command, [In] int imageState, [In] bool Alpha);
		/// <summary>
		/// RegistryKey and AppName are optional VARIANTs placed before the required Section, so a
		/// caller that omits them passes Section as a named argument.
		/// </summary>
		[DispId(13)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void SaveCommandBars([Optional, MarshalAs(UnmanagedType.Struct), In] object RegistryKey, [Optional, MarshalAs(UnmanagedType.Struct), In] object AppName, [In, MarshalAs(UnmanagedType.BStr)] string Section);
		/// <summary>
		/// Takes the same argument layout as SaveCommandBars.
		/// </summary>
		[DispId(14)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void LoadCommandBars([Optional, MarshalAs(UnmanagedType.Struct), In] object RegistryKey, [Optional, MarshalAs(UnmanagedType.Struct), In] object AppName, [In, MarshalAs(UnmanagedType.BStr)] string Section);
		/// <summary>
		/// Both arguments are optional VARIANTs, so FileNameOrResource can be a string or another
		/// value the object accepts.
		/// </summary>
		[DispId(15)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void LoadDesignerBars([Optional, MarshalAs(UnmanagedType.Struct), In] object FileNameOrResource, [Optional, MarshalAs(UnmanagedType.Struct), In] object Instance);
		/// <summary>
		/// Id is the only required argument; Type, Visible and Recursive are optional VARIANTs
		/// around it, so callers can leave any of them out.
		/// </summary>
		[DispId(16)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern CommandBarControl FindControl([Optional, MarshalAs(UnmanagedType.Struct), In] object Type, [In] int Id, [Optional, MarshalAs(UnmanagedType.Struct), In] object Visible, [Optional, MarshalAs(UnmanagedType.Struct), In] object Recursive);
		/// <summary>
		/// -552 is the standard dispatch id for showing an about box.
		/// </summary>
		[DispId(-552)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void AboutBox();
		[DispId(18)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void DockToolBar([In, MarshalAs(UnmanagedType.Interface)] CommandBar ToolBar, [In] int x, [In] int y, [In] XTPBarPosition Position);
		/// <summary>
		/// The colour comes back as an OLE_COLOR held in a uint; SetSpecialColor takes the same
		/// representation.
		/// </summary>
		[DispId(19)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: ComAliasName("stdole.OLE_COLOR")]
		public virtual extern uint GetSpecialColor([In] XTPColorManagerColor Index);
		[DispId(20)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern TabWorkspace ShowTabWorkspace([In] bool Show);
		/// <summary>
		/// Control is passed as an IDispatch pointer; the four edges come back through out
		/// parameters.
		/// </summary>
		[DispId(21)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void MoveAlignedControl([MarshalAs(UnmanagedType.IDispatch), In] object Control, out int Left, out int Top, out int Right, out int Bottom);
		/// <summary>
		/// RestoreOptions and Silent default to false when the caller omits them.
		/// </summary>
		[DispId(23)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void LoadStateFromString([In, MarshalAs(UnmanagedType.BStr)] string Profile, [In] bool RestoreControls, [In] bool RestoreOptions = false, [In] bool Silent = false);
		/// <summary>
		/// SaveOptions defaults to false, so only controls, optionally just the customised ones,
		/// are saved unless asked otherwise.
		/// </summary>
		[DispId(24)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string SaveStateToString([In] bool SaveControls, [In] bool SaveOnlyCustomized, [In] bool SaveOptions = false);
		[DispId(26)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void EnableCustomization([In] bool Enable);
		[DispId(31)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		public virtual extern object GetDispatch();
		/// <summary>
		/// The window handle is passed as an OLE_HANDLE held in an int.
		/// </summary>
		[DispId(32)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void SetMDIClient([ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[DispId(34)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void ClosePopups();
		[DispId(35)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void SetSpecialColor([In] XTPColorManagerColor Index, [ComAliasName("stdole.OLE_COLOR")] uint Color);
		/// <summary>
		/// Returns a DialogBar, which has no CoClass of its own, so this is one way to obtain one.
		/// </summary>
		[DispId(36)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DialogBar AddDialogBar([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] XTPBarPosition Position);
		/// <summary>
		/// Options defaults to null; a StateOptions from CreateStateOptions can be passed instead.
		/// SaveStateToXMLString takes the same optional argument.
		/// </summary>
		[DispId(37)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void LoadStateFromXMLString([In, MarshalAs(UnmanagedType.BStr)] string Profile, [In, MarshalAs(UnmanagedType.BStr)] string state, [In, MarshalAs(UnmanagedType.Interface)] StateOptions Options = null);
		[DispId(38)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string SaveStateToXMLString([In, MarshalAs(UnmanagedType.BStr)] string Profile, [In, MarshalAs(UnmanagedType.Interface)] StateOptions Options = null);
		/// <summary>
		/// The only member here that creates a StateOptions, the type the XML state methods and
		/// DoPropExchange accept.
		/// </summary>
		[DispId(39)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StateOptions CreateStateOptions();
		/// <summary>
		/// PropExchange goes as an interface pointer, and Options defaults to null as in the XML
		/// methods.
		/// </summary>
		[DispId(45)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void DoPropExchange([In, MarshalAs(UnmanagedType.Interface)] PropExchange pPX, [In, MarshalAs(UnmanagedType.Interface)] StateOptions Options = null);
		[DispId(41)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void DeleteAll();
		/// <summary>
		/// AddMenuBar, AddTabToolBar and AddRibbonBar each take only a name and return the new bar
		/// as its own interface type.
		/// </summary>
		[DispId(47)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern CommandBar AddMenuBar([In, MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(48)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern TabToolBar AddTabToolBar([In, MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(49)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern RibbonBar AddRibbonBar([In, MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(50)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void AttachToWindow([ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[DispId(5)]
		public virtual extern XTPVisualTheme VisualTheme { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		/// <summary>
		/// Both accessors marshal ImageManagerIcons as an interface pointer.
		/// </summary>
		[DispId(29)]
		public virtual extern ImageManagerIcons Icons { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.Interface)] set; }
		[DispId(30)]
		public virtual extern XTPScaleMode ScaleMode { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(46)]
		public virtual extern bool RightToLeft { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1)]
		public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		/// <summary>
		/// Dispatch id 0 is the standard id of the default member, so this indexer is the object's
		/// default property; Index is passed unchanged.
		/// </summary>
		[DispId(0)]
		public virtual extern CommandBar this[int Index] { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
		/// <summary>
		/// This and the properties that follow are read-only: each declares only a getter that
		/// returns an interface pointer or value from the object.
		/// </summary>
		[DispId(4)]
		public virtual extern CommandBar ActiveMenuBar { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(10)]
		public virtual extern KeyBindings KeyBindings { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(12)]
		public virtual extern CommandBarsOptions Options { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(22)]
		public virtual extern TabWorkspace TabWorkspace { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(25)]
		public virtual extern StatusBar StatusBar { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(27)]
		public virtual extern CommandBarControls DesignerControls { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(33)]
		public virtual extern CommandBarsGlobalSettings GlobalSettings { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(40)]
		public virtual extern CommandBarControl CustomizedControl { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
		[DispId(42)]
		public virtual extern ToolTipContext ToolTipContext { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
		/// <summary>
		/// TrackingMode can only be read; the TrackingModeChanged event below is raised by the
		/// object rather than by setting this property.
		/// </summary>
		[DispId(43)]
		public virtual extern bool TrackingMode { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		[DispId(44)]
		public virtual extern CommandBar FocusedCommandBar { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
		/// <summary>
		/// Handlers attach through the _DCommandBarsEvents_Event interface; the runtime connects
		/// them to the _DCommandBarsEvents source interface named on the class.
		/// </summary>
		public virtual extern event _DCommandBarsEvents_ToolBarVisibleChangedEventHandler ToolBarVisibleChanged;
		public virtual extern event _DCommandBarsEvents_TrackingModeChangedEventHandler TrackingModeChanged;
		public virtual extern event _DCommandBarsEvents_UpdateEventHandler Update;
	}
}
