using System;
using System.Collections.Generic;
using System.Drawing;
using NGridDrawer.Partitions;
using NGridDrawer.Report.Layout;

namespace NGridDrawer.Report
{
    /// <summary>
    /// Decorator that prints blocks (such as cell comments) beneath the rows they belong to, and
    /// repartitions pages so those blocks fit.
    /// </summary>
    public class GridAnnotatedDrawer : IPartitionDrawer
    {
        private readonly Dictionary<BlockIndexedByPartitionColumn, IBlock> _attachedToRows;
        private IPartitionDrawer decoratedDrawer;

        public GridAnnotatedDrawer(IPartitionDrawer drawer)
        {
            DecoratedDrawer = drawer;
            _attachedToRows = new Dictionary<BlockIndexedByPartitionColumn, IBlock>();
        }

        protected Dictionary<BlockIndexedByPartitionColumn, IBlock> AttachedToRows
        {
            get { return this._attachedToRows; }
        }

        public IPartitionDrawer DecoratedDrawer
        {
            get { return decoratedDrawer; }
            // Moves the drawn/drawing subscriptions from the old drawer to the new one so events
            // are forwarded from only one source.
            set
            {
                if (decoratedDrawer != value)
                {
                    if (decoratedDrawer != null)
                    {
                        decoratedDrawer.ElementDrawn -= onElementDrawed;
                        decoratedDrawer.ElementDrawing -= onElementDrawing;
                    }
                    decoratedDrawer = value;
                    if (decoratedDrawer != null)
                    {
                        decoratedDrawer.ElementDrawn += onElementDrawed;
                        decoratedDrawer.ElementDrawing += onElementDrawing;
                    }
                }
            }
        }

        /// <summary>
        /// After the decorated drawer paints the element, attached blocks are stacked below the
        /// header and the element's rows, each one starting where the previous ended.
        /// </summary>
        public void Paint(Graphics graphic, RectangleF clipBounds, PartitionElement element)
        {
            DecoratedDrawer.Paint(graphic, clipBounds, element);
            float gridHeight = DecoratedDrawer.GetHeaderHeight(graphic) + element.Level.Height;
            RectangleF blockBounds = new RectangleF(clipBounds.Location, new SizeF(element.Size.Width, clipBounds.Height));
            blockBounds.Y += gridHeight;
            blockBounds.Height -= gridHeight;
            BlockIndexedByPartitionColumn query = new BlockIndexedByPartitionColumn(element.Column.Ordinal);
            for (int i = element.Level.FirstRow; i <= element.Level.LastRow; i++)
            {
                query.RowIndex = i;
                if (!AttachedToRows.ContainsKey(query))
                    continue;
                IBlock block = AttachedToRows[query];
                block.Draw(graphic, null, blockBounds);
                blockBounds.Y = blockBounds.Y + block.GetSize(graphic, blockBounds.Size).Height;
            }
        }

        public bool MustCenterHorizontally
        {
            get { return DecoratedDrawer.MustCenterHorizontally; }
            set { DecoratedDrawer.MustCenterHorizontally = value; }
        }

        public bool MustCenterVertically
        {
            get { return DecoratedDrawer.MustCenterVertically; }
            set { DecoratedDrawer.MustCenterVertically = value; }
        }

        public PartitionOrder PrintOrder
        {
            get { return DecoratedDrawer.PrintOrder; }
            set { DecoratedDrawer.PrintOrder = value; }
        }

        public int RowCount
        {
            get { return DecoratedDrawer.RowCount; }
        }

        public int ColumnCount
        {
            get { return DecoratedDrawer.ColumnCount; }
        }

        public float GetHeaderHeight(Graphics graphic)
        {
            return DecoratedDrawer.GetHeaderHeight(graphic);
        }

        public float RowHeight(Graphics graphic, int rowKey)
        {
            return DecoratedDrawer.RowHeight(graphic, rowKey);
        }

        public float ColumnWidth(Graphics graphic, int columnKey)
        {
            return DecoratedDrawer.ColumnWidth(graphic, columnKey);
        }

        /// <summary>
        /// Page heights are recomputed so each page holds rows plus their attached blocks;
        /// AttachedToRows is rebuilt in the process.
        /// </summary>
        public PartitionGrid BuildPartition(Graphics graphic, float[] clipHeights, float[] clipWidths)
        {
            PartitionGrid partition = DecoratedDrawer.BuildPartition(graphic, clipHeights, clipWidths);
            AttachedToRows.Clear();
            List<float> list = new List<float>(clipHeights.Length);
            int currentRow = 0;
            int page = 0;
            // Measures blocks against the first column width and the current page height; the last
            // height in clipHeights is reused for all later pages.
            SizeF pageSize = new SizeF(clipWidths[0], clipHeights[page]);
            float nextRowHeight = initializeRowAttach(graphic, partition, pageSize, currentRow);
            float heightForClip;
            float effective;
            do
            {
                heightForClip = GetHeaderHeight(graphic);
                effective = heightForClip;
                do
                {
                    // heightForClip counts only grid rows (what the partition lays out), while
                    // effective also counts attached blocks and decides when the page is full.
                    heightForClip += RowHeight(graphic, currentRow);
                    effective += nextRowHeight;
                    if (++currentRow < RowCount)
                        nextRowHeight = initializeRowAttach(graphic, partition, pageSize, currentRow);
                } while (currentRow < RowCount && effective + nextRowHeight <= pageSize.Height);
                // Inserted at the front then reversed, which leaves the heights in page order.
                list.Insert(0, heightForClip);
                if (page + 1 < clipHeights.Length)
                    pageSize = new SizeF(clipWidths[0], clipHeights[++page]);
            } while (currentRow < DecoratedDrawer.RowCount);
            list.Reverse();
            return partition.BuildPartition(list.ToArray(), clipWidths);
        }

        public event EventHandler<ElementDrawnEventArgs> ElementDrawing;

        public event EventHandler<ElementDrawnEventArgs> ElementDrawn;

        public event EventHandler<RowRequestedBlockEventArgs> RowRequestedBlock;

        private void onRowRequestedBlock(RowRequestedBlockEventArgs e)
        {
            var handler = RowRequestedBlock;
            if (handler != null) handler(this, e);
        }

        private void onElementDrawed(object sender, ElementDrawnEventArgs e)
        {
            var handler = ElementDrawn;
            if (handler != null) handler(sender, e);
        }

        private void onElementDrawing(object sender, ElementDrawnEventArgs e)
        {
            var handler = ElementDrawing;
            if (handler != null) handler(sender, e);
        }

        /// <summary>
        /// Returns the row height plus the tallest block attached to that row in any partition
        /// column; e.g. row 20 with blocks 30 and 45 gives 65.
        /// </summary>
        private float initializeRowAttach(Graphics graphic, PartitionGrid partition, SizeF clipSize, int rowKey)
        {
            float maxHeight = float.MinValue;
            for (int i = 0; i < partition.PartitionColumnCount; i++)
            {
                PartitionColumn column = partition.PartitionColumn(i);
                RowRequestedBlockEventArgs args = new RowRequestedBlockEventArgs(column, rowKey);
                onRowRequestedBlock(args);
                if (args.AttachedToRow != null)
                {
                    BlockIndexedByPartitionColumn key = new BlockIndexedByPartitionColumn(column.Ordinal, rowKey);
                    // Add throws on a duplicate key, which is why BuildPartition clears the
                    // dictionary first.
                    AttachedToRows.Add(key, args.AttachedToRow);
                    maxHeight = Math.Max(args.AttachedToRow.GetSize(graphic, clipSize).Height, maxHeight);
                }
            }
            if (maxHeight == float.MinValue)
                return RowHeight(graphic, rowKey);
            return maxHeight + RowHeight(graphic, rowKey);
        }

        /// <summary>
        /// Dictionary key for a block: a partition column ordinal and a row index. Paint mutates
        /// RowIndex on one reused query instance, so keys must not be changed after insertion.
        /// </summary>
        protected class BlockIndexedByPartitionColumn : IEquatable<BlockIndexedByPartitionColumn>
        {
            public BlockIndexedByPartitionColumn(int partitionColumnId)
            {
                PartitionColumnId = partitionColumnId;
            }

            public BlockIndexedByPartitionColumn(int partitionColumnId, int rowIndex)
                : this(partitionColumnId)
            {
                RowIndex = rowIndex;
            }

            public int RowIndex { get; set; }
            public int PartitionColumnId { get; set; }

            public bool Equals(BlockIndexedByPartitionColumn other)
            {
                if (ReferenceEquals(null, other))
                    return false;
                if (ReferenceEquals(this, other))
                    return true;
                return other.RowIndex == RowIndex && other.PartitionColumnId == PartitionColumnId;
            }

            public override bool Equals(object obj)
            {
                if (ReferenceEquals(null, obj))
                    return false;
                if (ReferenceEquals(this, obj))
                    return true;
                if (obj.GetType() != typeof (BlockIndexedByPartitionColumn))
                    return false;
                return Equals((BlockIndexedByPartitionColumn) obj);
            }

            public override int GetHashCode()
            {
                // Example: row 2, column 3 hashes to 2*397 ^ 3 = 793.
                return RowIndex*397 ^ PartitionColumnId;
            }
        }
    }
}
