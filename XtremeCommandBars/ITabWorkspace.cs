/*
 * Describes the tab workspace as a late-bound dispatch interface, so each call goes to the COM
 * object by its DispId and the runtime supplies every body. Items can be reached by index through
 * Item, by point through HitTest, by window handle through FindItem, or with foreach through
 * GetEnumerator. FindGroup returns an int, and MoveToGroup takes an int Group.
 * IsWorkspaceCommandEnabled takes the same XTPWorkspaceCommand type as DoWorkspaceCommand, so a
 * caller can check a command before running it.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace XtremeCommandBars
{
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("F10C6EB2-2F2F-4C05-92CF-6AEB0BFA0E6D")]
	public interface ITabWorkspace
	{
		[DispId(5)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void EnableGroups();
		[DispId(6)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Refresh();
		/// <summary>
		/// DispId 0 makes Item the default member, so late-bound callers can index the workspace
		/// directly.
		/// </summary>
		[DispId(0)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		TabControlItem Item(int Index);
		/// <summary>
		/// DispId -4 is the standard new-enumerator id, and the custom marshaler wraps the returned
		/// enumeration as an IEnumerator so foreach works.
		/// </summary>
		[TypeLibFunc(0x0001)]
		[DispId(-4)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		IEnumerator GetEnumerator();
		[DispId(9)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		TabControlItem HitTest(int x, int y);
		[DispId(11)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void DoWorkspaceCommand(XTPWorkspaceCommand Id);
		[DispId(12)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool IsWorkspaceCommandEnabled(XTPWorkspaceCommand Id);
		/// <summary>
		/// The window handle travels as a 32-bit OLE_HANDLE int.
		/// </summary>
		[DispId(0x15)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		TabControlItem FindItem([ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[DispId(0x16)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int FindGroup([MarshalAs(UnmanagedType.Interface)] TabControlItem pItem);
		[DispId(0x17)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void CreateGroup([MarshalAs(UnmanagedType.Interface)] TabControlItem Item, bool Horiz);
		[DispId(0x18)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void MoveToGroup([MarshalAs(UnmanagedType.Interface)] TabControlItem Item, int Group);
	}
}
