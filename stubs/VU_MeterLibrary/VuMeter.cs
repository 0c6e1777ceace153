// Stand-in for VU_MeterLibrary.VuMeter (the analog VU meter control): a dial with a needle for Level, a peak mark held for Peakms and a caption VuText.
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace VU_MeterLibrary
{
    public class VuMeter : Control
    {
        int level, peak, peakms = 1000;
        bool peakHold = true;
        string vuText = "VU";
        readonly Timer peakTimer = new Timer();

        public VuMeter()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true);
            BackColor = Color.Beige;
            peakTimer.Tick += delegate { peakTimer.Stop(); peak = level; Invalidate(); };
        }

        /// <summary>0..255 (the raw meter reading).</summary>
        public int Level
        {
            get { return level; }
            set
            {
                level = Math.Max(0, Math.Min(255, value));
                if (!peakHold || level >= peak) { peak = level; if (peakHold) { peakTimer.Stop(); peakTimer.Interval = Math.Max(1, peakms); peakTimer.Start(); } }
                Invalidate();
            }
        }

        public bool PeakHold { get { return peakHold; } set { peakHold = value; if (!value) peak = level; Invalidate(); } }
        public int Peakms { get { return peakms; } set { peakms = value; } }
        public string VuText { get { return vuText; } set { vuText = value; Invalidate(); } }

        PointF Tip(int v, float r, PointF c)
        {
            double a = Math.PI * (0.75 - 0.5 * v / 255.0);
            return new PointF(c.X + (float)(r * Math.Cos(a)), c.Y - (float)(r * Math.Sin(a)));
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            var g = e.Graphics;
            g.SmoothingMode = SmoothingMode.AntiAlias;
            var c = new PointF(Width / 2f, Height - 6);
            float r = Math.Min(Width / 1.5f, Height - 12);
            for (int v = 0; v <= 255; v += 32) g.DrawLine(v > 192 ? Pens.Red : Pens.Black, Tip(v, r * 0.9f, c), Tip(v, r, c));
            TextRenderer.DrawText(g, vuText, Font, new Rectangle(0, Height / 2, Width, Font.Height), ForeColor, TextFormatFlags.HorizontalCenter);
            if (peakHold) using (var p = new Pen(Color.Red, 2)) g.DrawLine(p, Tip(peak, r * 0.8f, c), Tip(peak, r, c));
            using (var p = new Pen(Color.Black, 2)) g.DrawLine(p, c, Tip(level, r, c));
        }

        protected override void Dispose(bool disposing) { if (disposing) peakTimer.Dispose(); base.Dispose(disposing); }
    }
}
