using Microsoft.Win32;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
	// Handler delegate for ControlSelected event
	public delegate void _DCommandBarsEvents_ControlSelectedEventHandler(object sender, AxXtremeCommandBars._DCommandBarsEvents_ControlSelectedEvent e);
}
