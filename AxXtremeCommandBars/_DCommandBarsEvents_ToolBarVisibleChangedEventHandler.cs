using Microsoft.Win32;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
	// Handler delegate for ToolBarVisibleChanged event
	public delegate void _DCommandBarsEvents_ToolBarVisibleChangedEventHandler(object sender, AxXtremeCommandBars._DCommandBarsEvents_ToolBarVisibleChangedEvent e);
}
