/*
 * Describes the late-bound COM contract for a combo box control. It has the six members every
 * control interface shares (delete, copy, focus, execute, bounds, reset), plus members that add,
 * clear, remove and search items and read or write an int attached to each item. Each call is
 * routed through IDispatch::Invoke by its DispId, so the numbers, not the declaration order, must
 * agree with the component.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("F09F389C-1A6F-478C-8C8D-38C067A2BC1F"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ICommandBarComboBox
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10)]
        void Delete();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)][return: MarshalAs(UnmanagedType.Interface)]
        CommandBarControl Copy([MarshalAs(UnmanagedType.Interface)] CommandBar Bar, [MarshalAs(UnmanagedType.Struct), Optional, In] object Before);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x15)]
        void SetFocus();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x16)]
        void Execute();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x19)]
        void GetRect(out int Left, out int Top, out int Right, out int Bottom);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1b)]
        void Reset();
        /// <summary>
        /// Text is passed as a BSTR. Index is a VARIANT that may be omitted, so an item can be
        /// added without naming a position.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x33)]
        void AddItem([MarshalAs(UnmanagedType.BStr), In] string Text, [MarshalAs(UnmanagedType.Struct), Optional, In] object Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x38)]
        void Clear();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3a)]
        void RemoveItem(int nIndex);
        /// <summary>
        /// Looks an item up by its text as a BSTR and returns an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3d)]
        int FindItem([MarshalAs(UnmanagedType.BStr)] string Text);
        /// <summary>
        /// get_ItemData and set_ItemData share DispId 0x3e as the read and write halves of one
        /// indexed int value. Changing the number on one without the other would split them apart.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3e), SpecialName]
        int get_ItemData(int Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3e), SpecialName]
        void set_ItemData(int Index, int p1);
    }
}
