// Stands in for the cell access of the suite's spreadsheet (DevExpress.Spreadsheet: IWorkbook, Worksheet.Range,
// the sheet's (row, column) indexer, GetUsedRange, CellRange, CellValue) and for its WinForms host control
// (DevExpress.XtraSpreadsheet.SpreadsheetControl: LoadDocument, Document), as far as the Excel imports read cells.
// Cell values are read from the worksheet XML of the .xlsx package that Workbook.LoadDocument keeps: shared strings,
// inline strings, numbers, booleans, and numbers in a date format as dates. Sheets get their names and order from the
// package's workbook part.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.IO.Compression;
using System.Linq;
using System.Text.RegularExpressions;
using System.Xml.Linq;

namespace DevExpress.Spreadsheet
{
    public partial interface IWorkbook
    {
        WorksheetCollection Worksheets { get; }
        void SaveDocument(string path, DocumentFormat format);
    }

    public partial class Workbook : IWorkbook
    {
        static readonly XNamespace Rel = "http://schemas.openxmlformats.org/officeDocument/2006/relationships";
        static readonly XNamespace PkgRel = "http://schemas.openxmlformats.org/package/2006/relationships";
        internal readonly List<string> SharedStrings = new List<string>();
        internal readonly HashSet<int> DateStyles = new HashSet<int>();

        /// <summary>Reads what the cells need from the loaded package: shared strings, which cell styles show dates,
        /// and the sheets' names and order. Call after LoadDocument.</summary>
        internal void AttachCells()
        {
            SharedStrings.Clear(); DateStyles.Clear();
            if (package == null) return;
            var names = new Dictionary<string, string>();
            var order = new List<string>();
            using (var zip = new ZipArchive(new MemoryStream(package), ZipArchiveMode.Read))
            {
                XDocument Part(string name) { var e = zip.GetEntry(name); if (e == null) return null; using (var s = e.Open()) return XDocument.Load(s); }
                var sst = Part("xl/sharedStrings.xml");
                if (sst != null)
                    foreach (var si in sst.Root.Elements(S + "si"))
                        SharedStrings.Add(string.Concat(si.Descendants(S + "t").Select(t => t.Value)));
                var styles = Part("xl/styles.xml");
                if (styles != null)
                {
                    var custom = styles.Root.Element(S + "numFmts")?.Elements(S + "numFmt")
                        .ToDictionary(f => (int)f.Attribute("numFmtId"), f => (string)f.Attribute("formatCode")) ?? new Dictionary<int, string>();
                    int i = 0;
                    foreach (var xf in styles.Root.Element(S + "cellXfs")?.Elements(S + "xf") ?? Enumerable.Empty<XElement>())
                    {
                        int id = (int?)xf.Attribute("numFmtId") ?? 0;
                        if (IsDateFormat(id, custom.TryGetValue(id, out var code) ? code : null)) DateStyles.Add(i);
                        i++;
                    }
                }
                var book = Part("xl/workbook.xml");
                var rels = Part("xl/_rels/workbook.xml.rels");
                if (book != null && rels != null)
                {
                    var targets = rels.Root.Elements(PkgRel + "Relationship")
                        .ToDictionary(r => (string)r.Attribute("Id"), r => (string)r.Attribute("Target"));
                    foreach (var s in book.Root.Element(S + "sheets")?.Elements(S + "sheet") ?? Enumerable.Empty<XElement>())
                        if (targets.TryGetValue((string)s.Attribute(Rel + "id") ?? "", out var target))
                        {
                            var entry = target.StartsWith("/") ? target.Substring(1) : "xl/" + target;
                            names[entry] = (string)s.Attribute("name");
                            order.Add(entry);
                        }
                }
            }
            // The sheets in the workbook's order, each knowing its book and its name.
            var pairs = sheets.Zip(Worksheets, (p, w) => (p, w))
                .OrderBy(x => order.IndexOf(x.p.entry) < 0 ? int.MaxValue : order.IndexOf(x.p.entry)).ToList();
            sheets.Clear(); Worksheets.Clear();
            foreach (var (p, w) in pairs)
            {
                sheets.Add(p);
                w.Book = this;
                w.SheetName = names.TryGetValue(p.entry, out var n) ? n : w.Name;
                Worksheets.Add(w);
            }
        }

        // Built-in date and time formats (ECMA-376 18.8.30), or a format code with day, month, year or time parts
        // outside quotes and brackets.
        static bool IsDateFormat(int id, string code)
        {
            if ((id >= 14 && id <= 22) || (id >= 45 && id <= 47) || (id >= 27 && id <= 36) || (id >= 50 && id <= 58)) return true;
            if (string.IsNullOrEmpty(code)) return false;
            var plain = Regex.Replace(code, "\"[^\"]*\"|\\[[^\\]]*\\]|\\\\.", "");
            return Regex.IsMatch(plain, "[dmyhsDMYHS]") && !plain.Equals("General", StringComparison.OrdinalIgnoreCase);
        }
    }

    public partial class WorksheetCollection
    {
        /// <summary>A sheet by its name (case-insensitive); a name the workbook lacks throws.</summary>
        public Worksheet this[string name]
        {
            get
            {
                return this.FirstOrDefault(w => string.Equals(w.SheetName ?? w.Name, name, StringComparison.OrdinalIgnoreCase))
                    ?? throw new ArgumentException("The workbook has no worksheet named '" + name + "'.");
            }
        }
    }

    public partial class Worksheet
    {
        internal Workbook Book;
        internal string SheetName;

        internal XElement Data => Rows.Data;

        /// <summary>The cell or range of a loaded workbook given by an A1 reference ("B5", "A1:C10").</summary>
        internal CellRange RangeCitane(string reference)
        {
            var parts = (reference ?? "").Split(':');
            var a = CellRange.Parse(parts[0]);
            var b = parts.Length > 1 ? CellRange.Parse(parts[1]) : a;
            return new CellRange(this, Math.Min(a.row, b.row), Math.Min(a.col, b.col), Math.Abs(b.row - a.row) + 1, Math.Abs(b.col - a.col) + 1);
        }


        /// <summary>The range from the first to the last row and column that hold a cell.</summary>
        public CellRange GetUsedRange()
        {
            var cells = Data?.Elements(S + "row").SelectMany(r => r.Elements(S + "c")).Select(c => CellRange.Parse((string)c.Attribute("r"))).ToList();
            if (cells == null || cells.Count == 0) return new CellRange(this, 0, 0, 1, 1);
            int r0 = cells.Min(c => c.row), r1 = cells.Max(c => c.row), c0 = cells.Min(c => c.col), c1 = cells.Max(c => c.col);
            return new CellRange(this, r0, c0, r1 - r0 + 1, c1 - c0 + 1);
        }

        static readonly XNamespace S = "http://schemas.openxmlformats.org/spreadsheetml/2006/main";

        internal CellValue ValueAt(int row, int col)
        {
            var rowX = Data?.Elements(S + "row").FirstOrDefault(r => ((int?)r.Attribute("r") ?? 0) == row + 1);
            var c = rowX?.Elements(S + "c").FirstOrDefault(x => CellRange.Parse((string)x.Attribute("r")).col == col);
            if (c == null) return CellValue.Empty;
            // Formula cells give the result stored in the file's v element. Nothing here
            // recalculates them, unlike the DevExpress spreadsheet, which calculates formulas
            // itself.
            string t = (string)c.Attribute("t") ?? "n", v = (string)c.Element(S + "v");
            switch (t)
            {
                case "s":
                    int i;
                    return v != null && int.TryParse(v, out i) && Book != null && i < Book.SharedStrings.Count ? new CellValue(Book.SharedStrings[i]) : CellValue.Empty;
                case "inlineStr":
                    return new CellValue(string.Concat(c.Element(S + "is")?.Descendants(S + "t").Select(x => x.Value) ?? Enumerable.Empty<string>()));
                case "str":
                // An error cell becomes a text value holding its error code, so IsText is true.
                // The DevExpress CellValue instead reports such a cell through IsError.
                case "e":
                    return v == null ? CellValue.Empty : new CellValue(v);
                case "b":
                    return v == null ? CellValue.Empty : new CellValue(v == "1");
                case "d":
                    return v == null ? CellValue.Empty : new CellValue(DateTime.Parse(v, CultureInfo.InvariantCulture));
                default:
                    double d;
                    if (v == null || !double.TryParse(v, NumberStyles.Float, CultureInfo.InvariantCulture, out d)) return CellValue.Empty;
                    int style = (int?)c.Attribute("s") ?? 0;
                    return Book != null && Book.DateStyles.Contains(style) ? new CellValue(DateTime.FromOADate(d)) : new CellValue(d);
            }
        }
    }

    public partial class RowCollection
    {
        internal XElement Data => data;
    }

    /// <summary>A block of cells of a sheet; its Value is the value of its top-left cell.</summary>
    public partial class CellRange
    {
        internal CellRange(Worksheet sheet, int top, int left, int rows, int columns)
        { Worksheet = sheet; TopRowIndex = top; LeftColumnIndex = left; RowCount = rows; ColumnCount = columns; }
        public Worksheet Worksheet { get; }
        public int TopRowIndex { get; }
        public int LeftColumnIndex { get; }
        public int RowCount { get; }
        public int ColumnCount { get; }
        public int BottomRowIndex => TopRowIndex + RowCount - 1;
        public int RightColumnIndex => LeftColumnIndex + ColumnCount - 1;
        public CellValue Value { get => Worksheet.ValueAt(TopRowIndex, LeftColumnIndex); set => NastavHodnotu(value); }

        // "B5" -> 0-based row 4, column 1.
        internal static (int row, int col) Parse(string a1)
        {
            var m = Regex.Match(a1 ?? "", @"^\$?([A-Za-z]+)\$?(\d+)$");
            if (!m.Success) throw new ArgumentException("'" + a1 + "' is not a cell reference.");
            int col = 0;
            foreach (var ch in m.Groups[1].Value.ToUpperInvariant()) col = col * 26 + (ch - 'A' + 1);
            return (int.Parse(m.Groups[2].Value) - 1, col - 1);
        }
    }

    /// <summary>The value of a cell: empty, text, number, boolean or date.</summary>
    public partial class CellValue
    {
        readonly object value;
        public static readonly CellValue Empty = new CellValue((object)null);
        CellValue(object v) { value = v; }
        public CellValue(string text) : this((object)text) { }
        public CellValue(double number) : this((object)number) { }
        public CellValue(bool flag) : this((object)flag) { }
        public CellValue(DateTime date) : this((object)date) { }

        public bool IsEmpty => value == null;
        public bool IsText => value is string;
        public bool IsNumeric => value is double || value is DateTime;
        public bool IsBoolean => value is bool;
        public bool IsDateTime => value is DateTime;
        public string TextValue => value as string;
        public double NumericValue => value is DateTime dt ? dt.ToOADate() : value is double d ? d : 0;
        public bool BooleanValue => value is bool b && b;
        public DateTime DateTimeValue => value is DateTime dt ? dt : value is double d ? DateTime.FromOADate(d) : DateTime.MinValue;

        public static implicit operator CellValue(string text) => text == null ? Empty : new CellValue(text);
        public static implicit operator CellValue(double number) => new CellValue(number);
        public static implicit operator CellValue(bool flag) => new CellValue(flag);
        public static implicit operator CellValue(DateTime date) => new CellValue(date);

        public override string ToString()
        {
            switch (value)
            {
                case null: return string.Empty;
                case bool b: return b ? "TRUE" : "FALSE";
                case double d: return d.ToString(CultureInfo.CurrentCulture);
                case DateTime dt: return dt.ToString(CultureInfo.CurrentCulture);
                default: return value.ToString();
            }
        }
    }
}

namespace DevExpress.XtraSpreadsheet
{
    using DevExpress.Spreadsheet;

    /// <summary>The spreadsheet control: holds one workbook, loaded from a file.</summary>
    public partial class SpreadsheetControl : System.Windows.Forms.Control
    {
        public IWorkbook Document { get; private set; } = new Workbook();

        /// <summary>
        /// Only an .xlsx package opens here, because Workbook.LoadDocument reads the file as a zip
        /// archive. The DevExpress control also opens other formats, such as .xls and .csv.
        /// </summary>
        public void LoadDocument(string path)
        {
            var wb = new Workbook();
            wb.LoadDocument(path);
            wb.AttachCells();
            Document = wb;
        }
    }
}
