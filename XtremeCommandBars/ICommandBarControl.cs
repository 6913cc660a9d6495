/*
 * Declares the general control contract as a late-bound COM dispinterface, where every call goes
 * through IDispatch::Invoke with the listed DispId. Its six members and their DispIds are repeated
 * on the button, combo box, edit, popup and custom control interfaces, so a caller can reach the
 * common operations of any control through this one shape.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FDispatchable), ComImport, Guid("1FC5479A-9E07-4079-924A-4CB1C11FC700"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ICommandBarControl
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10)]
        void Delete();
        /// <summary>
        /// The new control comes back as a CommandBarControl interface pointer. Bar is the target
        /// bar, and Before is an optional VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)][return: MarshalAs(UnmanagedType.Interface)]
        CommandBarControl Copy([MarshalAs(UnmanagedType.Interface)] CommandBar Bar, [In, MarshalAs(UnmanagedType.Struct), Optional] object Before);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x15)]
        void SetFocus();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x16)]
        void Execute();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x19)]
        void GetRect(out int Left, out int Top, out int Right, out int Bottom);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1b)]
        void Reset();
    }
}
