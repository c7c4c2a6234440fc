// Stand-in members 035's inspection-report builders use (PripravKapitolu*, PripravMeranieRozvadzac, PripravSablonu,
// PripravMasterDetailSablonu, PripravReviznuSpravuVytah, MergeProcessor; s11 group g035b): tables, character and
// paragraph formatting of a range, text and RTF inserted at a position, the fields by index.
// The document is a RichTextBox: a table is kept as text rows, one paragraph a row and its cells separated by tabs.
// Merged cells lose the separators between them (the row then has fewer cells, as in the editor). Widths and borders
// are kept on the cells but not drawn.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace DevExpress.XtraRichEdit
{
    public partial class RichEditMailMergeOptions
    {
        /// <summary>The template's last paragraph is kept in each merged record (the stand-in keeps every paragraph).</summary>
        public bool KeepLastParagraph { get; set; }
    }
}

namespace DevExpress.XtraRichEdit.API.Native
{
    public enum WidthType { None, Auto, FiftiethsOfPercent, Fixed }
    public enum BorderLineStyle { None, Single, Thick, Double, Dotted, Dashed, DotDash, DotDotDash, Triple, Wave, Nil }

    public partial class TableBorder { public BorderLineStyle LineStyle { get; set; } = BorderLineStyle.Single; public Color LineColor { get; set; } = Color.Black; }
    public partial class TableBorders
    {
        public TableBorder Left { get; } = new TableBorder();
        public TableBorder Right { get; } = new TableBorder();
        public TableBorder Top { get; } = new TableBorder();
        public TableBorder Bottom { get; } = new TableBorder();
        public TableBorder InsideHorizontalBorder { get; } = new TableBorder();
        public TableBorder InsideVerticalBorder { get; } = new TableBorder();
    }

    public partial class TableCell
    {
        readonly Table table; readonly int row, column;
        internal TableCell(Table t, int r, int c) { table = t; row = r; column = c; }
        public int Row => row;
        public int Index => column;
        public float PreferredWidth { get => table.Width(row, column).Item1; set => table.SetWidth(row, column, value, null); }
        public WidthType PreferredWidthType { get => table.Width(row, column).Item2; set => table.SetWidth(row, column, null, value); }
        public TableBorders Borders => table.CellBorders(row, column);
        /// <summary>The cell's text: from its row's start or the tab before it to the next tab or the row's end.</summary>
        public DocumentRange Range => table.CellRange(row, column);
    }

    public partial class TableRowCollection
    {
        readonly Table table;
        internal TableRowCollection(Table t) { table = t; }
        public int Count => table.RowCount;
        /// <summary>Appends a row of as many empty cells as the table has columns.</summary>
        public void Append() => table.AppendRow();
    }

    public partial class Table
    {
        readonly Document doc; readonly int start, columns;
        readonly Dictionary<Tuple<int, int>, Tuple<float, WidthType>> widths = new Dictionary<Tuple<int, int>, Tuple<float, WidthType>>();
        readonly Dictionary<Tuple<int, int>, TableBorders> borders = new Dictionary<Tuple<int, int>, TableBorders>();
        internal Table(Document d, int start, int rows, int columns) { doc = d; this.start = start; this.columns = columns; RowCount = rows; Rows = new TableRowCollection(this); }
        internal int RowCount { get; private set; }
        public TableRowCollection Rows { get; }
        public TableBorders Borders { get; } = new TableBorders();
        public TableCell Cell(int row, int column) => new TableCell(this, row, column);
        public TableCell this[int row, int column] => Cell(row, column);
        public DocumentRange Range { get { var last = RowRange(RowCount - 1); return new DocumentRange(start, last.Item1 + last.Item2 - start); } }

        internal static string EmptyRow(int columns) => new string('\t', Math.Max(columns - 1, 0));
        /// <summary>Start and length of the row's paragraph.</summary>
        Tuple<int, int> RowRange(int row)
        {
            var text = doc.Box.Text ?? "";
            int s = Math.Min(start, text.Length);
            for (int i = 0; i < row; i++) { int n = text.IndexOf('\n', s); if (n < 0) break; s = n + 1; }
            int e = text.IndexOf('\n', s);
            return Tuple.Create(s, (e < 0 ? text.Length : e) - s);
        }
        internal DocumentRange CellRange(int row, int column)
        {
            var r = RowRange(row);
            var line = (doc.Box.Text ?? "").Substring(r.Item1, r.Item2);
            int s = 0;
            for (int i = 0; i < column; i++) { int t = line.IndexOf('\t', s); if (t < 0) { s = line.Length; break; } s = t + 1; }
            int e = line.IndexOf('\t', s);
            return new DocumentRange(r.Item1 + s, (e < 0 ? line.Length : e) - s);
        }
        internal void AppendRow()
        {
            var last = RowRange(RowCount - 1);
            doc.InsertText(last.Item1 + last.Item2, "\n" + EmptyRow(columns));
            RowCount++;
        }
        /// <summary>Joins the cells from the first to the last of a row into the first: the separators between them go.</summary>
        public void MergeCells(TableCell from, TableCell to)
        {
            for (int c = to.Index; c > from.Index; c--)
            {
                var cell = CellRange(from.Row, c);
                if (cell.Start.ToInt > 0 && (doc.Box.Text ?? "")[cell.Start.ToInt - 1] == '\t') doc.Delete(cell.Start.ToInt - 1, 1);
            }
        }
        internal Tuple<float, WidthType> Width(int r, int c) => widths.TryGetValue(Tuple.Create(r, c), out var w) ? w : Tuple.Create(0f, WidthType.Auto);
        internal void SetWidth(int r, int c, float? width, WidthType? type)
        {
            var w = Width(r, c);
            widths[Tuple.Create(r, c)] = Tuple.Create(width ?? w.Item1, type ?? w.Item2);
        }
        internal TableBorders CellBorders(int r, int c)
        {
            var k = Tuple.Create(r, c);
            if (!borders.TryGetValue(k, out var b)) borders[k] = b = new TableBorders();
            return b;
        }
    }

    public partial class TableCollection
    {
        readonly Document doc; readonly List<Table> list = new List<Table>();
        internal TableCollection(Document d) { doc = d; }
        public int Count => list.Count;
        public Table this[int index] => list[index];
        /// <summary>Inserts a table of empty rows at the position; the text that followed starts a new paragraph after it.</summary>
        public Table Create(DocumentPosition pos, int rows, int columns)
        {
            var rowsText = new List<string>();
            for (int i = 0; i < rows; i++) rowsText.Add(Table.EmptyRow(columns));
            doc.InsertText(pos.ToInt, string.Join("\n", rowsText) + "\n");
            var t = new Table(doc, pos.ToInt, rows, columns);
            list.Add(t);
            return t;
        }
    }

    /// <summary>Character formatting of a range, applied as it is set.</summary>
    public partial class CharacterProperties
    {
        readonly Document doc; readonly DocumentRange range;
        internal CharacterProperties(Document d, DocumentRange r) { doc = d; range = r; }
        void Font(Func<Font, Font> change) => doc.Format(range.Start.ToInt, range.Length, () =>
        {
            var f = doc.Box.SelectionFont ?? doc.Box.Font;
            try { doc.Box.SelectionFont = change(f); } catch (ArgumentException) { }
        });
        static FontStyle Style(FontStyle s, FontStyle flag, bool? on) => on == true ? s | flag : s & ~flag;
        bool? bold, italic, underline; float? size; string name; Color color = Color.Empty;
        public bool? Bold { get => bold; set { bold = value; Font(f => new Font(f, Style(f.Style, FontStyle.Bold, value))); } }
        public bool? Italic { get => italic; set { italic = value; Font(f => new Font(f, Style(f.Style, FontStyle.Italic, value))); } }
        public bool? Underline { get => underline; set { underline = value; Font(f => new Font(f, Style(f.Style, FontStyle.Underline, value))); } }
        public float? FontSize { get => size; set { size = value; if (value.HasValue) Font(f => new Font(f.FontFamily, value.Value, f.Style)); } }
        public string FontName { get => name; set { name = value; if (value != null) Font(f => new Font(value, f.Size, f.Style)); } }
        public Color ForeColor { get => color; set { color = value; doc.Format(range.Start.ToInt, range.Length, () => doc.Box.SelectionColor = value); } }
    }

    /// <summary>Paragraph formatting of a range, applied as it is set.</summary>
    public partial class ParagraphProperties : ParagraphPropertiesBase
    {
        readonly Document doc; readonly DocumentRange range;
        internal ParagraphProperties(Document d, DocumentRange r) { doc = d; range = r; }
        public new ParagraphAlignment? Alignment
        {
            get => base.Alignment;
            set
            {
                base.Alignment = value;
                doc.Format(range.Start.ToInt, range.Length, () => doc.Box.SelectionAlignment =
                    value == ParagraphAlignment.Right ? HorizontalAlignment.Right : value == ParagraphAlignment.Center ? HorizontalAlignment.Center : HorizontalAlignment.Left);
            }
        }
    }

    /// <summary>A merge field of the stand-in («name»): its range, its code (the name) and its result (the same text).</summary>
    public partial class Field
    {
        internal Field(int start, int length) { Range = new DocumentRange(start, length); CodeRange = new DocumentRange(start + 1, Math.Max(length - 2, 0)); }
        public DocumentRange Range { get; }
        public DocumentRange CodeRange { get; }
        public DocumentRange ResultRange => Range;
        public bool ShowCodes { get; set; }
    }
    public partial class FieldCollection
    {
        public Field this[int index]
        {
            get
            {
                var m = Regex.Matches(doc.Text ?? "", "\u00ab[^\u00bb]+\u00bb")[index];
                return new Field(m.Index, m.Length);
            }
        }
    }

    public partial class ParagraphCollection
    {
        /// <summary>Inserts a paragraph break at the position; the new empty paragraph is the one before it.</summary>
        public Paragraph Insert(DocumentPosition pos)
        {
            doc.InsertText(pos.ToInt, "\n");
            return this[Count > 0 ? Math.Min(IndexAt(pos.ToInt), Count - 1) : 0];
        }
        int IndexAt(int p) { int n = 0; var t = doc.Box.Text ?? ""; for (int i = 0; i < p && i < t.Length; i++) if (t[i] == '\n') n++; return n; }
    }

    public partial class Document
    {
        TableCollection tables;
        public TableCollection Tables => tables ?? (tables = new TableCollection(this));
        public DocumentPosition CaretPosition => new DocumentPosition(owner != null ? owner.SelectionStart : (Text ?? "").Length);
        public DevExpress.Office.DocumentUnit Unit { get; set; } = DevExpress.Office.DocumentUnit.Document;
        public DocumentRange InsertSingleLineText(DocumentPosition pos, string text)
        {
            InsertText(pos.ToInt, text ?? "");
            return new DocumentRange(pos.ToInt, (text ?? "").Length);
        }
        public DocumentRange InsertRtfText(DocumentPosition pos, string rtf)
        {
            int before = owner.TextLength;
            owner.Select(pos.ToInt, 0);
            owner.SelectedRtf = rtf ?? "";
            return new DocumentRange(pos.ToInt, owner.TextLength - before);
        }
        public CharacterProperties BeginUpdateCharacters(DocumentRange range) => new CharacterProperties(this, range);
        public void EndUpdateCharacters(CharacterProperties properties) { }
        public ParagraphProperties BeginUpdateParagraphs(DocumentRange range) => new ParagraphProperties(this, range);
        public void EndUpdateParagraphs(ParagraphProperties properties) { }
    }
}
