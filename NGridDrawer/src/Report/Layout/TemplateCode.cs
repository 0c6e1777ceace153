namespace NGridDrawer.Report.Layout
{
    /// <summary>
    /// Values the report fills in for each page, handed to the blocks as text.
    /// </summary>
    public enum TemplateCode
    {
        Date,
        PageNumber,
        PageCount
    }
}
