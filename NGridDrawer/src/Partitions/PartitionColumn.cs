namespace NGridDrawer.Partitions
{
    /// <summary>
    /// A band of column keys FirstColumn..LastColumn printed on the same pages; Ordinal is its place
    /// among the partition columns.
    /// </summary>
    public class PartitionColumn
    {
        public PartitionColumn(int ordinal, int firstColumn, int lastColumn)
        {
            Ordinal = ordinal;
            FirstColumn = firstColumn;
            LastColumn = lastColumn;
        }

        public int Ordinal { get; private set; }
        public int FirstColumn { get; private set; }
        public int LastColumn { get; private set; }
    }
}
