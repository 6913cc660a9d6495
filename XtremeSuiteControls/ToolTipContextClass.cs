/*
 * Wraps the tooltip object returned by TabControlClass.ToolTipContext and forwards each call to
 * it. ShowTitleAndDescription pairs a bool switch with an XTPToolTipIcon, and
 * IsBalloonStyleSupported returns a bool from the native side. SetMargin passes four int edges in
 * Left, Top, Right, Bottom order.
 */
namespace XtremeSuiteControls
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [Guid("BDDDB4DB-8C00-4F05-AF87-9F05BCB55475")]
    [ClassInterface(ClassInterfaceType.None)]
    public class ToolTipContextClass : IToolTipContext, ToolTipContext {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void ShowTitleAndDescription(
                        bool ShowTitleAndDescription, 
                        XTPToolTipIcon IconTitle);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern bool IsBalloonStyleSupported();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern void SetMargin(
                        int Left, 
                        int Top, 
                        int Right, 
                        int Bottom);
    }
}
