namespace NGridDrawer.Report.Layout
{
    /// <summary>
    /// The block printed once, above the grid on the first page.
    /// </summary>
    public interface IBlockTitle : IBlock
    {
    }
}
