using System.Collections.Generic;
using System.Drawing;
using NGridDrawer.Report.Layout;

namespace NGridDrawer.Report.Layout
{
    public class BlockTitle : BlockAbstract, IBlockTitle
    {
        public BlockTitle()
        {
            // Defaults: centered, word-trimmed, single bold-underlined Tahoma 14 title in black;
            // the longer constructors override these in turn.
            StringFormat format = new StringFormat();
            format.LineAlignment = StringAlignment.Center;
            format.Alignment = StringAlignment.Center;
            format.Trimming = StringTrimming.Word;
            format.FormatFlags = StringFormatFlags.LineLimit;
            Format = format;
            Font = new Font("Tahoma", 14, FontStyle.Bold | FontStyle.Underline);
            Text = "this is a sample title";
            ForeColor = Color.Black;
        }

        public BlockTitle(string title) : this()
        {
            Text = title;
        }

        public BlockTitle(string title, Color foreColor) : this(title)
        {
            ForeColor = foreColor;
        }

        public BlockTitle(string title, Color foreColor, Font font) : this(title, foreColor)
        {
            Font = font;
        }

        public BlockTitle(string title, Color foreColor, Font font, StringFormat format) : this(title, foreColor, font)
        {
            Format = format;
        }

        public Color ForeColor { get; set; }

        public Font Font { get; set; }

        public StringFormat Format { get; set; }

        public string Text { get; set; }

        public override SizeF GetSize(Graphics graphic, SizeF clipSize)
        {
            // Measured within the size granted by the base class so the reported height matches
            // what Draw wraps into.
            return graphic.MeasureString(Text, Font, base.GetSize(graphic, clipSize), Format);
        }

        public override void Draw(Graphics graphic, Dictionary<TemplateCode, string> codes, RectangleF clipBounds)
        {
            graphic.DrawString(Text, Font, new SolidBrush(ForeColor), Inbounds(graphic, clipBounds), Format);
        }
    }
}
