// Stands in for the spreadsheet document API's selected cell and its current region (DevExpress.Spreadsheet
// Worksheet.SelectedCell, CellRange.CurrentRegion), as 002's ImportIneCsvShellFakturaDosla counts the rows of a
// loaded sheet: a loaded sheet's selection is its first cell (A1); the current region is the block of filled
// cells around the range, grown while a row or column next to it holds a value.
namespace DevExpress.Spreadsheet
{
    public partial class Worksheet
    {
        public CellRange SelectedCell => new CellRange(this, 0, 0, 1, 1);
    }

    public partial class CellRange
    {
        public CellRange CurrentRegion
        {
            get
            {
                int top = TopRowIndex, left = LeftColumnIndex, bottom = BottomRowIndex, right = RightColumnIndex;
                bool rast = true;
                while (rast)
                {
                    rast = false;
                    if (RiadokMaHodnotu(bottom + 1, left, right)) { bottom++; rast = true; }
                    if (top > 0 && RiadokMaHodnotu(top - 1, left, right)) { top--; rast = true; }
                    if (StlpecMaHodnotu(right + 1, top, bottom)) { right++; rast = true; }
                    if (left > 0 && StlpecMaHodnotu(left - 1, top, bottom)) { left--; rast = true; }
                }
                return new CellRange(Worksheet, top, left, bottom - top + 1, right - left + 1);
            }
        }
        // A neighbouring cell on the diagonal counts too, as in the suite.
        bool RiadokMaHodnotu(int row, int c0, int c1)
        {
            for (int c = System.Math.Max(0, c0 - 1); c <= c1 + 1; c++) if (!Worksheet.ValueAt(row, c).IsEmpty) return true;
            return false;
        }
        bool StlpecMaHodnotu(int col, int r0, int r1)
        {
            for (int r = System.Math.Max(0, r0 - 1); r <= r1 + 1; r++) if (!Worksheet.ValueAt(r, col).IsEmpty) return true;
            return false;
        }
    }
}
