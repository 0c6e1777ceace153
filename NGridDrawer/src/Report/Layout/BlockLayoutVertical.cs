/*
 * Stacks blocks top to bottom, passing each one the clip area left below the previous blocks. The
 * size is the widest block by the summed heights.
 */
using System;
using System.Collections.Generic;
using System.Drawing;

namespace NGridDrawer.Report.Layout
{
    /// <summary>
    /// Stacks blocks top to bottom, each starting where the previous one ends.
    /// </summary>
    public class BlockLayoutVertical : BlockAbstract
    {
        private readonly List<IBlock> blocks = new List<IBlock>();

        public bool IsEmpty
        {
            get { return blocks.Count == 0; }
        }

        public void AddBlock(IBlock block)
        {
            blocks.Add(block);
        }

        public override SizeF GetSize(Graphics graphic, SizeF clipSize)
        {
            // With no blocks the size is zero.
            var size = new SizeF();
            foreach (IBlock block in blocks)
            {
                SizeF s = block.GetSize(graphic, clipSize);
                // Example: blocks of 100x20 and 80x30 give 100x50.
                size = new SizeF(Math.Max(size.Width, s.Width), size.Height + s.Height);
            }
            return size;
        }

        public override void Draw(Graphics graphic, Dictionary<TemplateCode, string> codes, RectangleF clipBounds)
        {
            foreach (IBlock block in blocks)
            {
                block.Draw(graphic, codes, clipBounds);
                // Measured with the same remaining size it was drawn in, so the next block starts
                // where this one's measured height ends.
                float height = block.GetSize(graphic, clipBounds.Size).Height;
                clipBounds.Y += height;
                clipBounds.Height -= height;
            }
        }
    }
}
