/*
 * COM class for a ribbon bar, reached through IRibbonBar and RibbonBar and usable with foreach
 * through IEnumerable. It covers docking, deletion, layout and redraw, flag changes, control
 * lookup, inserting RibbonTab objects and fetching its two paint managers. The runtime forwards
 * every call to the COM object.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Collections;

namespace XtremeCommandBars
{
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("ADD1E32A-73F4-4849-A08C-8A64228AA2E3")]
	[ComImport()]
	public class RibbonBarClass : IRibbonBar, RibbonBar, IEnumerable
	{
		[DispId(8)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void EnableDocking(XTPToolBarFlags dwFlags);
		[DispId(14)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void Delete();
		/// <summary>
		/// The four edges come back through out parameters; width is Right minus Left, so Left 10
		/// and Right 310 give 300.
		/// </summary>
		[DispId(17)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void GetWindowRect(out int Left, out int Top, out int Right, out int Bottom);
		[DispId(7)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void SetIconSize([In] int cx, [In] int cy);
		/// <summary>
		/// Type, Visible and Recursive are optional VARIANT arguments; C# callers may omit them,
		/// and Type.Missing is then sent so the object sees them as not supplied. Only Id must be
		/// given.
		/// </summary>
		[DispId(11)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern CommandBarControl FindControl([In, Optional, MarshalAs(UnmanagedType.Struct)]  object Type, [In] int Id, [In, Optional, MarshalAs(UnmanagedType.Struct)]  object Visible, [In, Optional, MarshalAs(UnmanagedType.Struct)]  object Recursive);
		/// <summary>
		/// Takes two flag sets in one call, one to add and one to remove.
		/// </summary>
		[DispId(18)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void SetFlags(XTPMenuBarFlags Add, XTPMenuBarFlags Remove);
		[DispId(31)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void RedrawBar();
		[DispId(32)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void RecalcLayout();
		[DispId(35)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void Reset();
		[DispId(100)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern RibbonTab InsertTab(int Index, [MarshalAs(UnmanagedType.BStr)] string Caption);
		/// <summary>
		/// DispId -4 with the restricted flag is the standard hidden new-enumerator; the custom
		/// marshaler turns its result into the IEnumerator that IEnumerable needs.
		/// </summary>
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[DispId(-4)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
		/// <summary>
		/// Both paint managers are fetched by method call, so each access is a fresh call to the
		/// COM object.
		/// </summary>
		[DispId(102)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern RibbonPaintManager RibbonPaintManager();
		[DispId(103)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern TabPaintManager TabPaintManager();
	}
}
