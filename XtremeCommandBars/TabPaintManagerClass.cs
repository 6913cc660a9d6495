/*
 * Wraps a COM tab paint manager, and the runtime forwards IsColorSupported and SetIconSize to the
 * COM object under dispatch ids 10 and 20.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("79EB54C2-BDD4-4257-8CF4-A2AB1674C51E")]
    public class TabPaintManagerClass : ITabPaintManager, TabPaintManager
    {
        /// <summary>
        /// Returns the COM object's bool answer for the given colour style.
        /// </summary>
        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsColorSupported(XTPTabColorStyle Color);
        /// <summary>
        /// cx and cy are the width and height, in that order.
        /// </summary>
        [DispId(20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetIconSize(int cx, int cy);
    }
}
