using System.Drawing;

namespace NGridDrawer.Partitions
{
    /// <summary>
    /// One page of the grid: the cells where a partition column crosses a level; Size is the width
    /// of the column band by the height of the level.
    /// </summary>
    public class PartitionElement
    {
        public PartitionElement(PartitionColumn column, PartitionLevel level, SizeF size)
        {
            Column = column;
            Level = level;
            Size = size;
        }

        public PartitionColumn Column { get; private set; }
        public PartitionLevel Level { get; private set; }
        public SizeF Size { get; private set; }
    }
}
