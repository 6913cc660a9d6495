using Microsoft.Win32;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
	// Handler delegate for CustomizationResetToolBar event
	public delegate void _DCommandBarsEvents_CustomizationResetToolBarEventHandler(object sender, AxXtremeCommandBars._DCommandBarsEvents_CustomizationResetToolBarEvent e);
}
