// Stand-in for the ActiveX hosting of Windows Forms' AxHost, which Mono lacks (see README).
// AxVIDEOCAPXLib's project takes this file in only when not building on Windows: AxVideoCapX then derives from this class,
// which, when its window is made, creates the control that its CLSID names and attaches it as a real host does.
namespace AxVIDEOCAPXLib
{
    using System;
    using System.Drawing;
    using System.Linq;
    using System.Runtime.InteropServices;
    using System.Runtime.Remoting.Proxies;
    using System.Windows.Forms;

    public abstract class AxHost : Control
    {
        private readonly Guid clsid;
        private object ocx;
        private AboutBoxDelegate aboutBoxDelegate;

        protected AxHost(string clsid)
        {
            this.clsid = new Guid(clsid);
        }

        protected delegate void AboutBoxDelegate();

        protected void SetAboutBoxDelegate(AboutBoxDelegate d)
        {
            aboutBoxDelegate = d;
        }

        protected object GetOcx()
        {
            return ocx;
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

        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            if (ocx != null)
                return;
            Type control = typeof(AxHost).Assembly.GetTypes().First(t => t.IsSubclassOf(typeof(RealProxy))
                && t.IsDefined(typeof(GuidAttribute), false) && t.GUID == clsid);
            ocx = ((RealProxy) Activator.CreateInstance(control, this)).GetTransparentProxy();
            AttachInterfaces();
            CreateSink();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && ocx != null)
                DetachSink();
            base.Dispose(disposing);
        }

        protected static Image GetPictureFromIPicture(object picture)
        {
            return picture as Image;
        }

        [AttributeUsage(AttributeTargets.Class)]
        public sealed class ClsidAttribute : Attribute
        {
            public ClsidAttribute(string clsid)
            {
                Value = clsid;
            }

            public string Value { get; }
        }

        public enum ActiveXInvokeKind
        {
            MethodInvoke,
            PropertyGet,
            PropertySet
        }

        public class InvalidActiveXStateException : Exception
        {
            public InvalidActiveXStateException(string name, ActiveXInvokeKind kind)
                : base("The control is not created yet, so " + name + " can't be used (" + kind + ").")
            {
            }
        }

        // Joins an event sink to the control; the camera stand-in raises no events, so nothing is delivered.
        public class ConnectionPointCookie
        {
            private object source;
            private object sink;

            public ConnectionPointCookie(object source, object sink, Type eventInterface)
            {
                if (!eventInterface.IsInstanceOfType(sink))
                    throw new InvalidCastException("The sink does not implement " + eventInterface.Name + ".");
                this.source = source;
                this.sink = sink;
            }

            public void Disconnect()
            {
                source = null;
                sink = null;
            }
        }
    }
}
