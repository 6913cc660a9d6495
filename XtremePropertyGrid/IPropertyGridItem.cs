/*
 * Declares a dispatch-only COM interface for a property grid item; every call is late-bound
 * through IDispatch using the DispId on each method, so those numbers must stay equal to the ones
 * the COM server publishes.
 */
using System;
using System.Runtime.InteropServices;
using System.Reflection;

namespace XtremePropertyGrid
{
	/// <summary>
	/// Property Grid Item
	/// </summary>
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[Guid("FBA49F02-30A2-44ec-80AB-2ED11DD3D998")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[DefaultMember("Value")]
	public interface IPropertyGridItem
	{
		/// <summary>
		/// Title is sent as a BSTR and the optional Value as a VARIANT.
		/// </summary>
		[DispId(100)]
		[return: MarshalAs(UnmanagedType.Interface)]
		PropertyGridItem AddChildItem(
			[In] PropertyItemType Type,
			[In, MarshalAs(UnmanagedType.BStr)] string Title,
			[In, Optional, MarshalAs(UnmanagedType.Struct)] object Value);
		[DispId(102)]
		[return: MarshalAs(UnmanagedType.Interface)]
		PropertyGridItem AddChildItemBinded(
			[In] PropertyItemType Type,
			[In, MarshalAs(UnmanagedType.IDispatch)] object Handler,
			[In, MarshalAs(UnmanagedType.BStr)] string Property);
		[DispId(103)]
		void SetMask(
			[In, MarshalAs(UnmanagedType.BStr)] string Mask,
			[In, MarshalAs(UnmanagedType.BStr)] string Literal,
			[In, Optional, MarshalAs(UnmanagedType.Struct)] object Prompt);
		/// <summary>
		/// Unlike AddChildItem, Value here carries no Optional attribute, so callers must pass it.
		/// </summary>
		[DispId(105)]
		[return: MarshalAs(UnmanagedType.Interface)]
		PropertyGridItem InsertChildItem(
			[In] int Index,
			[In] PropertyItemType Type,
			[In, MarshalAs(UnmanagedType.BStr)] string Title,
			[In, MarshalAs(UnmanagedType.Struct)] object Value);
		[DispId(106)]
		void Remove();
		[DispId(112)]
		void EnsureVisible();
	}
}
