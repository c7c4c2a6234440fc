// Stands in for the group-row drawing parts of DevExpress.XtraGrid (GridView.CustomDrawGroupRow with its
// RowObjectCustomDrawEventArgs, GridGroupRowInfo, GetGroupSummaryText) and the grouping/editing display options
// (GroupDrawMode, ShowGroupPanelColumnsAsSingleRow, EditingMode). The stand-in's grid shows no group rows, so
// CustomDrawGroupRow is not raised and a row handle is never a group row.
using DevExpress.XtraGrid.Columns;

namespace DevExpress.XtraGrid.Views.Base
{
    public delegate void RowObjectCustomDrawEventHandler(object sender, RowObjectCustomDrawEventArgs e);
}

namespace DevExpress.XtraGrid.Views.Grid
{
    public enum GroupDrawMode { Default, Standard, Office2003, Office, Text }
    public enum GridEditingMode { Default, Inplace, EditForm, EditFormInplace, EditFormInplaceHideCurrentRow }

    public partial class GridOptionsView
    {
        public bool ShowGroupPanelColumnsAsSingleRow { get; set; }
        public GroupDrawMode GroupDrawMode { get; set; } = GroupDrawMode.Default;
    }

    public partial class GridOptionsBehavior
    {
        public GridEditingMode EditingMode { get; set; } = GridEditingMode.Default;
    }

    public partial class GridView
    {
        /// <summary>The group summaries of a group row as text; a data row has none (and the stand-in's rows are all
        /// data rows).</summary>
        public string GetGroupSummaryText(int rowHandle) => string.Empty;
    }
}

namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
{
    /// <summary>Row view infos are the Info of the row custom-draw events.</summary>
    public partial class GridRowInfo : DevExpress.Utils.Drawing.ObjectInfoArgs { }

    public partial class GridGroupRowInfo : GridRowInfo
    {
        public GridColumn Column { get; set; }
        public object EditValue { get; set; }
        public int Level { get; set; }
        public string GroupValueText { get; set; } = string.Empty;
        /// <summary>The text drawn in the group row; a handler may replace it (HTML tags with AllowHtmlDrawGroups).</summary>
        public string GroupText { get; set; } = string.Empty;
    }
}

namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
{
    /// <summary>The Info of CustomDrawFooterCell: the summary of the footer cell, its column and the text drawn.</summary>
    public partial class FooterCellInfoArgs : DevExpress.Utils.Drawing.StyleObjectInfoArgs
    {
        public GridSummaryItem SummaryItem { get; set; }
        public GridColumn Column { get; set; }
        public object Value => SummaryItem?.SummaryValue;
        /// <summary>The text drawn in the cell; a handler may replace it.</summary>
        public string DisplayText { get; set; } = string.Empty;
    }
}

namespace DevExpress.XtraEditors.ViewInfo
{
    public partial class BaseEditViewInfo
    {
        /// <summary>Lays the editor's parts out again after a change (e.g. a new context image); the stand-in's
        /// cells are laid out by the grid when drawn, so nothing is kept here.</summary>
        public virtual void CalcViewInfo(System.Drawing.Graphics g = null) { }
    }
}

namespace DevExpress.Data
{
    public partial class BaseGridController
    {
        /// <summary>Recalculates the summaries; the stand-in's views compute none (as UpdateTotalSummary).</summary>
        public virtual void CalcSummary() { }
    }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridView
    {
        DevExpress.Data.BaseGridController dataController;
        /// <summary>The view's data controller (made by CreateDataController on first use).</summary>
        public DevExpress.Data.BaseGridController DataController => dataController ?? (dataController = CreateDataController().ForView(this));
    }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    /// <summary>Args of ShowingPopupEditForm: the edit form about to be shown for a row (EditingMode EditForm).</summary>
    public partial class ShowingPopupEditFormEventArgs : System.EventArgs
    {
        public ShowingPopupEditFormEventArgs(System.Windows.Forms.Form editForm, int rowHandle) { EditForm = editForm; RowHandle = rowHandle; }
        public System.Windows.Forms.Form EditForm { get; }
        public int RowHandle { get; }
        public bool Allow { get; set; } = true;
    }
    public delegate void ShowingPopupEditFormEventHandler(object sender, ShowingPopupEditFormEventArgs e);

    public partial class GridView
    {
        /// <summary>Raised before the popup edit form of EditingMode EditForm is shown; the stand-in edits rows in
        /// place, so it shows no such form.</summary>
        public event ShowingPopupEditFormEventHandler ShowingPopupEditForm;
    }
}
