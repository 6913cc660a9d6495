using Microsoft.Win32;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
	// Handler delegate for CustomizationDeleteToolBar event
	public delegate void _DCommandBarsEvents_CustomizationDeleteToolBarEventHandler(object sender, AxXtremeCommandBars._DCommandBarsEvents_CustomizationDeleteToolBarEvent e);
}
