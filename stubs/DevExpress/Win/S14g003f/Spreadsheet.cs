// s14 g003f: spreadsheet members 003's payroll imports/exports call (ImportUdajovEcosun reads a workbook by
// GetCellValue(column, row); TlacakExport adds named sheets; ExportToXLSPam, uPanelGridPamUctovnaDavka write cells by SetValue).
using System;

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

    public partial class CellRange
    {
        /// <summary>Writes a value of any type into the top-left cell (text, number, boolean, date; Nothing empties it).</summary>
        public void SetValue(object value)
        {
            if (value == null || value is DBNull) Value = CellValue.Empty;
            else if (value is string t) Value = t;
            else if (value is bool b) Value = b;
            else if (value is DateTime d) Value = d;
            else if (value is IConvertible c) Value = c.ToDouble(System.Globalization.CultureInfo.InvariantCulture);
            else Value = value.ToString();
        }
    }

    public partial class Column
    {
        /// <summary>The column's width in pixels (ClosedXML keeps it in characters of 7 pixels).</summary>
        public double WidthInPixels { get => ColumnWidthInCharacters * 7; set => ColumnWidthInCharacters = value / 7.0; }
    }

    public partial class ColumnCollection
    {
        /// <summary>Fits the width of the 0-based columns first..last to their contents.</summary>
        public void AutoFit(int first, int last) => xl.Columns(first + 1, last + 1).AdjustToContents();
    }
}
