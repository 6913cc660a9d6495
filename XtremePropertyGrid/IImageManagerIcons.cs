using System;
using System.Runtime.InteropServices;

namespace XtremePropertyGrid
{
	/// <summary>
	/// Defines the icon list of an ImageManager object.
	/// </summary>
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[Guid("DCDB9842-AE6D-46A8-BC77-CEE7D5CE9ED7")]
	public interface IImageManagerIcons
	{
		/// <summary>
		/// Add icon to this collection.
		/// </summary>
		[DispId(2)]
		void AddIcon(
			int Handle,
			int Command,
			XTPImageState imageState);
		/// <summary>
		/// Add icon to this collection.
		/// </summary>
		[DispId(3)]
		void LoadIcon(
			[MarshalAs(UnmanagedType.BStr)] string Path,
			int Command,
			XTPImageState imageState);
		/// <summary>
		/// Add Images list.
		/// </summary>
		[DispId(8)]
		void AddBitmap(
			int Handle,
			[In, MarshalAs(UnmanagedType.Struct)] object Commands,
			XTPImageState imageState,
			bool Alpha);
		/// <summary>
		/// Add Images list.
		/// </summary>
		[DispId(4)]
		void LoadBitmap(
			[MarshalAs(UnmanagedType.BStr)] string Path,
			[In, MarshalAs(UnmanagedType.Struct)] object Commands,
			XTPImageState imageState);
		/// <summary>
		/// Removes all icons from this collection.
		/// </summary>
		[DispId(5)]
		void RemoveAll();
		/// <summary>
		/// Add icons to this collection.
		/// </summary>
		[DispId(7)]
		void AddIcons(
			[MarshalAs(UnmanagedType.Interface)] ImageManagerIcons Icons);
		/// <summary>
		/// Removes specified icon from this collection.
		/// </summary>
		[DispId(10)]
		void RemoveIcon(
			int Command);
		/// <summary>
		/// Refreshes theme layout.
		/// </summary>
		[DispId(12)]
		void RefreshAll();
		/// <summary>
		/// Retrieves icon by command ID.
		/// </summary>
		[DispId(13)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ImageManagerIcon GetImage(
			int Command,
			int Width);
	}
}
