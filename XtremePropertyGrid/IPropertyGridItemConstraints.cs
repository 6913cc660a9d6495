/*
 * Declares a dispatch COM collection interface with index-based removal, adding a string with
 * optional VARIANT data, clearing, and enumeration.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using System.Collections;

namespace XtremePropertyGrid
{
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[Guid("1BA49F02-30A2-44ec-80AB-2ED11DD3D998")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	public interface IPropertyGridItemConstraints
	{
		[DispId(2)]
		void Remove(
			[In] int Index);
		[DispId(3)]
		void Add(
			[In, MarshalAs(UnmanagedType.BStr)] string Constraint,
			[In, Optional, MarshalAs(UnmanagedType.Struct)] object Data);
		[DispId(4)]
		void Clear();
		/// <summary>
		/// DispId -4 is the standard COM new-enumerator id; the custom marshaler wraps the returned
		/// IEnumVARIANT as an IEnumerator so foreach works, and FRestricted hides it from scripting
		/// clients.
		/// </summary>
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		IEnumerator GetEnumerator();
	}
}
