/*
 * Lists the notifications the tab workspace raises, each carrying the TabControlItem involved. The
 * COM object calls them by DispId 1 through 4. The four ITabWorkspaceEvents_*EventHandler
 * delegates have matching signatures so managed handlers can receive them.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace XtremeCommandBars
{
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("180A7B16-7BE8-42EC-870C-8849F5540F14")]
	public interface ITabWorkspaceEvents
	{
		[DispId(1)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void RClick([MarshalAs(UnmanagedType.Interface)] TabControlItem Item);
		[DispId(2)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void NewItem([MarshalAs(UnmanagedType.Interface)] TabControlItem Item);
		[DispId(3)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SelectedChanged([MarshalAs(UnmanagedType.Interface)] TabControlItem Item);
		[DispId(4)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void BeforeItemClick([MarshalAs(UnmanagedType.Interface)] TabControlItem Item);
	}
}
