/*
 * Delegate signature for an event handler that receives the CommandBar as a COM interface.
 */
namespace XtremeCommandBars
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DCommandBarsEvents_ToolBarVisibleChangedEventHandler([MarshalAs(UnmanagedType.Interface)] CommandBar ToolBar);
}
