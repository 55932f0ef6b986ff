// Stand-in for the plotting component (a renderer), which is an ActiveX control that cannot be
// had or hosted here. It implements IiPlotX and the sub-objects the project's callers use, does
// the work on the data it is given, paints it, and raises its callbacks on the sink AxiPlotX
// hands it (Advise). Only what ObriRenControl, its tools and XSysRecipe call is here.
//
// Its default layout: four channels in distinct colours, one X axis, two Y axes (channel 2 on the
// second, the others on the first), a data view, a legend (hidden) and a toolbar (Resume, Pause). While
// resumed the X axis follows data added outside it and the Y axes widen to keep the data in
// view. Positions in data view percent run from 0 to 100. Data files are its own text format:
// a header line, then "channel<TAB>x<TAB>y" per point.
// libgdiplus writes no metafiles, so SaveImageToMetaFile writes its own; and it writes no
// progressive JPEG, so that flag is ignored.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Globalization;
using System.IO;
using System.Windows.Forms;

namespace iPlotLibrary
{
    public class iPlotX : Control, IiPlotX
    {
        internal readonly List<PlotChannel> channels = new List<PlotChannel>();
        internal readonly List<PlotAxis> xAxes = new List<PlotAxis>();
        internal readonly List<PlotAxis> yAxes = new List<PlotAxis>();
        internal readonly List<PlotAnnotation> annotations = new List<PlotAnnotation>();
        readonly PlotDataView dataView;
        readonly PlotLegend legend = new PlotLegend();
        readonly PlotToolBar toolBar;
        internal IiPlotXEvents sink;
        internal bool resumed = true;
        int updating;
        string focused = "";
        uint backGroundColor;

        public iPlotX()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true);
            dataView = new PlotDataView(this);
            toolBar = new PlotToolBar(this);
            legend.owner = this;
            xAxes.Add(new PlotAxis(this, "X-Axis 1", true, 0, 0, 100));
            yAxes.Add(new PlotAxis(this, "Y-Axis 1", false, 0, 0, 100));
            yAxes.Add(new PlotAxis(this, "Y-Axis 2", false, 1, 0, 100));
            Color[] colours = { Color.Red, Color.Lime, Color.Yellow, Color.Aqua };
            for (int i = 0; i < colours.Length; i++)
                channels.Add(new PlotChannel(this, "Channel " + (i + 1), Ole(colours[i]), yAxes[i == 2 ? 1 : 0].Name));
            dataView.GridYAxisName = yAxes[0].Name;
        }

        /// <summary>Connects the sink that receives the plot's callbacks (AxiPlotX's multicaster).</summary>
        public void Advise(IiPlotXEvents sink)
        {
            this.sink = sink;
        }

        internal static uint Ole(Color c) { return (uint)ColorTranslator.ToOle(c); }
        internal static Color FromOle(uint c) { return ColorTranslator.FromOle((int)c); }

        internal void Changed()
        {
            if (updating == 0) Invalidate();
        }

        #region IiPlotX
        public uint BackGroundColor { get { return backGroundColor; } set { backGroundColor = value; Changed(); } }
        bool gradient;
        public bool BackGroundGradientEnabled { get { return gradient; } set { gradient = value; Changed(); } }
        TxiBevelStyle borderStyle;
        public TxiBevelStyle BorderStyle { get { return borderStyle; } set { borderStyle = value; Changed(); } }
        public int ChannelCount { get { return channels.Count; } }
        public iPlotChannelX get_Channel(int index) { return channels[index]; }
        public iPlotAxisX get_XAxis(int index) { return xAxes[index]; }
        public iPlotAxisX get_YAxis(int index) { return yAxes[index]; }
        public iPlotAxisX GetYAxisByName(string value) { return yAxes.Find(a => a.Name == value); }
        public iPlotDataViewX get_DataView(int index) { if (index != 0) throw new ArgumentOutOfRangeException("index"); return dataView; }
        public iPlotLegendX get_Legend(int index) { if (index != 0) throw new ArgumentOutOfRangeException("index"); return legend; }
        public iPlotToolBarX get_ToolBar(int index) { if (index != 0) throw new ArgumentOutOfRangeException("index"); return toolBar; }

        public int AddAnnotation()
        {
            annotations.Add(new PlotAnnotation(this));
            return annotations.Count - 1;
        }

        public iPlotAnnotationX get_Annotation(int index) { return annotations[index]; }

        public void DeleteAnnotation(int index)
        {
            annotations.RemoveAt(index);
            Changed();
        }

        public int GetAnnotationIndexByName(string value) { return annotations.FindIndex(a => a.Name == value); }

        public void BeginUpdate() { updating++; }

        public void EndUpdate()
        {
            if (updating > 0) updating--;
            Changed();
        }

        public void ClearAllData()
        {
            foreach (PlotChannel c in channels) c.ClearPoints();
            Changed();
        }

        public void SaveDataToFile(string fileName)
        {
            using (StreamWriter w = new StreamWriter(fileName))
            {
                w.WriteLine("iPlotX stand-in data");
                for (int i = 0; i < channels.Count; i++)
                    for (int j = 0; j < channels[i].xs.Count; j++)
                        w.WriteLine(string.Format(CultureInfo.InvariantCulture, "{0}\t{1:R}\t{2:R}", i, channels[i].xs[j], channels[i].ys[j]));
            }
        }

        public void LoadDataFromFile(string fileName)
        {
            string[] lines = File.ReadAllLines(fileName);
            if (lines.Length == 0 || lines[0] != "iPlotX stand-in data") throw new InvalidDataException(fileName + " is not a plot data file");
            ClearAllData();
            for (int k = 1; k < lines.Length; k++)
            {
                string[] f = lines[k].Split('\t');
                channels[int.Parse(f[0], CultureInfo.InvariantCulture)].AddXY(double.Parse(f[1], CultureInfo.InvariantCulture), double.Parse(f[2], CultureInfo.InvariantCulture));
            }
        }

        public Image GetSnapShotPicture()
        {
            Bitmap b = new Bitmap(Math.Max(Width, 1), Math.Max(Height, 1));
            using (Graphics g = Graphics.FromImage(b)) Draw(g);
            return b;
        }

        public void CopyToClipBoard()
        {
            Clipboard.SetImage(GetSnapShotPicture());
        }

        public void SaveImageToJPEG(string fileName, int compression, bool progressive)
        {
            ImageCodecInfo jpeg = Array.Find(ImageCodecInfo.GetImageEncoders(), c => c.FormatID == ImageFormat.Jpeg.Guid);
            EncoderParameters p = new EncoderParameters(1);
            p.Param[0] = new EncoderParameter(System.Drawing.Imaging.Encoder.Quality, (long)compression);
            using (Image i = GetSnapShotPicture()) i.Save(fileName, jpeg, p);
        }

        public void SaveImageToPNG(string fileName, int compression)
        {
            // The compression argument is ignored here, and the PNG is written with the encoder's
            // default settings. The real control's PNG export takes a compression level and
            // applies it.
            using (Image i = GetSnapShotPicture()) i.Save(fileName, ImageFormat.Png);
        }

        public void SaveImageToBitmap(string fileName)
        {
            using (Image i = GetSnapShotPicture()) i.Save(fileName, ImageFormat.Bmp);
        }

        // libgdiplus records no metafiles, so the snapshot is written as an enhanced metafile by hand:
        // a header, one StretchDIBits record holding the picture as a 32-bit DIB, and the end record.
        public void SaveImageToMetaFile(string fileName)
        {
            using (Bitmap b = (Bitmap)GetSnapShotPicture())
            using (BinaryWriter w = new BinaryWriter(File.Create(fileName)))
            {
                int cx = b.Width, cy = b.Height, bits = cx * cy * 4, stretch = 80 + 40 + bits;
                int[] bounds = { 0, 0, cx - 1, cy - 1 };
                w.Write(1); w.Write(88); Array.ForEach(bounds, w.Write);
                Array.ForEach(new[] { 0, 0, (cx - 1) * 2540 / 96, (cy - 1) * 2540 / 96 }, w.Write);
                w.Write(0x464D4520); w.Write(0x10000); w.Write(88 + stretch + 20); w.Write(3);
                w.Write((short)1); w.Write((short)0); w.Write(0); w.Write(0); w.Write(0);
                w.Write(1920); w.Write(1080); w.Write(508); w.Write(286);
                w.Write(81); w.Write(stretch); Array.ForEach(bounds, w.Write);
                Array.ForEach(new[] { 0, 0, 0, 0, cx, cy, 80, 40, 120, bits, 0, 0x00CC0020, cx, cy }, w.Write);
                Array.ForEach(new[] { 40, cx, cy }, w.Write); w.Write((short)1); w.Write((short)32);
                Array.ForEach(new[] { 0, bits, 0, 0, 0, 0 }, w.Write);
                for (int y = cy - 1; y >= 0; y--)
                    for (int x = 0; x < cx; x++) w.Write(b.GetPixel(x, y).ToArgb());
                Array.ForEach(new[] { 14, 20, 0, 16, 20 }, w.Write);
            }
        }
        #endregion

        #region Layout and painting
        const int Margin = 5, ToolBarHeight = 24, LegendWidth = 90, YAxisWidth = 50, XAxisHeight = 34;

        internal Rectangle ToolBarRect { get { return new Rectangle(0, 0, Width, ToolBarHeight); } }

        internal Rectangle DataViewRect
        {
            get
            {
                int left = Margin, top = Margin + (toolBar.Visible ? ToolBarHeight : 0);
                int right = Width - Margin - (legend.Visible ? LegendWidth : 0), bottom = Height - Margin;
                if (xAxes[0].Visible) bottom -= XAxisHeight;
                if (yAxes[0].Visible) left += YAxisWidth;
                if (yAxes[1].Visible) right -= YAxisWidth;
                return new Rectangle(left, top, Math.Max(right - left, 1), Math.Max(bottom - top, 1));
            }
        }

        /// <summary>The strip beside the data view that Y axis i is drawn in: 0 left, 1 right.</summary>
        internal Rectangle YAxisRect(int i)
        {
            Rectangle dv = DataViewRect;
            return new Rectangle(i == 0 ? dv.Left - YAxisWidth : dv.Right, dv.Top, YAxisWidth, dv.Height);
        }

        internal PlotChannel ChannelByName(string name)
        {
            return channels.Find(c => c.Name == name) ?? channels[0];
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            Draw(e.Graphics);
        }

        static double Step(double span)
        {
            double raw = span / 5, mag = Math.Pow(10, Math.Floor(Math.Log10(raw))), r = raw / mag;
            return (r < 1.5 ? 1 : r < 3 ? 2 : r < 7 ? 5 : 10) * mag;
        }

        static IEnumerable<double> Ticks(PlotAxis a, double step)
        {
            if (!(a.Span > 0) || double.IsInfinity(a.Span)) yield break;
            for (double v = Math.Ceiling(a.Min / step) * step; v <= a.Min + a.Span * 1.000001; v += step)
                yield return v;
        }

        void Draw(Graphics g)
        {
            Rectangle all = new Rectangle(0, 0, Math.Max(Width, 1), Math.Max(Height, 1)), dv = DataViewRect;
            Color back = FromOle(backGroundColor);
            if (gradient)
                using (Brush b = new LinearGradientBrush(all, back, ControlPaint.Dark(back), LinearGradientMode.Vertical)) g.FillRectangle(b, all);
            else
                g.Clear(back);
            Font font = Font;

            // grid, at the ticks of the X axis and of the Y axis the grid follows
            PlotAxis x = xAxes[0], gy = GetYAxisByName(dataView.GridYAxisName) as PlotAxis ?? yAxes[0];
            using (Pen major = new Pen(FromOle(dataView.GridLineColor)), xMinor = new Pen(FromOle(dataView.GridLineXMinorColor)), yMinor = new Pen(FromOle(dataView.GridLineYMinorColor)))
            {
                if (x.Span > 0)
                    foreach (double v in Ticks(x, Step(x.Span) / 2))
                        g.DrawLine(Math.Abs(v / Step(x.Span) - Math.Round(v / Step(x.Span))) < 1e-6 ? major : xMinor, x.PositionToPixels(v), dv.Top, x.PositionToPixels(v), dv.Bottom);
                if (gy.Span > 0)
                    foreach (double v in Ticks(gy, Step(gy.Span) / 2))
                        g.DrawLine(Math.Abs(v / Step(gy.Span) - Math.Round(v / Step(gy.Span))) < 1e-6 ? major : yMinor, dv.Left, gy.PositionToPixels(v), dv.Right, gy.PositionToPixels(v));
            }

            // axes: scale line, labels and title (the axis name)
            foreach (PlotAxis a in new[] { x, yAxes[0], yAxes[1] })
            {
                if (!a.Visible) continue;
                using (Pen scale = new Pen(FromOle(a.ScaleLinesColor)))
                using (Brush labels = new SolidBrush(FromOle(a.LabelsFontColor)), title = new SolidBrush(FromOle(a.TitleFontColor)))
                {
                    if (a.horizontal)
                    {
                        g.DrawLine(scale, dv.Left, dv.Bottom, dv.Right, dv.Bottom);
                        foreach (double v in Ticks(a, Step(a.Span)))
                        {
                            string s = v.ToString("G5");
                            g.DrawString(s, font, labels, a.PositionToPixels(v) - g.MeasureString(s, font).Width / 2, dv.Bottom + 3);
                        }
                        g.DrawString(a.Name, font, title, dv.Left + dv.Width / 2 - g.MeasureString(a.Name, font).Width / 2, dv.Bottom + 3 + font.Height);
                    }
                    else
                    {
                        Rectangle r = YAxisRect(a.index);
                        int edge = a.index == 0 ? r.Right : r.Left;
                        g.DrawLine(scale, edge, dv.Top, edge, dv.Bottom);
                        foreach (double v in Ticks(a, Step(a.Span)))
                        {
                            string s = v.ToString("G5");
                            float w = g.MeasureString(s, font).Width;
                            g.DrawString(s, font, labels, a.index == 0 ? edge - 3 - w : edge + 3, a.PositionToPixels(v) - font.Height / 2);
                        }
                        GraphicsState turned = g.Save();
                        g.TranslateTransform(a.index == 0 ? r.Left : r.Right - font.Height, dv.Top + dv.Height / 2 + g.MeasureString(a.Name, font).Width / 2);
                        g.RotateTransform(-90);
                        g.DrawString(a.Name, font, title, 0, 0);
                        g.Restore(turned);
                    }
                }
            }

            GraphicsState clip = g.Save();
            g.SetClip(dv);
            foreach (PlotChannel c in channels)
            {
                if (!c.Visible || c.xs.Count == 0) continue;
                PlotAxis y = c.YAxis;
                using (Pen p = new Pen(FromOle(c.Color)))
                using (Brush b = new SolidBrush(FromOle(c.Color)))
                {
                    for (int j = 0; j < c.xs.Count; j++)
                    {
                        Point pt = new Point(x.PositionToPixels(c.xs[j]), y.PositionToPixels(c.ys[j]));
                        if (j > 0) g.DrawLine(p, x.PositionToPixels(c.xs[j - 1]), y.PositionToPixels(c.ys[j - 1]), pt.X, pt.Y);
                        if (c.MarkersVisible && c.markers.Contains(j)) g.FillRectangle(b, pt.X - 3, pt.Y - 3, 7, 7);
                    }
                }
            }
            List<PlotAnnotation> byLayer = new List<PlotAnnotation>(annotations);
            byLayer.Sort((a, b) => a.Layer != b.Layer ? a.Layer.CompareTo(b.Layer) : annotations.IndexOf(a).CompareTo(annotations.IndexOf(b)));
            foreach (PlotAnnotation a in byLayer)
                if (a.Visible) a.Draw(g, dv, font);
            g.Restore(clip);

            if (legend.Visible)
            {
                int top = dv.Top;
                using (Brush b = new SolidBrush(FromOle(legend.FontColor)))
                    foreach (PlotChannel c in channels)
                    {
                        using (Pen p = new Pen(FromOle(c.Color), 2)) g.DrawLine(p, Width - LegendWidth, top + font.Height / 2, Width - LegendWidth + 15, top + font.Height / 2);
                        g.DrawString(c.Name, font, b, Width - LegendWidth + 18, top);
                        top += font.Height + 4;
                    }
            }
            if (toolBar.Visible)
            {
                ControlPaint.DrawButton(g, ToolBarButton(0), ButtonState.Normal);
                ControlPaint.DrawButton(g, ToolBarButton(1), resumed ? ButtonState.Normal : ButtonState.Pushed);
                g.DrawString("Resume", font, Brushes.Black, ToolBarButton(0).Left + 4, 5);
                g.DrawString("Pause", font, Brushes.Black, ToolBarButton(1).Left + 4, 5);
            }
        }

        internal Rectangle ToolBarButton(int i) { return new Rectangle(Margin + i * 62, 2, 60, ToolBarHeight - 4); }
        #endregion

        #region Input
        internal void ToolBarClick(TxiPlotToolBarButtonType type)
        {
            bool cancel = false;
            if (sink != null) sink.OnBeforeToolBarButtonClick(0, type, ref cancel);
            if (cancel) return;
            resumed = type == TxiPlotToolBarButtonType.bsResume;
            Changed();
            if (sink != null) sink.OnToolBarButtonClick(0, type);
        }

        static short Button(MouseButtons b)
        {
            return (short)(b == MouseButtons.Left ? 1 : b == MouseButtons.Right ? 2 : b == MouseButtons.Middle ? 4 : 0);
        }

        static short Shift()
        {
            Keys k = ModifierKeys;
            return (short)(((k & Keys.Shift) != 0 ? 1 : 0) | ((k & Keys.Control) != 0 ? 2 : 0) | ((k & Keys.Alt) != 0 ? 4 : 0));
        }

        /// <summary>The visible channel whose line passes within 4 pixels of p, or -1.</summary>
        internal int ChannelAt(Point p)
        {
            for (int i = 0; i < channels.Count; i++)
            {
                PlotChannel c = channels[i];
                if (!c.Visible) continue;
                for (int j = 0; j < c.xs.Count; j++)
                {
                    PointF b = new PointF(xAxes[0].PositionToPixels(c.xs[j]), c.YAxis.PositionToPixels(c.ys[j]));
                    PointF a = j > 0 ? new PointF(xAxes[0].PositionToPixels(c.xs[j - 1]), c.YAxis.PositionToPixels(c.ys[j - 1])) : b;
                    double dx = b.X - a.X, dy = b.Y - a.Y, len = dx * dx + dy * dy;
                    double t = len == 0 ? 0 : Math.Max(0, Math.Min(1, ((p.X - a.X) * dx + (p.Y - a.Y) * dy) / len));
                    double ex = a.X + t * dx - p.X, ey = a.Y + t * dy - p.Y;
                    if (ex * ex + ey * ey <= 16) return i;
                }
            }
            return -1;
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            if (sink == null) return;
            short button = Button(e.Button), shift = Shift();
            if (toolBar.Visible && e.Y < ToolBarHeight)
            {
                if (ToolBarButton(0).Contains(e.Location)) ToolBarClick(TxiPlotToolBarButtonType.bsResume);
                else if (ToolBarButton(1).Contains(e.Location)) ToolBarClick(TxiPlotToolBarButtonType.bsPause);
            }
            int channel = DataViewRect.Contains(e.Location) ? ChannelAt(e.Location) : -1;
            int yAxis = yAxes.FindIndex(a => a.Visible && YAxisRect(a.index).Contains(e.Location));
            if (channel >= 0 && button == 2)
            {
                bool cancel = false;
                Point s = PointToScreen(e.Location);
                sink.OnPopupMenuChannel(channel, ref cancel, s.X, s.Y);
            }
            string now = channel >= 0 ? "channel" + channel : yAxis >= 0 ? "yaxis" + yAxis : "";
            if (now != focused)
            {
                focused = now;
                if (channel >= 0) sink.OnGotFocusChannel(channel);
                else if (yAxis >= 0) sink.OnGotFocusYAxis(yAxis);
            }
            sink.OnMouseDown(button, shift, e.X, e.Y);
            if (DataViewRect.Contains(e.Location)) sink.OnMouseDownDataView(0, button, shift, e.X, e.Y);
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (sink == null) return;
            short shift = Shift();
            sink.OnMouseMove(shift, e.X, e.Y);
            if (DataViewRect.Contains(e.Location)) sink.OnMouseMoveDataView(0, shift, e.X, e.Y);
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            if (sink != null) sink.OnMouseUp(Button(e.Button), Shift(), e.X, e.Y);
        }
        #endregion
    }

    class PlotChannel : iPlotChannelX
    {
        readonly iPlotX owner;
        internal readonly List<double> xs = new List<double>(), ys = new List<double>();
        internal readonly HashSet<int> markers = new HashSet<int>();
        uint color;
        bool visible = true, markersVisible;

        internal PlotChannel(iPlotX owner, string name, uint color, string yAxisName)
        {
            this.owner = owner;
            Name = name;
            this.color = color;
            YAxisName = yAxisName;
        }

        public string Name { get; private set; }
        public string YAxisName { get; private set; }
        internal PlotAxis YAxis { get { return owner.GetYAxisByName(YAxisName) as PlotAxis ?? owner.yAxes[0]; } }
        public uint Color { get { return color; } set { color = value; owner.Changed(); } }
        public bool Visible { get { return visible; } set { visible = value; owner.Changed(); } }
        public bool MarkersVisible { get { return markersVisible; } set { markersVisible = value; owner.Changed(); } }
        public int Count { get { return xs.Count; } }

        public bool this[int index]
        {
            get { return markers.Contains(index); }
            set { if (value) markers.Add(index); else markers.Remove(index); owner.Changed(); }
        }

        /// <summary>While the plot is resumed, the X axis scrolls to a point past its end (or back to
        /// one before its start, as when a new run starts at 0 after ClearAllData) and the
        /// channel's Y axis widens to take the point in.</summary>
        public void AddXY(double x, double y)
        {
            xs.Add(x);
            ys.Add(y);
            if (owner.resumed)
            {
                PlotAxis xa = owner.xAxes[0], ya = YAxis;
                if (x > xa.Min + xa.Span) xa.SetMinSpan(x - xa.Span, xa.Span);
                else if (x < xa.Min) xa.SetMinSpan(x, xa.Span);
                if (y > ya.Min + ya.Span) ya.SetMinSpan(ya.Min, y - ya.Min);
                else if (y < ya.Min) ya.SetMinSpan(y, ya.Min + ya.Span - y);
            }
            owner.Changed();
        }

        public void Clear()
        {
            ClearPoints();
            owner.Changed();
        }

        internal void ClearPoints()
        {
            xs.Clear();
            ys.Clear();
            markers.Clear();
        }

        public void GetYInterpolated(double x, ref double y)
        {
            for (int j = 1; j < xs.Count; j++)
            {
                double x0 = Math.Min(xs[j - 1], xs[j]), x1 = Math.Max(xs[j - 1], xs[j]);
                if (x < x0 || x > x1) continue;
                y = x1 == x0 ? ys[j] : ys[j - 1] + (ys[j] - ys[j - 1]) * (x - xs[j - 1]) / (xs[j] - xs[j - 1]);
                return;
            }
            if (xs.Count == 1 && xs[0] == x) y = ys[0];
        }
    }

    class PlotAxis : iPlotAxisX
    {
        readonly iPlotX owner;
        internal readonly bool horizontal;
        internal readonly int index;
        double min, span;
        bool visible = true;
        uint labels = iPlotX.Ole(Color.White), scale = iPlotX.Ole(Color.White), title = iPlotX.Ole(Color.White);

        internal PlotAxis(iPlotX owner, string name, bool horizontal, int index, double min, double span)
        {
            this.owner = owner;
            Name = name;
            this.horizontal = horizontal;
            this.index = index;
            this.min = min;
            this.span = span;
        }

        public string Name { get; private set; }
        public double Min { get { return min; } set { SetMinSpan(value, span); } }
        public double Span { get { return span; } set { SetMinSpan(min, value); } }
        public bool Visible { get { return visible; } set { visible = value; owner.Changed(); } }
        public uint LabelsFontColor { get { return labels; } set { labels = value; owner.Changed(); } }
        public uint ScaleLinesColor { get { return scale; } set { scale = value; owner.Changed(); } }
        public uint TitleFontColor { get { return title; } set { title = value; owner.Changed(); } }

        /// <summary>Sets both and raises OnXAxisMinSpanChange or OnYAxisMinSpanChange with this
        /// axis's index when either changed.</summary>
        internal void SetMinSpan(double newMin, double newSpan)
        {
            double oldMin = min, oldSpan = span;
            if (oldMin == newMin && oldSpan == newSpan) return;
            min = newMin;
            span = newSpan;
            owner.Changed();
            if (owner.sink == null) return;
            if (horizontal) owner.sink.OnXAxisMinSpanChange(index, oldMin, oldSpan, newMin, newSpan);
            else owner.sink.OnYAxisMinSpanChange(index, oldMin, oldSpan, newMin, newSpan);
        }

        public double PixelsToPosition(int value)
        {
            Rectangle dv = owner.DataViewRect;
            return horizontal ? min + (value - dv.Left) * span / dv.Width : min + (dv.Bottom - value) * span / dv.Height;
        }

        public int PositionToPixels(double value)
        {
            Rectangle dv = owner.DataViewRect;
            double p = span == 0 ? 0 : (value - min) / span;
            return (int)Math.Round(Math.Max(-1e6, Math.Min(1e6, horizontal ? dv.Left + p * dv.Width : dv.Bottom - p * dv.Height)));
        }

        public double PercentToPosition(double value) { return min + value * span; }

        /// <summary>Fits the axis to the data of the channels drawn on it; leaves it when there is
        /// none, and keeps the span when all values are equal.</summary>
        public void ZoomToFit()
        {
            double lo = double.MaxValue, hi = double.MinValue;
            foreach (PlotChannel c in owner.channels)
            {
                if (!horizontal && c.YAxis != this) continue;
                foreach (double v in horizontal ? c.xs : c.ys)
                {
                    lo = Math.Min(lo, v);
                    hi = Math.Max(hi, v);
                }
            }
            if (lo > hi) return;
            SetMinSpan(lo, hi > lo ? hi - lo : span);
        }
    }

    class PlotDataView : iPlotDataViewX
    {
        readonly iPlotX owner;
        uint grid = iPlotX.Ole(Color.DimGray), xMinor = iPlotX.Ole(Color.FromArgb(40, 40, 40)), yMinor = iPlotX.Ole(Color.FromArgb(40, 40, 40));
        string gridYAxisName;

        internal PlotDataView(iPlotX owner) { this.owner = owner; }

        public uint GridLineColor { get { return grid; } set { grid = value; owner.Changed(); } }
        public uint GridLineXMinorColor { get { return xMinor; } set { xMinor = value; owner.Changed(); } }
        public uint GridLineYMinorColor { get { return yMinor; } set { yMinor = value; owner.Changed(); } }
        public string GridYAxisName { get { return gridYAxisName; } set { gridYAxisName = value; owner.Changed(); } }

        public double PixelsXToPositionPercent(int value)
        {
            Rectangle dv = owner.DataViewRect;
            return (value - dv.Left) * 100.0 / dv.Width;
        }

        public double PixelsYToPositionPercent(int value)
        {
            Rectangle dv = owner.DataViewRect;
            return (dv.Bottom - value) * 100.0 / dv.Height;
        }

        public int PositionPercentToPixelsX(double value)
        {
            Rectangle dv = owner.DataViewRect;
            return dv.Left + (int)Math.Round(value * dv.Width / 100);
        }

        public int PositionPercentToPixelsY(double value)
        {
            Rectangle dv = owner.DataViewRect;
            return dv.Bottom - (int)Math.Round(value * dv.Height / 100);
        }
    }

    /// <summary>Hidden at first: the HMI shows the channel colours beside the plot, and the print
    /// handler hides the legend again after its snapshot.</summary>
    class PlotLegend : iPlotLegendX
    {
        internal iPlotX owner;
        bool visible;
        uint fontColor = iPlotX.Ole(Color.White);
        public bool Visible { get { return visible; } set { visible = value; owner.Changed(); } }
        public uint FontColor { get { return fontColor; } set { fontColor = value; owner.Changed(); } }
    }

    class PlotToolBar : iPlotToolBarX
    {
        readonly iPlotX owner;
        bool visible = true;
        internal PlotToolBar(iPlotX owner) { this.owner = owner; }
        public bool Visible { get { return visible; } set { visible = value; owner.Changed(); } }
        public void DoButtonClickResume() { owner.ToolBarClick(TxiPlotToolBarButtonType.bsResume); }
    }

    class PlotAnnotation : iPlotAnnotationX
    {
        readonly iPlotX owner;
        string name = "", channelName = "", text = "";
        TxiPlotAnnotationStyle style = TxiPlotAnnotationStyle.aiaText;
        TxiPlotReferenceType reference = TxiPlotReferenceType.aiReferToChannel;
        double x, y, x2, y2, width, height;
        uint penColor = iPlotX.Ole(Color.White), brushColor = iPlotX.Ole(Color.Gray), fontColor = iPlotX.Ole(Color.White);
        int penWidth = 1, layer;
        TxiAlignmentHorizontal horz = TxiAlignmentHorizontal.aiaHCenter;
        bool visible = true;

        internal PlotAnnotation(iPlotX owner) { this.owner = owner; }

        T Set<T>(T value) { owner.Changed(); return value; }
        public string Name { get { return name; } set { name = value; } }
        public TxiPlotAnnotationStyle Style { get { return style; } set { style = Set(value); } }
        public TxiPlotReferenceType Reference { get { return reference; } set { reference = Set(value); } }
        public string ChannelName { get { return channelName; } set { channelName = Set(value); } }
        public double X { get { return x; } set { x = Set(value); } }
        public double Y { get { return y; } set { y = Set(value); } }
        public double X2 { get { return x2; } set { x2 = Set(value); } }
        public double Y2 { get { return y2; } set { y2 = Set(value); } }
        public double Width { get { return width; } set { width = Set(value); } }
        public double Height { get { return height; } set { height = Set(value); } }
        public string Text { get { return text; } set { text = Set(value); } }
        public uint PenColor { get { return penColor; } set { penColor = Set(value); } }
        /// <summary>
        /// PenStyle, BrushStyle, TextVertAlignment, UserCanMove and UserCanSize are only stored in
        /// this stub; Draw never reads them. Annotations are always drawn with a solid pen and a
        /// solid fill, with text centred vertically in the box, and the mouse can never move or
        /// resize them. The real control draws the chosen pen and brush styles, aligns the text as
        /// set, and lets the user drag or size an annotation when these flags allow it.
        /// </summary>
        public TxPenStyle PenStyle { get; set; }
        public int PenWidth { get { return penWidth; } set { penWidth = Set(value); } }
        public uint BrushColor { get { return brushColor; } set { brushColor = Set(value); } }
        public TxBrushStyle BrushStyle { get; set; }
        public uint FontColor { get { return fontColor; } set { fontColor = Set(value); } }
        public TxiAlignmentHorizontal TextHorzAlignment { get { return horz; } set { horz = Set(value); } }
        public TxiAlignmentVertical TextVertAlignment { get; set; }
        public int Layer { get { return layer; } set { layer = Set(value); } }
        public bool UserCanMove { get; set; }
        public bool UserCanSize { get; set; }
        public bool Visible { get { return visible; } set { visible = Set(value); } }

        bool XInPercent { get { return reference == TxiPlotReferenceType.iprtViewLeft || reference == TxiPlotReferenceType.iPlotReference_ByAxes; } }
        bool YInPercent { get { return reference == TxiPlotReferenceType.iprtView || reference == TxiPlotReferenceType.iPlotReference_ByAxes; } }

        public int PositionXToPixels(double value)
        {
            return XInPercent ? owner.get_DataView(0).PositionPercentToPixelsX(value) : owner.xAxes[0].PositionToPixels(value);
        }

        public int PositionYToPixels(double value)
        {
            return YInPercent ? owner.get_DataView(0).PositionPercentToPixelsY(value) : owner.ChannelByName(channelName).YAxis.PositionToPixels(value);
        }

        internal void Draw(Graphics g, Rectangle dv, Font font)
        {
            int px = PositionXToPixels(x), py = PositionYToPixels(y);
            using (Pen pen = new Pen(iPlotX.FromOle(penColor), Math.Max(penWidth, 1)))
            {
                switch (style)
                {
                    case TxiPlotAnnotationStyle.aiaLine:
                        g.DrawLine(pen, px, py, PositionXToPixels(x2), PositionYToPixels(y2));
                        return;
                    case TxiPlotAnnotationStyle.iptasHorizontalLine:
                        g.DrawLine(pen, dv.Left, py, dv.Right, py);
                        return;
                    case TxiPlotAnnotationStyle.iptasVerticalLine:
                        g.DrawLine(pen, px, dv.Top, px, dv.Bottom);
                        return;
                }
                // a box holding the text: its set size, or the text's size
                SizeF t = text.Length > 0 ? g.MeasureString(text, font) : SizeF.Empty;
                float w = t.Width + 4, h = t.Height + 2;
                if (style == TxiPlotAnnotationStyle.aiaRectangle && width > 0 && height > 0)
                {
                    w = Math.Abs(PositionXToPixels(x + width) - px);
                    h = Math.Abs(PositionYToPixels(y + height) - py);
                }
                else if (text.Length == 0) return;
                RectangleF r = new RectangleF(horz == TxiAlignmentHorizontal.iptahLeft ? px : px - w / 2, py - h / 2, w, h);
                using (Brush b = new SolidBrush(iPlotX.FromOle(brushColor))) g.FillRectangle(b, r);
                g.DrawRectangle(pen, r.X, r.Y, r.Width, r.Height);
                using (Brush f = new SolidBrush(iPlotX.FromOle(fontColor))) g.DrawString(text, font, f, r.X + (w - t.Width) / 2, r.Y + (h - t.Height) / 2);
            }
        }
    }
}
