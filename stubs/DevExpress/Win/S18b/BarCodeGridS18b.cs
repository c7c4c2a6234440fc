// Stands in for two members 002's delivery/packing windows and the master's desk call (s18 b):
// BarCodeControl.StyleController (designer code hands it the layout control; kept as set) and
// ColumnView.GetListSourceRow (the object at an index of the grid's data source, as the grid lists it).
namespace DevExpress.XtraEditors
{
    public partial class BarCodeControl
    {
        public IStyleController StyleController { get; set; }
    }
}
namespace DevExpress.XtraGrid.Views.Base
{
    public partial class ColumnView
    {
        public object GetListSourceRow(int listSourceRowIndex)
        {
            var list = DevExpress.XtraEditors.Repository.LookUpData.GetList(GridControl?.DataSource);
            return listSourceRowIndex >= 0 && listSourceRowIndex < list.Count ? list[listSourceRowIndex] : null;
        }
    }
}
