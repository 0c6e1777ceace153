// Stand-in for XComponent.SliderBar.MACTrackBar (the MACTrackBar slider control): a drawn slider with a thumb the user drags and keys (the wheel only raises MouseWheel: the program's handlers step the value).
using System;
using System.Drawing;
using System.Windows.Forms;

namespace XComponent.SliderBar
{
    public delegate void ValueChangedHandler(object sender, decimal value);

    public class MACTrackBar : Control
    {
        int min, max = 10, val, small = 1, large = 5;
        Orientation orientation = Orientation.Horizontal;
        bool dragging;

        public event EventHandler Scroll;
        public event ValueChangedHandler ValueChanged;

        public MACTrackBar()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.Selectable | ControlStyles.UserPaint, true);
            Size = new Size(200, 30);
        }

        public int Minimum { get { return min; } set { min = value; if (max < min) max = min; if (val < min) SetValue(min); Invalidate(); } }
        public int Maximum { get { return max; } set { max = value; if (min > max) min = max; if (val > max) SetValue(max); Invalidate(); } }
        public int SmallChange { get { return small; } set { small = value; } }
        public int LargeChange { get { return large; } set { large = value; } }
        public Orientation Orientation { get { return orientation; } set { orientation = value; Invalidate(); } }

        /// <summary>Setting Value from code raises ValueChanged but not Scroll; a value outside Minimum..Maximum is kept at the nearest end.</summary>
        public int Value { get { return val; } set { SetValue(Math.Max(min, Math.Min(max, value))); } }

        void SetValue(int v)
        {
            if (v == val) return;
            val = v;
            Invalidate();
            if (ValueChanged != null) ValueChanged(this, val);
        }

        // A user move: kept in the range, then Scroll.
        void UserMove(int v)
        {
            Value = v;
            if (Scroll != null) Scroll(this, EventArgs.Empty);
        }

        bool Vertical { get { return orientation == Orientation.Vertical; } }
        int Track { get { return Math.Max(1, (Vertical ? Height : Width) - 12); } }

        int Pos(int v) { int p = max == min ? 0 : (int)((long)(v - min) * Track / (max - min)); return Vertical ? Track - p + 6 : p + 6; }

        int ValueAt(Point pt)
        {
            int p = Vertical ? Track - (pt.Y - 6) : pt.X - 6;
            return min + (int)Math.Round((double)p * (max - min) / Track);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            var g = e.Graphics;
            int p = Pos(val), c = (Vertical ? Width : Height) / 2;
            using (var track = new Pen(Enabled ? Color.DimGray : Color.Silver, 3))
            using (var fill = new SolidBrush(Enabled ? Color.SteelBlue : Color.Silver))
            {
                Rectangle thumb;
                if (Vertical) { g.DrawLine(track, c, 6, c, Height - 6); thumb = new Rectangle(c - 9, p - 4, 18, 8); }
                else { g.DrawLine(track, 6, c, Width - 6, c); thumb = new Rectangle(p - 4, c - 9, 8, 18); }
                g.FillRectangle(fill, thumb);
                g.DrawRectangle(Focused ? Pens.Black : Pens.Gray, thumb);
            }
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            if (e.Button != MouseButtons.Left) return;
            Focus();
            dragging = true;
            UserMove(ValueAt(e.Location));
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (dragging) UserMove(ValueAt(e.Location));
        }

        protected override void OnMouseUp(MouseEventArgs e) { base.OnMouseUp(e); dragging = false; }

        protected override bool IsInputKey(Keys keyData)
        {
            switch (keyData) { case Keys.Left: case Keys.Right: case Keys.Up: case Keys.Down: return true; }
            return base.IsInputKey(keyData);
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            switch (e.KeyCode)
            {
                case Keys.Left: case Keys.Down: UserMove(val - small); break;
                case Keys.Right: case Keys.Up: UserMove(val + small); break;
                case Keys.PageDown: UserMove(val - large); break;
                case Keys.PageUp: UserMove(val + large); break;
                case Keys.Home: UserMove(min); break;
                case Keys.End: UserMove(max); break;
            }
        }

        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); Invalidate(); }
        protected override void OnLostFocus(EventArgs e) { base.OnLostFocus(e); Invalidate(); }
    }
}
