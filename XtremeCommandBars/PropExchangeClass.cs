/*
 * Creatable COM object for exchanging settings. Each CreateAs call takes a Loading flag plus a
 * section or path and returns a bool, choosing XML, the registry or a binary file. ExchangeString
 * and ExchangeInt then pass named values through ref parameters, GetSection opens a nested
 * exchange, and LoadFromFile and SaveToFile work on a Path.
 */
using System;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.ComponentModel;

namespace XtremeCommandBars
{
	[ClassInterface(ClassInterfaceType.None), Guid("13790E6F-92B6-4671-9613-6B2A0FBF80A8"), TypeLibType(TypeLibTypeFlags.FCanCreate), DefaultMember("Value")]
	[ComImport]
	public class PropExchangeClass : _DPropExchange, PropExchange
	{
		[DispId(1)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool CreateAsXML(bool Loading, [MarshalAs(UnmanagedType.BStr)] string Section);
		[DispId(2)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool CreateAsRegistry(bool Loading, [MarshalAs(UnmanagedType.BStr)] string Section);
		[DispId(3)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool CreateAsBinaryFile(bool Loading, [MarshalAs(UnmanagedType.BStr)] string Path);
		[DispId(4)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool LoadFromFile([MarshalAs(UnmanagedType.BStr)] string Path);
		[DispId(5)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void SaveToFile([MarshalAs(UnmanagedType.BStr)] string Path);
		/// <summary>
		/// Returns another PropExchange for the named Section, so nested groups use the same
		/// Exchange calls.
		/// </summary>
		[DispId(7)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern PropExchange GetSection([MarshalAs(UnmanagedType.BStr)] string Section);
		[DispId(8)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void ExchangeString([MarshalAs(UnmanagedType.BStr)] string PropName, [MarshalAs(UnmanagedType.BStr)] ref string Value, [MarshalAs(UnmanagedType.BStr)] string DefaultValue);
		/// <summary>
		/// Value is passed by ref, so the caller's current value goes in and whatever the object
		/// writes comes back; for example, after int w = 5; ExchangeInt("Width", ref w, 10), w
		/// holds the value left by the call, which need not be 5.
		/// </summary>
		[DispId(9)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void ExchangeInt([MarshalAs(UnmanagedType.BStr)] string PropName, ref int Value, int DefaultValue);
	}
}
