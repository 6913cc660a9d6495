/*
 * Binds a COM picture item of the property grid to a managed class that has no managed code of its
 * own. The runtime builds the COM object from the Guid and forwards each call by DispId,
 * marshalling the arguments as their MarshalAs attributes say.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace XtremePropertyGrid
{
	/// <summary>
	/// DefaultMember lets late-bound callers reach Value without naming it.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None), DefaultMember("Value"), Guid("12303A10-CECD-496E-8BEE-9A49F1ABB8AC"), ComImport]
	public class PropertyGridItemPictureClass : IPropertyGridItemPicture, PropertyGridItemPicture
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(100)][return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern PropertyGridItem AddChildItem([In] PropertyItemType Type, [In, MarshalAs(UnmanagedType.BStr)] string Title, [In, MarshalAs(UnmanagedType.Struct), Optional] object Value);
		/// <summary>
		/// Handler crosses as IDispatch and Property as a BSTR. The bound child comes back as a
		/// PropertyGridItem interface pointer.
		/// </summary>
		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(102)][return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern PropertyGridItem AddChildItemBinded([In] PropertyItemType Type, [In, MarshalAs(UnmanagedType.IDispatch)] object Handler, [In, MarshalAs(UnmanagedType.BStr)] string Property);
		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(103)]
		public virtual extern void SetMask([In, MarshalAs(UnmanagedType.BStr)] string Mask, [In, MarshalAs(UnmanagedType.BStr)] string Literal, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Prompt);
		/// <summary>
		/// Index is an int and Type is one of the PropertyItemType values 0 to 10; all four
		/// arguments are required.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(105)][return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern PropertyGridItem InsertChildItem([In] int Index, [In] PropertyItemType Type, [In, MarshalAs(UnmanagedType.BStr)] string Title, [In, MarshalAs(UnmanagedType.Struct)] object Value);
		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(106)]
		public virtual extern void Remove();
		[DispId(112), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
		public virtual extern void EnsureVisible();
	}
}
