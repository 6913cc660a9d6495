/*
 * Checks the AxCommandBars wrapper and the tab workspace event provider without a live ActiveX
 * control. Events are raised by calling the wrapper's multicaster, which Wrapper.Multicaster
 * fetches. The tests then read back the ref arguments to see that changes made by handlers return
 * to the caller. In the provider test, a ConnectionPoint object takes the control's place and
 * records the requested IID and the advised sinks.
 */
using System.Linq;
using System.Windows.Forms;
using AxXtremeCommandBars;
using XtremeCommandBars;
using Xunit;

namespace Wrappers.Tests
{
    public class CommandBarsTests
    {
        [Fact]
        public void ControlEventsReachAxCommandBarsAndRefArgumentsAreWrittenBack()
        {
            var bars = new AxCommandBars();
            int executed = 0;
            bars.Execute += (s, e) => { Assert.Same(bars, s); executed++; };
            bars.CommandBarKeyDown += (s, e) => { if (e.shift == 0) e.keyCode = 0; };
            bars.RepositionAlignedControls += (s, e) => { e.top += 30; e.bottom -= 20; };
            var events = Wrapper.Multicaster<_DCommandBarsEvents>(bars);
            events.Execute(null);
            Assert.Equal(1, executed);
            int keyCode = 27;
            // Shift is 2, so the handler leaves keyCode at 27.
            events.CommandBarKeyDown(null, ref keyCode, 2);
            Assert.Equal(27, keyCode);
            // Shift is 0, so the handler sets keyCode to 0 and the ref argument carries it back.
            events.CommandBarKeyDown(null, ref keyCode, 0);
            Assert.Equal(0, keyCode);
            int left = 0, top = 0, right = 640, bottom = 480;
            // The handler moves top from 0 to 30 and bottom from 480 to 460; left and right stay
            // as passed.
            events.RepositionAlignedControls(ref left, ref top, ref right, ref bottom);
            Assert.Equal(new[] { 0, 30, 640, 460 }, new[] { left, top, right, bottom });
        }

        [Fact]
        public void MembersThrowWhileNoControlIsAttached()
        {
            var bars = new AxCommandBars();
            // With no ActiveX control created, reading a property or calling a method throws.
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => bars.Count);
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => bars.Add("Standard", XTPBarPosition.xtpBarTop));
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => new AxImageManager().Icons);
        }

        [Fact]
        public void TabWorkspaceEventProviderAdvisesRaisesAndUnadvises()
        {
            var container = new ConnectionPoint();
            ITabWorkspaceEvents_Event provider = new ITabWorkspaceEvents_EventProvider(container);
            int newItems = 0, clicks = 0;
            ITabWorkspaceEvents_NewItemEventHandler onNewItem = item => newItems++;
            ITabWorkspaceEvents_RClickEventHandler onRClick = item => clicks++;
            // Removing a handler before any is added leaves the provider as it was.
            provider.BeforeItemClick -= item => { };
            provider.SelectedChanged -= item => { };
            provider.NewItem -= onNewItem;
            provider.RClick -= onRClick;
            provider.NewItem += onNewItem;
            provider.RClick += onRClick;
            // The first add makes the provider ask for the connection point of the events
            // interface, and the container records that IID.
            Assert.Equal(typeof(ITabWorkspaceEvents).GUID, container.Requested);
            foreach (ITabWorkspaceEvents sink in container.Sinks.Values.ToList())
            {
                sink.NewItem(null);
                sink.RClick(null);
            }
            Assert.Equal(1, newItems);
            Assert.Equal(1, clicks);
            // Unadvises the NewItem sink. The only sink left belongs to RClick, so calling NewItem
            // on it leaves the count at 1.
            provider.NewItem -= onNewItem;
            ((ITabWorkspaceEvents)Assert.Single(container.Sinks.Values)).NewItem(null);
            Assert.Equal(1, newItems);
            // Removing the last handler also releases the connection point, which only a COM
            // object allows: the stand-in stops short of that.
        }
    }
}
