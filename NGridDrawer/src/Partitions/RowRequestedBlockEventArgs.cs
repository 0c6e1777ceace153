using System;
using NGridDrawer.Report.Layout;

namespace NGridDrawer.Partitions
{
    /// <summary>
    /// Asks a handler for a block to print under a row within a partition column; AttachedToRow stays
    /// null when the row has none.
    /// </summary>
    public class RowRequestedBlockEventArgs : EventArgs
    {
        public RowRequestedBlockEventArgs(PartitionColumn partitionColumn, int rowIndex)
        {
            PartitionColumn = partitionColumn;
            RowIndex = rowIndex;
        }

        public PartitionColumn PartitionColumn { get; private set; }
        public int RowIndex { get; private set; }
        public IBlock AttachedToRow { get; set; }
    }
}
