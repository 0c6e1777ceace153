using System;
using System.Collections.Generic;
using System.Drawing;

namespace NGridDrawer.Partitions
{
    /// <summary>
    /// Splits row heights into levels and column widths into partition columns so each page fits its
    /// clip size; page i uses clipHeights[i] and clipWidths[i], the last entry serving all later pages.
    /// Every level and column holds at least one row or column, even one larger than the clip.
    /// </summary>
    public class PartitionGrid
    {
        private readonly float[] rowHeights;
        private readonly float[] columnWidths;
        private readonly PartitionOrder printOrder;
        private readonly float[] clipHeights;
        private readonly List<float[]> columns;
        private List<float[]> levels;
        private float headerHeight;

        public PartitionGrid(float[] rowHeights, float[] columnWidths, PartitionOrder printOrder, float[] clipHeights,
                             float[] clipWidths)
        {
            this.rowHeights = rowHeights;
            this.columnWidths = columnWidths;
            this.printOrder = printOrder;
            this.clipHeights = clipHeights;
            columns = split(columnWidths, clipWidths, 0);
            levels = split(rowHeights, clipHeights, 0);
        }

        /// <summary>
        /// Height the header takes on every page out of the clip heights; setting it splits the rows
        /// again.
        /// </summary>
        public float HeaderHeight
        {
            get { return headerHeight; }
            set
            {
                headerHeight = value;
                levels = split(rowHeights, clipHeights, value);
            }
        }

        public int PartitionColumnCount
        {
            get { return columns.Count; }
        }

        public int PartitionLevelCount
        {
            get { return levels.Count; }
        }

        public PartitionColumn PartitionColumn(int i)
        {
            return new PartitionColumn(i, (int) columns[i][0], (int) columns[i][1]);
        }

        private PartitionLevel level(int i)
        {
            return new PartitionLevel((int) levels[i][0], (int) levels[i][1], levels[i][2]);
        }

        /// <summary>
        /// A fresh cursor over the elements in print order, placed before the first.
        /// </summary>
        public IEnumerator<PartitionElement> ElementEnumerator
        {
            get
            {
                var elements = new List<PartitionElement>();
                bool down = printOrder == PartitionOrder.DownThenOver;
                int outer = down ? columns.Count : levels.Count, inner = down ? levels.Count : columns.Count;
                for (int i = 0; i < outer; i++)
                    for (int j = 0; j < inner; j++)
                    {
                        int c = down ? i : j, l = down ? j : i;
                        elements.Add(new PartitionElement(PartitionColumn(c), level(l),
                                                          new SizeF(columns[c][2], levels[l][2])));
                    }
                return elements.GetEnumerator();
            }
        }

        /// <summary>
        /// The same rows and columns split again by new page heights and widths (header included).
        /// </summary>
        public PartitionGrid BuildPartition(float[] heights, float[] widths)
        {
            return new PartitionGrid(rowHeights, columnWidths, printOrder, heights, widths) {HeaderHeight = headerHeight};
        }

        /// <summary>
        /// Greedy split into {first, last, total size}; the small allowance absorbs float rounding when
        /// a clip is an exact sum of sizes.
        /// </summary>
        private static List<float[]> split(float[] sizes, float[] clips, float reserved)
        {
            var parts = new List<float[]>();
            for (int first = 0; first < sizes.Length;)
            {
                float room = clips[Math.Min(parts.Count, clips.Length - 1)] - reserved + 0.01f;
                int last = first;
                float size = sizes[first];
                while (last + 1 < sizes.Length && size + sizes[last + 1] <= room)
                    size += sizes[++last];
                parts.Add(new[] {first, last, size});
                first = last + 1;
            }
            return parts;
        }
    }
}
