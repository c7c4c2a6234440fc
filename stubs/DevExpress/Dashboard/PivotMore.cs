// Stands in for PivotGridControl.BestFit (DevExpress.XtraPivotGrid), which the dashboard panel calls on a pivot item's
// control: the pivot stand-in draws no cells, so there are no column widths to fit.
namespace DevExpress.XtraPivotGrid
{
    public partial class PivotGridControl
    {
        public void BestFit() { }
    }
}
