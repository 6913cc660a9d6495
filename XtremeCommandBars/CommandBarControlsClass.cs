/*
 * Wraps the COM collection of command bar controls so .NET code can enumerate, add, find and clear
 * them through extern stubs the runtime forwards to the COM object. Because the class implements
 * IEnumerable, foreach over an instance goes through GetEnumerator.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace XtremeCommandBars
{
	//
	// CoClass: CommandBarControlsClass
	//
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("803455AF-3543-4D3E-88F9-4F8822200142")]
	public class CommandBarControlsClass : ICommandBarControls, CommandBarControls, IEnumerable
	{
		/// <summary>
		/// DispId -4 is the standard COM new-enum member. The EnumeratorToEnumVariantMarshaler
		/// wraps the IEnumVARIANT it returns as a managed IEnumerator, and FRestricted hides the
		/// member from type-library browsers.
		/// </summary>
		[DispId(-4)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
		/// <summary>
		/// Caption is marshaled as a BSTR. Before and Temporary are VARIANTs that may be omitted,
		/// and the new control is returned as a COM interface.
		/// </summary>
		[DispId(2)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern CommandBarControl Add([In] XTPControlType Type, [In] int Id, [In, MarshalAs(UnmanagedType.BStr)] string Caption, [Optional, MarshalAs(UnmanagedType.Struct), In] object Before, [Optional, MarshalAs(UnmanagedType.Struct), In] object Temporary);
		/// <summary>
		/// Only Type is optional among the leading arguments and Id is required. Type, Visible and
		/// Recursive cross as VARIANTs, so each can be left out.
		/// </summary>
		[DispId(4)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern CommandBarControl Find([Optional, MarshalAs(UnmanagedType.Struct), In] object Type, [In] int Id, [Optional, MarshalAs(UnmanagedType.Struct), In] object Visible, [Optional, MarshalAs(UnmanagedType.Struct), In] object Recursive);
		[DispId(5)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void DeleteAll();
		[DispId(6)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void CreateOriginalControls();
	}
}
