using System.Collections.Generic;
using System.Drawing;

namespace NGridDrawer.Report.Layout
{
    /// <summary>
    /// A piece of a page: measured within a clip size, drawn into clip bounds with the page's template
    /// codes (codes may be null where a block needs none).
    /// </summary>
    public interface IBlock
    {
        SizeF GetSize(Graphics graphic, SizeF clipSize);
        void Draw(Graphics graphic, Dictionary<TemplateCode, string> codes, RectangleF clipBounds);
    }
}
