/*
 * Managed handler type for SelectedChanged, receiving its tab item; hidden from COM.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace XtremeCommandBars
{
	[ComVisible(false)]
	public delegate void ITabWorkspaceEvents_SelectedChangedEventHandler([MarshalAs(UnmanagedType.Interface)] TabControlItem Item);
}
