// Stands in for more of the suite's spreadsheet document API (DevExpress.Spreadsheet) that a new workbook built by a
// screen uses (014 uPanelGridProjekt's price offer): number formats, merged cells, cell borders (outside or all, with a
// line style and colour), a row's height in the workbook's unit and the workbook's culture option. As the rest of
// the new-workbook API (S6editT/SpreadsheetNovy.cs) it writes through ClosedXML; a loaded workbook's cells are read
// only.
using System;
using System.Drawing;
using System.Globalization;
using ClosedXML.Excel;

namespace DevExpress.Spreadsheet
{
    public enum BorderLineStyle { None, Thin, Medium, Dashed, Dotted, Thick, Double, Hair, MediumDashed, DashDot, MediumDashDot, DashDotDot, MediumDashDotDot, SlantDashDot }

    public partial class WorkbookOptions
    {
        /// <summary>The culture the workbook's numbers and dates are shown in.</summary>
        public CultureInfo Culture { get; set; } = CultureInfo.CurrentCulture;
    }

    public partial class Workbook
    {
        public WorkbookOptions Options { get; } = new WorkbookOptions();
    }

    public partial class CellRange
    {
        IXLRange Zapisovany => r ?? throw new InvalidOperationException("Cells are written in a new workbook only.");

        /// <summary>The Excel number format of the cells ("# ##0", "0%", ...).</summary>
        public string NumberFormat
        {
            get => r?.Style.NumberFormat.Format ?? "";
            set => Zapisovany.Style.NumberFormat.Format = value;
        }

        /// <summary>Merges the range into one cell (the top-left cell's value stays).</summary>
        public void Merge() => Zapisovany.Merge();

        public Borders Borders => new Borders(Zapisovany);
    }

    /// <summary>The borders of a range.</summary>
    public partial class Borders
    {
        readonly IXLRange r;
        internal Borders(IXLRange range) { r = range; }

        static XLBorderStyleValues Styl(BorderLineStyle s) => (XLBorderStyleValues)Enum.Parse(typeof(XLBorderStyleValues), s.ToString());

        /// <summary>A line around the range.</summary>
        public void SetOutsideBorders(Color color, BorderLineStyle style)
        {
            var b = r.Style.Border;
            b.OutsideBorder = Styl(style);
            b.OutsideBorderColor = XLColor.FromColor(color);
        }

        /// <summary>A line around every cell of the range.</summary>
        public void SetAllBorders(Color color, BorderLineStyle style)
        {
            SetOutsideBorders(color, style);
            var b = r.Style.Border;
            b.InsideBorder = Styl(style);
            b.InsideBorderColor = XLColor.FromColor(color);
        }
    }

    public partial class RowCollection
    {
        internal Workbook kniha;
    }

    public partial class Row
    {
        internal IXLRow xlRow;
        internal Workbook kniha;

        /// <summary>The row's height in the workbook's unit (a new workbook's rows only).</summary>
        public double Height
        {
            get => xlRow == null ? 0 : xlRow.Height;
            set
            {
                if (xlRow == null) throw new InvalidOperationException("Rows are sized in a new workbook only.");
                xlRow.Height = kniha != null ? kniha.Body((float)value) : value;
            }
        }
    }
}
