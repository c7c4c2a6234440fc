// Stands in for the suite's spreadsheet members that the payroll exports (003 TlacakExport, ExportToXLSPam) use on a
// new workbook: the active sheet of the collection and a row's style (alignment), through ClosedXML as the rest does.
using System;
using ClosedXML.Excel;

namespace DevExpress.Spreadsheet
{
    public partial class WorksheetCollection
    {
        Worksheet aktivny;
        /// <summary>The sheet the saved workbook opens on.</summary>
        public Worksheet ActiveWorksheet
        {
            get => aktivny ?? (Count > 0 ? this[0] : null);
            set { aktivny = value; value?.xl?.SetTabActive(); }
        }
    }

    public partial class Row
    {
        /// <summary>The row's style (a new workbook's rows only).</summary>
        public RowStyle Style
        {
            get
            {
                if (xlRow == null) throw new InvalidOperationException("Rows are styled in a new workbook only.");
                return new RowStyle(xlRow.Style);
            }
        }
    }

    public class RowStyle
    {
        readonly IXLStyle s;
        internal RowStyle(IXLStyle style) { s = style; }
        public Alignment Alignment => new Alignment(s.Alignment);
    }
}

namespace DevExpress.XtraSpreadsheet
{
    using DevExpress.Spreadsheet;

    public partial class SpreadsheetControl
    {
        public SpreadsheetControlOptions Options { get; } = new SpreadsheetControlOptions();
        /// <summary>Saves the loaded workbook to Options.Save.CurrentFileName (003 TlacakPrehladyPam fills a template and
        /// saves it under the output's name).</summary>
        public void SaveDocument()
        {
            var f = Options.Save.CurrentFileName;
            if (string.IsNullOrEmpty(f)) throw new InvalidOperationException("No file name to save the workbook to.");
            ((Workbook)Document).SaveDocument(f, DocumentFormat.OpenXml);
        }
    }
    public class SpreadsheetControlOptions { public SpreadsheetSaveOptions Save { get; } = new SpreadsheetSaveOptions(); }
    public class SpreadsheetSaveOptions { public string CurrentFileName { get; set; } = ""; }
}
