using Microsoft.Win32;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
	// Handler delegate for CustomizationAddToolBar event
	public delegate void _DCommandBarsEvents_CustomizationAddToolBarEventHandler(object sender, AxXtremeCommandBars._DCommandBarsEvents_CustomizationAddToolBarEvent e);
}
