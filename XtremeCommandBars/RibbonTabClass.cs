/*
 * Wraps a COM ribbon tab object. Its only declared member, Move, is forwarded by the runtime to
 * the COM object under dispatch id 11 along with the target Index.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("A331E32A-73F4-4849-A08C-8A64228AA2E3")]
    public class RibbonTabClass : IRibbonTab, RibbonTab
    {
        [DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Move(int Index);
    }
}
