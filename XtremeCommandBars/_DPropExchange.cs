/*
 * Dispatch COM interface for exchanging named property values with XML, registry or binary-file
 * storage. Each CreateAs method takes a Loading flag plus a section name or path, and reports
 * success as a boolean. ExchangeString and ExchangeInt each handle one named value and take a
 * default. GetSection returns another exchange object for a named sub-section, and files can also
 * be loaded or saved directly.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// DefaultMember makes Value the member that late-bound callers reach when they use the object
    /// without naming a member.
    /// </summary>
    [ComImport, DefaultMember("Value"), TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("A56F6C0F-BCC7-48A0-B69E-6DD726B9B309"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DPropExchange
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
        bool CreateAsXML(bool Loading, [MarshalAs(UnmanagedType.BStr)] string Section);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        bool CreateAsRegistry(bool Loading, [MarshalAs(UnmanagedType.BStr)] string Section);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        bool CreateAsBinaryFile(bool Loading, [MarshalAs(UnmanagedType.BStr)] string Path);
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool LoadFromFile([MarshalAs(UnmanagedType.BStr)] string Path);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        void SaveToFile([MarshalAs(UnmanagedType.BStr)] string Path);
        /// <summary>
        /// DispId 6 is not used here; calls dispatch by these numbers, so gaps and values must stay
        /// as they are.
        /// </summary>
        [DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        PropExchange GetSection([MarshalAs(UnmanagedType.BStr)] string Section);
        /// <summary>
        /// Value is passed by reference, so the callee can both read it and overwrite it within the
        /// same call.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        void ExchangeString([MarshalAs(UnmanagedType.BStr)] string PropName, [MarshalAs(UnmanagedType.BStr)] ref string Value, [MarshalAs(UnmanagedType.BStr)] string DefaultValue);
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ExchangeInt([MarshalAs(UnmanagedType.BStr)] string PropName, ref int Value, int DefaultValue);
    }
}
