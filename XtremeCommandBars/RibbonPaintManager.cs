/*
 * Declares a dispatch-only COM interface for ribbon painting settings, so each property access
 * goes through IDispatch under the dispatch id on its accessor.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("A99113E7-46A4-4F99-83D8-C6D3C2B390FC")]
    public interface RibbonPaintManager
    {
        /// <summary>
        /// Dispatch id -512 is the standard COM font property id, and the value is an OLE StdFont
        /// object.
        /// </summary>
        [DispId(-512)]
        stdole.StdFont CaptionFont
        {
            [DispId(-512), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get;
            [DispId(-512), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set;
        }

        [DispId(1)]
        bool HotTrackingGroups
        {
            [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get;
            [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set;
        }
    }
}
