/*
 * Wraps a COM date item of the property grid as a runtime-callable class. The runtime creates the
 * COM object from the class Guid and routes each extern call to it by DispId, passing strings as
 * BSTRs and values as VARIANTs.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace XtremePropertyGrid
{
	/// <summary>
	/// DefaultMember makes Value the member that late-bound callers reach when they name none. With
	/// ClassInterface None, no class interface is generated, so calls go through the implemented
	/// interfaces.
	/// </summary>
	[ComImport, DefaultMember("Value"), Guid("8020F9B8-B638-4D37-815C-C132889B8982"), ClassInterface(ClassInterfaceType.None)]
	public class PropertyGridItemDateClass : IPropertyGridItemDate, PropertyGridItemDate
	{
		/// <summary>
		/// Type picks the child's kind from the PropertyItemType values 0 to 10, for example
		/// PropertyItemDate with value 6. Value is optional and travels as a VARIANT.
		/// </summary>
		[PreserveSig, DispId(100), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern PropertyGridItem AddChildItem([In] PropertyItemType Type, [In, MarshalAs(UnmanagedType.BStr)] string Title, [In, MarshalAs(UnmanagedType.Struct), Optional] object Value);
		[DispId(102), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig][return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern PropertyGridItem AddChildItemBinded([In] PropertyItemType Type, [In, MarshalAs(UnmanagedType.IDispatch)] object Handler, [In, MarshalAs(UnmanagedType.BStr)] string Property);
		[DispId(103), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void SetMask([In, MarshalAs(UnmanagedType.BStr)] string Mask, [In, MarshalAs(UnmanagedType.BStr)] string Literal, [In, MarshalAs(UnmanagedType.Struct), Optional] object Prompt);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(105)][return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern PropertyGridItem InsertChildItem([In] int Index, [In] PropertyItemType Type, [In, MarshalAs(UnmanagedType.BStr)] string Title, [In, MarshalAs(UnmanagedType.Struct)] object Value);
		[DispId(106), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void Remove();
		/// <summary>
		/// AllowNullDate sits at DispId 53, apart from the members numbered from 100 that the other
		/// item classes share. NullValue goes across as a BSTR.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(53)]
		public virtual extern void AllowNullDate([MarshalAs(UnmanagedType.BStr)] string NullValue);
		[DispId(112), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
		public virtual extern void EnsureVisible();
	}
}
