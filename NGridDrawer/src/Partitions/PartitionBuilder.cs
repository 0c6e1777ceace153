using System.Drawing;

namespace NGridDrawer.Partitions
{
    /// <summary>
    /// Partitions a Grid into Parts
    /// </summary>
    public static class PartitionBuilder
    {
        /// <summary>
        /// Measures every row and column once through the drawer and hands the sizes to
        /// PartitionGrid, which splits them into pages.
        /// </summary>
        public static PartitionGrid BuildPartition(Graphics graphic, float[] clipHeights, float[] clipWidths, PartitionOrder printOrder,
                                                   IPartitionDrawer drawer)
        {
            var rowHeights = new float[drawer.RowCount];
            for (int i = 0; i < rowHeights.Length; i++)
                rowHeights[i] = drawer.RowHeight(graphic, i);

            var columnWidths = new float[drawer.ColumnCount];
            for (int i = 0; i < columnWidths.Length; i++)
                columnWidths[i] = drawer.ColumnWidth(graphic, i);

            return new PartitionGrid(rowHeights, columnWidths,  printOrder, clipHeights, clipWidths);
        }
    }
}
