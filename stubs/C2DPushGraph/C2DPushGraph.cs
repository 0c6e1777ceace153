// Stand-in for CustomUIControls.Graphing.C2DPushGraph (the C2DPushGraph scrolling line graph control): lines of pushed magnitudes drawn right to left over a grid.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace CustomUIControls.Graphing
{
    public class C2DPushGraph : Control
    {
        public class LineHandle
        {
            internal readonly int Id;
            internal readonly List<int> Points = new List<int>();
            internal LineHandle(int id, Color color) { Id = id; Color = color; }
            public Color Color { get; set; }
            public int Thickness { get; set; } = 1;
            public bool ShowAsBar { get; set; }
        }

        readonly List<LineHandle> lines = new List<LineHandle>();

        public C2DPushGraph()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true);
            BackColor = Color.Black;
        }

        public int MaxPeekMagnitude { get; set; } = 100;
        public int MinPeekMagnitude { get; set; }
        public int GridSize { get; set; } = 15;
        public bool ShowGrid { get; set; } = true;
        public bool HighQuality { get; set; } = true;
        /// <summary>Pixels between two pushed points.</summary>
        public int LineInterval { get; set; } = 5;

        public LineHandle AddLine(int numID, Color clr)
        {
            var h = new LineHandle(numID, clr);
            lines.Add(h);
            return h;
        }

        public LineHandle GetLineHandle(int numID) { return lines.Find(l => l.Id == numID); }

        /// <summary>Adds a magnitude to the line numID; it shows at the next UpdateGraph.</summary>
        public void Push(int magnitude, int numID)
        {
            var h = GetLineHandle(numID);
            if (h == null) return;
            h.Points.Add(magnitude);
            int keep = Width / Math.Max(1, LineInterval) + 2;
            if (h.Points.Count > keep) h.Points.RemoveRange(0, h.Points.Count - keep);
        }

        public void UpdateGraph() { Invalidate(); }

        float Y(int m)
        {
            float span = Math.Max(1, MaxPeekMagnitude - MinPeekMagnitude);
            return Height - 1 - (Math.Max(MinPeekMagnitude, Math.Min(MaxPeekMagnitude, m)) - MinPeekMagnitude) / span * (Height - 1);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            var g = e.Graphics;
            g.Clear(BackColor);
            g.SmoothingMode = HighQuality ? SmoothingMode.AntiAlias : SmoothingMode.None;
            if (ShowGrid && GridSize > 0)
                using (var p = new Pen(Color.Green))
                {
                    for (int x = Width - 1; x >= 0; x -= GridSize) g.DrawLine(p, x, 0, x, Height);
                    for (int y = Height - 1; y >= 0; y -= GridSize) g.DrawLine(p, 0, y, Width, y);
                }
            int step = Math.Max(1, LineInterval);
            foreach (var h in lines)
                using (var p = new Pen(h.Color, h.Thickness))
                    for (int i = h.Points.Count - 1, x = Width - 1; i >= 0 && x >= 0; i--, x -= step)
                    {
                        if (h.ShowAsBar) g.DrawLine(p, x, Height, x, Y(h.Points[i]));
                        else if (i > 0) g.DrawLine(p, x, Y(h.Points[i]), x - step, Y(h.Points[i - 1]));
                    }
        }
    }
}
