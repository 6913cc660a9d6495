/*
 * Wraps a COM tab toolbar for .NET callers, combining toolbar operations such as docking, popups,
 * styles, flags, layout and redraw with tab category management. Each member is an extern stub
 * that the runtime forwards to the COM object by its dispatch id. InsertCategory adds categories,
 * RemoveCategory removes them by position, and GetEnumerator lets foreach walk the toolbar's
 * items.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Collections;

    [ComImport, Guid("ABB1E32A-73F4-4849-A08C-8A64228AA2E3"), ClassInterface(ClassInterfaceType.None)]
    public class TabToolBarClass : ITabToolBar, TabToolBar, IEnumerable
    {

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(8)]
        public virtual extern void EnableDocking(XTPToolBarFlags dwFlags);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14)]
        public virtual extern void Delete();
        /// <summary>
        /// The four edges come back through out parameters rather than a return value, so callers
        /// write GetWindowRect(out l, out t, out r, out b).
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(17)]
        public virtual extern void GetWindowRect(out int Left, out int Top, out int Right, out int Bottom);
        /// <summary>
        /// All three arguments are optional VARIANTs that callers may leave out, and the int result
        /// is whatever the COM object returns for the popup.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        public virtual extern int ShowPopup([In, Optional, MarshalAs(UnmanagedType.Struct)] object Flags, [In, Optional, MarshalAs(UnmanagedType.Struct)] object x, [In, Optional, MarshalAs(UnmanagedType.Struct)] object y);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7)]
        public virtual extern void SetIconSize([In] int cx, [In] int cy);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(9)]
        public virtual extern void SetTearOffPopup([In, MarshalAs(UnmanagedType.BStr)] string Caption, [In] int Id, [In] int Width);
        /// <summary>
        /// Id is the only required argument. Type, Visible and Recursive are optional VARIANTs that
        /// may be left out, which leaves their defaults to the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern CommandBarControl FindControl([In, Optional, MarshalAs(UnmanagedType.Struct)] object Type, [In] int Id, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Visible, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Recursive);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(20)]
        public virtual extern void SetPopupToolBar(bool ToolBarType);
        /// <summary>
        /// ModifyStyle takes the styles to remove first and the styles to add second, while
        /// SetFlags below takes Add first, so swapping the arguments inverts the change.
        /// </summary>
        [DispId(16), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ModifyStyle(XTPCommandBarStyle Remove, XTPCommandBarStyle Add);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(18)]
        public virtual extern void SetFlags(XTPMenuBarFlags Add, XTPMenuBarFlags Remove);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(31)]
        public virtual extern void RedrawBar();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(32)]
        public virtual extern void RecalcLayout();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(35)]
        public virtual extern void Reset();
        /// <summary>
        /// Returns the new category as a TabControlItem interface, and Category is sent as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(100)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TabControlItem InsertCategory(int Index, [MarshalAs(UnmanagedType.BStr)] string Category);
        /// <summary>
        /// Standard new-enum slot (-4): the custom marshaler turns the COM enumerator into an
        /// IEnumerator so that foreach can walk the toolbar's items.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// Removal is by position, matching the Index parameter of InsertCategory rather than the
        /// category's name.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(102)]
        public virtual extern void RemoveCategory(int Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(105)]
        public virtual extern void UpdateTabs();
    }
}
