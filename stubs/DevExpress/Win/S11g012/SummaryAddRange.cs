// Stands in for DevExpress.XtraGrid.GridColumnSummaryItemCollection.AddRange(GridSummaryItem[]): designer code adds a
// column's summaries as an array of the base type (012's overview panels); the column summaries of it are added.
namespace DevExpress.XtraGrid.Columns
{
    public partial class GridColumnSummaryItemCollection
    {
        public void AddRange(GridSummaryItem[] items) { foreach (var i in items) if (i is GridColumnSummaryItem c) Add(c); }
    }
}
