using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using NGridDrawer.Components;
using NGridDrawer.Partitions;
using NGridDrawer.Report.Layout;

namespace NGridDrawer.Report
{
    /// <summary>
    /// Prints one page per Draw call: header at the top, title under it on the first page only, footer
    /// at the bottom and the next partition element of the grid in between. A print job starts on the
    /// first call after the previous job ended.
    /// </summary>
    public class ReportDrawer : IReportDrawer
    {
        private PartitionDrawer partitionDrawer;
        private Dictionary<TemplateCode, string> codes;
        private int page;

        public ReportDrawer(IPartitionDrawer drawer)
        {
            Drawer = drawer;
        }

        public IPartitionDrawer Drawer { get; set; }
        public Padding GridPadding { get; set; }
        public IBlock Header { get; set; }
        public IBlock Footer { get; set; }
        public IBlockTitle Title { get; set; }

        /// <summary>
        /// Returns true while pages remain.
        /// </summary>
        public bool Draw(Graphics graphic, RectangleF clipBounds)
        {
            float header = height(Header, graphic, clipBounds), footer = height(Footer, graphic, clipBounds);
            float title = height(Title, graphic, clipBounds);
            RectangleF grid = RectangleF.FromLTRB(clipBounds.Left + GridPadding.Left, clipBounds.Top + header + GridPadding.Top,
                                                  clipBounds.Right - GridPadding.Right,
                                                  clipBounds.Bottom - footer - GridPadding.Bottom);
            bool hasGrid = true;
            if (partitionDrawer == null || !partitionDrawer.IsInitialized)
            {
                if (Drawer == null)
                    throw new InvalidOperationException("No grid drawer is set");
                partitionDrawer = new PartitionDrawer(Drawer);
                hasGrid = partitionDrawer.InitializeSession(graphic, new[] {grid.Height - title, grid.Height},
                                                            new[] {grid.Width});
                page = 0;
                codes = new Dictionary<TemplateCode, string>();
                codes[TemplateCode.Date] = DateTime.Now.ToShortDateString();
                codes[TemplateCode.PageCount] = hasGrid ? partitionDrawer.PartitionCount.ToString() : "1";
            }
            codes[TemplateCode.PageNumber] = (++page).ToString();
            if (Header != null)
                Header.Draw(graphic, codes, clipBounds);
            if (Footer != null)
                Footer.Draw(graphic, codes, RectangleF.FromLTRB(clipBounds.Left, clipBounds.Bottom - footer,
                                                                clipBounds.Right, clipBounds.Bottom));
            if (page == 1 && Title != null)
            {
                Title.Draw(graphic, codes, new RectangleF(grid.X, grid.Y, grid.Width, title));
                grid.Y += title;
                grid.Height -= title;
            }
            return hasGrid && partitionDrawer.Paint(graphic, grid);
        }

        private static float height(IBlock block, Graphics graphic, RectangleF clipBounds)
        {
            return block == null ? 0 : block.GetSize(graphic, clipBounds.Size).Height;
        }
    }
}
