/*
 * Delegate signature for an event handler that receives a COM CommandBar and a boolean mode flag.
 */
namespace XtremeCommandBars
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DCommandBarsEvents_TrackingModeChangedEventHandler([MarshalAs(UnmanagedType.Interface)] CommandBar CommandBar, bool Mode);
}
