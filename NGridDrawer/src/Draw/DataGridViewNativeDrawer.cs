using System.Windows.Forms;

namespace NGridDrawer.Draw
{
    /// <summary>
    /// Prints the grid with the styles it shows on screen (the inherited cell and header styles).
    /// </summary>
    public class DataGridViewNativeDrawer : DataGridViewAbstractDrawer
    {
        public DataGridViewNativeDrawer(DataGridView gridView) : base(gridView)
        {
        }

        protected override DataGridViewCellStyle HeaderStyle(DataGridViewColumn column)
        {
            return column.HeaderCell.InheritedStyle;
        }

        protected override DataGridViewCellStyle CellStyle(DataGridViewCell cell)
        {
            return cell.InheritedStyle;
        }
    }
}
