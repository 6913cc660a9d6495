using Microsoft.Win32;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
	// Handler delegate for TrackingModeChanged event
	public delegate void _DCommandBarsEvents_TrackingModeChangedEventHandler(object sender, AxXtremeCommandBars._DCommandBarsEvents_TrackingModeChangedEvent e);
}
