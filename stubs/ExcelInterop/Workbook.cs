// Stand-in for Excel's Workbook, Worksheet and Range objects (Microsoft.Office.Interop.Excel): a workbook keeps its
// sheets, data connections, pivot caches and pivot tables, and saves them to its file as XML (not a spreadsheet: cell
// values stay in memory only) from which Workbooks.Open reads them back.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Text.RegularExpressions;
using System.Xml.Linq;

namespace Microsoft.Office.Interop.Excel
{
    public class Workbook
    {
        readonly Application app;
        internal readonly List<PivotCache> Caches = new List<PivotCache>();
        readonly PivotCaches caches;

        internal Workbook(Application app, string name)
        {
            this.app = app;
            Name = name;
            Sheets = new Sheets(this);
            Connections = new Connections(this);
            caches = new PivotCaches(this);
        }

        public string Name { get; private set; }
        public string FullName { get; private set; }
        public Sheets Sheets { get; }
        public Sheets Worksheets => Sheets;
        public Connections Connections { get; }
        public PivotCaches PivotCaches() => caches;

        public void SaveAs(string Filename)
        {
            FullName = Filename;
            Name = Path.GetFileName(Filename);
            Save();
        }

        // A workbook never saved goes to the current folder under its own name.
        public void Save()
        {
            if (FullName == null) { FullName = Path.Combine(Environment.CurrentDirectory, Name + ".xlsx"); Name = Path.GetFileName(FullName); }
            ToXml().Save(FullName);
        }

        // Closes without saving.
        public void Close() => app.Closed(this);

        XDocument ToXml()
        {
            return new XDocument(new XElement("Workbook",
                Connections.List.Select(c => new XElement("Connection",
                    new XAttribute("Name", c.Name), new XAttribute("Description", c.Description ?? ""),
                    new XAttribute("Kind", c.Source.Kind), new XAttribute("Connection", c.Source.SavedConnection()),
                    new XAttribute("CommandText", c.Source.CommandText ?? ""), new XAttribute("CommandType", (int)c.Source.CommandType),
                    new XAttribute("SavePassword", c.Source.SavePassword))),
                Caches.Select(pc => new XElement("PivotCache", new XAttribute("Connection", pc.WorkbookConnection?.Name ?? ""),
                    pc.Columns.Select(col => new XElement("Column", col)))),
                Sheets.List.Select(s => new XElement("Sheet", new XAttribute("Name", s.Name),
                    s.Tables.List.Select(pt => new XElement("PivotTable",
                        new XAttribute("Name", pt.Name), new XAttribute("Cache", Caches.IndexOf(pt.PivotCache)),
                        new XAttribute("Row", pt.Row), new XAttribute("Column", pt.Column),
                        new XAttribute("Layout", (int)pt.Layout), new XAttribute("SaveData", pt.SaveData),
                        pt.Fields.List.Select(f => new XElement("Field", new XAttribute("SourceName", f.SourceName),
                            new XAttribute("Caption", f.Caption), new XAttribute("NumberFormat", f.NumberFormat),
                            new XAttribute("Orientation", (int)f.Orientation))))))),
                new XAttribute("ActiveSheet", Sheets.Active == null ? 0 : Sheets.List.IndexOf(Sheets.Active))));
        }

        internal static Workbook Load(Application app, string path)
        {
            XElement root;
            try { root = XDocument.Load(path).Root; }
            catch (Exception) { root = null; }
            if (root == null || root.Name != "Workbook")
                throw new COMException("Excel cannot open the file '" + Path.GetFileName(path) + "' because the file format or file extension is not valid.");
            var wb = new Workbook(app, Path.GetFileName(path)) { FullName = path };
            foreach (var c in root.Elements("Connection"))
            {
                var wc = wb.Connections.Create((string)c.Attribute("Name"), (string)c.Attribute("Description"), (string)c.Attribute("Connection"),
                    (string)c.Attribute("CommandText"), (XlCmdType)(int)c.Attribute("CommandType"));
                wc.Source.SavePassword = (bool)c.Attribute("SavePassword");
            }
            foreach (var e in root.Elements("PivotCache"))
            {
                var name = (string)e.Attribute("Connection");
                var pc = new PivotCache(wb, name == "" ? null : wb.Connections.Find(name));
                pc.Columns.AddRange(e.Elements("Column").Select(x => x.Value));
                wb.Caches.Add(pc);
            }
            foreach (var s in root.Elements("Sheet"))
            {
                var ws = wb.Sheets.Restore((string)s.Attribute("Name"));
                foreach (var t in s.Elements("PivotTable"))
                {
                    var pt = new PivotTable(ws, wb.Caches[(int)t.Attribute("Cache")], (string)t.Attribute("Name"), (int)t.Attribute("Row"), (int)t.Attribute("Column"))
                    { Layout = (XlLayoutRowType)(int)t.Attribute("Layout"), SaveData = (bool)t.Attribute("SaveData") };
                    foreach (var f in t.Elements("Field"))
                        pt.Fields.List.Add(new PivotField((string)f.Attribute("SourceName"))
                        {
                            Caption = (string)f.Attribute("Caption"), NumberFormat = (string)f.Attribute("NumberFormat"),
                            Orientation = (XlPivotFieldOrientation)(int)f.Attribute("Orientation")
                        });
                    ws.Tables.List.Add(pt);
                }
            }
            int active = (int?)root.Attribute("ActiveSheet") ?? 0;
            if (active < wb.Sheets.List.Count) wb.Sheets.Active = wb.Sheets.List[active];
            return wb;
        }
    }

    [ComVisible(true)]
    public interface Worksheet
    {
        string Name { get; set; }
        Range Cells { get; }
        // The cell at an A1 address ("B7"), and the block from A1 to the last cell that holds a value.
        Range this[object Cell1] { get; }
        Range UsedRange { get; }
        // Without an index the sheet's PivotTables collection, else one pivot table by position or name.
        object PivotTables(object Index = null);
    }

    public class WorksheetClass : Worksheet
    {
        internal readonly Workbook Book;
        internal readonly PivotTablesClass Tables;
        string name;

        internal WorksheetClass(Workbook book, string name)
        {
            Book = book;
            this.name = name;
            Tables = new PivotTablesClass(this);
        }

        // Excel's rules for a sheet name: 1 to 31 characters, none of : \ / ? * [ ], no apostrophe at either end,
        // not the name of another sheet of the workbook (case-insensitive).
        public string Name
        {
            get => name;
            set
            {
                if (string.IsNullOrEmpty(value) || value.Length > 31 || Regex.IsMatch(value, @"[:\\/?*\[\]]") || value.StartsWith("'") || value.EndsWith("'"))
                    throw new COMException("The sheet name '" + value + "' is not valid.");
                if (Book.Sheets.List.Any(s => s != this && string.Equals(s.name, value, StringComparison.OrdinalIgnoreCase)))
                    throw new COMException("That name is already taken. Try a different one.");
                name = value;
            }
        }

        /// <summary>
        /// Cells covers only cell A1 here, so Cells.Rows.Count is 1. In Excel, Cells spans the
        /// whole sheet, and Cells.Rows.Count there is 1048576.
        /// </summary>
        public Range Cells => new Range(this, 1, 1);

        // The values written to the sheet's cells, by row and column.
        internal readonly Dictionary<(int, int), object> Values = new Dictionary<(int, int), object>();

        [IndexerName("_Default")]
        public Range this[object Cell1]
        {
            get
            {
                // Only a single-cell address is accepted, and neither its row nor its column is
                // checked against the sheet's limits, so "A0" or "ZZZ1" still give a Range. Excel
                // also accepts blocks such as "A1:C3" and defined names, and it throws for cells
                // beyond XFD1048576.
                var m = Regex.Match(Convert.ToString(Cell1) ?? "", @"^\$?([A-Za-z]{1,3})\$?(\d+)$");
                if (!m.Success) throw new COMException("Exception from HRESULT: 0x800A03EC");
                int c = 0;
                foreach (char ch in m.Groups[1].Value.ToUpperInvariant()) c = c * 26 + (ch - 'A' + 1);
                return new Range(this, int.Parse(m.Groups[2].Value), c);
            }
        }

        public Range UsedRange
        {
            get
            {
                // UsedRange here always starts at A1. In Excel it starts at the first used row and
                // the first used column, so a sheet whose only value is in C3 has the UsedRange
                // C3.
                var used = Values.Where(v => v.Value != null).Select(v => v.Key).ToList();
                return new Range(this, 1, 1, used.Count == 0 ? 1 : used.Max(k => k.Item1), used.Count == 0 ? 1 : used.Max(k => k.Item2));
            }
        }

        public object PivotTables(object Index = null) => Index == null ? (object)Tables : Tables[Index];
    }

    // A cell of a worksheet (from Cells, the whole sheet from its first cell), or a block of cells (UsedRange);
    // Value reads and writes the sheet's value of its first cell.
    public class Range
    {
        internal Range(WorksheetClass sheet, int row, int column) : this(sheet, row, column, row, column) { }
        internal Range(WorksheetClass sheet, int row, int column, int lastRow, int lastColumn) { Sheet = sheet; Row = row; Column = column; LastRow = lastRow; LastColumn = lastColumn; }
        readonly int LastRow, LastColumn;
        public object Value
        {
            // For a block of several cells, Excel's Value reads a two-dimensional array of every
            // cell's value, and a write fills every cell. Here both the read and the write touch
            // only the first cell.
            get => Sheet.Values.TryGetValue((Row, Column), out var v) ? v : null;
            set => Sheet.Values[(Row, Column)] = value;
        }
        // The rows of the block (Count: how many).
        public RangeRows Rows => new RangeRows(LastRow - Row + 1);

        internal WorksheetClass Sheet { get; }
        public Worksheet Worksheet => Sheet;
        public int Row { get; }
        public int Column { get; }

        [IndexerName("_Default")]
        public Range this[object RowIndex, object ColumnIndex]
        {
            get
            {
                // Counted from this range's top-left cell, as Excel does.
                int r = Row + Convert.ToInt32(RowIndex) - 1, c = Column + Convert.ToInt32(ColumnIndex) - 1;
                if (r < 1 || c < 1 || r > 1048576 || c > 16384) throw new COMException("Subscript out of range.");
                return new Range(Sheet, r, c);
            }
        }
    }
    public class RangeRows { internal RangeRows(int count) { Count = count; } public int Count { get; } }
}
