// Stands in for more of the suite's spreadsheet document API (DevExpress.Spreadsheet) as 002's ImportIne_OrionSSCC
// reads a sheet: Workbook.Path and LoadDocument(path, format) (cells attached as the control does), a range's cell by (row, column) relative to its
// top-left cell, and a row's cell by column index.
namespace DevExpress.Spreadsheet
{
    public partial class Workbook
    {
        /// <summary>The file the workbook was loaded from.</summary>
        public string Path { get; private set; }
        public void LoadDocument(string path, DocumentFormat format) { LoadDocument(path); AttachCells(); }
    }

    public partial class CellRange
    {
        public Cell this[int row, int column] => r != null ? new Cell(harok, r.Cell(row + 1, column + 1).AsRange()) : Worksheet[TopRowIndex + row, LeftColumnIndex + column];
    }

    public partial class RowCollection
    {
        internal Worksheet owner;
    }

    public partial class Row
    {
        internal Worksheet harok;
        internal int index;
        /// <summary>The cell of this row in the 0-based column.</summary>
        public Cell this[int column] => harok[index, column];
    }
}
