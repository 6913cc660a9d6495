/*
 * Creatable COM class whose Icons property exposes an icon collection that can be read or replaced
 * as a whole. It raises events through the _DImageManagerEvents source interface named in
 * ComSourceInterfaces. IsAlphaIconsSupported returns a bool, and AboutBox uses the standard OLE
 * about-box DispId -552.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeCommandBars
{
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("XtremeCommandBars._DImageManagerEvents\0\0")]
	[Guid("31778B15-E0DF-4CFA-B2B2-A6F3EC7F9FAA")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
	[ComImport]
	public class ImageManagerClass : _DImageManager, ImageManager, _DImageManagerEvents_Event
	{
		[DispId(1)]
		public virtual extern ImageManagerIcons Icons
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: MarshalAs(UnmanagedType.Interface)]
			set;
		}
		[DispId(2)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsAlphaIconsSupported();
		[DispId(-552)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void AboutBox();
	}
}
