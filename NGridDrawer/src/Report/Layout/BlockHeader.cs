/*
 * Draws one line of text from the page's template codes in Font and Format, plus a gray rule;
 * subclasses change the text and alignment. The height is one line of Font plus 4, measured on a
 * fixed sample, so it does not depend on the text.
 */
using System.Collections.Generic;
using System.Drawing;

namespace NGridDrawer.Report.Layout
{
    /// <summary>
    /// One line at the top of every page: the print date, right aligned, over a thin rule.
    /// </summary>
    public class BlockHeader : BlockAbstract
    {
        public BlockHeader()
        {
            Font = new Font("Tahoma", 8);
            Format = new StringFormat {Alignment = StringAlignment.Far};
        }

        public Font Font { get; set; }

        public StringFormat Format { get; set; }

        protected virtual string Text(Dictionary<TemplateCode, string> codes)
        {
            // Needs a Date entry in codes, or the dictionary lookup throws.
            return codes[TemplateCode.Date];
        }

        public override SizeF GetSize(Graphics graphic, SizeF clipSize)
        {
            // Measures "0" rather than the text, so every page's header has the same height.
            return new SizeF(clipSize.Width, graphic.MeasureString("0", Font).Height + 4);
        }

        public override void Draw(Graphics graphic, Dictionary<TemplateCode, string> codes, RectangleF clipBounds)
        {
            RectangleF bounds = Inbounds(graphic, clipBounds);
            graphic.DrawString(Text(codes), Font, Brushes.Black, bounds, Format);
            // The rule goes under top-aligned text and above bottom-aligned text, as in the
            // footer.
            float y = Format.LineAlignment == StringAlignment.Far ? bounds.Top : bounds.Bottom - 1;
            graphic.DrawLine(Pens.Gray, bounds.Left, y, bounds.Right, y);
        }
    }
}
