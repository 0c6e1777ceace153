using System.Collections.Generic;
using System.Drawing;

namespace NGridDrawer.Report.Layout
{
    public abstract class BlockAbstract : IBlock
    {
        /// <summary>
        /// By default a block may take the whole clip size.
        /// </summary>
        public virtual SizeF GetSize(Graphics graphic, SizeF clipSize)
        {
            return clipSize;
        }

        public abstract void Draw(Graphics graphic, Dictionary<TemplateCode, string> codes, RectangleF clipBounds);

        /// <summary>
        /// The strip at the top of clipBounds the block fills: full width, its own height.
        /// </summary>
        public RectangleF Inbounds(Graphics graphic, RectangleF clipBounds)
        {
            return new RectangleF(clipBounds.X, clipBounds.Y, clipBounds.Width,
                                  GetSize(graphic, clipBounds.Size).Height);
        }
    }
}
