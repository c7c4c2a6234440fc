// Stand-in for Excel's pivot tables over external data (Microsoft.Office.Interop.Excel PivotCaches, PivotCache,
// PivotTables, PivotTable, PivotFields, PivotField): a pivot cache reads its command through its workbook connection,
// and its field list is the command's result columns, taken from the SELECT list (no query is run, no data is kept);
// each pivot table over the cache keeps its own fields (caption, number format, orientation), its row layout and
// whether data is saved.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Text;
using System.Text.RegularExpressions;

namespace Microsoft.Office.Interop.Excel
{
    public class PivotCaches : IEnumerable
    {
        readonly Workbook wb;
        internal PivotCaches(Workbook wb) { this.wb = wb; }

        public int Count => wb.Caches.Count;

        // A cache over external data: the connection given, or one made when the cache's Connection is set. It joins
        // the workbook's caches when a pivot table is made from it.
        public PivotCache Create(XlPivotTableSourceType SourceType, object SourceData = null, object Version = null)
        {
            if (SourceData != null && !(SourceData is WorkbookConnection))
                throw new COMException("The source data of an external pivot cache must be a workbook connection.");
            return new PivotCache(wb, (WorkbookConnection)SourceData);
        }

        public IEnumerator GetEnumerator() => wb.Caches.ToList().GetEnumerator();
    }

    public class PivotCache
    {
        readonly Workbook wb;
        string pendingCommand;
        XlCmdType pendingType = XlCmdType.xlCmdSql;
        internal readonly List<string> Columns = new List<string>();

        internal PivotCache(Workbook wb, WorkbookConnection connection) { this.wb = wb; WorkbookConnection = connection; }

        public WorkbookConnection WorkbookConnection { get; private set; }

        public object Connection
        {
            get => WorkbookConnection?.Source.Connection;
            set
            {
                if (WorkbookConnection == null)
                    WorkbookConnection = wb.Connections.Create(null, "", Convert.ToString(value), pendingCommand, pendingType);
                else
                    WorkbookConnection.Source.Connection = Convert.ToString(value);
            }
        }

        public XlCmdType CommandType
        {
            get => WorkbookConnection?.Source.CommandType ?? pendingType;
            set { if (WorkbookConnection == null) pendingType = value; else WorkbookConnection.Source.CommandType = value; }
        }

        public object CommandText
        {
            get => WorkbookConnection == null ? pendingCommand : WorkbookConnection.Source.CommandText;
            set { if (WorkbookConnection == null) pendingCommand = Convert.ToString(value); else WorkbookConnection.Source.CommandText = Convert.ToString(value); }
        }

        // A pivot table at the destination cell, named TableName or "PivotTable<n>"; its fields are the source's columns.
        public PivotTable CreatePivotTable(object TableDestination, object TableName = null, object ReadData = null, object DefaultVersion = null)
        {
            if (!(TableDestination is Range at)) throw new COMException("The pivot table destination is not a cell.");
            if (WorkbookConnection == null || string.IsNullOrEmpty(Convert.ToString(CommandText)))
                throw new COMException("The pivot cache has no connection or command.");
            var tables = at.Sheet.Tables;
            var name = Convert.ToString(TableName);
            if (string.IsNullOrEmpty(name))
            {
                int n = 1;
                while (wb.Sheets.List.Any(s => s.Tables.Find("PivotTable" + n) != null)) n++;
                name = "PivotTable" + n;
            }
            else if (tables.Find(name) != null) throw new COMException("A pivot table named '" + name + "' is already on this sheet.");
            if (!wb.Caches.Contains(this)) wb.Caches.Add(this);
            var pt = new PivotTable(at.Sheet, this, name, at.Row, at.Column);
            tables.List.Add(pt);
            Reload(CommandColumns.Of(Convert.ToString(CommandText)));
            return pt;
        }

        // The source's columns after a read: each table keeps the fields still there (with what was set on them),
        // drops the others and gets the new ones.
        internal void Reload(List<string> columns)
        {
            Columns.Clear();
            Columns.AddRange(columns);
            foreach (var pt in wb.Sheets.List.SelectMany(s => s.Tables.List).Where(t => t.PivotCache == this))
            {
                pt.Fields.List.RemoveAll(f => !columns.Contains(f.SourceName, StringComparer.OrdinalIgnoreCase));
                foreach (var c in columns)
                    if (pt.Fields.Find(c) == null) pt.Fields.List.Add(new PivotField(c) { Table = pt });
            }
        }
    }

    [ComVisible(true)]
    public interface PivotTables : IEnumerable
    {
        int Count { get; }
    }

    public class PivotTablesClass : PivotTables
    {
        internal readonly List<PivotTable> List = new List<PivotTable>();
        internal PivotTablesClass(WorksheetClass sheet) { }

        public int Count => List.Count;

        // By 1-based position or by name (case-insensitive).
        [IndexerName("_Default")]
        public PivotTable this[object Index]
        {
            get
            {
                if (Index is string name) return Find(name) ?? throw new COMException("Subscript out of range.");
                int i = Convert.ToInt32(Index);
                if (i < 1 || i > List.Count) throw new COMException("Subscript out of range.");
                return List[i - 1];
            }
        }

        internal PivotTable Find(string name) => List.FirstOrDefault(t => string.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase));

        public IEnumerator GetEnumerator() => List.ToList().GetEnumerator();
    }

    public class PivotTable
    {
        internal readonly PivotFields Fields;

        internal PivotTable(WorksheetClass sheet, PivotCache cache, string name, int row, int column)
        {
            Sheet = sheet; PivotCache = cache; Name = name; Row = row; Column = column;
            Fields = new PivotFields(this);
        }

        internal WorksheetClass Sheet { get; }
        internal int Row { get; }
        internal int Column { get; }
        internal XlLayoutRowType Layout { get; set; } = XlLayoutRowType.xlCompactRow;

        public string Name { get; }
        public PivotCache PivotCache { get; }
        public bool SaveData { get; set; } = true;

        public void RowAxisLayout(XlLayoutRowType RowLayout) => Layout = RowLayout;

        // Without an index all fields, else one field by position or source name.
        public object PivotFields(object Index = null) => Index == null ? (object)Fields : Fields[Index];

        // The fields placed in the data area.
        public object DataFields(object Index = null)
        {
            var data = new PivotFields(this);
            data.List.AddRange(Fields.List.Where(f => f.Orientation == XlPivotFieldOrientation.xlDataField));
            return Index == null ? (object)data : data[Index];
        }
    }

    public class PivotFields : IEnumerable
    {
        readonly PivotTable table;
        internal readonly List<PivotField> List = new List<PivotField>();
        internal PivotFields(PivotTable table) { this.table = table; }

        public int Count => List.Count;

        [IndexerName("_Default")]
        public PivotField this[object Index]
        {
            get
            {
                if (Index is string name) return Find(name) ?? throw new COMException("Subscript out of range.");
                int i = Convert.ToInt32(Index);
                if (i < 1 || i > List.Count) throw new COMException("Subscript out of range.");
                return List[i - 1];
            }
        }

        internal PivotField Find(string name) => List.FirstOrDefault(f => string.Equals(f.SourceName, name, StringComparison.OrdinalIgnoreCase));

        public IEnumerator GetEnumerator() => List.ToList().GetEnumerator();
    }

    public class PivotField
    {
        string caption;
        internal PivotTable Table;

        internal PivotField(string sourceName) { SourceName = sourceName; caption = sourceName; }

        public string SourceName { get; }
        public string NumberFormat { get; set; } = "General";
        public XlPivotFieldOrientation Orientation { get; set; } = XlPivotFieldOrientation.xlHidden;

        // A caption must not be empty nor another field's caption in the same pivot table.
        public string Caption
        {
            get => caption;
            set
            {
                if (string.IsNullOrEmpty(value)) throw new COMException("The pivot field name is not valid.");
                if (Table != null && Table.Fields.List.Any(f => f != this && string.Equals(f.caption, value, StringComparison.OrdinalIgnoreCase)))
                    throw new COMException("A pivot table field name '" + value + "' already exists.");
                caption = value;
            }
        }
    }

    // The result columns of a SQL command, read from its first SELECT list: an alias (AS name or a trailing name) or
    // the column's own name; a "*" says nothing about the columns and gives none.
    static class CommandColumns
    {
        internal static List<string> Of(string sql)
        {
            var result = new List<string>();
            if (string.IsNullOrEmpty(sql)) return result;
            var m = Regex.Match(sql, @"(?is)\bselect\s+(distinct\s+|all\s+)?");
            if (!m.Success) return result;
            var items = new List<string>();
            var cur = new StringBuilder();
            int depth = 0;
            char quote = '\0';
            for (int i = m.Index + m.Length; i < sql.Length; i++)
            {
                char ch = sql[i];
                if (quote != '\0') { cur.Append(ch); if (ch == quote) quote = '\0'; continue; }
                if (ch == '\'' || ch == '"' || ch == '`') { quote = ch; cur.Append(ch); continue; }
                if (ch == '[') { quote = ']'; cur.Append(ch); continue; }
                if (ch == '(') depth++;
                if (ch == ')') depth--;
                if (depth == 0 && Regex.IsMatch(sql.Substring(i), @"(?is)^from\b") && (i == 0 || !char.IsLetterOrDigit(sql[i - 1]) && sql[i - 1] != '_')) break;
                if (depth == 0 && ch == ',') { items.Add(cur.ToString()); cur.Clear(); continue; }
                cur.Append(ch);
            }
            items.Add(cur.ToString());
            foreach (var raw in items)
            {
                var item = raw.Trim();
                if (item.Length == 0 || item == "*" || item.EndsWith(".*")) continue;
                var name = @"(""[^""]+""|`[^`]+`|\[[^\]]+\]|[\p{L}_][\p{L}\p{N}_$]*)";
                var alias = Regex.Match(item, @"(?is)\s+as\s+" + name + "$");
                if (!alias.Success)
                {
                    alias = Regex.Match(item, @"(?s)[\p{L}\p{N}_)'""`\]]\s+" + name + "$");
                    if (alias.Success && alias.Groups[1].Value.Equals("end", StringComparison.OrdinalIgnoreCase)) alias = Match.Empty;
                }
                string col = alias.Success ? alias.Groups[1].Value : item.Substring(item.LastIndexOf('.') + 1);
                result.Add(col.Trim('"', '`', '[', ']'));
            }
            return result;
        }
    }
}
