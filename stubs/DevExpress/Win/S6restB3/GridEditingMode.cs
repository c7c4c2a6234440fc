// Stands in for the XtraGrid GridView's editing mode setting (OptionsBehavior.EditingMode). The stand-in grid edits
// cells in place whatever is set; the value is kept for code that reads it back.
namespace DevExpress.XtraGrid.Views.Grid
{
    public enum GridEditingMode { Default, Inplace, EditForm, EditFormInplace, EditFormInplaceHideCurrentRow }
    public partial class GridOptionsBehavior
    {
        public GridEditingMode EditingMode { get; set; }
    }
}
