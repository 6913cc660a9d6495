/*
 * COM collection of keyboard bindings. Add ties a key, with fVirt, to a Command id, DeleteAll
 * empties the set, and SetKeyNameText sets the display text for a key code.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeCommandBars
{
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("CAA84A92-EA68-4E0D-946F-45694C26F6BA")]
	[ComImport]
	public class KeyBindingsClass : IKeyBindings, KeyBindings
	{
		[DispId(1)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void Add([In] int fVirt, [In] int key, [In] int Command);
		[DispId(2)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void DeleteAll();
		[DispId(3)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void SetKeyNameText(int key, [MarshalAs(UnmanagedType.BStr)] string KeyName);
	}
}
