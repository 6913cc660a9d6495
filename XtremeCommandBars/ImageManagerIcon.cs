/*
 * Read-only view of one stored image: its Id, Width, Height, Scaled and Alpha flags and its
 * handle. It can be used in two ways for a chosen XTPImageState: Draw paints it into a device
 * context, and CreatePicture returns a dispatch picture object.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeCommandBars
{
	[Guid("1CDB9842-AE6D-46A8-BC77-CEE7D5CE9ED7")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface ImageManagerIcon
	{
		[DispId(1)]
		int Id
		{
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			[DispId(1)]
			get;
		}
		[DispId(2)]
		int Width
		{
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			[DispId(2)]
			get;
		}
		[DispId(3)]
		int Height
		{
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			[DispId(3)]
			get;
		}
		[DispId(4)]
		bool Scaled
		{
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			[DispId(4)]
			get;
		}
		[DispId(5)]
		bool Alpha
		{
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			[DispId(5)]
			get;
		}
		[DispId(6)]
		[ComAliasName("stdole.OLE_HANDLE")]
		int Handle
		{
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			[return: ComAliasName("stdole.OLE_HANDLE")]
			[DispId(6)]
			get;
		}
		/// <summary>
		/// Draws into the device context whose handle is passed as a 32-bit OLE_HANDLE int, at x, y
		/// with extent cx by cy.
		/// </summary>
		[DispId(7)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Draw(
			[ComAliasName("stdole.OLE_HANDLE")] int hDC, 
			int x, 
			int y, 
			int cx, 
			int cy, 
			XTPImageState state);
		/// <summary>
		/// The result is marshaled as an IDispatch pointer and returned as object, so callers must
		/// cast it or late-bind to it.
		/// </summary>
		[DispId(8)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object CreatePicture(XTPImageState state);
	}
}
