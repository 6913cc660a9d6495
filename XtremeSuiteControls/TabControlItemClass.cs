/*
 * Wraps one tab of the COM tab control; its only call, Move, takes a new index and forwards it to
 * the native item.
 */
namespace XtremeSuiteControls {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [Guid("1DC3FB95-9808-4CBF-BAC2-F2455C8C8A46")]
    [ClassInterface(ClassInterfaceType.None)]
    public class TabControlItemClass : ITabControlItem, TabControlItem {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(11)]
        public virtual extern void Move(
                        int Index);
    }
}
