using Microsoft.Win32;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
	// Handler delegate for ToolBarContextMenu event
	public delegate void _DCommandBarsEvents_ToolBarContextMenuEventHandler(object sender, AxXtremeCommandBars._DCommandBarsEvents_ToolBarContextMenuEvent e);
}
