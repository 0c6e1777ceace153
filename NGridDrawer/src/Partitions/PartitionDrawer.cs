using System;
using System.Collections.Generic;
using System.Drawing;

namespace NGridDrawer.Partitions
{
    /// <summary>
    /// Paints a partition one element (page) per call, keeping a cursor over the elements between
    /// calls.
    /// </summary>
    public class PartitionDrawer
    {
        public PartitionDrawer(IPartitionDrawer drawer)
        {
            Drawer = drawer;
        }

        private PartitionGrid sessionPartition { get; set; }

        protected IPartitionDrawer Drawer { get; set; }

        protected IEnumerator<PartitionElement> ElementCursor { get; set; }

        public int PartitionCount
        {
            get { return sessionPartition.PartitionColumnCount*sessionPartition.PartitionLevelCount; }
        }

        public bool IsInitialized
        {
            get { return ElementCursor != null && ElementCursor.Current != null; }
        }

        public PartitionElement Current
        {
            get { return ElementCursor.Current; }
        }

        public bool ResetPaint()
        {
            bool canReset = true;
            if (ElementCursor == null || ElementCursor.Current == null)
                canReset = false;
            else
            {
                ElementCursor.Reset();
                canReset = ElementCursor.MoveNext();
            }
            return canReset;
        }

        /// <summary>
        /// Must precede Paint; returns false when the partition has no element, leaving the drawer
        /// uninitialized.
        /// </summary>
        public bool InitializeSession(Graphics graphic, float[] clipHeights, float[] clipWidths)
        {
            sessionPartition = Drawer.BuildPartition(graphic, clipHeights, clipWidths);
            ElementCursor = sessionPartition.ElementEnumerator;
            return ElementCursor.MoveNext();
        }

        public bool Paint(Graphics graphic, RectangleF clipBounds)
        {
            if (!IsInitialized)
                throw new InvalidOperationException("PartitionDrawer Must be set on initialized state first");
            Drawer.Paint(graphic, clipBounds, ElementCursor.Current);
            // After the last element the cursor is dropped, so IsInitialized becomes false and
            // another session is needed to paint again.
            if (!ElementCursor.MoveNext())
                ElementCursor = null;
            return ElementCursor != null;
        }
    }
}
