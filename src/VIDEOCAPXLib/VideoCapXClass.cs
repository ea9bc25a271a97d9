/*
 * Declares a managed COM wrapper class whose properties, methods and events are all extern, so the
 * .NET runtime supplies every body by forwarding each call to the native object created from the
 * class's GUID. Properties take dispatch IDs 1 to 24, ordinary methods 25 to 64, indexed name
 * lookups 65 to 68, and AboutBox the standard about-box ID. The marshaling attributes on each
 * member decide how strings, pictures and variants cross the boundary. Device and codec lookups
 * come in pairs: a count property and an indexed name accessor. The six events are reached through
 * the event interface the class implements, and the runtime connects handlers to the native
 * object's outgoing event source.
 */
namespace VIDEOCAPXLib {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System;
    
    
    /// <summary>
    /// Short value 0 is ClassInterfaceType.None, so no class interface is generated for this type
    /// and COM callers see only the interfaces it implements.
    /// </summary>
    [ClassInterfaceAttribute(((short)(0)))]
    [GuidAttribute("912FB007-DD9A-11D3-BD8D-DAAFCB8D9378")]
    [TypeLibTypeAttribute(38)]
    [ComSourceInterfacesAttribute("VIDEOCAPXLib._DVideoCapXEvents\0\0")]
    [ComImportAttribute()]
    public class VideoCapXClass : _DVideoCapX, VideoCapX, _DVideoCapXEvents_Event {
        
        /// <summary>
        /// The property and both of its accessors carry the same dispatch ID; over IDispatch, get
        /// and set are told apart by the property-get or property-put invoke flag, not by separate
        /// IDs.
        /// </summary>
        [DispIdAttribute(1)]
        public virtual extern bool CapTimeLimitEnabled {
            // InternalCall means the method has no managed body and the runtime provides the call;
            // PreserveSig keeps the declared return type as the result of the call instead of a
            // rewritten HRESULT signature.
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(1)]
            get;
            // The setter is declared with the same flags and ID as the getter, so a write reaches
            // the native object through the same dispatch member as a read.
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(1)]
            set;
        }

        [DispIdAttribute(2)]
        public virtual extern int CapTimeLimit {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(2)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(2)]
            set;
        }

        [DispIdAttribute(3)]
        public virtual extern int VideoCodecQuality {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(3)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(3)]
            set;
        }

        /// <summary>
        /// String properties such as this one are marshaled as BSTR in both directions: the getter
        /// builds a managed string from the returned BSTR, and the setter passes the assigned value
        /// as a BSTR.
        /// </summary>
        [DispIdAttribute(4)]
        public virtual extern string ServerPassword {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispIdAttribute(4)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [param: MarshalAs(UnmanagedType.BStr)]
            [DispIdAttribute(4)]
            set;
        }

        [DispIdAttribute(5)]
        public virtual extern int DebugMode {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(5)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(5)]
            set;
        }

        [DispIdAttribute(6)]
        public virtual extern bool FTPPassiveMode {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(6)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(6)]
            set;
        }

        /// <summary>
        /// The value is passed to the native object as a BSTR; the managed side does not check the
        /// path or test whether it can be written.
        /// </summary>
        [DispIdAttribute(7)]
        public virtual extern string CapFilename {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispIdAttribute(7)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [param: MarshalAs(UnmanagedType.BStr)]
            [DispIdAttribute(7)]
            set;
        }

        [DispIdAttribute(8)]
        public virtual extern bool CaptureAudio {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(8)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(8)]
            set;
        }

        [DispIdAttribute(9)]
        public virtual extern bool Connected {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(9)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(9)]
            set;
        }

        [DispIdAttribute(10)]
        public virtual extern bool Preview {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(10)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(10)]
            set;
        }

        [DispIdAttribute(11)]
        public virtual extern int CaptureRate {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(11)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(11)]
            set;
        }

        [DispIdAttribute(12)]
        public virtual extern bool PreviewScale {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(12)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(12)]
            set;
        }

        [DispIdAttribute(13)]
        public virtual extern int VideoDeviceToUse {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(13)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(13)]
            set;
        }

        [DispIdAttribute(14)]
        public virtual extern int AudioDeviceToUse {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(14)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(14)]
            set;
        }

        [DispIdAttribute(15)]
        public virtual extern bool ServerMode {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(15)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(15)]
            set;
        }

        [DispIdAttribute(16)]
        public virtual extern int ServerPort {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(16)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(16)]
            set;
        }

        [DispIdAttribute(17)]
        public virtual extern int VideoCodecToUse {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(17)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(17)]
            set;
        }

        [DispIdAttribute(18)]
        public virtual extern int AudioCodecToUse {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(18)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(18)]
            set;
        }

        /// <summary>
        /// Though named like a method, this is a property with dispatch ID 19; read it first to
        /// learn how many names get_GetVideoDeviceName can be asked for.
        /// </summary>
        [DispIdAttribute(19)]
        public virtual extern int GetVideoDeviceCount {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(19)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(19)]
            set;
        }

        /// <summary>
        /// Audio device count, paired with get_GetAudioDeviceName in the same way as the video
        /// device count and name.
        /// </summary>
        [DispIdAttribute(20)]
        public virtual extern int GetAudioDeviceCount {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(20)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(20)]
            set;
        }

        [DispIdAttribute(21)]
        public virtual extern bool IsCapturing {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(21)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(21)]
            set;
        }

        /// <summary>
        /// Marshaled as BSTR like the other string properties; the text comes from the native
        /// object.
        /// </summary>
        [DispIdAttribute(22)]
        public virtual extern string DirectXVersion {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispIdAttribute(22)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [param: MarshalAs(UnmanagedType.BStr)]
            [DispIdAttribute(22)]
            set;
        }

        /// <summary>
        /// Video codec count, read together with get_GetVideoCodecName; the audio codec count below
        /// pairs with get_GetAudioCodecName.
        /// </summary>
        [DispIdAttribute(23)]
        public virtual extern int GetVideoCodecCount {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(23)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(23)]
            set;
        }

        [DispIdAttribute(24)]
        public virtual extern int GetAudioCodecCount {
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(24)]
            get;
            [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispIdAttribute(24)]
            set;
        }

        /// <summary>
        /// SpecialName together with the get_ prefix marks this as the getter of an indexed
        /// property; C# cannot declare a named property with a parameter, so it appears as a
        /// method, and Index goes to the native object with no managed range check.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(65)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_GetVideoDeviceName(int Index);

        /// <summary>
        /// Events declared extern have runtime-supplied add and remove accessors; adding a handler
        /// connects it to the outgoing interface named in ComSourceInterfaces, and removing it
        /// disconnects it.
        /// </summary>
        public virtual extern event _DVideoCapXEvents_CaptureStartEventHandler CaptureStart;

        public virtual extern event _DVideoCapXEvents_CaptureEndEventHandler CaptureEnd;

        public virtual extern event _DVideoCapXEvents_ClickEventHandler Click;

        public virtual extern event _DVideoCapXEvents_DblClickEventHandler DblClick;

        public virtual extern event _DVideoCapXEvents_ConnectionRequestEventHandler ConnectionRequest;

        public virtual extern event _DVideoCapXEvents_PlayerEndEventHandler PlayerEnd;
        
        /// <summary>
        /// Methods from here on take dispatch IDs 25 to 64, and most report their outcome through
        /// the bool or int they return.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(25)]
        public virtual extern bool CopyFrame();
        
        /// <summary>
        /// The file name crosses as a BSTR; the result says whether the native call reported
        /// success.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(26)]
        public virtual extern bool SaveFrame([MarshalAsAttribute(UnmanagedType.BStr)] string filename);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(27)]
        public virtual extern bool StartCapture();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(28)]
        public virtual extern bool StopCapture();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(29)]
        public virtual extern bool SetVideoFormat(int width, int height);
        
        /// <summary>
        /// Every out parameter is written by the callee and nothing is sent in, so the caller needs
        /// no initial values; the int return is separate from the six values filled in.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(30)]
        public virtual extern int GetCapStatus(out int ImageWidth, out int ImageHeight, out int CurrentVideoFrame, out int CurrentVideoFramesDropped, out int CurrentTimeElapsedMS, out int fCapturingNow);
        
        /// <summary>
        /// The picture comes back as a COM interface pointer wrapped in a runtime callable wrapper,
        /// and the native reference is held until that wrapper is released or collected.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(31)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern stdole.StdPicture GrabFrame();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(32)]
        public virtual extern bool SaveFrameJPG([MarshalAsAttribute(UnmanagedType.BStr)] string filename, int quality);
        
        /// <summary>
        /// Seven arguments in a fixed order: five BSTR strings (server, user name, password, remote
        /// path, file name), then the port and the quality as ints.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(33)]
        public virtual extern bool UploadFrame([MarshalAsAttribute(UnmanagedType.BStr)] string server, [MarshalAsAttribute(UnmanagedType.BStr)] string username, [MarshalAsAttribute(UnmanagedType.BStr)] string password, [MarshalAsAttribute(UnmanagedType.BStr)] string path, [MarshalAsAttribute(UnmanagedType.BStr)] string filename, int port, int quality);
        
        /// <summary>
        /// Unlike the out parameters of GetCapStatus, these are ref: the caller's current values
        /// are sent in, and whatever the callee writes is copied back into the same variables.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(34)]
        public virtual extern bool GetAudioFormat(ref int FmtTag, ref int nChannels, ref int nSamplesPerSec, ref int nAvgBytesPerSec, ref int nBlockAlign, ref int wBitsPerSample);
        
        /// <summary>
        /// The parameter names match WAVEFORMATEX fields, where nBlockAlign is channels times bytes
        /// per sample and nAvgBytesPerSec is nSamplesPerSec times nBlockAlign; for example stereo
        /// 16-bit at 44100 Hz gives a block align of 2 × 2 = 4 and 44100 × 4 = 176400 bytes per
        /// second. The values pass through unchanged.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(35)]
        public virtual extern bool SetAudioFormat(int FmtTag, int nChannels, int nSamplesPerSec, int nAvgBytesPerSec, int nBlockAlign, int nBitsPerSample);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(36)]
        public virtual extern int DetectMotion();
        
        /// <summary>
        /// Indexed name getter with dispatch ID 66, marked the same way as get_GetVideoDeviceName
        /// and read together with GetAudioDeviceCount.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(66)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_GetAudioDeviceName(int Index);
        
        /// <summary>
        /// The size is an int count with megabytes in its name; the int result is the native return
        /// value, unconverted.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(37)]
        public virtual extern int AllocCapFile(int FileSizeMb);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(38)]
        public virtual extern int CopyCaptureFile([MarshalAsAttribute(UnmanagedType.BStr)] string New);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(39)]
        public virtual extern int RecompressAVI([MarshalAsAttribute(UnmanagedType.BStr)] string SrcFile, [MarshalAsAttribute(UnmanagedType.BStr)] string DestFile);
        
        /// <summary>
        /// Indexed name getter with dispatch ID 67; its parameter is named nIndex where the other
        /// three lookups use Index, which makes no difference to the call.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(67)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_GetVideoCodecName(int nIndex);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(68)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_GetAudioCodecName(int Index);
        
        /// <summary>
        /// UnmanagedType.Struct on an object return means the native VARIANT is converted to a
        /// managed object, so the runtime type of the result depends on what the variant holds.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(40)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetRGB();
        
        /// <summary>
        /// Eight arguments: an overlay index, the caption text, the X and Y position, the font name
        /// and size, and the foreground and background colors as plain ints; both strings cross as
        /// BSTRs.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(41)]
        public virtual extern int SetTextOverlay(int Index, [MarshalAs(UnmanagedType.BStr)] string Caption, int X, int Y, [MarshalAs(UnmanagedType.BStr)] string FontName, int FontSize, int FColor, int BColor);
        
        /// <summary>
        /// Returns the same StdPicture interface type as GrabFrame and ReceiveFrame.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(42)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern stdole.StdPicture Acquire();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(43)]
        public virtual extern int SelectSource();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(44)]
        public virtual extern int SetCrop(int X, int Y, int W, int H);
        
        /// <summary>
        /// Width and height are ref, so values are sent in and the written results are copied back;
        /// the int return comes from the native call, unconverted.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(45)]
        public virtual extern int GetVideoFormat(ref int width, ref int height);
        
        /// <summary>
        /// The Picture parameter has the same StdPicture type that GrabFrame, Acquire and
        /// ReceiveFrame return, so their result can be passed here directly along with a BSTR file
        /// name and an int quality.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(46)]
        public virtual extern int SavePictureJPG([MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture, [MarshalAs(UnmanagedType.BStr)] string filename, int quality);
        
        /// <summary>
        /// The server name crosses as a BSTR and the result comes back as a StdPicture interface,
        /// like GrabFrame.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(47)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern stdole.StdPicture ReceiveFrame([MarshalAs(UnmanagedType.BStr)] string ServerName);
        
        /// <summary>
        /// The six Show...Dlg methods take no arguments and return the native int result unchanged.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(48)]
        public virtual extern int ShowVideoSourceDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(49)]
        public virtual extern int ShowVideoFormatDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(50)]
        public virtual extern int ShowVideoCodecDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(51)]
        public virtual extern int ShowAudioCodecDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(52)]
        public virtual extern int ShowAudioSourceDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(53)]
        public virtual extern int ShowAudioFormatDlg();
        
        /// <summary>
        /// The Player methods from here to PlayerGetLenMS share one pattern: int arguments or a
        /// BSTR file name in, and an int result from the native object.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(54)]
        public virtual extern int PlayerOpen([MarshalAsAttribute(UnmanagedType.BStr)] string filename);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(55)]
        public virtual extern int PlayerClose();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(56)]
        public virtual extern int PlayerStart();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(57)]
        public virtual extern int PlayerStop();
        
        /// <summary>
        /// Same ref pattern as GetVideoFormat: the caller's width and height go in and the written
        /// values come back.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(58)]
        public virtual extern int PlayerGetVideoSize(ref int width, ref int height);
        
        /// <summary>
        /// Mute and, further down, Full are plain ints rather than bool, so the caller passes the
        /// integer the native method expects.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(59)]
        public virtual extern int PlayerSetMute(int Mute);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(60)]
        public virtual extern int PlayerGetPos();
        
        /// <summary>
        /// The position goes in as an int, in the same unit the native object uses for PlayerGetPos
        /// and PlayerGetLenMS.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(61)]
        public virtual extern int PlayerSetPos(int PosMS);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(62)]
        public virtual extern int PlayerSetFullScreen(int Full);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(63)]
        public virtual extern int PlayerGetLenMS();
        
        /// <summary>
        /// The result comes back as a plain int, the native return value, unconverted.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(64)]
        public virtual extern int GetFrameAsHBITMAP();
        
        /// <summary>
        /// Dispatch ID -552 is the standard OLE DISPID_ABOUTBOX, the ID containers use to call a
        /// control's about box; the method returns nothing.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(-552)]
        public virtual extern void AboutBox();
    }
}
