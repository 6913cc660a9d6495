/*
 * Acts as the sink object for the image manager's COM events and keeps a reference to its owning
 * AxImageManager.
 */
using Microsoft.Win32;
using System.Drawing.Design;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
    public class AxImageManagerEventMulticaster:
        XtremeCommandBars._DImageManagerEvents
    {
        private AxImageManager parent;
        public AxImageManagerEventMulticaster(AxImageManager parent)
        {
            this.parent = parent;
        }
    }
}
