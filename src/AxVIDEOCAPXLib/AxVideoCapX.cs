namespace AxVIDEOCAPXLib
{
    using System;
    using System.ComponentModel;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using VIDEOCAPXLib;

    [DefaultEvent("CaptureStart"), DesignTimeVisible(true), AxHost.ClsidAttribute("{912fb007-dd9a-11d3-bd8d-daafcb8d9378}")]
    public class AxVideoCapX : AxHost
    {
        private _DVideoCapXEvents_ConnectionRequestEventHandler eventConnectionRequest;
        private AxVideoCapXEventMulticaster eventMulticaster;
        private EventHandler eventPlayerEnd;
        private EventHandler eventDblClick;
        private EventHandler eventClickEvent;
        private EventHandler eventCaptureEnd;
        private EventHandler eventCaptureStart;
        private ConnectionPointCookie cookie;
        private _DVideoCapX ocx;

        public event EventHandler PlayerEnd
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.eventPlayerEnd = (EventHandler) Delegate.Combine(this.eventPlayerEnd, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.eventPlayerEnd = (EventHandler) Delegate.Remove(this.eventPlayerEnd, value);
            }
        }

        public event _DVideoCapXEvents_ConnectionRequestEventHandler ConnectionRequest
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.eventConnectionRequest = (_DVideoCapXEvents_ConnectionRequestEventHandler) Delegate.Combine(this.eventConnectionRequest, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.eventConnectionRequest = (_DVideoCapXEvents_ConnectionRequestEventHandler) Delegate.Remove(this.eventConnectionRequest, value);
            }
        }

        public event EventHandler DblClick
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.eventDblClick = (EventHandler) Delegate.Combine(this.eventDblClick, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.eventDblClick = (EventHandler) Delegate.Remove(this.eventDblClick, value);
            }
        }

        public event EventHandler ClickEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.eventClickEvent = (EventHandler) Delegate.Combine(this.eventClickEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.eventClickEvent = (EventHandler) Delegate.Remove(this.eventClickEvent, value);
            }
        }

        public event EventHandler CaptureEnd
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.eventCaptureEnd = (EventHandler) Delegate.Combine(this.eventCaptureEnd, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.eventCaptureEnd = (EventHandler) Delegate.Remove(this.eventCaptureEnd, value);
            }
        }

        public event EventHandler CaptureStart
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.eventCaptureStart = (EventHandler) Delegate.Combine(this.eventCaptureStart, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.eventCaptureStart = (EventHandler) Delegate.Remove(this.eventCaptureStart, value);
            }
        }

        public AxVideoCapX() : base("912fb007-dd9a-11d3-bd8d-daafcb8d9378")
        {
            base.SetAboutBoxDelegate(new AboutBoxDelegate(this.AboutBox));
        }

        public virtual int AllocCapFile(int fileSizeMb)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("AllocCapFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AllocCapFile(fileSizeMb);
        }

        public virtual void AboutBox()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }

        public virtual System.Drawing.Image Acquire()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Acquire", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return AxHost.GetPictureFromIPicture(this.ocx.Acquire());
        }

        internal void RaiseOnPlayerEnd(object sender, EventArgs e)
        {
            if (this.eventPlayerEnd != null)
            {
                this.eventPlayerEnd(sender, e);
            }
        }

        internal void RaiseOnConnectionRequest(object sender, _DVideoCapXEvents_ConnectionRequestEvent e)
        {
            if (this.eventConnectionRequest != null)
            {
                this.eventConnectionRequest(sender, e);
            }
        }

        internal void RaiseOnDblClick(object sender, EventArgs e)
        {
            if (this.eventDblClick != null)
            {
                this.eventDblClick(sender, e);
            }
        }

        internal void RaiseOnClickEvent(object sender, EventArgs e)
        {
            if (this.eventClickEvent != null)
            {
                this.eventClickEvent(sender, e);
            }
        }

        internal void RaiseOnCaptureEnd(object sender, EventArgs e)
        {
            if (this.eventCaptureEnd != null)
            {
                this.eventCaptureEnd(sender, e);
            }
        }

        internal void RaiseOnCaptureStart(object sender, EventArgs e)
        {
            if (this.eventCaptureStart != null)
            {
                this.eventCaptureStart(sender, e);
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(8)]
        public virtual bool CaptureAudio
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CaptureAudio", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CaptureAudio;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CaptureAudio", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CaptureAudio = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(7)]
        public virtual string CapFilename
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CapFilename", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CapFilename;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CapFilename", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CapFilename = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(2)]
        public virtual int CapTimeLimit
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CapTimeLimit", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CapTimeLimit;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CapTimeLimit", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CapTimeLimit = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1)]
        public virtual bool CapTimeLimitEnabled
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CapTimeLimitEnabled", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CapTimeLimitEnabled;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CapTimeLimitEnabled", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CapTimeLimitEnabled = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(11)]
        public virtual int CaptureRate
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CaptureRate", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CaptureRate;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CaptureRate", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CaptureRate = value;
            }
        }

        public virtual int CopyCaptureFile(string @new)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CopyCaptureFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CopyCaptureFile(@new);
        }

        public virtual bool CopyFrame()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CopyFrame", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CopyFrame();
        }

        protected override void AttachInterfaces()
        {
            try
            {
                this.ocx = (_DVideoCapX) base.GetOcx();
            }
            catch (Exception)
            {
            }
        }

        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxVideoCapXEventMulticaster(this);
                this.cookie = new ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(_DVideoCapXEvents));
            }
            catch (Exception)
            {
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(9)]
        public virtual bool Connected
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Connected", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Connected;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Connected", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Connected = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(5)]
        public virtual int DebugMode
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("DebugMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DebugMode;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("DebugMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DebugMode = value;
            }
        }

        public virtual int DetectMotion()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DetectMotion", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DetectMotion();
        }

        protected override void DetachSink()
        {
            try
            {
                this.cookie.Disconnect();
            }
            catch (Exception)
            {
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(22)]
        public virtual string DirectXVersion
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("DirectXVersion", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DirectXVersion;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("DirectXVersion", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DirectXVersion = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(6)]
        public virtual bool FTPPassiveMode
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FTPPassiveMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FTPPassiveMode;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FTPPassiveMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FTPPassiveMode = value;
            }
        }

        public virtual System.Drawing.Image GrabFrame()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GrabFrame", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return AxHost.GetPictureFromIPicture(this.ocx.GrabFrame());
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(24)]
        public virtual int GetAudioCodecCount
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("GetAudioCodecCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GetAudioCodecCount;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("GetAudioCodecCount", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GetAudioCodecCount = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(20)]
        public virtual int GetAudioDeviceCount
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("GetAudioDeviceCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GetAudioDeviceCount;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("GetAudioDeviceCount", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GetAudioDeviceCount = value;
            }
        }

        public virtual bool GetAudioFormat(ref int fmtTag, ref int nChannels, ref int nSamplesPerSec, ref int nAvgBytesPerSec, ref int nBlockAlign, ref int wBitsPerSample)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetAudioFormat", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetAudioFormat(ref fmtTag, ref nChannels, ref nSamplesPerSec, ref nAvgBytesPerSec, ref nBlockAlign, ref wBitsPerSample);
        }

        public virtual int GetCapStatus(out int imageWidth, out int imageHeight, out int currentVideoFrame, out int currentVideoFramesDropped, out int currentTimeElapsedMS, out int fCapturingNow)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetCapStatus", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetCapStatus(out imageWidth, out imageHeight, out currentVideoFrame, out currentVideoFramesDropped, out currentTimeElapsedMS, out fCapturingNow);
        }

        public virtual object GetRGB()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetRGB", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetRGB();
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(23)]
        public virtual int GetVideoCodecCount
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("GetVideoCodecCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GetVideoCodecCount;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("GetVideoCodecCount", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GetVideoCodecCount = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(19)]
        public virtual int GetVideoDeviceCount
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("GetVideoDeviceCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GetVideoDeviceCount;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("GetVideoDeviceCount", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GetVideoDeviceCount = value;
            }
        }

        public virtual int GetVideoFormat(ref int width, ref int height)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetVideoFormat", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetVideoFormat(ref width, ref height);
        }

        public virtual int GetFrameAsHBITMAP()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetFrameAsHBITMAP", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetFrameAsHBITMAP();
        }

        public virtual string get_GetAudioCodecName(int index)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("get_GetAudioCodecName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_GetAudioCodecName(index);
        }

        public virtual string get_GetAudioDeviceName(int index)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("get_GetAudioDeviceName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_GetAudioDeviceName(index);
        }

        public virtual string get_GetVideoCodecName(int nIndex)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("get_GetVideoCodecName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_GetVideoCodecName(nIndex);
        }

        public virtual string get_GetVideoDeviceName(int index)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("get_GetVideoDeviceName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_GetVideoDeviceName(index);
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(21)]
        public virtual bool IsCapturing
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("IsCapturing", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IsCapturing;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("IsCapturing", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IsCapturing = value;
            }
        }

        public virtual int PlayerClose()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PlayerClose", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayerClose();
        }

        public virtual int PlayerGetLenMS()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PlayerGetLenMS", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayerGetLenMS();
        }

        public virtual int PlayerGetPos()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PlayerGetPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayerGetPos();
        }

        public virtual int PlayerGetVideoSize(ref int width, ref int height)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PlayerGetVideoSize", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayerGetVideoSize(ref width, ref height);
        }

        public virtual int PlayerOpen(string filename)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PlayerOpen", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayerOpen(filename);
        }

        public virtual int PlayerSetFullScreen(int full)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PlayerSetFullScreen", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayerSetFullScreen(full);
        }

        public virtual int PlayerSetMute(int mute)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PlayerSetMute", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayerSetMute(mute);
        }

        public virtual int PlayerSetPos(int posMS)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PlayerSetPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayerSetPos(posMS);
        }

        public virtual int PlayerStart()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PlayerStart", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayerStart();
        }

        public virtual int PlayerStop()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PlayerStop", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayerStop();
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(10)]
        public virtual bool Preview
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Preview", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Preview;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Preview", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Preview = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(12)]
        public virtual bool PreviewScale
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PreviewScale", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PreviewScale;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PreviewScale", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PreviewScale = value;
            }
        }

        public virtual System.Drawing.Image ReceiveFrame(string serverName)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ReceiveFrame", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return AxHost.GetPictureFromIPicture(this.ocx.ReceiveFrame(serverName));
        }

        public virtual int RecompressAVI(string srcFile, string destFile)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RecompressAVI", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RecompressAVI(srcFile, destFile);
        }

        public virtual bool SaveFrame(string filename)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SaveFrame", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SaveFrame(filename);
        }

        public virtual bool SaveFrameJPG(string filename, int quality)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SaveFrameJPG", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SaveFrameJPG(filename, quality);
        }

        public virtual int SavePictureJPG(stdole.StdPicture picture, string filename, int quality)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SavePictureJPG", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SavePictureJPG(picture, filename, quality);
        }

        public virtual int SelectSource()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SelectSource", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SelectSource();
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(15)]
        public virtual bool ServerMode
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ServerMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ServerMode;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ServerMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ServerMode = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(16)]
        public virtual int ServerPort
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ServerPort", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ServerPort;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ServerPort", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ServerPort = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(4)]
        public virtual string ServerPassword
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ServerPassword", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ServerPassword;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ServerPassword", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ServerPassword = value;
            }
        }

        public virtual bool SetAudioFormat(int fmtTag, int nChannels, int nSamplesPerSec, int nAvgBytesPerSec, int nBlockAlign, int nBitsPerSample)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetAudioFormat", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetAudioFormat(fmtTag, nChannels, nSamplesPerSec, nAvgBytesPerSec, nBlockAlign, nBitsPerSample);
        }

        public virtual int SetCrop(int x, int y, int w, int h)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetCrop", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetCrop(x, y, w, h);
        }

        public virtual int SetTextOverlay(int index, string caption, int x, int y, string fontName, int fontSize, int fColor, int bColor)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetTextOverlay", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetTextOverlay(index, caption, x, y, fontName, fontSize, fColor, bColor);
        }

        public virtual bool SetVideoFormat(int width, int height)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetVideoFormat", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetVideoFormat(width, height);
        }

        public virtual int ShowAudioCodecDlg()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ShowAudioCodecDlg", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ShowAudioCodecDlg();
        }

        public virtual int ShowAudioFormatDlg()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ShowAudioFormatDlg", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ShowAudioFormatDlg();
        }

        public virtual int ShowAudioSourceDlg()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ShowAudioSourceDlg", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ShowAudioSourceDlg();
        }

        public virtual int ShowVideoCodecDlg()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ShowVideoCodecDlg", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ShowVideoCodecDlg();
        }

        public virtual int ShowVideoFormatDlg()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ShowVideoFormatDlg", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ShowVideoFormatDlg();
        }

        public virtual int ShowVideoSourceDlg()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ShowVideoSourceDlg", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ShowVideoSourceDlg();
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(3)]
        public virtual int VideoCodecQuality
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("VideoCodecQuality", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.VideoCodecQuality;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("VideoCodecQuality", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.VideoCodecQuality = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(18)]
        public virtual int AudioCodecToUse
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AudioCodecToUse", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AudioCodecToUse;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AudioCodecToUse", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AudioCodecToUse = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(14)]
        public virtual int AudioDeviceToUse
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AudioDeviceToUse", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AudioDeviceToUse;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AudioDeviceToUse", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AudioDeviceToUse = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(17)]
        public virtual int VideoCodecToUse
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("VideoCodecToUse", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.VideoCodecToUse;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("VideoCodecToUse", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.VideoCodecToUse = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(13)]
        public virtual int VideoDeviceToUse
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("VideoDeviceToUse", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.VideoDeviceToUse;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("VideoDeviceToUse", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.VideoDeviceToUse = value;
            }
        }

        public virtual bool StartCapture()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("StartCapture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.StartCapture();
        }

        public virtual bool StopCapture()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("StopCapture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.StopCapture();
        }

        public virtual bool UploadFrame(string server, string username, string password, string path, string filename, int port, int quality)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("UploadFrame", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.UploadFrame(server, username, password, path, filename, port, quality);
        }
    }
}
