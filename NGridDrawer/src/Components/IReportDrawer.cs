using System.Drawing;
using System.Windows.Forms;
using NGridDrawer.Partitions;
using NGridDrawer.Report.Layout;

namespace NGridDrawer.Components
{
    /// <summary>
    /// A report: title on the first page, header and footer on every page and the grid of Drawer,
    /// inset by GridPadding, over as many pages as it needs.
    /// </summary>
    public interface IReportDrawer
    {
        IPartitionDrawer Drawer { get; }
        Padding GridPadding { get; set; }
        IBlock Header { get; set; }
        IBlock Footer { get; set; }
        IBlockTitle Title { get; set; }
        bool Draw(Graphics graphic, RectangleF clipBounds);
    }
}
