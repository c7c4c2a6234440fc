// s12g035c: stand-in members 035's revision schedule (EditVyberHarmonogramRevizii) uses on a new workbook, written
// through ClosedXML: a range's value and formula, merging by the sheet, a column by index (its number format and
// alignment), the text rotation, the print fit and the sheet's view (orientation, layout view, paper, zoom).
using System;
using ClosedXML.Excel;

namespace DevExpress.Spreadsheet
{
    public enum PageOrientation { Default, Portrait, Landscape }
    public enum WorksheetViewType { Normal, PageBreakPreview, PageLayout }

    public partial class CellRange
    {
        void NastavHodnotu(CellValue v)
        {
            var c = Zapisovany.FirstCell();
            if (v == null || v.IsEmpty) c.Value = "";
            else if (v.IsText) c.Value = v.TextValue;
            else if (v.IsDateTime) c.Value = v.DateTimeValue;
            else if (v.IsBoolean) c.Value = v.BooleanValue;
            else c.Value = v.NumericValue;
        }

        /// <summary>The formula of the top-left cell ("=SUM(M7:M20)").</summary>
        public string Formula
        {
            get => r == null ? "" : "=" + r.FirstCell().FormulaA1;
            set => Zapisovany.FirstCell().FormulaA1 = value;
        }
    }

    /// <summary>A whole column of a sheet as a range.</summary>
    public partial class Column : CellRange
    {
        internal Column(IXLRange range) : base(null, range) { }
    }

    public partial class ColumnCollection
    {
        public Column this[int index] => new Column(xl.Column(index + 1).AsRange());
    }

    public partial class Alignment
    {
        public int RotationAngle { get => a.TextRotation; set => a.TextRotation = value; }
    }

    public partial class Worksheet
    {
        public void MergeCells(CellRange range) => range.Merge();
        public WorksheetPrintOptions PrintOptions => new WorksheetPrintOptions(Novy);
        public WorksheetView ActiveView => new WorksheetView(Novy);
    }

    public partial class WorksheetPrintOptions
    {
        readonly IXLWorksheet xl;
        internal WorksheetPrintOptions(IXLWorksheet ws) { xl = ws; }
        /// <summary>Fit the print to FitToWidth pages wide and FitToHeight pages tall (0: as many as needed).</summary>
        public bool FitToPage { get; set; }
        public int FitToWidth { get => xl.PageSetup.PagesWide; set => xl.PageSetup.PagesWide = value; }
        public int FitToHeight { get => xl.PageSetup.PagesTall; set => xl.PageSetup.PagesTall = value; }
    }

    public partial class WorksheetView
    {
        readonly IXLWorksheet xl;
        internal WorksheetView(IXLWorksheet ws) { xl = ws; }
        public PageOrientation Orientation
        {
            get => xl.PageSetup.PageOrientation == XLPageOrientation.Landscape ? PageOrientation.Landscape : xl.PageSetup.PageOrientation == XLPageOrientation.Portrait ? PageOrientation.Portrait : PageOrientation.Default;
            set => xl.PageSetup.PageOrientation = value == PageOrientation.Landscape ? XLPageOrientation.Landscape : value == PageOrientation.Portrait ? XLPageOrientation.Portrait : XLPageOrientation.Default;
        }
        public WorksheetViewType ViewType
        {
            get => xl.SheetView.View == XLSheetViewOptions.PageLayout ? WorksheetViewType.PageLayout : xl.SheetView.View == XLSheetViewOptions.PageBreakPreview ? WorksheetViewType.PageBreakPreview : WorksheetViewType.Normal;
            set => xl.SheetView.View = value == WorksheetViewType.PageLayout ? XLSheetViewOptions.PageLayout : value == WorksheetViewType.PageBreakPreview ? XLSheetViewOptions.PageBreakPreview : XLSheetViewOptions.Normal;
        }
        /// <summary>
        /// Only A3, A5 and Letter are kept as they are. Any other kind is written as A4, and any
        /// other paper size on the sheet reads back as A4, while DevExpress keeps its full set of
        /// paper kinds.
        /// </summary>
        public DevExpress.Drawing.Printing.DXPaperKind PaperKind
        {
            get => xl.PageSetup.PaperSize == XLPaperSize.A3Paper ? DevExpress.Drawing.Printing.DXPaperKind.A3 : xl.PageSetup.PaperSize == XLPaperSize.A5Paper ? DevExpress.Drawing.Printing.DXPaperKind.A5
                 : xl.PageSetup.PaperSize == XLPaperSize.LetterPaper ? DevExpress.Drawing.Printing.DXPaperKind.Letter : DevExpress.Drawing.Printing.DXPaperKind.A4;
            set => xl.PageSetup.PaperSize = value == DevExpress.Drawing.Printing.DXPaperKind.A3 ? XLPaperSize.A3Paper : value == DevExpress.Drawing.Printing.DXPaperKind.A5 ? XLPaperSize.A5Paper
                 : value == DevExpress.Drawing.Printing.DXPaperKind.Letter ? XLPaperSize.LetterPaper : XLPaperSize.A4Paper;
        }
        public int Zoom { get => xl.SheetView.ZoomScale; set => xl.SheetView.ZoomScale = value; }
    }
}
