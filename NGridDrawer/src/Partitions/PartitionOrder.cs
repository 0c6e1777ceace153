namespace NGridDrawer.Partitions
{
    /// <summary>
    /// Page order: DownThenOver prints every level (row band) of the first partition column before the
    /// next column; OverThenDown prints every column of a level before the next level.
    /// </summary>
    public enum PartitionOrder
    {
        DownThenOver,
        OverThenDown
    }
}
