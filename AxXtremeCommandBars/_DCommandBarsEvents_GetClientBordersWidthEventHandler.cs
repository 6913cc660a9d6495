using Microsoft.Win32;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
	// Handler delegate for GetClientBordersWidth event
	public delegate void _DCommandBarsEvents_GetClientBordersWidthEventHandler(object sender, AxXtremeCommandBars._DCommandBarsEvents_GetClientBordersWidthEvent e);
}
