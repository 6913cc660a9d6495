/*
 * Wraps a COM tab item object. Its only declared member, Move, is forwarded by the runtime to the
 * COM object under dispatch id 11 along with the target Index.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("1DC3FB95-9808-4CBF-BAC2-F2455C8C8A46")]
    public class TabControlItemClass : ITabControlItem, TabControlItem
    {
        [DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Move(int Index);
    }
}
