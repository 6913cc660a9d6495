/*
 * Exposes a COM double-valued grid item to .NET through a runtime-callable wrapper. No extern
 * member has a managed body, so the runtime forwards each call to the COM object under its DispId,
 * using the same numbers as the other item classes here.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace XtremePropertyGrid
{
	[ClassInterface(ClassInterfaceType.None), Guid("C020F9B8-B638-4D37-815C-C132889B8982"), DefaultMember("Value"), ComImport]
	public class PropertyGridItemDoubleClass : IPropertyGridItemDouble, PropertyGridItemDouble
	{
		[PreserveSig, DispId(100), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern PropertyGridItem AddChildItem([In] PropertyItemType Type, [In, MarshalAs(UnmanagedType.BStr)] string Title, [In, MarshalAs(UnmanagedType.Struct), Optional] object Value);
		/// <summary>
		/// Handler is marshalled as an IDispatch pointer, so it must be an object COM can reach
		/// late-bound. Property goes across as a BSTR.
		/// </summary>
		[DispId(102), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern PropertyGridItem AddChildItemBinded([In] PropertyItemType Type, [In, MarshalAs(UnmanagedType.IDispatch)] object Handler, [In, MarshalAs(UnmanagedType.BStr)] string Property);
		/// <summary>
		/// Prompt may be omitted, while Mask and Literal go across as BSTRs.
		/// </summary>
		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(103)]
		public virtual extern void SetMask([In, MarshalAs(UnmanagedType.BStr)] string Mask, [In, MarshalAs(UnmanagedType.BStr)] string Literal, [In, MarshalAs(UnmanagedType.Struct), Optional] object Prompt);
		/// <summary>
		/// Unlike in AddChildItem, Value is not optional here and must be passed; Index is a plain
		/// int.
		/// </summary>
		[DispId(105), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern PropertyGridItem InsertChildItem([In] int Index, [In] PropertyItemType Type, [In, MarshalAs(UnmanagedType.BStr)] string Title, [In, MarshalAs(UnmanagedType.Struct)] object Value);
		[DispId(106), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
		public virtual extern void Remove();
		[DispId(112), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void EnsureVisible();
	}
}
