using Microsoft.Win32;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
	// Handler delegate for Customization event
	public delegate void _DCommandBarsEvents_CustomizationEventHandler(object sender, AxXtremeCommandBars._DCommandBarsEvents_CustomizationEvent e);
}
