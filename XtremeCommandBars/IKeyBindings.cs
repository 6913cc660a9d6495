/*
 * Declares a late-bound COM contract that binds key combinations to int commands, clears all
 * bindings, and sets the display text for a key. Each call is dispatched by DispId.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("4BE5CC96-7369-4EAB-9B25-1D5C52916D86"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IKeyBindings
    {
        /// <summary>
        /// Each binding is given as three ints: fVirt, key and the Command it maps to.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
        void Add([In] int fVirt, [In] int key, [In] int Command);
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DeleteAll();
        /// <summary>
        /// KeyName is sent as a BSTR for the given key.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetKeyNameText(int key, [MarshalAs(UnmanagedType.BStr)] string KeyName);
    }
}
