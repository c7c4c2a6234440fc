// s14 g003f: spreadsheet members 003's payroll imports/exports call (ImportUdajovEcosun reads a workbook by
// GetCellValue(column, row); TlacakExport adds named sheets; ExportToXLSPam, uPanelGridPamUctovnaDavka write cells by SetValue).
namespace DevExpress.Spreadsheet
{
    public partial class WorksheetCollection
    {
        /// <summary>Adds a new empty sheet of the given name to a new workbook.</summary>
        public Worksheet Add(string name) { var w = Add(); w.Name = name; return w; }
    }

    public partial class Worksheet
    {
        /// <summary>The value of the cell at the 0-based column and row (note the order: column first).</summary>
        public CellValue GetCellValue(int column, int row) => ValueAt(row, column);
    }

    public partial class Cell
    {
        public void SetValue(object value) => Value = value;
    }
}
