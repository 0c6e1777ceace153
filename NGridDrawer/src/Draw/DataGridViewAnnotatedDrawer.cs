using System.Drawing;
using System.Windows.Forms;
using NGridDrawer.Partitions;
using NGridDrawer.Report;
using NGridDrawer.Report.Layout;

namespace NGridDrawer.Draw
{
    public class DataGridViewAnnotatedDrawer : GridAnnotatedDrawer
    {
        public DataGridViewAnnotatedDrawer(DataGridViewAbstractDrawer drawer) : base(drawer)
        {
            Drawer = drawer;
            ElementDrawing += dataGridViewAnnotatedDrawer_ElementDrawing;
            RowRequestedBlock += dataGridViewAnnotatedDrawer_RowRequestedBlock;
        }

        public DataGridViewAbstractDrawer Drawer { get; set; }

        private void dataGridViewAnnotatedDrawer_RowRequestedBlock(object sender, RowRequestedBlockEventArgs e)
        {
            e.AttachedToRow = buildCommentBlock(e);
        }

        /// <summary>
        /// Collects the tooltip of every cell in the row that falls in this partition column;
        /// returns null when none have text so no space is reserved.
        /// </summary>
        private IBlock buildCommentBlock(RowRequestedBlockEventArgs e)
        {
            var pCol = e.PartitionColumn;
            var block = new BlockLayoutVertical();
            for (int i = pCol.FirstColumn; i <= pCol.LastColumn; i++)
            {
                var cell = Drawer.Mapping.Cell(e.RowIndex, i);
                if (!string.IsNullOrEmpty(cell.ToolTipText))
                    block.AddBlock(new BlockComment(cell.ToolTipText, e.RowIndex, i));
            }
            return block.IsEmpty ? null : block;
        }

        /// <summary>
        /// Marks a commented cell with a 5-unit red triangle in its top-right corner; senders other
        /// than cells, and cells without tooltip text, are ignored.
        /// </summary>
        private static void dataGridViewAnnotatedDrawer_ElementDrawing(object sender, ElementDrawnEventArgs e)
        {
            var cell = sender as DataGridViewCell;
            if (cell == null)
                return;
            if (string.IsNullOrEmpty(cell.ToolTipText))
                return;
            float top = e.Bounds.Y;
            float right = e.Bounds.Right;
            PointF[] points = new PointF[]
                              {
                                  new PointF(right - 5, top),
                                  new PointF(right, top),
                                  new PointF(right, top + 5)
                              };
            e.Graphic.FillPolygon(new SolidBrush(Color.Red), points);
        }
    }
}
