/*
 * Wraps a COM collection of grid items so .NET code can remove an item by index, clear the
 * collection, or walk it with foreach through the marshalled enumerator.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Collections;
namespace XtremePropertyGrid
{
	[Guid("A7AB62BF-2D10-412D-9C62-7BADC3142A14"), ComImport, ClassInterface(ClassInterfaceType.None)]
	public class PropertyGridItemsClass : IPropertyGridItems, PropertyGridItems, IEnumerable
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(2)]
		public virtual extern void Remove([In] int Index);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(3)]
		public virtual extern void Clear();
		/// <summary>
		/// DispId -4 is the standard new-enumerator slot. The custom marshaler turns the COM
		/// enumerator into an IEnumerator, and FRestricted marks the member as restricted in the
		/// type library.
		/// </summary>
		[DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
	}
}
