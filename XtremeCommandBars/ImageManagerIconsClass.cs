/*
 * COM collection of images addressed by Command ids. Icons and bitmaps come in from handles, from
 * file paths or from another collection, each for a given XTPImageState. GetImage looks one up by
 * Command and Width, RemoveIcon drops one Command's entry and RemoveAll clears the collection.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeCommandBars
{
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("1232C4DB-8C00-4F05-AF87-9F05BCB55475")]
	[ComImport]
	public class ImageManagerIconsClass : IImageManagerIcons, ImageManagerIcons
	{
		[DispId(2)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void AddIcon(int Handle, int Command, XTPImageState imageState);
		[DispId(3)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void LoadIcon([MarshalAs(UnmanagedType.BStr)] string Path, int Command, XTPImageState imageState);
		/// <summary>
		/// Commands is marshaled as a VARIANT, so a single value or an array can be passed,
		/// converted the way the runtime converts object to VARIANT; Alpha is passed as a bool.
		/// </summary>
		[DispId(8)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void AddBitmap(int Handle, [In, MarshalAs(UnmanagedType.Struct)] object Commands, XTPImageState imageState, bool Alpha);
		/// <summary>
		/// Takes Commands the same VARIANT way but reads from a file Path and has no Alpha
		/// argument.
		/// </summary>
		[DispId(4)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void LoadBitmap([MarshalAs(UnmanagedType.BStr)] string Path, [In, MarshalAs(UnmanagedType.Struct)] object Commands, XTPImageState imageState);
		[DispId(5)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void RemoveAll();
		[DispId(7)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void AddIcons([MarshalAs(UnmanagedType.Interface)] ImageManagerIcons Icons);
		[DispId(10)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void RemoveIcon(int Command);
		[DispId(12)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void RefreshAll();
		/// <summary>
		/// Returns the ImageManagerIcon stored for Command at the given Width, whose size, flags
		/// and Draw can then be used.
		/// </summary>
		[DispId(13)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ImageManagerIcon GetImage(int Command, int Width);
	}
}
