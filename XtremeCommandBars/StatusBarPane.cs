/*
 * Declares the dispatch-only COM interface of a single status bar pane, so each property read or
 * write is a late-bound IDispatch call under the dispatch id on its accessor. Most properties are
 * read-write and cover the pane's text, width, style, visibility, colours, font, icon, alignment,
 * handle and tooltip. Id and Index expose only getters, and Remove is invoked on the pane itself
 * rather than through the status bar.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    

    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("2B69783D-A5D8-4569-8690-592295C5583A")]
    public interface StatusBarPane
    {

        [DispId(1)]
        string Text
        {
            [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get;
            [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set;
        }

        [DispId(2)]
        int Width { [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        [DispId(3)]
        XTPStatusPaneStyle Style
        {
            [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get;
            [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set;
        }

        [DispId(7)]
        bool Visible
        {
            [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get;
            [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set;
        }

        /// <summary>
        /// Dispatch id -513 is the standard foreground-colour id. The uint carries an OLE_COLOR
        /// value that packs either an RGB colour or a system-colour reference, so keep the raw
        /// value rather than treating it as signed. For example, pure red is 0x000000FF, with red
        /// in the low byte.
        /// </summary>
        [DispId(-513), ComAliasName("stdole.OLE_COLOR")]
        uint TextColor
        {
            [DispId(-513), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get;
            [DispId(-513), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set;
        }

        /// <summary>
        /// Dispatch id -501 is the standard background-colour id, and it uses the same OLE_COLOR
        /// encoding as TextColor.
        /// </summary>
        [DispId(-501), ComAliasName("stdole.OLE_COLOR")]
        uint BackgroundColor
        {
            [DispId(-501), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get;
            [DispId(-501), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set;
        }
        /// <summary>
        /// Dispatch id -512 is the standard font id, and the value is an OLE StdFont object.
        /// </summary>
        [DispId(-512)]
        stdole.StdFont Font
        {
            [DispId(-512), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get;
            [DispId(-512), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set;
        }
        [DispId(8)]
        int IconIndex { [DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        [DispId(9)]
        XTPTextAlignment Alignment
        {
            [DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get;
            [DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set;
        }

        /// <summary>
        /// Typed as OLE_HANDLE, which crosses the interop boundary as a 32-bit int.
        /// </summary>
        [DispId(10), ComAliasName("stdole.OLE_HANDLE")]
        int Handle
        {
            [DispId(10), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get;
            [DispId(10), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set;
        }

        [DispId(11)]
        string ToolTip { [DispId(11), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(11), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        /// <summary>
        /// Id and Index are read-only, unlike most pane properties, and the interface gives each of
        /// them only a getter.
        /// </summary>
        [DispId(4)]
        int Id { [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [DispId(5)]
        int Index { [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        /// <summary>
        /// Remove takes no arguments because it acts on the pane it is called on.
        /// </summary>
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Remove();
    }
}
