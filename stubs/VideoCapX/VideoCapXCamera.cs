// Stand-in for the VideoCapX capture control and its camera (see README). It answers _DVideoCapX by member name, as a
// dispinterface does, for the members the program calls. Its cameras are the sub-folders of the folder that the
// environment variable VIDEOCAPX_CAMERAS names; a camera's frames are its images in name order, looped.
namespace AxVIDEOCAPXLib
{
    using System;
    using System.Collections.Generic;
    using System.Drawing;
    using System.Drawing.Imaging;
    using System.IO;
    using System.Linq;
    using System.Runtime.InteropServices;
    using System.Runtime.Remoting.Messaging;
    using System.Runtime.Remoting.Proxies;
    using System.Windows.Forms;
    using VIDEOCAPXLib;

    [Guid("912fb007-dd9a-11d3-bd8d-daafcb8d9378")]
    public class VideoCapXCamera : RealProxy
    {
        private static readonly string[] ImageTypes = { ".bmp", ".gif", ".jpeg", ".jpg", ".png" };
        private readonly Control host;
        private readonly SortedDictionary<int, object[]> overlays = new SortedDictionary<int, object[]>();
        private string camera;
        private string[] frames;
        private int frame;
        private Bitmap current;
        private int deviceToUse;
        private bool preview;
        private Size size = new Size(320, 240);

        public VideoCapXCamera(Control host) : base(typeof(_DVideoCapX))
        {
            this.host = host;
        }

        private static string[] Cameras()
        {
            string root = Environment.GetEnvironmentVariable("VIDEOCAPX_CAMERAS");
            if (string.IsNullOrEmpty(root) || !Directory.Exists(root))
                return new string[0];
            return Directory.GetDirectories(root).OrderBy(d => d, StringComparer.Ordinal).ToArray();
        }

        public override IMessage Invoke(IMessage message)
        {
            IMethodCallMessage call = (IMethodCallMessage) message;
            object[] a = call.Args;
            object result = null;
            try
            {
                switch (call.MethodName)
                {
                    case "get_GetVideoDeviceCount": result = Cameras().Length; break;
                    case "get_GetVideoDeviceName": result = Path.GetFileName(Cameras()[(int) a[0]]); break;
                    case "get_VideoDeviceToUse": result = deviceToUse; break;
                    case "set_VideoDeviceToUse": deviceToUse = (int) a[0]; break;
                    case "get_Connected": result = frames != null; break;
                    case "set_Connected": Connect((bool) a[0]); break;
                    case "get_Preview": result = preview; break;
                    case "set_Preview": preview = (bool) a[0]; ShowFrame(); break;
                    case "SetVideoFormat": size = new Size((int) a[0], (int) a[1]); result = true; break;
                    case "SetTextOverlay": overlays[(int) a[0]] = a; result = 0; break;
                    case "DetectMotion": result = DetectMotion(); break;
                    case "SaveFrameJPG": result = SaveFrameJpg((string) a[0], (int) a[1]); break;
                    case "ShowVideoSourceDlg": ShowSourceDialog(); result = 0; break;
                    default: throw new NotImplementedException(call.MethodName + " is not answered by the camera stand-in.");
                }
            }
            catch (Exception e)
            {
                return new ReturnMessage(e, call);
            }
            return new ReturnMessage(result, null, 0, call.LogicalCallContext, call);
        }

        private static Bitmap Load(string file)
        {
            using (MemoryStream stream = new MemoryStream(File.ReadAllBytes(file)))
            using (Image image = Image.FromStream(stream))
                return new Bitmap(image);
        }

        private void Connect(bool on)
        {
            frames = null;
            camera = null;
            string[] cameras = Cameras();
            if (on && deviceToUse >= 0 && deviceToUse < cameras.Length)
            {
                string[] images = Directory.GetFiles(cameras[deviceToUse])
                    .Where(f => ImageTypes.Contains(Path.GetExtension(f).ToLowerInvariant()))
                    .OrderBy(f => f, StringComparer.Ordinal).ToArray();
                if (images.Length > 0)
                {
                    camera = cameras[deviceToUse];
                    frames = images;
                    frame = 0;
                    current = Load(frames[0]);
                }
            }
            ShowFrame();
        }

        private void ShowFrame()
        {
            host.BackgroundImageLayout = ImageLayout.Stretch;
            host.BackgroundImage = preview && frames != null ? current : null;
        }

        private Bitmap Scaled(Bitmap image)
        {
            Bitmap scaled = new Bitmap(size.Width, size.Height, PixelFormat.Format32bppArgb);
            using (Graphics g = Graphics.FromImage(scaled))
                g.DrawImage(image, 0, 0, size.Width, size.Height);
            return scaled;
        }

        private static int[] Pixels(Bitmap image)
        {
            BitmapData data = image.LockBits(new Rectangle(Point.Empty, image.Size), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb);
            int[] pixels = new int[image.Width * image.Height];
            Marshal.Copy(data.Scan0, pixels, 0, pixels.Length);
            image.UnlockBits(data);
            return pixels;
        }

        // Moves to the next frame and answers the share, 0 to 100, of the pixels that changed clearly since the one before.
        private int DetectMotion()
        {
            if (frames == null)
                return 0;
            Bitmap previous = current;
            frame = (frame + 1) % frames.Length;
            current = Load(frames[frame]);
            ShowFrame();
            int[] before, after;
            using (Bitmap a = Scaled(previous))
                before = Pixels(a);
            using (Bitmap b = Scaled(current))
                after = Pixels(b);
            previous.Dispose();
            int changed = 0;
            for (int i = 0; i < before.Length; i++)
            {
                int difference = 0;
                for (int shift = 0; shift < 24; shift += 8)
                    difference += Math.Abs(((before[i] >> shift) & 0xFF) - ((after[i] >> shift) & 0xFF));
                if (difference > 96)
                    changed++;
            }
            return (int) Math.Round(100.0 * changed / before.Length);
        }

        private bool SaveFrameJpg(string filename, int quality)
        {
            if (frames == null)
                return false;
            try
            {
                using (Bitmap shot = Scaled(current))
                {
                    using (Graphics g = Graphics.FromImage(shot))
                        foreach (object[] o in overlays.Values)
                            DrawCaption(g, (string) o[1] == "TIME" ? DateTime.Now.ToString("dd/MM/yyyy HH:mm:ss") : (string) o[1],
                                (int) o[2], (int) o[3], (string) o[4], (int) o[5], (int) o[6], (int) o[7]);
                    ImageCodecInfo jpeg = ImageCodecInfo.GetImageEncoders().First(c => c.FormatID == ImageFormat.Jpeg.Guid);
                    EncoderParameters parameters = new EncoderParameters(1);
                    parameters.Param[0] = new EncoderParameter(System.Drawing.Imaging.Encoder.Quality, (long) quality);
                    using (FileStream stream = File.Create(filename))
                        shot.Save(stream, jpeg, parameters);
                }
                return true;
            }
            catch (Exception)
            {
                return false;
            }
        }

        // Colours are COLORREFs, as Visual Basic's RGB() makes them; a back colour of -1 leaves the frame showing through.
        private static void DrawCaption(Graphics g, string text, int x, int y, string fontName, int fontSize, int foreColor, int backColor)
        {
            using (Font font = new Font(fontName, fontSize, GraphicsUnit.Pixel))
            using (Brush fore = new SolidBrush(ColorTranslator.FromWin32(foreColor)))
            {
                if (backColor != -1)
                    using (Brush back = new SolidBrush(ColorTranslator.FromWin32(backColor)))
                        g.FillRectangle(back, new RectangleF(new PointF(x, y), g.MeasureString(text, font)));
                g.DrawString(text, font, fore, x, y);
            }
        }

        private void ShowSourceDialog()
        {
            using (Form dialog = new Form())
            using (Label label = new Label())
            using (Button ok = new Button())
            {
                label.Text = camera == null ? "No camera is connected."
                    : "Camera: " + Path.GetFileName(camera) + Environment.NewLine + "Folder: " + camera;
                label.SetBounds(12, 12, 360, 48);
                ok.Text = "OK";
                ok.DialogResult = DialogResult.OK;
                ok.SetBounds(297, 68, 75, 24);
                dialog.Text = "Video Source";
                dialog.FormBorderStyle = FormBorderStyle.FixedDialog;
                dialog.StartPosition = FormStartPosition.CenterScreen;
                dialog.ClientSize = new Size(384, 104);
                dialog.Controls.Add(label);
                dialog.Controls.Add(ok);
                dialog.AcceptButton = ok;
                dialog.ShowDialog();
            }
        }
    }
}
