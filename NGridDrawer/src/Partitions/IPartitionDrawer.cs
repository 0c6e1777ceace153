using System;
using System.Drawing;

namespace NGridDrawer.Partitions
{
    /// <summary>
    /// A grid that can be measured by row and column keys, split into a PartitionGrid and painted one
    /// partition element (page) at a time.
    /// </summary>
    public interface IPartitionDrawer
    {
        bool MustCenterHorizontally { get; set; }
        bool MustCenterVertically { get; set; }
        PartitionOrder PrintOrder { get; set; }
        int RowCount { get; }
        int ColumnCount { get; }
        float GetHeaderHeight(Graphics graphic);
        float RowHeight(Graphics graphic, int rowKey);
        float ColumnWidth(Graphics graphic, int columnKey);
        PartitionGrid BuildPartition(Graphics graphic, float[] clipHeights, float[] clipWidths);
        void Paint(Graphics graphic, RectangleF clipBounds, PartitionElement element);
        event EventHandler<ElementDrawnEventArgs> ElementDrawing;
        event EventHandler<ElementDrawnEventArgs> ElementDrawn;
    }
}
