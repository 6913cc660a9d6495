/*
 * Tests three things: that AxTabControl writes back NavigateButtonClick's cancel, that its members
 * throw with no control attached, and how _DTabControlEvents_EventProvider behaves. The provider
 * runs against a ConnectionPoint object that records each advised sink under its cookie.
 */
using System.Linq;
using System.Windows.Forms;
using AxXtremeSuiteControls;
using Xunit;

namespace Wrappers.Tests
{
    public class TabControlTests
    {
        [Fact]
        public void NavigateButtonClickReachesTheEventAndWritesBackCancel()
        {
            var tabs = new AxTabControl();
            object sender = null;
            int id = 0;
            tabs.NavigateButtonClick += (s, e) => { sender = s; id = e.id; e.cancel = true; };
            var events = Wrapper.Multicaster<XtremeSuiteControls._DTabControlEvents>(tabs);
            object cancel = false;
            // The handler sees id 3 and sets cancel, which comes back as a boxed true.
            events.NavigateButtonClick(3, ref cancel);
            Assert.Same(tabs, sender);
            Assert.Equal(3, id);
            Assert.Equal(true, cancel);
        }

        [Fact]
        public void MembersThrowWhileNoControlIsAttached()
        {
            var tabs = new AxTabControl();
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => tabs.ItemCount);
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => tabs.InsertItem(0, "First", 0, 0));
        }

        [Fact]
        public void EventProviderAdvisesRaisesAndUnadvises()
        {
            var container = new ConnectionPoint();
            // Built over the ConnectionPoint object, which the provider uses as its connection
            // point container.
            var provider = new XtremeSuiteControls._DTabControlEvents_EventProvider(container);
            bool selected = false;
            int moves = 0;
            XtremeSuiteControls._DTabControlEvents_SelectedChangedEventHandler onSelected = item => selected = item == null;
            XtremeSuiteControls._DTabControlEvents_MouseMoveEventHandler onMove = (b, s, x, y) => moves += x;
            provider.SelectedChanged += onSelected;
            provider.MouseMove += onMove;
            Assert.Equal(typeof(XtremeSuiteControls._DTabControlEvents).GUID, container.Requested);
            // Each of the two handlers got its own sink and cookie.
            Assert.Equal(2, container.Sinks.Count);
            foreach (XtremeSuiteControls._DTabControlEvents sink in container.Sinks.Values.ToList())
                sink.MouseMove(1, 0, 5, 6);
            Assert.Equal(5, moves);
            // Unadvises onMove's sink; Assert.Single below checks that exactly one sink is left.
            provider.MouseMove -= onMove;
            var left = Assert.Single(container.Sinks.Values);
            ((XtremeSuiteControls._DTabControlEvents)left).SelectedChanged(null);
            // SelectedChanged got a null item, which sets selected to true.
            Assert.True(selected);
            Assert.Equal(5, moves);
            // Removing the last handler also releases the connection point, which only a COM
            // object allows: the stand-in stops short of that.
        }
    }
}
