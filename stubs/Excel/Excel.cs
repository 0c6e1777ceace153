// Stand-in for Microsoft.Office.Interop.Excel, the Excel program driven through COM: it keeps the cells, and a workbook is saved as tab-separated rows.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;

namespace Microsoft.Office.Interop.Excel
{
    public class ApplicationClass
    {
        public ApplicationClass() { Workbooks = new Workbooks(this); }

        public Workbooks Workbooks { get; private set; }

        internal Workbook ActiveWorkbook { get; set; }

        /// <summary>The cells of the active workbook's sheet.</summary>
        public Range Cells { get { return ((Worksheet)ActiveWorkbook.ActiveSheet).Cells; } }

        public bool Visible { get; set; }

        /// <summary>Closes Excel: its workbooks are dropped unsaved.</summary>
        public void Quit() { Workbooks = new Workbooks(this); ActiveWorkbook = null; }
    }

    public class Workbooks
    {
        private readonly ApplicationClass app;
        private readonly List<Workbook> books = new List<Workbook>();

        internal Workbooks(ApplicationClass app) { this.app = app; }

        /// <summary>A new empty workbook with one sheet, made the active one.</summary>
        public Workbook Add(object Template = null)
        {
            var book = new Workbook();
            books.Add(book);
            app.ActiveWorkbook = book;
            return book;
        }

        /// <summary>Reads a file written by SaveAs into a new active workbook.</summary>
        public Workbook Open(string Filename)
        {
            var book = Add();
            var sheet = (Worksheet)book.ActiveSheet;
            string text = File.ReadAllText(Filename);
            int row = 1, col = 1, i = 0;
            while (i < text.Length)
            {
                var cell = new StringBuilder();
                if (text[i] == '"')
                {
                    for (i++; i < text.Length && !(text[i] == '"' && (i + 1 >= text.Length || text[i + 1] != '"')); i++)
                        cell.Append(text[i] == '"' ? text[++i] : text[i]);
                    i++;
                }
                while (i < text.Length && "\t\r\n".IndexOf(text[i]) < 0) cell.Append(text[i++]);
                if (cell.Length > 0) sheet.Cells[row, col] = cell.ToString();
                if (i < text.Length && text[i] == '\t') col++;
                else { row++; col = 1; if (i < text.Length && text[i] == '\r') i++; }
                i++;
            }
            return book;
        }
    }

    public class Workbook
    {
        private readonly Worksheet sheet = new Worksheet();

        public object ActiveSheet { get { return sheet; } }

        /// <summary>Writes the sheet's rows 1..last, columns 1..last, tab-separated, CRLF after each row.</summary>
        public void SaveAs(object Filename)
        {
            File.WriteAllText((string)Filename, sheet.ToText());
        }
    }

    public class Worksheet
    {
        internal readonly Dictionary<Tuple<int, int>, object> Values = new Dictionary<Tuple<int, int>, object>();
        internal readonly Dictionary<int, int> Widths = new Dictionary<int, int>();

        public Worksheet() { Cells = new Range(this); Columns = new Range(this); }

        public Range Cells { get; private set; }

        public Range Columns { get; private set; }

        internal string Text(int row, int col)
        {
            object value;
            return Values.TryGetValue(Tuple.Create(row, col), out value) ? Convert.ToString(value, CultureInfo.InvariantCulture) : "";
        }

        internal string ToText()
        {
            var text = new StringBuilder();
            int rows = Values.Keys.Select(k => k.Item1).DefaultIfEmpty().Max(), cols = Values.Keys.Select(k => k.Item2).DefaultIfEmpty().Max();
            for (int r = 1; r <= rows; r++)
            {
                // A cell holding a tab, a line break or a quote is quoted, its quotes doubled.
                text.Append(string.Join("\t", Enumerable.Range(1, cols).Select(c => Text(r, c))
                    .Select(t => t.IndexOfAny(new[] { '\t', '\r', '\n', '"' }) < 0 ? t : "\"" + t.Replace("\"", "\"\"") + "\"")));
                text.Append("\r\n");
            }
            return text.ToString();
        }
    }

    public class Range
    {
        private readonly Worksheet sheet;

        internal Range(Worksheet sheet) { this.sheet = sheet; }

        /// <summary>The cell at a 1-based row and column.</summary>
        public object this[object RowIndex, object ColumnIndex]
        {
            get { object v; sheet.Values.TryGetValue(Key(RowIndex, ColumnIndex), out v); return v; }
            set { sheet.Values[Key(RowIndex, ColumnIndex)] = value; }
        }

        /// <summary>Sets each column's width, in characters, to its longest text.</summary>
        public object AutoFit()
        {
            foreach (var key in sheet.Values.Keys)
                sheet.Widths[key.Item2] = Math.Max(sheet.Widths.ContainsKey(key.Item2) ? sheet.Widths[key.Item2] : 0, sheet.Text(key.Item1, key.Item2).Length);
            return true;
        }

        private static Tuple<int, int> Key(object row, object col)
        {
            return Tuple.Create(Convert.ToInt32(row), Convert.ToInt32(col));
        }
    }
}
