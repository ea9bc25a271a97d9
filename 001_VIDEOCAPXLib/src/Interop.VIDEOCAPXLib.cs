namespace VIDEOCAPXLib {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System;
    
    
    [ClassInterfaceAttribute(((short)(0)))]
    [GuidAttribute("912FB007-DD9A-11D3-BD8D-DAAFCB8D9378")]
    [TypeLibTypeAttribute(((short)(38)))]
    [ComSourceInterfacesAttribute("VIDEOCAPXLib._DVideoCapXEvents\0\0")]
    [ComImportAttribute()]
    public class VideoCapXClass : _DVideoCapX, VideoCapX, _DVideoCapXEvents_Event {
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(25)))]
        public virtual extern bool CopyFrame();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(26)))]
        public virtual extern bool SaveFrame([MarshalAsAttribute(UnmanagedType.BStr)] string filename);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(27)))]
        public virtual extern bool StartCapture();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(28)))]
        public virtual extern bool StopCapture();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(29)))]
        public virtual extern bool SetVideoFormat(int width, int height);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(30)))]
        public virtual extern int GetCapStatus(out int ImageWidth, out int ImageHeight, out int CurrentVideoFrame, out int CurrentVideoFramesDropped, out int CurrentTimeElapsedMS, out int fCapturingNow);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(31)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern stdole.StdPicture GrabFrame();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(32)))]
        public virtual extern bool SaveFrameJPG([MarshalAsAttribute(UnmanagedType.BStr)] string filename, int quality);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(33)))]
        public virtual extern bool UploadFrame([MarshalAsAttribute(UnmanagedType.BStr)] string server, [MarshalAsAttribute(UnmanagedType.BStr)] string username, [MarshalAsAttribute(UnmanagedType.BStr)] string password, [MarshalAsAttribute(UnmanagedType.BStr)] string path, [MarshalAsAttribute(UnmanagedType.BStr)] string filename, int port, int quality);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(34)))]
        public virtual extern bool GetAudioFormat(ref int FmtTag, ref int nChannels, ref int nSamplesPerSec, ref int nAvgBytesPerSec, ref int nBlockAlign, ref int wBitsPerSample);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(35)))]
        public virtual extern bool SetAudioFormat(int FmtTag, int nChannels, int nSamplesPerSec, int nAvgBytesPerSec, int nBlockAlign, int nBitsPerSample);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(36)))]
        public virtual extern int DetectMotion();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(((int)(66)))]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_GetAudioDeviceName(int Index);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(37)))]
        public virtual extern int AllocCapFile(int FileSizeMb);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(38)))]
        public virtual extern int CopyCaptureFile([MarshalAsAttribute(UnmanagedType.BStr)] string New);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(39)))]
        public virtual extern int RecompressAVI([MarshalAsAttribute(UnmanagedType.BStr)] string SrcFile, [MarshalAsAttribute(UnmanagedType.BStr)] string DestFile);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(((int)(67)))]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_GetVideoCodecName(int nIndex);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(((int)(68)))]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_GetAudioCodecName(int Index);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(40)))]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetRGB();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(41)))]
        public virtual extern int SetTextOverlay(int Index, [MarshalAs(UnmanagedType.BStr)] string Caption, int X, int Y, [MarshalAs(UnmanagedType.BStr)] string FontName, int FontSize, int FColor, int BColor);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(42)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern stdole.StdPicture Acquire();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(43)))]
        public virtual extern int SelectSource();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(44)))]
        public virtual extern int SetCrop(int X, int Y, int W, int H);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(45)))]
        public virtual extern int GetVideoFormat(ref int width, ref int height);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(46)))]
        public virtual extern int SavePictureJPG([MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture, [MarshalAs(UnmanagedType.BStr)] string filename, int quality);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(47)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern stdole.StdPicture ReceiveFrame([MarshalAs(UnmanagedType.BStr)] string ServerName);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(48)))]
        public virtual extern int ShowVideoSourceDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(49)))]
        public virtual extern int ShowVideoFormatDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(50)))]
        public virtual extern int ShowVideoCodecDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(51)))]
        public virtual extern int ShowAudioCodecDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(52)))]
        public virtual extern int ShowAudioSourceDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(53)))]
        public virtual extern int ShowAudioFormatDlg();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(54)))]
        public virtual extern int PlayerOpen([MarshalAsAttribute(UnmanagedType.BStr)] string filename);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(55)))]
        public virtual extern int PlayerClose();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(56)))]
        public virtual extern int PlayerStart();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(57)))]
        public virtual extern int PlayerStop();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(58)))]
        public virtual extern int PlayerGetVideoSize(ref int width, ref int height);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(59)))]
        public virtual extern int PlayerSetMute(int Mute);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(60)))]
        public virtual extern int PlayerGetPos();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(61)))]
        public virtual extern int PlayerSetPos(int PosMS);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(62)))]
        public virtual extern int PlayerSetFullScreen(int Full);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(63)))]
        public virtual extern int PlayerGetLenMS();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(64)))]
        public virtual extern int GetFrameAsHBITMAP();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(((int)(-552)))]
        public virtual extern void AboutBox();
    }
}
