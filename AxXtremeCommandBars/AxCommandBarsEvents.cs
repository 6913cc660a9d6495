/*
 * Defines one argument class for each command bar event that carries data, holding the values the
 * multicaster received. Each class has public mutable fields and a constructor that copies its
 * parameters into them in order. The classes do no checking, so null references are stored as
 * given. Handlers can change any field, but only the fields the multicaster reads back after
 * raising have any effect on the caller.
 */
namespace AxXtremeCommandBars
{
	// The arguments of AxCommandBars' events: what the control passed, and for a ref argument the
	// value that handlers leave for AxCommandBarsEventMulticaster to write back.

	public class _DCommandBarsEvents_CustomizationDeleteToolBarEvent
	{
		/// <summary>
		/// Stored as passed, even when null; nothing in this class reads it again.
		/// </summary>
		public XtremeCommandBars.CommandBar toolBar;

		public _DCommandBarsEvents_CustomizationDeleteToolBarEvent(XtremeCommandBars.CommandBar toolBar)
		{
			this.toolBar = toolBar;
		}
	}

	public class _DCommandBarsEvents_CustomizationAddToolBarEvent
	{
		public XtremeCommandBars.CommandBar toolBar;

		public _DCommandBarsEvents_CustomizationAddToolBarEvent(XtremeCommandBars.CommandBar toolBar)
		{
			this.toolBar = toolBar;
		}
	}

	public class _DCommandBarsEvents_CustomizationResetToolBarEvent
	{
		public XtremeCommandBars.CommandBar toolBar;

		public _DCommandBarsEvents_CustomizationResetToolBarEvent(XtremeCommandBars.CommandBar toolBar)
		{
			this.toolBar = toolBar;
		}
	}

	public class _DCommandBarsEvents_TrackingModeChangedEvent
	{
		public XtremeCommandBars.CommandBar commandBar;

		/// <summary>
		/// Handed over by value; changing it in a handler does not reach the control.
		/// </summary>
		public bool mode;

		public _DCommandBarsEvents_TrackingModeChangedEvent(XtremeCommandBars.CommandBar commandBar, bool mode)
		{
			this.commandBar = commandBar;
			this.mode = mode;
		}
	}

	public class _DCommandBarsEvents_ToolBarContextMenuEvent
	{
		public XtremeCommandBars.CommandBar toolBar;

		public XtremeCommandBars.CommandBar contextMenu;

		public _DCommandBarsEvents_ToolBarContextMenuEvent(XtremeCommandBars.CommandBar toolBar, XtremeCommandBars.CommandBar contextMenu)
		{
			this.toolBar = toolBar;
			this.contextMenu = contextMenu;
		}
	}

	/// <summary>
	/// The multicaster creates one instance per callback and every subscribed handler receives that
	/// same instance. A handler therefore sees changes made by handlers invoked before it.
	/// </summary>
	public class _DCommandBarsEvents_CommandBarKeyDownEvent
	{
		public XtremeCommandBars.CommandBar commandBar;

		/// <summary>
		/// The only field here that goes back to the caller. After the handlers run, its value
		/// replaces the caller's ref keyCode.
		/// </summary>
		public int keyCode;

		/// <summary>
		/// Copied in for handlers to read; the multicaster never reads it back.
		/// </summary>
		public short shift;

		public _DCommandBarsEvents_CommandBarKeyDownEvent(XtremeCommandBars.CommandBar commandBar, int keyCode, short shift)
		{
			this.commandBar = commandBar;
			this.keyCode = keyCode;
			this.shift = shift;
		}
	}

	public class _DCommandBarsEvents_ControlRButtonUpEvent
	{
		public XtremeCommandBars.CommandBarControl control;

		public _DCommandBarsEvents_ControlRButtonUpEvent(XtremeCommandBars.CommandBarControl control)
		{
			this.control = control;
		}
	}

	public class _DCommandBarsEvents_ToolBarVisibleChangedEvent
	{
		public XtremeCommandBars.CommandBar toolBar;

		public _DCommandBarsEvents_ToolBarVisibleChangedEvent(XtremeCommandBars.CommandBar toolBar)
		{
			this.toolBar = toolBar;
		}
	}

	public class _DCommandBarsEvents_CustomizationEvent
	{
		public XtremeCommandBars.CustomizeOptions options;

		public _DCommandBarsEvents_CustomizationEvent(XtremeCommandBars.CustomizeOptions options)
		{
			this.options = options;
		}
	}

	public class _DCommandBarsEvents_RepositionAlignedControlsEvent
	{
		/// <summary>
		/// All four fields are copied back into the caller's ref arguments after raising. Leaving
		/// them unchanged keeps the original rectangle.
		/// </summary>
		public int left;

		public int top;

		public int right;

		public int bottom;

		public _DCommandBarsEvents_RepositionAlignedControlsEvent(int left, int top, int right, int bottom)
		{
			this.left = left;
			this.top = top;
			this.right = right;
			this.bottom = bottom;
		}
	}

	/// <summary>
	/// Same fields as RepositionAlignedControlsEvent, but the multicaster reads none of them back.
	/// Handlers can only observe the values here.
	/// </summary>
	public class _DCommandBarsEvents_ResizeClientEvent
	{
		public int left;

		public int top;

		public int right;

		public int bottom;

		public _DCommandBarsEvents_ResizeClientEvent(int left, int top, int right, int bottom)
		{
			this.left = left;
			this.top = top;
			this.right = right;
			this.bottom = bottom;
		}
	}

	public class _DCommandBarsEvents_InitCommandsPopupEvent
	{
		public XtremeCommandBars.CommandBar commandBar;

		public _DCommandBarsEvents_InitCommandsPopupEvent(XtremeCommandBars.CommandBar commandBar)
		{
			this.commandBar = commandBar;
		}
	}

	public class _DCommandBarsEvents_ControlSelectedEvent
	{
		public XtremeCommandBars.CommandBarControl control;

		public _DCommandBarsEvents_ControlSelectedEvent(XtremeCommandBars.CommandBarControl control)
		{
			this.control = control;
		}
	}

	/// <summary>
	/// Same layout and copy-back as RepositionAlignedControlsEvent. Each of the four values a
	/// handler sets replaces the caller's matching ref argument.
	/// </summary>
	public class _DCommandBarsEvents_GetClientBordersWidthEvent
	{
		public int left;

		public int top;

		public int right;

		public int bottom;

		public _DCommandBarsEvents_GetClientBordersWidthEvent(int left, int top, int right, int bottom)
		{
			this.left = left;
			this.top = top;
			this.right = right;
			this.bottom = bottom;
		}
	}

	public class _DCommandBarsEvents_UpdateEvent
	{
		public XtremeCommandBars.CommandBarControl control;

		public _DCommandBarsEvents_UpdateEvent(XtremeCommandBars.CommandBarControl control)
		{
			this.control = control;
		}
	}

	/// <summary>
	/// Carries the executed control for handlers to read; nothing is written back.
	/// </summary>
	public class _DCommandBarsEvents_ExecuteEvent
	{
		public XtremeCommandBars.CommandBarControl control;

		public _DCommandBarsEvents_ExecuteEvent(XtremeCommandBars.CommandBarControl control)
		{
			this.control = control;
		}
	}
}
