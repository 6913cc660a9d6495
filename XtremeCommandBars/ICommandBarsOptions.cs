/*
 * Exposes, as a late-bound COM dispinterface, setting calls for the icon size on bars and on
 * popups and for registering hidden commands by int id.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("8A5A5650-9E8E-462F-9B50-627542D8B468"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ICommandBarsOptions
    {
        /// <summary>
        /// The LargeIcons flag and both dimensions are sent in one call.
        /// </summary>
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetIconSize([In] bool LargeIcons, [In] int cx, [In] int cy);
        /// <summary>
        /// Command is a plain int id.
        /// </summary>
        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AddHiddenCommand([In] int Command);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x12)]
        void SetPopupIconSize([In] int cx, [In] int cy);
    }
}
