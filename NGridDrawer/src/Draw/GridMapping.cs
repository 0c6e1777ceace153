namespace NGridDrawer.Draw
{
    /// <summary>
    /// Maps row and column keys to grid indices; the key must lie within 0..Count-1, otherwise the
    /// array access throws.
    /// </summary>
    public class GridMapping
    {
        public GridMapping(int[] rowsMap, int[] columnsMap)
        {
            this.rowsMap = rowsMap;
            this.columnsMap = columnsMap;
        }

        private int[] rowsMap { get; set; }
        private int[] columnsMap { get; set; }

        public int RowCount
        {
            get { return rowsMap.Length; }
        }

        public int ColumnCount
        {
            get { return columnsMap.Length; }
        }

        public int RowIndex(int rowKey)
        {
            return rowsMap[rowKey];
        }

        public int ColumnIndex(int columnKey)
        {
            return columnsMap[columnKey];
        }
    }
}
