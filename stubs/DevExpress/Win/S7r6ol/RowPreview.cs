// Stands in for GridView.CustomDrawRowPreview of the DevExpress grid (DevExpress.XtraGrid.Views.Grid): the event a
// view raises to let the code draw a row's preview section. The stand-in's DataGridView draws no preview sections,
// so the event is declared for the handlers that 014's task panel joins and is raised by no drawing here.
namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridView
    {
        public event DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventHandler CustomDrawRowPreview;
    }
}
