// Stand-in for the camera capture control. It has one camera, whose frames are a plain generated
// picture (grey gradient, cross hair, frame time) at the preview size. Connect, Preview, GrabFrame
// and SaveFrame (FrameFile as JPEG) do their part; the control takes the preview size. The other
// properties the designer sets are kept and otherwise unused.
// UnlockPICCapturePro.PS_Unlock unlocks nothing.
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Windows.Forms;

namespace PegasusImaging.WinForms.CapturePro3
{
    /// <summary>
    /// While Preview is on, a WinForms timer invalidates the control at an interval taken from
    /// FrameRate when Preview is set (25 gives 40 ms; 0 counts as 1, giving 1000 ms), and each
    /// paint draws a newly generated frame, disposed right after. Preview stays false until Connect
    /// has chosen device 0. GrabFrame keeps one frame and disposes the previous one. SaveFrame
    /// writes that kept frame and grabs only when none is kept, so repeated saves write the same
    /// picture until GrabFrame runs again. Disconnect stops preview but keeps the grabbed frame.
    /// </summary>
    public enum AUDIOBITSTYPE { AUDIOBITSTYPE8, AUDIOBITSTYPE16 }
    public enum AUDIOCHANNELSTYPE { AUDIOCHANNELSMONO, AUDIOCHANNELSSTEREO }
    public enum AUTOSTRETCHTYPE { STRETCHNEVER, STRETCHALWAYS }
    public enum EVALMODETYPE { EVALNORMAL }
    public enum FTPMODETYPE { FTPDONTUSE }
    public enum HALIGNTYPE { HALIGNLEFT, HALIGNCENTER, HALIGNRIGHT }
    public enum VALIGNTYPE { VALIGNTOP, VALIGNCENTER, VALIGNBOTTOM }
    public enum SUBSAMPLETYPE { SUBFILE1, SUBFILE2 }

    public static class UnlockPICCapturePro
    {
        public static void PS_Unlock(int a, int b, int c, int d) { }
    }

    public class PICCapturePro : Control
    {
        const string DeviceName = "Generated test camera";
        const int VideoWidth = 640, VideoHeight = 480;

        int deviceIndex = -1;
        bool preview;
        Bitmap frame;
        readonly Timer frameTimer = new Timer();

        public PICCapturePro()
        {
            frameTimer.Tick += delegate { Invalidate(); };
        }

        public int NumDevices { get { return 1; } }
        public int DeviceIndex { get { return deviceIndex; } }
        public bool IsConnected { get { return deviceIndex >= 0; } }
        public int PreviewWidth { get { return Width; } set { Width = value; } }
        public int PreviewHeight { get { return Height; } set { Height = value; } }
        public string FrameFile { get; set; }

        public void Connect(int device)
        {
            if (device < 0 || device >= NumDevices)
                throw new ArgumentOutOfRangeException("device");
            deviceIndex = device;
            PreviewWidth = VideoWidth;
            PreviewHeight = VideoHeight;
        }

        public void Disconnect()
        {
            Preview = false;
            deviceIndex = -1;
        }

        public string ObtainVideoDeviceName(int device)
        {
            return device == 0 ? DeviceName : "";
        }

        public bool Preview
        {
            get { return preview; }
            set
            {
                preview = value && IsConnected;
                frameTimer.Interval = 1000 / Math.Max(1, FrameRate);
                frameTimer.Enabled = preview;
                Invalidate();
            }
        }

        public void GrabFrame()
        {
            if (!IsConnected) return;
            if (frame != null) frame.Dispose();
            frame = MakeFrame(Math.Max(1, PreviewWidth), Math.Max(1, PreviewHeight));
        }

        public void SaveFrame()
        {
            if (frame == null) GrabFrame();
            if (frame != null) frame.Save(FrameFile, ImageFormat.Jpeg);
        }

        static Bitmap MakeFrame(int w, int h)
        {
            var bmp = new Bitmap(w, h);
            using (var g = Graphics.FromImage(bmp))
            using (var brush = new LinearGradientBrush(new Rectangle(0, 0, w, h), Color.DimGray, Color.Gainsboro, 45f))
            {
                g.FillRectangle(brush, 0, 0, w, h);
                g.DrawLine(Pens.Black, w / 2, 0, w / 2, h);
                g.DrawLine(Pens.Black, 0, h / 2, w, h / 2);
                g.DrawString(DateTime.Now.ToString("HH:mm:ss.f"), SystemFonts.DefaultFont, Brushes.Black, 4, 4);
            }
            return bmp;
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (!preview) return;
            using (var bmp = MakeFrame(Math.Max(1, PreviewWidth), Math.Max(1, PreviewHeight)))
                e.Graphics.DrawImage(bmp, 0, 0);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                frameTimer.Dispose();
                if (frame != null) frame.Dispose();
            }
            base.Dispose(disposing);
        }

        // Set by the designer; kept, not used by the generated camera.
        public AUDIOBITSTYPE AudioBits { get; set; }
        public AUDIOCHANNELSTYPE AudioChannels { get; set; }
        public int AudioSampleRate { get; set; }
        public bool AutoIncrement { get; set; }
        public bool AutoSave { get; set; }
        public AUTOSTRETCHTYPE AutoStretch { get; set; }
        public bool BorderVisible { get; set; }
        public int BorderWidth { get; set; }
        public string Caption { get; set; }
        public int CaptionHeight { get; set; }
        public int CaptionLeft { get; set; }
        public int CaptionTop { get; set; }
        public int CaptionWidth { get; set; }
        public bool CaptureAudio { get; set; }
        public bool ClipCaption { get; set; }
        public EVALMODETYPE EvalMode { get; set; }
        public int FrameRate { get; set; }
        public FTPMODETYPE FTPMode { get; set; }
        public string FTPPassword { get; set; }
        public bool FTPRename { get; set; }
        public string FTPUserName { get; set; }
        public HALIGNTYPE HAlign { get; set; }
        public int Interval { get; set; }
        public string LogFile { get; set; }
        public bool MonitorAudio { get; set; }
        public string PICPassword { get; set; }
        public string ProxyServer { get; set; }
        public int ResX { get; set; }
        public int ResY { get; set; }
        public int SaveJPGChromFactor { get; set; }
        public int SaveJPGLumFactor { get; set; }
        public bool SaveJPGProgressive { get; set; }
        public SUBSAMPLETYPE SaveJPGSubSampling { get; set; }
        public int ScaleHeight { get; set; }
        public int ScalePercent { get; set; }
        public int ScaleWidth { get; set; }
        public bool ShadowText { get; set; }
        public string SN { get; set; }
        public string StreamFile { get; set; }
        public int TimeLimit { get; set; }
        public VALIGNTYPE VAlign { get; set; }
        public int VideoInputIndex { get; set; }
        public int VideoColorFormatIndex { get; set; }
        public int VideoResolutionIndex { get; set; }
    }
}
