using System.Collections.Generic;
using System.Drawing;

namespace NGridDrawer.Report.Layout
{
    /// <summary>
    /// One line at the bottom of every page under a thin rule: "Page n / count", centered.
    /// </summary>
    public class BlockFooter : BlockHeader
    {
        public BlockFooter()
        {
            Format = new StringFormat {Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Far};
        }

        protected override string Text(Dictionary<TemplateCode, string> codes)
        {
            return "Page " + codes[TemplateCode.PageNumber] + " / " + codes[TemplateCode.PageCount];
        }
    }
}
