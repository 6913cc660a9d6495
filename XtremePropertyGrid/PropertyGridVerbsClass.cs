/*
 * Wraps a COM collection of grid verbs. Add passes a title with an integer Id, Clear empties the
 * collection, and GetEnumerator lets foreach walk it.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Collections;
namespace XtremePropertyGrid
{
	[ClassInterface(ClassInterfaceType.None), Guid("133B62BF-2D10-412D-9C62-7BADC3142A14"), ComImport]
	public class PropertyGridVerbsClass : IPropertyGridVerbs, PropertyGridVerbs, IEnumerable
	{
		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
		public virtual extern void Clear();
		/// <summary>
		/// Title crosses as a BSTR and Id as a plain int, and the call returns nothing.
		/// </summary>
		[PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
		public virtual extern void Add([In, MarshalAs(UnmanagedType.BStr)] string Title, [In] int Id);
		/// <summary>
		/// Uses the same DispId -4 enumerator as the item collection, where the custom marshaler
		/// adapts the COM enumerator to an IEnumerator for foreach.
		/// </summary>
		[DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
	}
}
