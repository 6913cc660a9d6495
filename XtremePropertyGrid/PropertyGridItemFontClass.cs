/*
 * Gives .NET code a handle on a COM font item of the property grid. The class is ComImport, so
 * creating it asks COM for the coclass under its Guid, and each extern method below is dispatched
 * to that object by DispId.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace XtremePropertyGrid
{
	[DefaultMember("Value"), Guid("57B03A10-CECD-496E-8BEE-9A49F1ABB8AC"), ClassInterface(ClassInterfaceType.None), ComImport]
	public class PropertyGridItemFontClass : IPropertyGridItemFont, PropertyGridItemFont
	{
		/// <summary>
		/// Returns the new child as a COM interface pointer wrapped as PropertyGridItem. Title goes
		/// across as a BSTR and Value, if given, as a VARIANT.
		/// </summary>
		[PreserveSig, DispId(100), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern PropertyGridItem AddChildItem([In] PropertyItemType Type, [In, MarshalAs(UnmanagedType.BStr)] string Title, [In, MarshalAs(UnmanagedType.Struct), Optional] object Value);
		[DispId(102), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig][return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern PropertyGridItem AddChildItemBinded([In] PropertyItemType Type, [In, MarshalAs(UnmanagedType.IDispatch)] object Handler, [In, MarshalAs(UnmanagedType.BStr)] string Property);
		/// <summary>
		/// Has the same signature and DispId 103 as SetMask on the other item classes.
		/// </summary>
		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(103)]
		public virtual extern void SetMask([In, MarshalAs(UnmanagedType.BStr)] string Mask, [In, MarshalAs(UnmanagedType.BStr)] string Literal, [In, MarshalAs(UnmanagedType.Struct), Optional] object Prompt);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(105)][return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern PropertyGridItem InsertChildItem([In] int Index, [In] PropertyItemType Type, [In, MarshalAs(UnmanagedType.BStr)] string Title, [In, MarshalAs(UnmanagedType.Struct)] object Value);
		/// <summary>
		/// Remove and EnsureVisible take no arguments and return void, so any effect they have
		/// happens inside the COM object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(106), PreserveSig]
		public virtual extern void Remove();
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(112)]
		public virtual extern void EnsureVisible();
	}
}
