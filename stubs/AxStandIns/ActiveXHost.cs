// Stand-in for System.Windows.Forms.AxHost, the Windows Forms host of an ActiveX control. Mono's
// AxHost can't host one (creating its window throws NotSupportedException), so this Control
// holds only the members that the wrappers AxPowerButton and AxImageEnX use. When its window is
// created it makes the stand-in control whose Guid is the wrapper's class id, hosts it as a
// child window, then calls AttachInterfaces and CreateSink. The thin AxHost classes at the
// bottom put it in the wrappers' namespaces, so their ": AxHost" binds to it unchanged.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Windows.Forms;

namespace AxStandIns
{
    public abstract class ActiveXHost : Control, ISupportInitialize
    {
        private readonly Guid clsid;
        private Control control;

        protected ActiveXHost(string clsid)
        {
            this.clsid = new Guid(clsid);
        }

        /// <summary>
        /// The control's saved state, as a designer writes it. The stand-in controls keep no
        /// persisted state, so it is only held.
        /// </summary>
        public System.Windows.Forms.AxHost.State OcxState { get; set; }

        /// <summary>
        /// Virtual, as on AxHost, so a wrapper can pass it on to its control.
        /// </summary>
        public new virtual bool Enabled
        {
            get { return base.Enabled; }
            set { base.Enabled = value; }
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }

        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            if (control != null)
            {
                return;
            }
            Type controlClass = typeof(ActiveXHost).Assembly.GetTypes().FirstOrDefault(t => t.IsDefined(typeof(GuidAttribute), false) && t.GUID == clsid);
            if (controlClass == null)
            {
                throw new COMException("Class not registered: " + clsid.ToString("B"), unchecked((int)0x80040154));
            }
            control = (Control)Activator.CreateInstance(controlClass);
            control.Dock = DockStyle.Fill;
            Controls.Add(control);
            AttachInterfaces();
            CreateSink();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && control != null)
            {
                DetachSink();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// The hosted control, seen through a proxy that forwards each call by name; null until
        /// the window exists.
        /// </summary>
        public object GetOcx()
        {
            return ForwardingProxy.Wrap(control);
        }

        protected bool PropsValid()
        {
            return control != null;
        }

        protected virtual void AttachInterfaces()
        {
        }

        protected virtual void CreateSink()
        {
        }

        protected virtual void DetachSink()
        {
        }

        /// <summary>
        /// A designer's property grid offers the about box; there is none here.
        /// </summary>
        protected void SetAboutBoxDelegate(AboutBoxDelegate d)
        {
        }

        protected static Color GetColorFromOleColor(uint color)
        {
            return ColorTranslator.FromOle(unchecked((int)color));
        }

        protected static uint GetOleColorFromColor(Color color)
        {
            return unchecked((uint)ColorTranslator.ToOle(color));
        }

        protected static object GetIPictureFromPicture(Image image)
        {
            return ForwardingProxy.Wrap(image);
        }

        protected static Image GetPictureFromIPicture(object picture)
        {
            return (Image)ForwardingProxy.Unwrap(picture);
        }

        protected static object GetIFontFromFont(Font font)
        {
            return ForwardingProxy.Wrap(font);
        }

        protected static Font GetFontFromIFont(object font)
        {
            return (Font)ForwardingProxy.Unwrap(font);
        }

        public delegate void AboutBoxDelegate();

        public enum ActiveXInvokeKind
        {
            MethodInvoke,
            PropertyGet,
            PropertySet
        }

        public class InvalidActiveXStateException : Exception
        {
            public InvalidActiveXStateException(string name, ActiveXInvokeKind kind)
                : base("The ActiveX control is not attached: " + kind + " of " + name + " is invalid.")
            {
            }
        }

        [AttributeUsage(AttributeTargets.Class, Inherited = false)]
        public sealed class ClsidAttribute : Attribute
        {
            public ClsidAttribute(string clsid)
            {
            }
        }

        /// <summary>
        /// Advises the sink on the source's connection point for the event interface, until
        /// Disconnect.
        /// </summary>
        public class ConnectionPointCookie
        {
            private readonly IConnectionPoint connectionPoint;
            private readonly int cookie;

            public ConnectionPointCookie(object source, object sink, Type eventInterface)
            {
                Guid eventInterfaceId = eventInterface.GUID;
                ((IConnectionPointContainer)source).FindConnectionPoint(ref eventInterfaceId, out connectionPoint);
                connectionPoint.Advise(sink, out cookie);
            }

            public void Disconnect()
            {
                connectionPoint.Unadvise(cookie);
            }
        }
    }
}

namespace AxPOWERBUTTONLib
{
    public abstract class AxHost : AxStandIns.ActiveXHost
    {
        protected AxHost(string clsid) : base(clsid)
        {
        }
    }
}

namespace AxImageEnXLibrary
{
    public abstract class AxHost : AxStandIns.ActiveXHost
    {
        protected AxHost(string clsid) : base(clsid)
        {
        }
    }
}
