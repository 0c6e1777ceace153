using System.Collections.Generic;
using System.Drawing;

namespace NGridDrawer.Report.Layout
{
    /// <summary>
    /// A cell comment printed under the grid rows: "(row, column) text" with 1-based row and column
    /// keys, in small italic type, wrapped to the clip width.
    /// </summary>
    public class BlockComment : BlockAbstract
    {
        private static readonly Font font = new Font("Tahoma", 7, FontStyle.Italic);
        private readonly string text;

        public BlockComment(string text, int rowIndex, int columnIndex)
        {
            this.text = string.Format("({0}, {1}) {2}", rowIndex + 1, columnIndex + 1, text);
        }

        public override SizeF GetSize(Graphics graphic, SizeF clipSize)
        {
            return graphic.MeasureString(text, font, (int) clipSize.Width);
        }

        public override void Draw(Graphics graphic, Dictionary<TemplateCode, string> codes, RectangleF clipBounds)
        {
            graphic.DrawString(text, font, Brushes.Black, Inbounds(graphic, clipBounds));
        }
    }
}
