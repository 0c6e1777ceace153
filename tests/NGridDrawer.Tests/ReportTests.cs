/*
 * Prints a DataGridView through the report drawer into in-memory bitmap pages and checks which
 * rows, titles and comment blocks appear on each page. BitmapDocument calls OnPrintPage in a loop
 * without a printer. The SetUp method chains grid, native drawer, annotated drawer and report
 * component, then listens to the drawer's ElementDrawn event to log row indexes per page and cell
 * bounds. A PrintPage handler opens a new bucket on every page. The spy classes wrap a title or an
 * attached row block to record the page number or bounds they were drawn with.
 */
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;
using NGridDrawer.Components;
using NGridDrawer.Draw;
using NGridDrawer.Report.Layout;
using NUnit.Framework;

namespace NGridDrawer.Tests
{
    /// <summary>
    /// Runs the PrintPage loop of PrintDocument.Print on letter-size bitmaps (850 x 1100, margins 50),
    /// since Mono's Print asks for an installed printer.
    /// </summary>
    class BitmapDocument : PrintDocument
    {
        public readonly List<Bitmap> Pages = new List<Bitmap>();

        public void PrintToBitmaps()
        {
            // Declared outside the loop so the while condition can read the arguments of the last
            // page drawn.
            PrintPageEventArgs e;
            do
            {
                var page = new Bitmap(850, 1100);
                Pages.Add(page);
                using (Graphics g = Graphics.FromImage(page))
                {
                    g.Clear(Color.White);
                    // The margin rectangle is the full page inset by 50 on each side; page
                    // settings are null.
                    e = new PrintPageEventArgs(g, new Rectangle(50, 50, 750, 1000), new Rectangle(0, 0, 850, 1100), null);
                    OnPrintPage(e);
                }
            } while (e.HasMorePages && !e.Cancel && Pages.Count < 50);
        }
    }

    class SpyTitle : BlockTitle
    {
        public readonly List<string> Pages = new List<string>();

        public SpyTitle() : base("Menu list") { }

        public override void Draw(Graphics graphic, Dictionary<TemplateCode, string> codes, RectangleF clipBounds)
        {
            // Records the PageNumber template value on each draw, so a test can tell which pages
            // the title was drawn on.
            Pages.Add(codes[TemplateCode.PageNumber]);
            base.Draw(graphic, codes, clipBounds);
        }
    }

    class SpyBlock : IBlock
    {
        public IBlock Inner;
        public int Row;
        public List<RectangleF> DrawnAt = new List<RectangleF>();

        public SizeF GetSize(Graphics graphic, SizeF clipSize) { return Inner.GetSize(graphic, clipSize); }

        public void Draw(Graphics graphic, Dictionary<TemplateCode, string> codes, RectangleF clipBounds)
        {
            // Keeps every clip rectangle the block was given, then draws through the wrapped block
            // unchanged.
            DrawnAt.Add(clipBounds);
            Inner.Draw(graphic, codes, clipBounds);
        }
    }

    public class ReportTests
    {
        DataGridView grid;
        DataGridViewNativeDrawerComponent gridDrawer;
        DataGridViewAnnotatedDrawerComponent annotated;
        SpyTitle title;
        BitmapDocument document;
        List<List<int>> rowsByPage;
        List<RectangleF> cellBounds;

        /// <summary>
        /// Wires the components as the program's designer does and records the data rows each page
        /// draws through the drawer's ElementDrawn event.
        /// </summary>
        [SetUp]
        public void Wire()
        {
            grid = new DataGridView {ColumnCount = 3, AllowUserToAddRows = false, SelectionMode = DataGridViewSelectionMode.FullRowSelect};
            gridDrawer = new DataGridViewNativeDrawerComponent {GridView = grid};
            annotated = new DataGridViewAnnotatedDrawerComponent {Component = gridDrawer};
            document = new BitmapDocument();
            title = new SpyTitle();
            var report = new ReportDrawerComponent {Component = annotated, Document = document, ManagePrinting = true};
            report.Title = title;
            report.Header = new BlockHeader();
            report.Footer = new BlockFooter();
            rowsByPage = new List<List<int>> {new List<int>()};
            cellBounds = new List<RectangleF>();
            annotated.Drawer.ElementDrawn += (s, e) =>
            {
                var cell = (DataGridViewCell) s;
                // Header cells have RowIndex -1 and are skipped. Each cell of a row fires the
                // event, so only the first cell of each row per page is kept, and cellBounds holds
                // that cell's bounds.
                if (cell.RowIndex < 0 || rowsByPage.Last().Contains(cell.RowIndex)) return;
                rowsByPage.Last().Add(cell.RowIndex);
                cellBounds.Add(e.Bounds);
            };
            // Adds an empty list each time PrintPage is raised, so the following rows go into the
            // next page's bucket.
            document.PrintPage += (s, e) => rowsByPage.Add(new List<int>());
        }

        void Fill(int rows)
        {
            for (int i = 0; i < rows; i++)
                grid.Rows.Add("row " + i, "value " + i, "note");
        }

        [Test]
        public void LongGridContinuesOverPagesWithTitleOnFirst()
        {
            Fill(100);
            document.PrintToBitmaps();
            // The last PrintPage raise leaves an empty trailing list; dropping it makes the list
            // count match the page count.
            rowsByPage.RemoveAt(rowsByPage.Count - 1);
            Assert.That(document.Pages.Count, Is.EqualTo(rowsByPage.Count).And.GreaterThan(1));
            Assert.That(title.Pages, Is.EqualTo(new[] {"1"}));
            // Flattened over all pages, rows must appear once each, in order 0 to 99, with none
            // lost or repeated at page breaks.
            Assert.That(rowsByPage.SelectMany(p => p), Is.EqualTo(Enumerable.Range(0, 100)));
            Assert.That(rowsByPage[0].Count, Is.LessThan(rowsByPage[1].Count), "the title takes room on the first page only");
        }

        [Test]
        public void PrintsSelectedRowsOnly()
        {
            Fill(10);
            grid.ClearSelection();
            grid.Rows[2].Selected = true;
            grid.Rows[5].Selected = true;
            gridDrawer.MustPrintSelectedRows = true;
            document.PrintToBitmaps();
            Assert.That(document.Pages.Count, Is.EqualTo(1));
            // Only the two selected rows are drawn, in row order, on a single page.
            Assert.That(rowsByPage[0], Is.EqualTo(new[] {2, 5}));
        }

        [Test]
        public void ToolTipPrintsCommentUnderItsRow()
        {
            Fill(3);
            grid.Rows[1].Cells[1].ToolTipText = "Check this setting";
            var spies = new List<SpyBlock>();
            ((DataGridViewAnnotatedDrawer) annotated.Drawer).RowRequestedBlock += (s, e) =>
            {
                // AttachedToRow is null for rows with no comment block; others get wrapped so the
                // report draws the spy instead.
                if (e.AttachedToRow == null) return;
                var spy = new SpyBlock {Inner = e.AttachedToRow, Row = e.RowIndex};
                spies.Add(spy);
                e.AttachedToRow = spy;
            };
            document.PrintToBitmaps();
            Assert.That(spies.Select(b => b.Row), Is.EqualTo(new[] {1}));
            RectangleF at = spies[0].DrawnAt.Single();
            // With three rows on one page, the lowest recorded cell bottom is the last row's
            // bottom, where the comment block should start.
            Assert.That(at.Top, Is.EqualTo(cellBounds.Max(b => b.Bottom)).Within(0.5f), "stacked right under the rows");
            Bitmap page = document.Pages[0];
            bool inked = false;
            // Scans a strip 200 pixels wide and 9 tall just below the block top; on the
            // white-cleared page, any pixel darker than brightness 0.5 counts as ink.
            for (int x = (int) at.Left; x < at.Left + 200; x++)
                for (int y = (int) at.Top + 1; y < at.Top + 10; y++)
                    inked |= page.GetPixel(x, y).GetBrightness() < 0.5f;
            Assert.That(inked, "comment text drawn");
        }
    }
}
