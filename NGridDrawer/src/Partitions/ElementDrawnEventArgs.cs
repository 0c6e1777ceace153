using System;
using System.Drawing;

namespace NGridDrawer.Partitions
{
    /// <summary>
    /// Bounds stays empty when the graphics-only constructor is used.
    /// </summary>
    public class ElementDrawnEventArgs : EventArgs
    {
        public ElementDrawnEventArgs(Graphics graphic, RectangleF bounds)
        {
            Graphic = graphic;
            Bounds = bounds;
        }

        public ElementDrawnEventArgs(Graphics graphic)
        {
            Graphic = graphic;
        }

        public Graphics Graphic { get; set; }

        public RectangleF Bounds { get; set; }
    }
}
