/*
 * Measures and paints a DataGridView through row and column keys that Mapping turns into grid
 * indexes. BuildPartition must run first: it builds Mapping, on which RowCount, ColumnCount, the
 * measurements and Paint all depend, and it sets the column scale. A row's height is the largest
 * of its on-screen height and each cell's wrapped text height at the scaled column width; the
 * header is measured the same way. Paint walks the header and then each row of the element's
 * level, cell by cell, raising events around each cell.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using NGridDrawer.Partitions;

namespace NGridDrawer.Draw
{
    /// <summary>
    /// Prints a DataGridView: its visible columns in display order and its visible rows (the new-row
    /// line left out), or only the selected ones when asked and any are selected. Each page shows the
    /// column header over its band of rows. Subclasses choose the cell styles.
    /// </summary>
    public abstract class DataGridViewAbstractDrawer : IPartitionDrawer
    {
        /// <summary>
        /// Scale applied to every column width; BuildPartition resets it to 1 before measuring.
        /// </summary>
        private float fitRatio = 1;

        protected DataGridViewAbstractDrawer(DataGridView gridView)
        {
            GridView = gridView;
        }

        public DataGridView GridView { get; private set; }

        /// <summary>
        /// Row and column keys of the current print job; built by BuildPartition.
        /// </summary>
        public DataGridViewMapping Mapping { get; private set; }

        public bool MustCenterHorizontally { get; set; }
        public bool MustCenterVertically { get; set; }

        /// <summary>
        /// Scales the columns so that together they fill the page width.
        /// </summary>
        public bool MustFitColumnsToBounds { get; set; }

        public bool MustPrintSelectedRows { get; set; }
        public bool MustPrintSelectedColumns { get; set; }
        public PartitionOrder PrintOrder { get; set; }

        public int RowCount
        {
            get { return Mapping.RowCount; }
        }

        public int ColumnCount
        {
            get { return Mapping.ColumnCount; }
        }

        public event EventHandler<ElementDrawnEventArgs> ElementDrawing;
        public event EventHandler<ElementDrawnEventArgs> ElementDrawn;

        protected abstract DataGridViewCellStyle HeaderStyle(DataGridViewColumn column);

        protected abstract DataGridViewCellStyle CellStyle(DataGridViewCell cell);

        public float GetHeaderHeight(Graphics graphic)
        {
            // Hidden headers take no height, and Paint then skips the header row because its inner
            // loop needs a positive height.
            if (!GridView.ColumnHeadersVisible)
                return 0;
            float height = GridView.ColumnHeadersHeight;
            for (int i = 0; i < ColumnCount; i++)
            {
                DataGridViewColumn column = GridView.Columns[Mapping.ColumnIndex(i)];
                // The header grows to fit the tallest wrapped header text at its scaled column
                // width.
                height = Math.Max(height, measure(graphic, column.HeaderText, HeaderStyle(column), ColumnWidth(graphic, i)));
            }
            return height;
        }

        public float RowHeight(Graphics graphic, int rowKey)
        {
            // Starting from the grid's own row height means a row never prints shorter than on
            // screen.
            float height = GridView.Rows[Mapping.RowIndex(rowKey)].Height;
            for (int i = 0; i < ColumnCount; i++)
            {
                DataGridViewCell cell = Mapping.Cell(rowKey, i);
                height = Math.Max(height, measure(graphic, text(cell), CellStyle(cell), ColumnWidth(graphic, i)));
            }
            return height;
        }

        public float ColumnWidth(Graphics graphic, int columnKey)
        {
            // For example, a width of 100 with a fitRatio of 0.8 gives 80.
            return GridView.Columns[Mapping.ColumnIndex(columnKey)].Width*fitRatio;
        }

        public PartitionGrid BuildPartition(Graphics graphic, float[] clipHeights, float[] clipWidths)
        {
            // Rebuilt for each print job, so the current visibility and selection are used.
            Mapping = buildMapping();
            // Reset first so the total below sums unscaled widths. Example: widths 100, 200 and
            // 300 total 600; a first clip width of 450 gives 0.75 and widths 75, 150 and 225. A
            // total below the clip width widens the columns. Only the first page width is used.
            fitRatio = 1;
            if (MustFitColumnsToBounds && ColumnCount > 0)
            {
                float total = 0;
                for (int i = 0; i < ColumnCount; i++)
                    total += ColumnWidth(graphic, i);
                fitRatio = clipWidths[0]/total;
            }
            PartitionGrid partition = PartitionBuilder.BuildPartition(graphic, clipHeights, clipWidths, PrintOrder, this);
            // Measured after fitRatio is set, so the header uses scaled widths; the setter splits
            // the rows again with this height reserved on each page.
            partition.HeaderHeight = GetHeaderHeight(graphic);
            return partition;
        }

        /// <summary>
        /// Paints the header and the rows of the element from the top left of clipBounds, or centered
        /// in it. Each cell raises ElementDrawing (sender: the cell) once its background is filled and
        /// ElementDrawn once its text and border are done.
        /// </summary>
        public void Paint(Graphics graphic, RectangleF clipBounds, PartitionElement element)
        {
            float headerHeight = GetHeaderHeight(graphic);
            float x = clipBounds.X, y = clipBounds.Y;
            if (MustCenterHorizontally)
                x += (clipBounds.Width - element.Size.Width)/2;
            if (MustCenterVertically)
                y += (clipBounds.Height - headerHeight - element.Size.Height)/2;
            // The extra first pass, one key before FirstRow, draws the header row.
            for (int r = element.Level.FirstRow - 1; r <= element.Level.LastRow; r++)
            {
                float height = r < element.Level.FirstRow ? headerHeight : RowHeight(graphic, r);
                float left = x;
                for (int c = element.Column.FirstColumn; c <= element.Column.LastColumn && height > 0; c++)
                {
                    var bounds = new RectangleF(left, y, ColumnWidth(graphic, c), height);
                    DataGridViewColumn column = GridView.Columns[Mapping.ColumnIndex(c)];
                    if (r < element.Level.FirstRow)
                        paintCell(graphic, column.HeaderCell, column.HeaderText, HeaderStyle(column), bounds);
                    else
                    {
                        DataGridViewCell cell = Mapping.Cell(r, c);
                        paintCell(graphic, cell, text(cell), CellStyle(cell), bounds);
                    }
                    left += bounds.Width;
                }
                y += height;
            }
        }

        private void paintCell(Graphics graphic, DataGridViewCell cell, string value, DataGridViewCellStyle style, RectangleF bounds)
        {
            // The background is filled first so ElementDrawing handlers paint over it but under
            // the text and border.
            using (var back = new SolidBrush(style.BackColor))
                graphic.FillRectangle(back, bounds);
            raise(ElementDrawing, cell, graphic, bounds);
            // Text goes in the padded inner bounds, in the grid font when the style has none.
            using (var fore = new SolidBrush(style.ForeColor))
            using (StringFormat format = formatOf(style))
                graphic.DrawString(value, style.Font ?? GridView.Font, fore, inner(bounds, style), format);
            using (var pen = new Pen(GridView.GridColor))
                graphic.DrawRectangle(pen, bounds.X, bounds.Y, bounds.Width, bounds.Height);
            raise(ElementDrawn, cell, graphic, bounds);
        }

        private static void raise(EventHandler<ElementDrawnEventArgs> handler, DataGridViewCell cell, Graphics graphic, RectangleF bounds)
        {
            // The sender is the cell, or the column's header cell for the header row.
            if (handler != null)
                handler(cell, new ElementDrawnEventArgs(graphic, bounds));
        }

        private float measure(Graphics graphic, string value, DataGridViewCellStyle style, float width)
        {
            // Measures within the inner width (padding and 2 px each side removed) and adds the
            // same vertical margins back. Example: width 80 with no padding gives a layout width
            // of 76; a text height of 13 yields 17.
            using (StringFormat format = formatOf(style))
                return graphic.MeasureString(value, style.Font ?? GridView.Font,
                                             new SizeF(width - style.Padding.Horizontal - 4, float.MaxValue), format).Height
                       + style.Padding.Vertical + 4;
        }

        private static RectangleF inner(RectangleF bounds, DataGridViewCellStyle style)
        {
            Padding p = style.Padding;
            // Keeps a 2 px margin inside the border plus the style padding on each side.
            return RectangleF.FromLTRB(bounds.Left + p.Left + 2, bounds.Top + p.Top + 2, bounds.Right - p.Right - 2,
                                       bounds.Bottom - p.Bottom - 2);
        }

        /// <summary>
        /// Content alignment to a StringFormat: TopLeft..TopRight are 1, 2, 4, Middle* those shifted
        /// by 4 bits, Bottom* by 8; text wraps only when the style says so.
        /// </summary>
        private static StringFormat formatOf(DataGridViewCellStyle style)
        {
            // h folds the middle and bottom bits down onto the top ones. Example: MiddleRight is
            // 64, so h is 64|4|0 = 68; bit 4 is set, so text is Far, and 64 >= 16 puts it in the
            // Center vertically. NotSet (0) gives Near horizontally and Center vertically.
            int a = (int) style.Alignment, h = a | a >> 4 | a >> 8;
            var format = new StringFormat();
            format.Alignment = (h & 2) != 0 ? StringAlignment.Center : (h & 4) != 0 ? StringAlignment.Far : StringAlignment.Near;
            format.LineAlignment = a >= 256 ? StringAlignment.Far : a >= 16 || a == 0 ? StringAlignment.Center : StringAlignment.Near;
            // Text too long for the cell ends in an ellipsis; without wrapping it stays on one
            // line.
            format.Trimming = StringTrimming.EllipsisCharacter;
            if (style.WrapMode != DataGridViewTriState.True)
                format.FormatFlags = StringFormatFlags.NoWrap;
            return format;
        }

        private static string text(DataGridViewCell cell)
        {
            // A null value becomes an empty string.
            return Convert.ToString(cell.FormattedValue);
        }

        private DataGridViewMapping buildMapping()
        {
            // The selection is read once and shared by the row and column filters.
            var selected = GridView.SelectedCells.Cast<DataGridViewCell>().ToList();
            IEnumerable<DataGridViewRow> rows = GridView.Rows.Cast<DataGridViewRow>().Where(row => row.Visible && !row.IsNewRow);
            // Keeps rows holding any selected cell; with nothing selected, all visible rows print.
            if (MustPrintSelectedRows && selected.Count > 0)
                rows = rows.Where(row => selected.Any(cell => cell.RowIndex == row.Index));
            // Sorted by DisplayIndex so keys follow the on-screen column order, while Mapping
            // keeps the Columns index.
            IEnumerable<DataGridViewColumn> columns = GridView.Columns.Cast<DataGridViewColumn>().Where(column => column.Visible)
                .OrderBy(column => column.DisplayIndex);
            if (MustPrintSelectedColumns && selected.Count > 0)
                columns = columns.Where(column => selected.Any(cell => cell.ColumnIndex == column.Index));
            // The position in each array is the key; the value is the grid index.
            return new DataGridViewMapping(GridView, rows.Select(row => row.Index).ToArray(),
                                           columns.Select(column => column.Index).ToArray());
        }
    }

    /// <summary>
    /// A GridMapping over a DataGridView that also hands out the cell at a row key and column key.
    /// </summary>
    public class DataGridViewMapping : GridMapping
    {
        private readonly DataGridView gridView;

        public DataGridViewMapping(DataGridView gridView, int[] rowsMap, int[] columnsMap) : base(rowsMap, columnsMap)
        {
            this.gridView = gridView;
        }

        public DataGridViewCell Cell(int rowKey, int columnKey)
        {
            // Both keys go through the mapping first, so the column key is a display position, not
            // a Columns index.
            return gridView.Rows[RowIndex(rowKey)].Cells[ColumnIndex(columnKey)];
        }
    }
}
