namespace NGridDrawer.Partitions
{
    /// <summary>
    /// A band of row keys FirstRow..LastRow printed on the same pages; Height is the sum of their
    /// heights, without the header.
    /// </summary>
    public class PartitionLevel
    {
        public PartitionLevel(int firstRow, int lastRow, float height)
        {
            FirstRow = firstRow;
            LastRow = lastRow;
            Height = height;
        }

        public int FirstRow { get; private set; }
        public int LastRow { get; private set; }
        public float Height { get; private set; }
    }
}
