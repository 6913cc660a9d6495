/*
 * Turns the property grid's event callbacks into .NET-style events on an AxPropertyGrid. The grid
 * calls the multicaster's methods. Each method packs its arguments into one of the event classes
 * declared here and hands that object to a RaiseOn method of the parent, with the parent as
 * sender. For arguments passed by reference, the method then copies the fields back. So a handler
 * can change newValue, cancel or keyCode on the event object, and the grid receives the changed
 * value when the callback returns.
 */
namespace AxXtremePropertyGrid
{
    /// <summary>
    /// Holds the item and edit result for an AfterEdit callback. AfterEdit reads newValue and
    /// cancel back after the raise, so writing either field changes what the grid receives.
    /// </summary>
    public class _DPropertyGridEvents_AfterEditEvent
    {
        
        public XtremePropertyGrid.PropertyGridItem item;
        
        public string newValue;
        
        public bool cancel;
        
        /// <summary>
        /// Both values start as the grid's own arguments, so a handler that does nothing returns
        /// them unchanged.
        /// </summary>
        public _DPropertyGridEvents_AfterEditEvent(XtremePropertyGrid.PropertyGridItem item, string newValue, bool cancel)
        {
            this.item = item;
            this.newValue = newValue;
            this.cancel = cancel;
        }
    }

    public delegate void _DPropertyGridEvents_AfterEditEventHandler(object sender, _DPropertyGridEvents_AfterEditEvent e);

    /// <summary>
    /// Holds the item and cancel flag for a RequestEdit callback. cancel starts with the grid's
    /// value and is copied back, so setting it lets a handler turn down an edit before it starts.
    /// </summary>
    public class _DPropertyGridEvents_RequestEditEvent
    {
        
        public XtremePropertyGrid.PropertyGridItem item;
        
        public bool cancel;
        
        public _DPropertyGridEvents_RequestEditEvent(XtremePropertyGrid.PropertyGridItem item, bool cancel)
        {
            this.item = item;
            this.cancel = cancel;
        }
    }

    public delegate void _DPropertyGridEvents_RequestEditEventHandler(object sender, _DPropertyGridEvents_RequestEditEvent e);

    /// <summary>
    /// Reports only the item. Because CancelEdit takes nothing by reference, a change to item here
    /// never reaches the grid.
    /// </summary>
    public class _DPropertyGridEvents_CancelEditEvent
    {
        
        public XtremePropertyGrid.PropertyGridItem item;
        
        public _DPropertyGridEvents_CancelEditEvent(XtremePropertyGrid.PropertyGridItem item)
        {
            this.item = item;
        }
    }

    public delegate void _DPropertyGridEvents_CancelEditEventHandler(object sender, _DPropertyGridEvents_CancelEditEvent e);

    /// <summary>
    /// Holds the key data for a KeyDown callback. keyCode is written back to the grid. shift
    /// arrives by value, so a handler may change it on this object but the change goes no further.
    /// </summary>
    public class _DPropertyGridEvents_KeyDownEvent
    {
        
        public short keyCode;
        
        public short shift;
        
        public _DPropertyGridEvents_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    public delegate void _DPropertyGridEvents_KeyDownEventHandler(object sender, _DPropertyGridEvents_KeyDownEvent e);

    /// <summary>
    /// Works like the KeyDown event class: only keyCode returns to the grid, and shift is
    /// informational.
    /// </summary>
    public class _DPropertyGridEvents_KeyUpEvent
    {
        
        public short keyCode;
        
        public short shift;
        
        public _DPropertyGridEvents_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    public delegate void _DPropertyGridEvents_KeyUpEventHandler(object sender, _DPropertyGridEvents_KeyUpEvent e);

    /// <summary>
    /// Carries the verb that was clicked. Nothing is read back from it.
    /// </summary>
    public class _DPropertyGridEvents_VerbClickEvent
    {
        
        public XtremePropertyGrid.PropertyGridVerb verb;
        
        public _DPropertyGridEvents_VerbClickEvent(XtremePropertyGrid.PropertyGridVerb verb)
        {
            this.verb = verb;
        }
    }

    public delegate void _DPropertyGridEvents_VerbClickEventHandler(object sender, _DPropertyGridEvents_VerbClickEvent e);

    /// <summary>
    /// This class and the DblClick, InplaceButtonDown, ValueChanged and SelectionChanged classes
    /// below carry only the item. Their callbacks return nothing to the grid.
    /// </summary>
    public class _DPropertyGridEvents_RClickEvent
    {
        
        public XtremePropertyGrid.PropertyGridItem item;
        
        public _DPropertyGridEvents_RClickEvent(XtremePropertyGrid.PropertyGridItem item)
        {
            this.item = item;
        }
    }

    public delegate void _DPropertyGridEvents_RClickEventHandler(object sender, _DPropertyGridEvents_RClickEvent e);

    public class _DPropertyGridEvents_DblClickEvent
    {
        
        public XtremePropertyGrid.PropertyGridItem item;
        
        public _DPropertyGridEvents_DblClickEvent(XtremePropertyGrid.PropertyGridItem item)
        {
            this.item = item;
        }
    }

    public delegate void _DPropertyGridEvents_DblClickEventHandler(object sender, _DPropertyGridEvents_DblClickEvent e);

    public class _DPropertyGridEvents_InplaceButtonDownEvent
    {
        
        public XtremePropertyGrid.PropertyGridItem item;
        
        public _DPropertyGridEvents_InplaceButtonDownEvent(XtremePropertyGrid.PropertyGridItem item)
        {
            this.item = item;
        }
    }

    public delegate void _DPropertyGridEvents_InplaceButtonDownEventHandler(object sender, _DPropertyGridEvents_InplaceButtonDownEvent e);

    public class _DPropertyGridEvents_ValueChangedEvent
    {
        
        public XtremePropertyGrid.PropertyGridItem item;
        
        public _DPropertyGridEvents_ValueChangedEvent(XtremePropertyGrid.PropertyGridItem item)
        {
            this.item = item;
        }
    }

    public delegate void _DPropertyGridEvents_ValueChangedEventHandler(object sender, _DPropertyGridEvents_ValueChangedEvent e);

    public class _DPropertyGridEvents_SelectionChangedEvent
    {
        
        public XtremePropertyGrid.PropertyGridItem item;
        
        public _DPropertyGridEvents_SelectionChangedEvent(XtremePropertyGrid.PropertyGridItem item)
        {
            this.item = item;
        }
    }

    public delegate void _DPropertyGridEvents_SelectionChangedEventHandler(object sender, _DPropertyGridEvents_SelectionChangedEvent e);

    /// <summary>
    /// Implements the grid's event interface for a single AxPropertyGrid. Each callback builds a
    /// fresh event object per call, so no state is shared between calls except the parent
    /// reference.
    /// </summary>
    public class AxPropertyGridEventMulticaster : XtremePropertyGrid._DPropertyGridEvents
    {

        /// <summary>
        /// Set once in the constructor. It is the object whose RaiseOn methods run and also the
        /// sender passed to them.
        /// </summary>
        private AxPropertyGrid parent;

        public AxPropertyGridEventMulticaster(AxPropertyGrid parent)
        {
            this.parent = parent;
        }

        /// <summary>
        /// Worked case: the grid passes newValue "5" and cancel false. A handler sets e.newValue to
        /// "7" and e.cancel to true. After the raise, the grid sees "7" and true through the ref
        /// parameters.
        /// </summary>
        public virtual void AfterEdit(XtremePropertyGrid.PropertyGridItem item, ref string newValue, ref bool cancel)
        {
            _DPropertyGridEvents_AfterEditEvent e = new _DPropertyGridEvents_AfterEditEvent(item, newValue, cancel);
            this.parent.RaiseOnAfterEdit(this.parent, e);
            // These copies must come after the raise. If they were moved before it, handler
            // changes would be lost and the grid would get its own values back.
            newValue = e.newValue;
            cancel = e.cancel;
        }

        /// <summary>
        /// Worked case: cancel arrives false, and a handler sets e.cancel to true. The grid then
        /// finds cancel true on return.
        /// </summary>
        public virtual void RequestEdit(XtremePropertyGrid.PropertyGridItem item, ref bool cancel)
        {
            _DPropertyGridEvents_RequestEditEvent e = new _DPropertyGridEvents_RequestEditEvent(item, cancel);
            this.parent.RaiseOnRequestEdit(this.parent, e);
            cancel = e.cancel;
        }

        public virtual void CancelEdit(XtremePropertyGrid.PropertyGridItem item)
        {
            _DPropertyGridEvents_CancelEditEvent e = new _DPropertyGridEvents_CancelEditEvent(item);
            this.parent.RaiseOnCancelEdit(this.parent, e);
        }

        /// <summary>
        /// Only keyCode is by reference, so only it is written back. For example, a handler that
        /// sets e.keyCode to 0 returns 0 to the grid in place of the original code.
        /// </summary>
        public virtual void KeyDown(ref short keyCode, short shift)
        {
            _DPropertyGridEvents_KeyDownEvent e = new _DPropertyGridEvents_KeyDownEvent(keyCode, shift);
            this.parent.RaiseOnKeyDownEvent(this.parent, e);
            keyCode = e.keyCode;
        }

        /// <summary>
        /// Same copy-back pattern as KeyDown, but raised through RaiseOnKeyUpEvent.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DPropertyGridEvents_KeyUpEvent e = new _DPropertyGridEvents_KeyUpEvent(keyCode, shift);
            this.parent.RaiseOnKeyUpEvent(this.parent, e);
            keyCode = e.keyCode;
        }

        /// <summary>
        /// A notification only. The event object is built, raised and then dropped, and no value
        /// flows back to the grid.
        /// </summary>
        public virtual void VerbClick(XtremePropertyGrid.PropertyGridVerb verb)
        {
            _DPropertyGridEvents_VerbClickEvent e = new _DPropertyGridEvents_VerbClickEvent(verb);
            this.parent.RaiseOnVerbClick(this.parent, e);
        }

        public virtual void RClick(XtremePropertyGrid.PropertyGridItem item)
        {
            _DPropertyGridEvents_RClickEvent e = new _DPropertyGridEvents_RClickEvent(item);
            this.parent.RaiseOnRClick(this.parent, e);
        }

        public virtual void DblClick(XtremePropertyGrid.PropertyGridItem item)
        {
            _DPropertyGridEvents_DblClickEvent e = new _DPropertyGridEvents_DblClickEvent(item);
            this.parent.RaiseOnDblClick(this.parent, e);
        }

        public virtual void InplaceButtonDown(XtremePropertyGrid.PropertyGridItem item)
        {
            _DPropertyGridEvents_InplaceButtonDownEvent e = new _DPropertyGridEvents_InplaceButtonDownEvent(item);
            this.parent.RaiseOnInplaceButtonDown(this.parent, e);
        }

        public virtual void ValueChanged(XtremePropertyGrid.PropertyGridItem item)
        {
            _DPropertyGridEvents_ValueChangedEvent e = new _DPropertyGridEvents_ValueChangedEvent(item);
            this.parent.RaiseOnValueChanged(this.parent, e);
        }

        public virtual void SelectionChanged(XtremePropertyGrid.PropertyGridItem item)
        {
            _DPropertyGridEvents_SelectionChangedEvent e = new _DPropertyGridEvents_SelectionChangedEvent(item);
            this.parent.RaiseOnSelectionChanged(this.parent, e);
        }

        /// <summary>
        /// The callback has no arguments, so a plain EventArgs is sent rather than a dedicated
        /// event class.
        /// </summary>
        public virtual void PropertySortChanged()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnPropertySortChanged(this.parent, e);
        }
    }
}
