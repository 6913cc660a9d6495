using Microsoft.Win32;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
	// Handler delegate for ControlRButtonUp event
	public delegate void _DCommandBarsEvents_ControlRButtonUpEventHandler(object sender, AxXtremeCommandBars._DCommandBarsEvents_ControlRButtonUpEvent e);
}
