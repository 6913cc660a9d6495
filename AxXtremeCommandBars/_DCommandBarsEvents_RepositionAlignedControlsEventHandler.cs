using Microsoft.Win32;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
	// Handler delegate for RepositionAlignedControls event
	public delegate void _DCommandBarsEvents_RepositionAlignedControlsEventHandler(object sender, AxXtremeCommandBars._DCommandBarsEvents_RepositionAlignedControlsEvent e);
}
