/*
 * Wraps a COM command bar so .NET code can dock, pop up, restyle and redraw it. Writing new
 * CommandBar() creates CommandBarClass through the CoClass attribute. Every method of that class
 * is extern with InternalCall, so the runtime supplies the body and routes each call to the COM
 * object under its DispId. The optional object parameters are marshaled as VARIANTs, which lets
 * callers leave them out.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

namespace XtremeCommandBars
{
	[ComImport,
	CoClass(typeof(CommandBarClass)),
	Guid("BCB1E32A-73F4-4849-A08C-8A64228AA2E3")]
	public interface CommandBar : ICommandBar
	{
	}

	[ComImport,
	Guid("BCB1E32A-73F4-4849-A08C-8A64228AA2E3"),
	ClassInterface(ClassInterfaceType.None)]
	public class CommandBarClass : ICommandBar, CommandBar
	{
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(8)]
		public virtual extern void EnableDocking(XTPToolBarFlags dwFlags);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(14)]
		public virtual extern void Delete();

		/// <summary>
		/// All four edges are out parameters written by the COM side, so callers need not
		/// initialize them first.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(17)]
		public virtual extern void GetWindowRect(out int Left, out int Top, out int Right, out int Bottom);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(6)]
		public virtual extern int ShowPopup([In, Optional, MarshalAs(UnmanagedType.Struct)] object Flags, [In, Optional, MarshalAs(UnmanagedType.Struct)] object x, [In, Optional, MarshalAs(UnmanagedType.Struct)] object y);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(7)]
		public virtual extern void SetIconSize([In] int cx, [In] int cy);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(9)]
		public virtual extern void SetTearOffPopup([In, MarshalAs(UnmanagedType.BStr)] string Caption, [In] int Id, [In] int Width);

		/// <summary>
		/// Id is the only required argument; Type, Visible and Recursive are optional VARIANTs. The
		/// result comes back as a COM interface pointer wrapped as CommandBarControl.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(11)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern CommandBarControl FindControl([In, Optional, MarshalAs(UnmanagedType.Struct)] object Type, [In] int Id, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Visible, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Recursive);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(20)]
		public virtual extern void SetPopupToolBar(bool ToolBarType);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(18)]
		public virtual extern void SetFlags(XTPMenuBarFlags Add, XTPMenuBarFlags Remove);

		/// <summary>
		/// SetFlags above takes Add before Remove, while ModifyStyle takes Remove before Add, so
		/// swapping the arguments by habit inverts the change.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(16)]
		public virtual extern void ModifyStyle(XTPCommandBarStyle Remove, XTPCommandBarStyle Add);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(31)]
		public virtual extern void RedrawBar();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(32)]
		public virtual extern void RecalcLayout();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(35)]
		public virtual extern void Reset();
	}
}
