// Stand-in for ExtendedDotNET.Controls.Progress.ProgressBar (the ExtendedDotNET custom progress bar): a drawn bar with an edge colour and an optional value or percent caption.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace ExtendedDotNET.Controls.Progress
{
    public enum ProgressCaptionMode { None, Percent, Value }

    public class ProgressBar : Control
    {
        int max = 100, val;
        ProgressCaptionMode caption = ProgressCaptionMode.Percent;
        Color edge = Color.LightGray;

        public ProgressBar()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true);
            ForeColor = Color.SteelBlue;
        }

        public int Maximum { get { return max; } set { max = value; if (val > max) val = max; Invalidate(); } }

        /// <summary>A value outside 0..Maximum is kept at the nearest end.</summary>
        public int Value
        {
            get { return val; }
            set
            {
                value = Math.Max(0, Math.Min(max, value));
                if (val != value) { val = value; Invalidate(); }
            }
        }

        public ProgressCaptionMode CaptionMode { get { return caption; } set { caption = value; Invalidate(); } }
        public Color EdgeColor { get { return edge; } set { edge = value; Invalidate(); } }

        protected override void OnPaint(PaintEventArgs e)
        {
            var g = e.Graphics;
            var r = new Rectangle(0, 0, Width - 1, Height - 1);
            int w = max > 0 ? (int)((long)val * (Width - 4) / max) : 0;
            using (var fill = new SolidBrush(ForeColor)) g.FillRectangle(fill, 2, 2, w, Height - 4);
            using (var pen = new Pen(edge, 2)) g.DrawRectangle(pen, r);
            string text = caption == ProgressCaptionMode.Percent ? (max > 0 ? val * 100 / max : 0) + "%" : caption == ProgressCaptionMode.Value ? val.ToString() : null;
            if (text != null) TextRenderer.DrawText(g, text, Font, r, Color.Black, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
        }
    }
}
