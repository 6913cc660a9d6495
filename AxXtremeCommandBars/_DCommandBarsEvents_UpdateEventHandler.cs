using Microsoft.Win32;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
	// Handler delegate for Update event
	public delegate void _DCommandBarsEvents_UpdateEventHandler(object sender, AxXtremeCommandBars._DCommandBarsEvents_UpdateEvent e);
}
