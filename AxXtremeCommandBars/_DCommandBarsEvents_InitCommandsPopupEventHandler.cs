using Microsoft.Win32;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
	// Handler delegate for InitCommandsPopup event
	public delegate void _DCommandBarsEvents_InitCommandsPopupEventHandler(object sender, AxXtremeCommandBars._DCommandBarsEvents_InitCommandsPopupEvent e);
}
