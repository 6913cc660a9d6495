/*
 * Exposes a COM coclass for a custom command bar control to .NET. Each member is an extern stub
 * that the runtime forwards to the underlying COM object, so no logic runs in managed code. The
 * DispIds match those on the edit and popup classes, so late-bound callers use one numbering for
 * all three.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace XtremeCommandBars
{
	//
	// CoClass: CommandBarControlCustomClass
	//
	[ComImport]
	[Guid("1119957E-3096-4792-B180-D404D55E8532")]
	[ClassInterface(ClassInterfaceType.None)]
	public class CommandBarControlCustomClass : ICommandBarControlCustom, CommandBarControlCustom
	{


		[DispId(16)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void Delete();
		/// <summary>
		/// Before travels as a VARIANT and may be omitted from C#. Bar goes in as a COM interface
		/// pointer, and the resulting control comes back as one.
		/// </summary>
		[DispId(20)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern CommandBarControl Copy([MarshalAs(UnmanagedType.Interface)] CommandBar Bar, [Optional, MarshalAs(UnmanagedType.Struct), In] object Before);
		[DispId(21)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void SetFocus();
		[DispId(22)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void Execute();
		/// <summary>
		/// All four values come back only through out parameters, so callers must supply four int
		/// variables.
		/// </summary>
		[DispId(25)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void GetRect(out int Left, out int Top, out int Right, out int Bottom);
		[DispId(27)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void Reset();
		[DispId(51)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void SetSize(int cx, int cy);
	}
}
