using Microsoft.Win32;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
	// Handler delegate for Execute event
	public delegate void _DCommandBarsEvents_ExecuteEventHandler(object sender, AxXtremeCommandBars._DCommandBarsEvents_ExecuteEvent e);
}
