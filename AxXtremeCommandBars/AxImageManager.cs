/*
 * Wraps a COM image-manager control in a Windows Forms AxHost so it can be placed on a form and
 * used from .NET. AxHost calls AttachInterfaces to store the underlying object in ocx, CreateSink
 * to connect an event multicaster to its event interface, and DetachSink to disconnect it. Every
 * public member forwards to ocx and throws InvalidActiveXStateException while ocx is null, so
 * callers must wait until the control has been created.
 */
using System;
using Microsoft.Win32;
using System.Runtime.InteropServices;
using System.ComponentModel;
using System.Drawing.Design;
using System.Windows.Forms;

namespace AxXtremeCommandBars
{
    [AxHost.ClsidAttribute("{31778b15-e0df-4cfa-b2b2-a6f3ec7f9faa}")]
    [DesignTimeVisibleAttribute(true)]
    public class AxImageManager :
        AxHost
    {
        private XtremeCommandBars._DImageManager ocx = null;

        private AxImageManagerEventMulticaster eventMulticaster = null;

        private AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// The CLSID string given to AxHost names the same COM class as the ClsidAttribute above,
        /// so the two must stay identical.
        /// </summary>
        public AxImageManager() :
            base("31778b15-e0df-4cfa-b2b2-a6f3ec7f9faa")
        {
            // Registers AboutBox as the delegate AxHost uses when asked to show the control's
            // about dialog.
            SetAboutBoxDelegate(new AxHost.AboutBoxDelegate(AboutBox));
        }

        /// <summary>
        /// Hidden from the property grid and from designer code generation, so the icon set is only
        /// read and written at run time through ocx.
        /// </summary>
        [
            Browsable(false),
            DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
            DispId(1)
        ]
        public virtual XtremeCommandBars.ImageManagerIcons Icons
        {
            get
            {
                if (ocx == null) {
                    throw new AxHost.InvalidActiveXStateException("Icons", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Icons;
            }
            set
            {
                if (ocx == null) {
                    throw new AxHost.InvalidActiveXStateException("Icons", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Icons = value;
            }
        }

        public virtual void AboutBox()
        {
            if (ocx == null) {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AboutBox();
        }

        public virtual bool IsAlphaIconsSupported()
        {
            if (ocx == null) {
                throw new AxHost.InvalidActiveXStateException("IsAlphaIconsSupported", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.IsAlphaIconsSupported();
        }

        protected override void CreateSink()
        {
            // Create the event multicaster object
            try {
                eventMulticaster = new AxImageManagerEventMulticaster(this);
                // The multicaster has to exist first because it is the sink passed in, and the
                // cookie is kept so DetachSink can disconnect it later.
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(XtremeCommandBars._DImageManagerEvents));
            }
            catch (Exception) {
            }
        }

        protected override void DetachSink()
        {
            try {
                cookie.Disconnect();
            }
            catch (Exception) {
            }
        }

        protected override void AttachInterfaces()
        {
            // Query for the interfaces you want from the object
            // GetOcx returns the raw object with type System.Object
            try {
                // If this cast fails, ocx stays null and every member above throws
                // InvalidActiveXStateException.
                ocx = (XtremeCommandBars._DImageManager)GetOcx();
            }
            catch (Exception) {
            }
        }
    }
}
