// Stands in for a member 002's delivery/packing windows call (s18 b): ColumnView.GetListSourceRow (the object at an
// index of the grid's data source, as the grid lists it).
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
