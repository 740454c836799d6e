// Stand-in for Microsoft.Office.Interop.Excel, written from what Report.vb calls: an Excel
// application that opens a workbook (a plain tab-separated file, one sheet per "#sheet" block),
// fills cells, sorts a list object and saves the workbook in the same plain format. Not Microsoft's code.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text;

namespace Microsoft.Office.Interop.Excel
{
    public enum XlSortOn { xlSortOnValues = 0, xlSortOnCellColor = 1, xlSortOnFontColor = 2, xlSortOnIcon = 3 }
    public enum XlSortOrder { xlAscending = 1, xlDescending = 2 }
    public enum XlSortDataOption { xlSortNormal = 0, xlSortTextAsNumbers = 1 }
    public enum XlYesNoGuess { xlGuess = 0, xlYes = 1, xlNo = 2 }
    public enum XlSaveAsAccessMode { xlNoChange = 1, xlShared = 2, xlExclusive = 3 }

    public interface Application
    {
        bool DisplayAlerts { get; set; }
        Workbooks Workbooks { get; }
        void Quit();
    }

    [ComVisible(true), ProgId("Excel.Application"), ClassInterface(ClassInterfaceType.None)]
    public class ApplicationClass : Application
    {
        public ApplicationClass() { Workbooks = new Workbooks(); }
        public bool DisplayAlerts { get; set; } = true;
        public Workbooks Workbooks { get; }
        public void Quit() { Workbooks.Items.Clear(); }
    }

    public class Workbooks : IEnumerable
    {
        internal readonly List<Workbook> Items = new List<Workbook>();
        public int Count => Items.Count;
        public Workbook this[object Index] => Items[Convert.ToInt32(Index) - 1];
        public IEnumerator GetEnumerator() => Items.GetEnumerator();

        public Workbook Add(object Template = null)
        {
            var wb = Template is string path && path.Length > 0 ? Workbook.Read(path) : new Workbook(new[] { "Sheet1" });
            Items.Add(wb);
            return wb;
        }

        /// <summary>
        /// This stub opens only the tab-separated text that Workbook.Read parses, not Excel's
        /// workbook formats.
        /// </summary>
        public Workbook Open(string Filename)
        {
            var wb = Workbook.Read(Filename);
            wb.FullName = Path.GetFullPath(Filename);
            Items.Add(wb);
            return wb;
        }
    }

    /// <summary>File format: "#sheet name" starts a sheet; "#list name A1:C9" declares a list object
    /// (table with a header row); other lines are rows, cells separated by tabs.</summary>
    public class Workbook
    {
        public string FullName { get; internal set; } = "";
        public Sheets Worksheets { get; } = new Sheets();
        internal Workbook(IEnumerable<string> names) { foreach (var n in names) Worksheets.Items.Add(new Worksheet(n)); }

        internal static Workbook Read(string path)
        {
            var wb = new Workbook(new string[0]);
            Worksheet ws = null;
            int row = 0;
            foreach (var line in File.ReadAllLines(path, Encoding.UTF8))
            {
                if (line.StartsWith("#sheet ")) { ws = new Worksheet(line.Substring(7)); wb.Worksheets.Items.Add(ws); row = 0; continue; }
                if (ws == null) { ws = new Worksheet("Sheet1"); wb.Worksheets.Items.Add(ws); }
                if (line.StartsWith("#list "))
                {
                    var p = line.Substring(6).Split(' ');
                    ws.ListObjects.Items.Add(new ListObject(p[0], ws.Range(p[1])));
                    continue;
                }
                row++;
                var cells = line.Split('\t');
                for (int c = 0; c < cells.Length; c++) if (cells[c].Length > 0) ws.Set(row, c + 1, cells[c]);
            }
            return wb;
        }

        /// <summary>
        /// This stub ignores every argument except Filename and always writes its own text format,
        /// whereas Excel writes the format FileFormat names.
        /// </summary>
        public void SaveAs(object Filename, object FileFormat = null, object Password = null, object WriteResPassword = null,
            object ReadOnlyRecommended = null, object CreateBackup = null, XlSaveAsAccessMode AccessMode = XlSaveAsAccessMode.xlNoChange,
            object ConflictResolution = null, object AddToMru = null, object TextCodepage = null, object TextVisualLayout = null, object Local = null)
        {
            var sb = new StringBuilder();
            foreach (Worksheet ws in Worksheets)
            {
                sb.Append("#sheet ").Append(ws.Name).Append('\n');
                foreach (ListObject lo in ws.ListObjects) sb.Append("#list ").Append(lo.Name).Append(' ').Append(lo.Range.Address).Append('\n');
                int rows = ws.Values.Keys.Select(k => k.Item1).DefaultIfEmpty(0).Max();
                int cols = ws.Values.Keys.Select(k => k.Item2).DefaultIfEmpty(0).Max();
                for (int r = 1; r <= rows; r++)
                    sb.Append(string.Join("\t", Enumerable.Range(1, cols).Select(c => Convert.ToString(ws.Get(r, c))))).Append('\n');
            }
            File.WriteAllText(Convert.ToString(Filename), sb.ToString(), Encoding.UTF8);
            FullName = Path.GetFullPath(Convert.ToString(Filename));
        }

        /// <summary>
        /// Unlike Excel, this stub saves only when a Filename is given, never to the workbook's own
        /// file, and it leaves the workbook in Workbooks, which Excel's Close removes it from.
        /// </summary>
        public void Close(object SaveChanges = null, object Filename = null, object RouteWorkbook = null)
        {
            if (SaveChanges is bool save && save && Filename != null) SaveAs(Filename);
        }
    }

    public class Sheets : IEnumerable
    {
        internal readonly List<Worksheet> Items = new List<Worksheet>();
        public int Count => Items.Count;
        /// <summary>
        /// An unknown sheet name throws InvalidOperationException from First here, where Excel
        /// throws a COMException.
        /// </summary>
        public object this[object Index] => Index is string s ? Items.First(w => w.Name == s) : Items[Convert.ToInt32(Index) - 1];
        public IEnumerator GetEnumerator() => Items.GetEnumerator();
    }

    public class Worksheet
    {
        public string Name { get; set; }
        internal readonly Dictionary<Tuple<int, int>, object> Values = new Dictionary<Tuple<int, int>, object>();
        internal readonly Dictionary<Tuple<int, int>, string> Formats = new Dictionary<Tuple<int, int>, string>();
        internal Worksheet(string name) { Name = name; ListObjects = new ListObjects(); }

        /// <summary>All cells of the sheet; Cells(row, column) is one cell.</summary>
        public Range Cells => new Range(this, 1, 1, 1048576, 16384);
        public ListObjects ListObjects { get; }

        internal object Get(int r, int c) => Values.TryGetValue(Tuple.Create(r, c), out var v) ? v : null;
        internal void Set(int r, int c, object v)
        {
            if (v == null || (v is string s && s.Length == 0)) Values.Remove(Tuple.Create(r, c));
            else Values[Tuple.Create(r, c)] = v;
        }

        /// <summary>"A1", "A1:C9" or a structured reference "Table[Column]" to a list object's column (data rows).</summary>
        public Range Range(object Cell1, object Cell2 = null)
        {
            string a = Convert.ToString(Cell1);
            int br = a.IndexOf('[');
            if (br > 0 && a.EndsWith("]"))
            {
                var lo = ListObjects[a.Substring(0, br)];
                string col = a.Substring(br + 1, a.Length - br - 2);
                var r = lo.Range;
                for (int c = r.Column; c <= r.LastColumn; c++)
                    if (Convert.ToString(Get(r.Row, c)) == col) return new Range(this, r.Row + 1, c, r.LastRow, c);
                throw new COMException("Unknown column '" + col + "' in " + lo.Name);
            }
            if (Cell2 != null) a += ":" + Convert.ToString(Cell2);
            var parts = a.Split(':');
            var (r1, c1) = Microsoft.Office.Interop.Excel.Range.Parse(parts[0]);
            var (r2, c2) = parts.Length > 1 ? Microsoft.Office.Interop.Excel.Range.Parse(parts[1]) : (r1, c1);
            return new Range(this, r1, c1, r2, c2);
        }
    }

    public class Range
    {
        internal readonly Worksheet Sheet;
        internal readonly int Row, Column, LastRow, LastColumn;
        internal Range(Worksheet ws, int r1, int c1, int r2, int c2) { Sheet = ws; Row = r1; Column = c1; LastRow = r2; LastColumn = c2; }

        internal static (int, int) Parse(string a)
        {
            int i = 0, col = 0;
            a = a.Replace("$", "").ToUpperInvariant();
            while (i < a.Length && char.IsLetter(a[i])) col = col * 26 + (a[i++] - 'A' + 1);
            return (int.Parse(a.Substring(i)), col);
        }

        internal static string Name(int r, int c)
        {
            string s = "";
            for (; c > 0; c = (c - 1) / 26) s = (char)('A' + (c - 1) % 26) + s;
            return s + r;
        }

        public string Address => Name(Row, Column) + (LastRow != Row || LastColumn != Column ? ":" + Name(LastRow, LastColumn) : "");

        /// <summary>Cell (RowIndex, ColumnIndex) relative to this range's top-left cell.</summary>
        public Range this[object RowIndex, object ColumnIndex = null]
        {
            get
            {
                int r = Row + Convert.ToInt32(RowIndex) - 1, c = Column + (ColumnIndex == null ? 0 : Convert.ToInt32(ColumnIndex) - 1);
                return new Range(Sheet, r, c, r, c);
            }
        }

        /// <summary>
        /// For a range of several cells, this getter gives only the top-left value, where Excel
        /// gives a two-dimensional array. The setter puts the same object in every cell rather than
        /// spreading an array over them.
        /// </summary>
        public object Value
        {
            get => Sheet.Get(Row, Column);
            set { for (int r = Row; r <= LastRow; r++) for (int c = Column; c <= LastColumn; c++) Sheet.Set(r, c, value); }
        }

        public object NumberFormatLocal
        {
            get => Sheet.Formats.TryGetValue(Tuple.Create(Row, Column), out var f) ? f : "G/General";
            // This stub formats at most 65536 rows from the top of the range, while Excel formats
            // all of them.
            set { for (int r = Row; r <= Math.Min(LastRow, Row + 65535); r++) for (int c = Column; c <= LastColumn; c++) Sheet.Formats[Tuple.Create(r, c)] = Convert.ToString(value); }
        }
    }

    public class ListObjects : IEnumerable
    {
        internal readonly List<ListObject> Items = new List<ListObject>();
        public int Count => Items.Count;
        public ListObject this[object Index] => Index is string s
            ? Items.FirstOrDefault(l => l.Name == s) ?? throw new COMException("No list object named '" + s + "'")
            : Items[Convert.ToInt32(Index) - 1];
        public IEnumerator GetEnumerator() => Items.GetEnumerator();
    }

    public class ListObject
    {
        public string Name { get; }
        public Range Range { get; internal set; }
        public Sort Sort { get; }
        internal ListObject(string name, Range range) { Name = name; Range = range; Sort = new Sort(this); }
    }

    public class Sort
    {
        private readonly ListObject list;
        internal Sort(ListObject lo) { list = lo; }
        public SortFields SortFields { get; } = new SortFields();
        public XlYesNoGuess Header { get; set; } = XlYesNoGuess.xlGuess;
        public bool MatchCase { get; set; }

        /// <summary>Sorts the list's data rows (rows after the header) by the sort fields, stable.</summary>
        public void Apply()
        {
            var r = list.Range;
            var ws = r.Sheet;
            int first = r.Row + (Header == XlYesNoGuess.xlNo ? 0 : 1);
            // The list grows over the rows written directly below it, as Excel's tables do.
            int last = r.LastRow;
            while (Enumerable.Range(r.Column, r.LastColumn - r.Column + 1).Any(c => ws.Get(last + 1, c) != null)) last++;
            list.Range = new Range(ws, r.Row, r.Column, last, r.LastColumn);
            var rows = Enumerable.Range(first, Math.Max(0, last - first + 1))
                .Select(i => Enumerable.Range(r.Column, r.LastColumn - r.Column + 1).Select(c => ws.Get(i, c)).ToArray()).ToList();
            var cmp = StringComparer.Create(System.Globalization.CultureInfo.CurrentCulture, !MatchCase);
            IOrderedEnumerable<object[]> sorted = null;
            // Every field here sorts by cell values: SortOn and the CustomOrder passed to Add are
            // ignored, while Excel can sort by colour or icon.
            foreach (var f in SortFields.Items)
            {
                int ci = f.Key.Column - r.Column;
                Func<object[], object> key = row =>
                {
                    var v = row[ci];
                    if (f.DataOption == XlSortDataOption.xlSortTextAsNumbers && double.TryParse(Convert.ToString(v), out var d)) return d;
                    return v;
                };
                var comparer = Comparer<object>.Create((a, b) =>
                {
                    if (a is double x && b is double y) return x.CompareTo(y);
                    if (a is double) return -1;
                    if (b is double) return 1;
                    return cmp.Compare(Convert.ToString(a), Convert.ToString(b));
                });
                bool desc = f.Order == XlSortOrder.xlDescending;
                sorted = sorted == null
                    ? (desc ? rows.OrderByDescending(key, comparer) : rows.OrderBy(key, comparer))
                    : (desc ? sorted.ThenByDescending(key, comparer) : sorted.ThenBy(key, comparer));
            }
            if (sorted == null) return;
            int ri = first;
            foreach (var row in sorted.ToList())
            {
                for (int c = 0; c < row.Length; c++) ws.Set(ri, r.Column + c, row[c]);
                ri++;
            }
        }
    }

    public class SortField
    {
        public Range Key { get; internal set; }
        public XlSortOn SortOn { get; internal set; }
        public XlSortOrder Order { get; internal set; }
        public XlSortDataOption DataOption { get; internal set; }
    }

    public class SortFields : IEnumerable
    {
        internal readonly List<SortField> Items = new List<SortField>();
        public int Count => Items.Count;
        public IEnumerator GetEnumerator() => Items.GetEnumerator();
        public void Clear() => Items.Clear();

        public SortField Add(Range Key, XlSortOn SortOn = XlSortOn.xlSortOnValues, XlSortOrder Order = XlSortOrder.xlAscending,
            object CustomOrder = null, XlSortDataOption DataOption = XlSortDataOption.xlSortNormal)
        {
            var f = new SortField { Key = Key, SortOn = SortOn, Order = Order, DataOption = DataOption };
            Items.Add(f);
            return f;
        }
    }
}
