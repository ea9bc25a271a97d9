namespace AxVIDEOCAPXLib
{
    using System;
    using System.Runtime.InteropServices;
    using VIDEOCAPXLib;

    public delegate void _DVideoCapXEvents_ConnectionRequestEventHandler(object sender, _DVideoCapXEvents_ConnectionRequestEvent e);

    public class _DVideoCapXEvents_ConnectionRequestEvent
    {
        public string fromAddress;
        public int cancel;

        public _DVideoCapXEvents_ConnectionRequestEvent(string fromAddress, int cancel)
        {
            this.fromAddress = fromAddress;
            this.cancel = cancel;
        }
    }

    [ClassInterface(ClassInterfaceType.None)]
    public class AxVideoCapXEventMulticaster : _DVideoCapXEvents
    {
        private AxVideoCapX parent;

        public AxVideoCapXEventMulticaster(AxVideoCapX parent)
        {
            this.parent = parent;
        }

        public virtual void CaptureStart()
        {
            this.parent.RaiseOnCaptureStart(this.parent, EventArgs.Empty);
        }

        public virtual void CaptureEnd()
        {
            this.parent.RaiseOnCaptureEnd(this.parent, EventArgs.Empty);
        }

        public virtual void Click()
        {
            this.parent.RaiseOnClickEvent(this.parent, EventArgs.Empty);
        }

        public virtual void DblClick()
        {
            this.parent.RaiseOnDblClick(this.parent, EventArgs.Empty);
        }

        public virtual void ConnectionRequest(string fromAddress, ref int cancel)
        {
            _DVideoCapXEvents_ConnectionRequestEvent e = new _DVideoCapXEvents_ConnectionRequestEvent(fromAddress, cancel);
            this.parent.RaiseOnConnectionRequest(this.parent, e);
            cancel = e.cancel;
        }

        public virtual void PlayerEnd()
        {
            this.parent.RaiseOnPlayerEnd(this.parent, EventArgs.Empty);
        }
    }
}
