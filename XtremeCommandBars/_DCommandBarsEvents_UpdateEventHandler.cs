/*
 * Delegate signature for an event handler that receives one CommandBarControl as a COM interface.
 */
namespace XtremeCommandBars
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DCommandBarsEvents_UpdateEventHandler([MarshalAs(UnmanagedType.Interface)] CommandBarControl Control);
}
