using Microsoft.Win32;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
	// Handler delegate for ResizeClient event
	public delegate void _DCommandBarsEvents_ResizeClientEventHandler(object sender, AxXtremeCommandBars._DCommandBarsEvents_ResizeClientEvent e);
}
