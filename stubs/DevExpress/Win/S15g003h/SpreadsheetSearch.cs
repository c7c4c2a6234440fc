// s15 g003h: what 003's ImportUdajovEcosun reads from a loaded workbook: the cells holding a given text
// (Worksheet.Search(text), each with its RowIndex); the selected cell and its region stand in S15g002p/SpreadsheetRegion.cs.
using System.Collections.Generic;

namespace DevExpress.Spreadsheet
{
    public partial class Worksheet
    {
        /// <summary>The cells of the used range whose text equals the searched text, row by row.</summary>
        public IEnumerable<Cell> Search(string text)
        {
            var u = GetUsedRange();
            var hit = new List<Cell>();
            for (int r = u.TopRowIndex; r <= u.BottomRowIndex; r++)
                for (int c = u.LeftColumnIndex; c <= u.RightColumnIndex; c++)
                    if (string.Equals(ValueAt(r, c).ToString(), text)) hit.Add(new Cell(this, r, c));
            return hit;
        }
    }

    public partial class Cell
    {
        public int RowIndex => TopRowIndex;
        public int ColumnIndex => LeftColumnIndex;
    }
}

namespace DevExpress.Spreadsheet
{
    // s15 g003h: a column by its letter (uPanelGridPamUctovnaDavka fits ws.Columns("C") ... ("J") to their text)
    public partial class ColumnCollection
    {
        public Column this[string name] => new Column(xl.Column(name).AsRange());
    }
    public partial class Column
    {
        /// <summary>Fits the column's width to its text.</summary>
        public void AutoFit() => r.FirstColumn().WorksheetColumn().AdjustToContents();
    }
}
