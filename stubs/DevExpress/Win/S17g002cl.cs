// Stand-in for DevExpress WinForms (XtraGrid): members 002's uPanelGridVyrobnyPrikaz calls through GridControl.FocusedView (s17g002cl).
namespace DevExpress.XtraGrid.Views.Base
{
    public partial class BaseView
    {
        /// <summary>Validates and saves the focused row; a view without rows has none to save (ColumnView overrides it).</summary>
        public virtual bool UpdateCurrentRow() => true;
    }
}
