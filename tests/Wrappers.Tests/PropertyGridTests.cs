/*
 * Raises AfterEdit and KeyDown through the property grid wrapper's multicaster and checks that
 * changes handlers make to ref arguments come back. It then checks that members throw while no
 * control is attached.
 */
using System.Windows.Forms;
using AxXtremePropertyGrid;
using Xunit;

namespace Wrappers.Tests
{
    public class PropertyGridTests
    {
        [Fact]
        public void AfterEditAndKeyDownWriteBackWhatHandlersChange()
        {
            var grid = new AxPropertyGrid();
            grid.AfterEdit += (s, e) => { Assert.Same(grid, s); e.newValue = e.newValue.Trim(); e.cancel = true; };
            grid.KeyDownEvent += (s, e) => { if (e.shift == 0) e.keyCode = 0; };
            var events = Wrapper.Multicaster<XtremePropertyGrid._DPropertyGridEvents>(grid);
            string newValue = "  blue ";
            bool cancel = false;
            // The handler trims "  blue " to "blue" and sets cancel to true.
            events.AfterEdit(null, ref newValue, ref cancel);
            Assert.Equal("blue", newValue);
            Assert.True(cancel);
            short keyCode = 13;
            // Shift 1 leaves keyCode at 13; the next call, with shift 0, clears it.
            events.KeyDown(ref keyCode, 1);
            Assert.Equal(13, keyCode);
            events.KeyDown(ref keyCode, 0);
            Assert.Equal(0, keyCode);
        }

        [Fact]
        public void MembersThrowWhileNoControlIsAttached()
        {
            var grid = new AxPropertyGrid();
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => grid.HelpBackColor);
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => grid.AddCategory("General"));
        }
    }
}
