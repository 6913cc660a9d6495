/*
 * Wraps a COM status bar for .NET code: the runtime binds the COM object by the class id and
 * forwards each extern call by dispatch id. AddPane and InsertPane create panes. FindPane finds a
 * pane again by Id and HitTest finds one by a point, while SetPaneText, SetPaneWidth and
 * SetPaneStyle address a pane by its position instead. Events raised by the COM object reach .NET
 * handlers through the event interface the class implements.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Collections;
    
    /// <summary>
    /// ComSourceInterfaces names the outgoing COM event interface in a null-separated,
    /// double-null-terminated string. This lets the runtime hook the COM events to the
    /// IStatusBarEvents_Event members.
    /// </summary>
    [ComImport, ComSourceInterfaces("XtremeCommandBars.IStatusBarEvents\0\0"), ClassInterface(ClassInterfaceType.None), Guid("4A554B68-0AC9-4997-B4D7-75B0F2E7E4BD")]
    public class StatusBarClass : IStatusBar, StatusBar, IStatusBarEvents_Event, IEnumerable
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StatusBarPane AddPane(int Id);
        /// <summary>
        /// These setters take a pane position, while FindPane takes the Id given to AddPane or
        /// InsertPane, so passing one in place of the other selects a different pane.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
        public virtual extern void SetPaneText(int Index, [MarshalAs(UnmanagedType.BStr)] string Text);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        public virtual extern void SetPaneWidth(int Index, int Width);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        public virtual extern void SetPaneStyle(int Index, XTPStatusPaneStyle Style);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(8)]
        public virtual extern void RemoveAll();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(10)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StatusBarPane InsertPane(int Index, int Id);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StatusBarPane FindPane(int Id);
        /// <summary>
        /// x and y are passed as plain integers, and the COM object defines their coordinate space.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StatusBarPane HitTest(int x, int y);

    }
}
