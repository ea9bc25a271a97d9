/*
 * Declares the managed view of a video-capture ActiveX control so .NET code can drive it through
 * COM late binding. Every call on _DVideoCapX is routed through IDispatch by its DispId, so the
 * numbers, not the member names or their order, decide which control member runs. VideoCapX joins
 * the dispatch interface with the event interface and names a coclass. Callers can therefore write
 * new VideoCapX(), then both call members and subscribe to events on one reference. The control
 * raises events through the _DVideoCapXEvents dispinterface, whose methods line up one for one
 * with the events and delegate types declared at the end.
 */
namespace VIDEOCAPXLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// This is a dispatch-only interface, since InterfaceType 2 is
    /// ComInterfaceType.InterfaceIsIDispatch. The runtime looks each member up by its DispId and
    /// calls IDispatch::Invoke, so changing a DispId here points the call at a different control
    /// member even if the name stays the same. VideoCapX reuses this GUID, so a query for either
    /// interface asks the control for the same one.
    /// </summary>
    [ComImport, InterfaceType(2), TypeLibType(0x1010), Guid("912FB005-DD9A-11D3-BD8D-DAAFCB8D9378")]
    public interface _DVideoCapX
    {
        /// <summary>
        /// Each property pairs a get and a set accessor under one DispId. The runtime turns reads
        /// into property-get invokes and writes into property-put invokes on that id.
        /// </summary>
        [DispId(1)]
        bool CapTimeLimitEnabled { [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(2)]
        int CapTimeLimit { [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(3)]
        int VideoCodecQuality { [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// String properties are marshalled as BSTR in both directions, so the runtime allocates
        /// and frees a native copy on each get or set.
        /// </summary>
        [DispId(4)]
        string ServerPassword { [return: MarshalAs(UnmanagedType.BStr)] [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(5)]
        int DebugMode { [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(6)]
        bool FTPPassiveMode { [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(7)]
        string CapFilename { [return: MarshalAs(UnmanagedType.BStr)] [DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(8)]
        bool CaptureAudio { [DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(9)]
        bool Connected { [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(10)]
        bool Preview { [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(11)]
        int CaptureRate { [DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(12)]
        bool PreviewScale { [DispId(12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(13)]
        int VideoDeviceToUse { [DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(14)]
        int AudioDeviceToUse { [DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(15)]
        bool ServerMode { [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(16)]
        int ServerPort { [DispId(16), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(16), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(17)]
        int VideoCodecToUse { [DispId(17), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(17), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(18)]
        int AudioCodecToUse { [DispId(18), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(18), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(19)]
        int GetVideoDeviceCount { [DispId(19), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(19), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(20)]
        int GetAudioDeviceCount { [DispId(20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(21)]
        bool IsCapturing { [DispId(21), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(21), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(22)]
        string DirectXVersion { [return: MarshalAs(UnmanagedType.BStr)] [DispId(22), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [param: MarshalAs(UnmanagedType.BStr)] [DispId(22), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(23)]
        int GetVideoCodecCount { [DispId(23), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(23), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        [DispId(24)]
        int GetAudioCodecCount { [DispId(24), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(24), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// This is an indexed property getter exposed as a plain method, because C# cannot declare
        /// a named property that takes arguments. Callers invoke get_GetVideoDeviceName(i)
        /// directly. SpecialName marks it as an accessor, and the index travels as the invoke
        /// argument.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x41), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        string get_GetVideoDeviceName(int Index);
        [DispId(0x19), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CopyFrame();
        [DispId(0x1a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool SaveFrame([MarshalAs(UnmanagedType.BStr)] string filename);
        [DispId(0x1b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool StartCapture();
        [DispId(0x1c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool StopCapture();
        [DispId(0x1d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool SetVideoFormat(int width, int height);
        /// <summary>
        /// The control fills six out parameters in one call, so width, height, frame count, dropped
        /// frames, elapsed milliseconds and the capturing flag are read as one snapshot.
        /// fCapturingNow is an int, so C# code must compare it rather than use it as a bool. The
        /// int return value is separate from these outputs.
        /// </summary>
        [DispId(0x1e), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int GetCapStatus(out int ImageWidth, out int ImageHeight, out int CurrentVideoFrame, out int CurrentVideoFramesDropped, out int CurrentTimeElapsedMS, out int fCapturingNow);
        /// <summary>
        /// This returns an OLE standard picture object. The caller receives a runtime callable
        /// wrapper and can release it with Marshal.ReleaseComObject rather than waiting for garbage
        /// collection.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x1f), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        stdole.StdPicture GrabFrame();
        [DispId(0x20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool SaveFrameJPG([MarshalAs(UnmanagedType.BStr)] string filename, int quality);
        [DispId(0x21), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool UploadFrame([MarshalAs(UnmanagedType.BStr)] string server, [MarshalAs(UnmanagedType.BStr)] string username, [MarshalAs(UnmanagedType.BStr)] string password, [MarshalAs(UnmanagedType.BStr)] string path, [MarshalAs(UnmanagedType.BStr)] string filename, int port, int quality);
        /// <summary>
        /// These parameters are by reference, so C# callers must initialise each variable before
        /// the call, and the control can overwrite them. SetAudioFormat takes the same six fields
        /// by value.
        /// </summary>
        [DispId(0x22), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool GetAudioFormat(ref int FmtTag, ref int nChannels, ref int nSamplesPerSec, ref int nAvgBytesPerSec, ref int nBlockAlign, ref int wBitsPerSample);
        [DispId(0x23), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool SetAudioFormat(int FmtTag, int nChannels, int nSamplesPerSec, int nAvgBytesPerSec, int nBlockAlign, int nBitsPerSample);
        [DispId(0x24), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int DetectMotion();
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x42), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        string get_GetAudioDeviceName(int Index);
        [DispId(0x25), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int AllocCapFile(int FileSizeMb);
        [DispId(0x26), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int CopyCaptureFile([MarshalAs(UnmanagedType.BStr)] string New);
        [DispId(0x27), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int RecompressAVI([MarshalAs(UnmanagedType.BStr)] string SrcFile, [MarshalAs(UnmanagedType.BStr)] string DestFile);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x43), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        string get_GetVideoCodecName(int nIndex);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x44), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        string get_GetAudioCodecName(int Index);
        /// <summary>
        /// MarshalAs Struct means the result comes back as a VARIANT. It is unpacked into whatever
        /// managed type matches its content, so callers must cast or inspect the returned object.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(40), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        object GetRGB();
        /// <summary>
        /// FColor and BColor are plain ints, so the caller packs the colour value in the form the
        /// control expects. No conversion from a managed colour type happens in this declaration.
        /// </summary>
        [DispId(0x29), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int SetTextOverlay(int Index, [MarshalAs(UnmanagedType.BStr)] string Caption, int X, int Y, [MarshalAs(UnmanagedType.BStr)] string FontName, int FontSize, int FColor, int BColor);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x2a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        stdole.StdPicture Acquire();
        [DispId(0x2b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int SelectSource();
        [DispId(0x2c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int SetCrop(int X, int Y, int W, int H);
        /// <summary>
        /// SetVideoFormat takes width and height by value, but this method takes them by ref so the
        /// control can write a size back into the caller's variables.
        /// </summary>
        [DispId(0x2d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int GetVideoFormat(ref int width, ref int height);
        [DispId(0x2e), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int SavePictureJPG([MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture, [MarshalAs(UnmanagedType.BStr)] string filename, int quality);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x2f), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        stdole.StdPicture ReceiveFrame([MarshalAs(UnmanagedType.BStr)] string ServerName);
        [DispId(0x30), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int ShowVideoSourceDlg();
        [DispId(0x31), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int ShowVideoFormatDlg();
        [DispId(0x32), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int ShowVideoCodecDlg();
        [DispId(0x33), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int ShowAudioCodecDlg();
        [DispId(0x34), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int ShowAudioSourceDlg();
        [DispId(0x35), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int ShowAudioFormatDlg();
        [DispId(0x36), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int PlayerOpen([MarshalAs(UnmanagedType.BStr)] string filename);
        [DispId(0x37), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int PlayerClose();
        [DispId(0x38), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int PlayerStart();
        [DispId(0x39), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int PlayerStop();
        /// <summary>
        /// This uses the same ref pattern as GetVideoFormat: initialise width and height before
        /// calling, since the control may overwrite them.
        /// </summary>
        [DispId(0x3a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int PlayerGetVideoSize(ref int width, ref int height);
        [DispId(0x3b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int PlayerSetMute(int Mute);
        [DispId(60), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int PlayerGetPos();
        [DispId(0x3d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int PlayerSetPos(int PosMS);
        [DispId(0x3e), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int PlayerSetFullScreen(int Full);
        [DispId(0x3f), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int PlayerGetLenMS();
        [DispId(0x40), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int GetFrameAsHBITMAP();
        /// <summary>
        /// DispId -552 is the standard ActiveX id for the About box. This call therefore reaches
        /// the control's stock about dialog, whatever its position in this list.
        /// </summary>
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();
    }

    /// <summary>
    /// The control calls back on this outgoing dispinterface. A sink implementing it receives each
    /// notification through IDispatch::Invoke with the DispId shown, so the ids must match the
    /// control's; the method order does not matter.
    /// </summary>
    [ComImport, TypeLibType(0x1000), Guid("912FB006-DD9A-11D3-BD8D-DAAFCB8D9378"), InterfaceType(2)]
    public interface _DVideoCapXEvents
    {
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CaptureStart();
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CaptureEnd();
        /// <summary>
        /// Ids -600 and -601 are the standard ActiveX click and double-click dispatch ids. These
        /// events follow that stock numbering rather than the control's own sequence starting at 1.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-600)]
        void Click();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-601)]
        void DblClick();
        /// <summary>
        /// Cancel is passed by reference, so a handler can write a value that the control reads
        /// back after the callback returns. FromAddress arrives as a BSTR converted to a managed
        /// string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        void ConnectionRequest([MarshalAs(UnmanagedType.BStr)] string FromAddress, ref int Cancel);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        void PlayerEnd();
    }

    /// <summary>
    /// This interface carries the same GUID as _DVideoCapX and adds the event interface, so one
    /// reference both calls the control and exposes its events. The CoClass attribute lets C# code
    /// write new VideoCapX(), which creates the named class.
    /// </summary>
    [ComImport, Guid("912FB005-DD9A-11D3-BD8D-DAAFCB8D9378"), CoClass(typeof(VideoCapXClass))]
    public interface VideoCapX : _DVideoCapX, _DVideoCapXEvents_Event
    {
    }

    /// <summary>
    /// This is a managed-only event surface that COM does not see. Each event mirrors a sink method
    /// of _DVideoCapXEvents with the same name and parameters, and each uses the delegate declared
    /// for it below.
    /// </summary>
    [ComVisible(false), TypeLibType(0x10)]
    public interface _DVideoCapXEvents_Event
    {
        event _DVideoCapXEvents_CaptureStartEventHandler CaptureStart;
        event _DVideoCapXEvents_CaptureEndEventHandler CaptureEnd;
        event _DVideoCapXEvents_ClickEventHandler Click;
        event _DVideoCapXEvents_DblClickEventHandler DblClick;
        event _DVideoCapXEvents_ConnectionRequestEventHandler ConnectionRequest;
        event _DVideoCapXEvents_PlayerEndEventHandler PlayerEnd;
    }

    /// <summary>
    /// Parameterless delegates match sink methods that carry no data, so the event firing is the
    /// whole notification.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DVideoCapXEvents_CaptureEndEventHandler();

    [ComVisible(false)]
    public delegate void _DVideoCapXEvents_CaptureStartEventHandler();

    [ComVisible(false)]
    public delegate void _DVideoCapXEvents_ClickEventHandler();

    /// <summary>
    /// This is the only delegate with a by-ref parameter. With several subscribers, each handler
    /// receives the same Cancel variable in turn, so the last handler to run leaves the value the
    /// control sees.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DVideoCapXEvents_ConnectionRequestEventHandler([MarshalAs(UnmanagedType.BStr)] string FromAddress, ref int Cancel);

    [ComVisible(false)]
    public delegate void _DVideoCapXEvents_DblClickEventHandler();

    [ComVisible(false)]
    public delegate void _DVideoCapXEvents_PlayerEndEventHandler();
}
