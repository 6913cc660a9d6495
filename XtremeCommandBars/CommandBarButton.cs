/*
 * Wraps a COM command-bar button: new CommandBarButton() creates CommandBarButtonClass through
 * CoClass, and each extern member forwards to the COM object by DispId. Its members and DispIds
 * match those of CommandBarControlClass, so the same numbers reach the same methods on either
 * wrapper.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

namespace XtremeCommandBars
{
	[ComImport,
	CoClass(typeof(CommandBarButtonClass)),
	Guid("004FCE65-AACD-4E77-8B1E-42B463760513")]
	public interface CommandBarButton : ICommandBarButton
	{
	}

	[ComImport,
	ClassInterface(ClassInterfaceType.None),
	Guid("004FCE65-AACD-4E77-8B1E-42B463760513")]
	public class CommandBarButtonClass : ICommandBarButton, CommandBarButton
	{
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(16)]
		public virtual extern void Delete();

		/// <summary>
		/// Bar travels as a COM interface and Before as an optional VARIANT that may be omitted;
		/// the copy is returned as a CommandBarControl, not as a button.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(20)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern CommandBarControl Copy([MarshalAs(UnmanagedType.Interface)] CommandBar Bar, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Before);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(21)]
		public virtual extern void SetFocus();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(22)]
		public virtual extern void Execute();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(25)]
		public virtual extern void GetRect(out int Left, out int Top, out int Right, out int Bottom);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(27)]
		public virtual extern void Reset();
	}
}
