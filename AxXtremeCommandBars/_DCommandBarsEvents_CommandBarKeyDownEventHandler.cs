using Microsoft.Win32;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
	// Handler delegate for CommandBarKeyDown event
	public delegate void _DCommandBarsEvents_CommandBarKeyDownEventHandler(object sender, AxXtremeCommandBars._DCommandBarsEvents_CommandBarKeyDownEvent e);
}
