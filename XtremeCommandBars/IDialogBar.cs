/*
 * Declares the late-bound COM contract for a dialog bar. It can enable docking with
 * XTPToolBarFlags, delete the bar, read its window rectangle and set its size, each through
 * IDispatch::Invoke by DispId.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("235113E7-46A4-4F99-83D8-C6D3C2B390FC"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IDialogBar
    {
        [DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void EnableDocking(XTPToolBarFlags dwFlags);
        /// <summary>
        /// Delete uses DispId 14 here, not the 0x10 the control interfaces use, because each
        /// interface keeps its own numbering.
        /// </summary>
        [DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Delete();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x11)]
        void GetWindowRect(out int Left, out int Top, out int Right, out int Bottom);
        [DispId(0x68), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetSize(int cx, int cy);
    }
}
