/*
 * Wraps the generic COM command-bar control: new CommandBarControl() creates
 * CommandBarControlClass through CoClass, and each extern member forwards to the COM object by
 * DispId. CommandBar.FindControl and every Copy method in these wrappers return this type.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

namespace XtremeCommandBars
{
	[ComImport,
	CoClass(typeof(CommandBarControlClass)),
	Guid("3362C4DB-8C00-4F05-AF87-9F05BCB55475")]
	public interface CommandBarControl : ICommandBarControl
	{
	}

	[ComImport,
	Guid("3362C4DB-8C00-4F05-AF87-9F05BCB55475"),
	ClassInterface(ClassInterfaceType.None)]
	public class CommandBarControlClass : ICommandBarControl, CommandBarControl
	{
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(16)]
		public virtual extern void Delete();

		/// <summary>
		/// Bar travels as a COM interface pointer and Before as an optional VARIANT; the result is
		/// wrapped in this same CommandBarControl type.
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

		/// <summary>
		/// The four out parameters receive their values from the COM side, so callers need not set
		/// them first.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(25)]
		public virtual extern void GetRect(out int Left, out int Top, out int Right, out int Bottom);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(27)]
		public virtual extern void Reset();
	}
}
