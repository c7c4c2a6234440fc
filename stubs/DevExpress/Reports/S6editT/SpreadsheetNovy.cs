// Stands in for the suite's spreadsheet document API (DevExpress.Spreadsheet) where a screen builds a new workbook:
// cells by row and column or by reference, their values, fonts, fills, alignment, column widths and row heights,
// inserted rows and columns, pictures, further sheets, saved as .xlsx. A new workbook is kept in ClosedXML
// (served), which writes the file; a loaded one stays as Spreadsheet.cs reads it.
using System;
using System.Drawing;
using System.IO;
using ClosedXML.Excel;

namespace DevExpress.Spreadsheet
{
    public enum DocumentFormat { Undefined, OpenXml, Xlsx = OpenXml, Xls, Csv, Text }
    public enum SpreadsheetVerticalAlignment { Top, Center, Bottom, Justify, Distributed }
    public enum SpreadsheetHorizontalAlignment { General, Left, Center, Right, Fill, Justify, CenterContinuous, Distributed }

    public partial class Workbook
    {
        XLWorkbook xl;

        /// <summary>A new workbook with one empty sheet (LoadDocument replaces it by the file's sheets).</summary>
        public Workbook()
        {
            xl = new XLWorkbook();
            Worksheets.owner = this;
            Worksheets.Add(new Worksheet(xl.Worksheets.Add("Sheet1"), this));
        }

        /// <summary>The unit of picture positions and sizes.</summary>
        public DevExpress.Office.DocumentUnit Unit { get; set; } = DevExpress.Office.DocumentUnit.Document;

        internal Worksheet NovyHarok()
        {
            var w = new Worksheet(xl.Worksheets.Add("Sheet" + (xl.Worksheets.Count + 1)), this);
            Worksheets.Add(w);
            return w;
        }

        public void SaveDocument(string path, DocumentFormat format)
        {
            if (package != null || xl == null) { SaveDocument(path); return; }
            xl.SaveAs(path);
        }

        /// <summary>A length in the workbook's unit as screen pixels (96 per inch).</summary>
        internal int Pixely(float dlzka)
        {
            switch (Unit)
            {
                case DevExpress.Office.DocumentUnit.Centimeter: return (int)Math.Round(dlzka / 2.54 * 96);
                case DevExpress.Office.DocumentUnit.Millimeter: return (int)Math.Round(dlzka / 25.4 * 96);
                case DevExpress.Office.DocumentUnit.Inch: return (int)Math.Round(dlzka * 96);
                case DevExpress.Office.DocumentUnit.Point: return (int)Math.Round(dlzka / 72 * 96);
                default: return (int)Math.Round(dlzka / 300 * 96);
            }
        }

        /// <summary>A length in the workbook's unit as points.</summary>
        internal double Body(float dlzka) => Pixely(dlzka) * 72.0 / 96;
    }

    public partial class WorksheetCollection
    {
        internal Workbook owner;
        /// <summary>Adds a new empty sheet to a new workbook.</summary>
        public Worksheet Add()
        {
            if (owner == null) throw new InvalidOperationException("Sheets are added to a new workbook only.");
            return owner.NovyHarok();
        }
    }

    public partial class Worksheet
    {
        internal IXLWorksheet xl;
        internal Workbook kniha;

        internal Worksheet(IXLWorksheet ws, Workbook wb)
        {
            xl = ws; kniha = wb; nazov = ws.Name;
            Rows = new RowCollection(null) { xl = ws, kniha = wb, owner = this };
            Columns = new ColumnCollection(ws);
            Pictures = new PictureCollection(this);
        }

        IXLWorksheet Novy => xl ?? throw new InvalidOperationException("Cells are written in a new workbook only.");

        public ColumnCollection Columns { get; }
        public PictureCollection Pictures { get; }

        /// <summary>The cell of a 0-based row and column.</summary>
        public Cell this[int row, int column] => xl == null ? new Cell(this, row, column) : new Cell(this, Novy.Cell(row + 1, column + 1).AsRange());
        /// <summary>The cells of an A1 reference ("A4:P4", "1:1").</summary>
        public CellRange this[string reference] => Range(reference);

        public CellRange Range(string reference)
        {
            if (xl == null) return RangeCitane(reference);
            var m = System.Text.RegularExpressions.Regex.Match(reference, @"^\s*(\d+)\s*:\s*(\d+)\s*$");
            IXLRange r = m.Success ? Novy.Range(int.Parse(m.Groups[1].Value), 1, int.Parse(m.Groups[2].Value), XLHelper.MaxColumnNumber)
                                   : Novy.Range(reference);
            return new CellRange(this, r);
        }
    }

    public partial class CellRange
    {
        internal readonly Worksheet harok;
        internal readonly IXLRange r;
        internal CellRange(Worksheet ws, IXLRange range) { harok = ws; r = range; }

        public SpreadsheetFont Font => new SpreadsheetFont(r.Style.Font);
        public Alignment Alignment => new Alignment(r.Style.Alignment);
        public Color FillColor
        {
            get => r.Style.Fill.BackgroundColor.Color;
            set => r.Style.Fill.BackgroundColor = XLColor.FromColor(value);
        }
        /// <summary>Height of the range's rows in the workbook's unit.</summary>
        public double RowHeight
        {
            get => r.FirstRow().WorksheetRow().Height;
            set { foreach (var row in r.Rows()) row.WorksheetRow().Height = harok.kniha.Body((float)value); }
        }
        public double ColumnWidthInCharacters
        {
            get => r.FirstColumn().WorksheetColumn().Width;
            set { foreach (var c in r.Columns()) c.WorksheetColumn().Width = value; }
        }
    }

    public partial class Cell : CellRange
    {
        internal Cell(Worksheet ws, IXLRange range) : base(ws, range) { }
        internal Cell(Worksheet ws, int row, int column) : base(ws, row, column, 1, 1) { }
        /// <summary>A loaded workbook's cell gives its CellValue; a new workbook's cell is written through ClosedXML.</summary>
        public new object Value
        {
            get => r == null ? (object)base.Value : r.FirstCell().Value;
            // A text stays text, as in the spreadsheet (ClosedXML's Value would read "11.12.2026" as a date).
            set { if (value is string text) r.FirstCell().SetValue(text); else r.FirstCell().Value = value; }
        }
    }

    public partial class SpreadsheetFont
    {
        readonly IXLFont f;
        internal SpreadsheetFont(IXLFont font) { f = font; }
        public bool Bold { get => f.Bold; set => f.Bold = value; }
        public bool Italic { get => f.Italic; set => f.Italic = value; }
        public double Size { get => f.FontSize; set => f.FontSize = value; }
        public string Name { get => f.FontName; set => f.FontName = value; }
        public Color Color { get => f.FontColor.Color; set => f.FontColor = XLColor.FromColor(value); }
    }

    public partial class Alignment
    {
        readonly IXLAlignment a;
        internal Alignment(IXLAlignment alignment) { a = alignment; }
        public bool WrapText { get => a.WrapText; set => a.WrapText = value; }
        public SpreadsheetVerticalAlignment Vertical
        {
            get => a.Vertical == XLAlignmentVerticalValues.Top ? SpreadsheetVerticalAlignment.Top : a.Vertical == XLAlignmentVerticalValues.Center ? SpreadsheetVerticalAlignment.Center
                 : a.Vertical == XLAlignmentVerticalValues.Justify ? SpreadsheetVerticalAlignment.Justify : a.Vertical == XLAlignmentVerticalValues.Distributed ? SpreadsheetVerticalAlignment.Distributed : SpreadsheetVerticalAlignment.Bottom;
            set => a.Vertical = value == SpreadsheetVerticalAlignment.Top ? XLAlignmentVerticalValues.Top : value == SpreadsheetVerticalAlignment.Center ? XLAlignmentVerticalValues.Center
                 : value == SpreadsheetVerticalAlignment.Justify ? XLAlignmentVerticalValues.Justify : value == SpreadsheetVerticalAlignment.Distributed ? XLAlignmentVerticalValues.Distributed : XLAlignmentVerticalValues.Bottom;
        }
        public SpreadsheetHorizontalAlignment Horizontal
        {
            get => (SpreadsheetHorizontalAlignment)Enum.Parse(typeof(SpreadsheetHorizontalAlignment), a.Horizontal.ToString());
            set => a.Horizontal = (XLAlignmentHorizontalValues)Enum.Parse(typeof(XLAlignmentHorizontalValues), value.ToString());
        }
    }

    public partial class RowCollection
    {
        internal IXLWorksheet xl;
        /// <summary>Inserts count empty rows before the 0-based row index (the rows below move down).</summary>
        public void Insert(int index, int count = 1)
        {
            if (xl == null) throw new InvalidOperationException("Rows are inserted in a new workbook only.");
            if (count > 0) xl.Row(index + 1).InsertRowsAbove(count);
        }
    }

    public partial class ColumnCollection
    {
        readonly IXLWorksheet xl;
        internal ColumnCollection(IXLWorksheet ws) { xl = ws; }
        /// <summary>Inserts count empty columns before the 0-based column index.</summary>
        public void Insert(int index, int count = 1)
        {
            if (count > 0) xl.Column(index + 1).InsertColumnsBefore(count);
        }
    }

    public partial class PictureCollection
    {
        readonly Worksheet harok;
        internal PictureCollection(Worksheet ws) { harok = ws; }
        /// <summary>Places an image at left/top with the width/height given in the workbook's unit.</summary>
        public void AddPicture(Image image, float left, float top, float width, float height, bool lockAspectRatio)
        {
            var ms = new MemoryStream();
            image.Save(ms, System.Drawing.Imaging.ImageFormat.Png);
            ms.Position = 0;
            var wb = harok.kniha;
            harok.xl.AddPicture(ms).MoveTo(wb.Pixely(left), wb.Pixely(top)).WithSize(wb.Pixely(width), wb.Pixely(height));
        }
    }
}
