// Stand-in for DevExpress.Web.ASPxGridView (the grid and its columns) on System.Web's GridView.
using System;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.ASPxGridView
{
    public enum GridViewStatusBarMode { Auto, Hidden, Visible }
    public enum GridViewRowType { Data, Group, Preview, Detail, InlineEdit, EditForm, EditingErrorRow, EmptyDataRow, Filter, Footer, Header }
    public enum GridViewNewItemRowPosition { Top, Bottom }
    public enum GridViewEditingMode { Inline, EditForm, EditFormAndDisplayRow, PopupEditForm }
    public enum AutoFilterCondition { Default, BeginsWith, EndsWith, Contains, DoesNotContain, Equals, Less, LessOrEqual, Greater, GreaterOrEqual, NotEqual, Like }
    // A column is a bound field of the grid: FieldName is its data field, Caption its header text.
    public class GridViewColumn : BoundField
    {
        public int VisibleIndex { get; set; }
        public Unit Width { get { return ItemStyle.Width; } set { ItemStyle.Width = value; } }
        public string Caption { get { return HeaderText; } set { HeaderText = value; } }
        public string Name { get; set; }
        public string ToolTip { get; set; }
        public TableItemStyle CellStyle { get { return ItemStyle; } }
        // A field the row's object lacks shows empty (the edit grid's Nazov column over a person or address).
        protected override object GetValue(Control controlContainer)
        {
            var item = DataBinder.GetDataItem(controlContainer);
            if (item != null && !string.IsNullOrEmpty(DataField) && DataField != ThisExpression && !DataField.Contains(".")
                && System.ComponentModel.TypeDescriptor.GetProperties(item).Find(DataField, true) == null) return null;
            return base.GetValue(controlContainer);
        }
    }
    public class GridViewDataColumnSettings
    {
        public DevExpress.Utils.DefaultBoolean AllowDragDrop { get; set; }
        public DevExpress.Utils.DefaultBoolean AllowSort { get; set; }
        public AutoFilterCondition AutoFilterCondition { get; set; }
    }
    public class GridViewDataColumn : GridViewColumn
    {
        public string FieldName { get { return DataField; } set { DataField = value; } }
        public GridViewDataColumnSettings Settings { get; } = new GridViewDataColumnSettings();
        public DevExpress.Data.ColumnSortOrder SortOrder { get; set; }
        public DevExpress.Data.UnboundColumnType UnboundType { get; set; }
        public string UnboundExpression { get; set; }
    }
    public class GridViewDataTextColumn : GridViewDataColumn { }
    public class CheckBoxProperties
    {
        public string DisplayTextChecked { get; set; }
        public string DisplayTextUnchecked { get; set; }
        public DevExpress.Web.ASPxClasses.ImageProperties DisplayImageChecked { get; } = new DevExpress.Web.ASPxClasses.ImageProperties();
        public DevExpress.Web.ASPxClasses.ImageProperties DisplayImageUnchecked { get; } = new DevExpress.Web.ASPxClasses.ImageProperties();
    }
    public class GridViewDataCheckColumn : GridViewDataColumn { public CheckBoxProperties PropertiesCheckEdit { get; } = new CheckBoxProperties(); }
    public class HyperLinkProperties
    {
        public string NavigateUrlFormatString { get; set; }
        public string Text { get; set; }
        public string ImageUrl { get; set; }
        public Style Style { get; } = new Style();
    }
    // The link column shows the link built from NavigateUrlFormatString and the field's value.
    public class GridViewDataHyperLinkColumn : GridViewDataColumn
    {
        public HyperLinkProperties PropertiesHyperLinkEdit { get; } = new HyperLinkProperties();
        protected override string FormatDataValue(object dataValue, bool encode)
        {
            var p = PropertiesHyperLinkEdit;
            if (string.IsNullOrEmpty(p.NavigateUrlFormatString)) return base.FormatDataValue(dataValue, encode);
            var url = string.Format(p.NavigateUrlFormatString, dataValue);
            var text = string.IsNullOrEmpty(p.ImageUrl) ? (p.Text ?? Convert.ToString(dataValue)) : "<img src=\"" + System.Web.VirtualPathUtility.ToAbsolute(p.ImageUrl) + "\" alt=\"" + p.Text + "\" />";
            return "<a href=\"" + System.Web.HttpUtility.HtmlAttributeEncode(url) + "\">" + text + "</a>";
        }
        public GridViewDataHyperLinkColumn() { HtmlEncode = false; }
    }
    public class GridViewBandColumn : GridViewColumn { }
    public class GridViewEditFormTemplateContainer : Control, INamingContainer
    {
        public GridViewEditFormTemplateContainer(ASPxGridView grid, object dataItem, int visibleIndex) { Grid = grid; DataItem = dataItem; VisibleIndex = visibleIndex; }
        public ASPxGridView Grid { get; private set; }
        public object DataItem { get; private set; }
        public int VisibleIndex { get; private set; }
    }
    public class ASPxGridViewCustomCallbackEventArgs : EventArgs
    {
        public ASPxGridViewCustomCallbackEventArgs(string parameters) { Parameters = parameters; }
        public string Parameters { get; private set; }
    }
    public class ASPxGridViewTableRowEventArgs : EventArgs
    {
        public object GetValue(string fieldName) { return Row is GridViewRow r && r.DataItem != null ? System.Web.UI.DataBinder.Eval(r.DataItem, fieldName) : null; }
        public ASPxGridViewTableRowEventArgs(TableRow row, int visibleIndex, GridViewRowType rowType, object keyValue) { Row = row; VisibleIndex = visibleIndex; RowType = rowType; KeyValue = keyValue; }
        public TableRow Row { get; private set; }
        public int VisibleIndex { get; private set; }
        public GridViewRowType RowType { get; private set; }
        public object KeyValue { get; private set; }
    }
    public class ASPxGridViewTableDataCellEventArgs : EventArgs
    {
        public ASPxGridViewTableDataCellEventArgs(TableCell cell, GridViewDataColumn column, int visibleIndex, object keyValue) { Cell = cell; DataColumn = column; VisibleIndex = visibleIndex; KeyValue = keyValue; }
        public TableCell Cell { get; private set; }
        public GridViewDataColumn DataColumn { get; private set; }
        public int VisibleIndex { get; private set; }
        public object KeyValue { get; private set; }
    }
    public class ASPxGridViewEditorEventArgs : EventArgs
    {
        public ASPxGridViewEditorEventArgs(GridViewDataColumn column, int visibleIndex, object editor, object keyValue, object value) { Column = column; VisibleIndex = visibleIndex; Editor = editor; KeyValue = keyValue; Value = value; }
        public GridViewDataColumn Column { get; private set; }
        public int VisibleIndex { get; private set; }
        public object Editor { get; private set; }
        public object KeyValue { get; private set; }
        public object Value { get; private set; }
    }
    public delegate void ASPxGridViewCustomCallbackEventHandler(object sender, ASPxGridViewCustomCallbackEventArgs e);
    public delegate void ASPxGridViewTableRowEventHandler(object sender, ASPxGridViewTableRowEventArgs e);
    public delegate void ASPxGridViewTableDataCellEventHandler(object sender, ASPxGridViewTableDataCellEventArgs e);
    public delegate void ASPxGridViewEditorEventHandler(object sender, ASPxGridViewEditorEventArgs e);

    public class ASPxGridViewSettings
    {
        public bool ShowPreview { get; set; }
        public bool ShowTitlePanel { get; set; }
        public bool ShowColumnHeaders { get; set; } = true;
        public bool ShowFilterRow { get; set; }
        public GridViewStatusBarMode ShowFilterBar { get; set; }
    }
    public class ASPxGridViewPagerSettings { public int PageSize { get; set; } = 10; }
    public class ASPxGridViewEditingSettings
    {
        public GridViewEditingMode Mode { get; set; }
        public GridViewNewItemRowPosition NewItemRowPosition { get; set; }
        public int EditFormColumnCount { get; set; }
    }
    public class ASPxGridViewBehaviorSettings
    {
        public bool AllowFocusedRow { get; set; }
        public bool AllowGroup { get; set; } = true;
        public bool AllowSort { get; set; } = true;
    }
    public class ASPxGridViewText { public string Title { get; set; } }
    public class GridViewAlternatingRowStyle : TableItemStyle { public DevExpress.Utils.DefaultBoolean Enabled { get; set; } }
    public class GridViewStyles { public GridViewAlternatingRowStyle AlternatingRow { get; } = new GridViewAlternatingRowStyle(); }
    public class GridViewTemplates
    {
        public System.Web.UI.ITemplate EditForm { get; set; }
        public System.Web.UI.ITemplate PreviewRow { get; set; }
    }

    public class ASPxGridView : GridView, IPostBackEventHandler
    {
        public ASPxGridView() { AutoGenerateColumns = false; }
        public string ClientInstanceName { get; set; }
        public DevExpress.Web.ASPxClasses.JSProperties JSProperties { get; } = new DevExpress.Web.ASPxClasses.JSProperties();
        public DevExpress.Web.ASPxClasses.ClientSideEvents ClientSideEvents { get; } = new DevExpress.Web.ASPxClasses.ClientSideEvents();
        public ASPxGridViewSettings Settings { get; } = new ASPxGridViewSettings();
        public ASPxGridViewPagerSettings SettingsPager { get; } = new ASPxGridViewPagerSettings();
        public ASPxGridViewEditingSettings SettingsEditing { get; } = new ASPxGridViewEditingSettings();
        public ASPxGridViewBehaviorSettings SettingsBehavior { get; } = new ASPxGridViewBehaviorSettings();
        public ASPxGridViewText SettingsText { get; } = new ASPxGridViewText();
        public GridViewStyles Styles { get; } = new GridViewStyles();
        public GridViewTemplates Templates { get; } = new GridViewTemplates();
        /// <summary>
        /// Only one key field is kept here, and a semicolon-separated list becomes one data key
        /// name with the semicolons in it. ASPxGridView instead accepts such a list as a compound
        /// key.
        /// </summary>
        public string KeyFieldName { get { return DataKeyNames.Length == 0 ? "" : DataKeyNames[0]; } set { DataKeyNames = string.IsNullOrEmpty(value) ? new string[0] : new[] { value }; } }
        public string PreviewFieldName { get; set; }
        public string FilterExpression { get; set; }
        public bool EnableRowsCache { get; set; } = true;
        public int VisibleStartIndex { get { return PageIndex * PageSize; } }
        public bool IsCallback { get { return Page != null && Page.IsCallback; } }
        public bool IsEditing { get { return EditIndex >= 0 || IsNewRowEditing; } }
        public bool IsNewRowEditing { get; private set; }
        // Sorting by one column: the grid's own sort expression.
        public void SortBy(GridViewColumn column, DevExpress.Data.ColumnSortOrder order)
        {
            var c = column as GridViewDataColumn; if (c == null) return;
            c.SortOrder = order;
            // Only a grid bound through DataSourceID gets sorted, and order None leaves the
            // current sort in place. ASPxGridView sorts or clears the column whatever its data
            // source.
            if (order != DevExpress.Data.ColumnSortOrder.None && IsBoundUsingDataSourceID) Sort(c.FieldName, order == DevExpress.Data.ColumnSortOrder.Descending ? SortDirection.Descending : SortDirection.Ascending);
        }
        /// <summary>
        /// BeginUpdate and EndUpdate do nothing in this stub. In ASPxGridView, BeginUpdate holds
        /// back layout changes until the matching EndUpdate applies them.
        /// </summary>
        public void BeginUpdate() { }
        public void EndUpdate() { }
        // Editing a row shows its edit form at once: a bound grid binds again with the row in edit state.
        public void StartEdit(int visibleIndex)
        {
            IsNewRowEditing = false;
            int index = visibleIndex - VisibleStartIndex;
            if (EditIndex == index) return;
            EditIndex = index;
            if (bound) DataBind();
        }
        /// <summary>
        /// Only the flag is set here: InitNewRow is not raised and no new row is shown.
        /// ASPxGridView raises InitNewRow and shows the new row's editors.
        /// </summary>
        public void AddNewRow() { IsNewRowEditing = true; }
        public void CancelEdit() { IsNewRowEditing = false; EditIndex = -1; }
        // Saving the edit form: RowValidating, then RowInserting (a new row) or RowUpdating, unless a row error stays.
        public void UpdateEdit()
        {
            var v = new DevExpress.Web.Data.ASPxDataValidationEventArgs { IsNewRow = IsNewRowEditing };
            OnRowValidating(v);
            if (!string.IsNullOrEmpty(v.RowError) || v.Errors.Count > 0) return;
            // Only the events are raised here, so the row is not written to the data source and
            // the grid stays in edit mode. ASPxGridView does both after an update that is not
            // cancelled.
            if (IsNewRowEditing) OnRowInserting(new DevExpress.Web.Data.ASPxDataInsertingEventArgs());
            else OnRowUpdating(new DevExpress.Web.Data.ASPxDataUpdatingEventArgs());
        }
        public Control FindEditFormTemplateControl(string id)
        {
            var c = editForm == null ? null : editForm.Controls.Count == 0 ? null : FindIn(editForm, id);
            return c ?? FindControl(id);
        }
        static Control FindIn(Control root, string id)
        {
            foreach (Control c in root.Controls) { if (c.ID == id) return c; var f = FindIn(c, id); if (f != null) return f; }
            return null;
        }
        bool bound;
        GridViewEditFormTemplateContainer editForm;
        protected override void OnDataBound(EventArgs e) { bound = true; base.OnDataBound(e); }
        // The row in edit state shows the EditForm template (one cell across the row) in its container "ef".
        protected override void OnRowCreated(GridViewRowEventArgs e)
        {
            var row = e.Row;
            if (Templates.EditForm != null && row.RowType == DataControlRowType.DataRow && (row.RowState & DataControlRowState.Edit) != 0)
            {
                row.Cells.Clear();
                var cell = new TableCell { ColumnSpan = Math.Max(1, Columns.Count) };
                editForm = new GridViewEditFormTemplateContainer(this, row.DataItem, row.RowIndex + VisibleStartIndex) { ID = "ef" };
                Templates.EditForm.InstantiateIn(editForm);
                cell.Controls.Add(editForm);
                row.Cells.Add(cell);
            }
            base.OnRowCreated(e);
        }
        // The client-side calls of the grid post the page back to it: "UPDATEEDIT" saves the edit form,
        // "CB:<parameters>" is its custom callback (PerformCallback).
        void IPostBackEventHandler.RaisePostBackEvent(string eventArgument)
        {
            if (eventArgument == "UPDATEEDIT") UpdateEdit();
            else if (eventArgument != null && eventArgument.StartsWith("CB:")) OnCustomCallback(new ASPxGridViewCustomCallbackEventArgs(eventArgument.Substring(3)));
            else RaisePostBackEvent(eventArgument);
        }
        // The client object named ClientInstanceName: its cp… properties and the calls that post back.
        protected override void Render(HtmlTextWriter writer)
        {
            base.Render(writer);
            if (string.IsNullOrEmpty(ClientInstanceName) || Page == null) return;
            var js = new System.Text.StringBuilder("<script>window['" + ClientInstanceName + "']={");
            foreach (var p in JSProperties)
                js.Append("'" + p.Key + "':" + (p.Value == null ? "null" : p.Value is bool ? ((bool)p.Value ? "true" : "false") : p.Value is string ? "'" + System.Web.HttpUtility.JavaScriptStringEncode((string)p.Value) + "'" : System.Web.HttpUtility.JavaScriptStringEncode(Convert.ToString(p.Value, System.Globalization.CultureInfo.InvariantCulture))) + ",");
            js.Append("UpdateEdit:function(){" + Page.ClientScript.GetPostBackEventReference(this, "UPDATEEDIT") + ";},");
            // PerformCallback here posts the whole page back. ASPxGridView's client
            // PerformCallback sends an out-of-band callback that updates only the grid.
            js.Append("PerformCallback:function(a){__doPostBack('" + UniqueID + "','CB:'+(a||''));}};</script>");
            writer.Write(js.ToString());
        }
        /// <summary>
        /// The visibleIndex is ignored and the whole grid is searched. ASPxGridView looks only
        /// inside the preview row of that visible index.
        /// </summary>
        public Control FindPreviewRowTemplateControl(int visibleIndex, string id) { return FindControl(id); }
        protected override void OnPreRender(EventArgs e) { PageSize = SettingsPager.PageSize; AllowPaging = true; base.OnPreRender(e); }
        public event ASPxGridViewCustomCallbackEventHandler CustomCallback;
        public event ASPxGridViewTableRowEventHandler HtmlRowPrepared;
        public event ASPxGridViewTableDataCellEventHandler HtmlDataCellPrepared;
        public event ASPxGridViewEditorEventHandler CellEditorInitialize;
        public event EventHandler<DevExpress.Web.ASPxClasses.ASPxClientLayoutArgs> ClientLayout;
        public event EventHandler<DevExpress.Web.Data.ASPxDataInitNewRowEventArgs> InitNewRow;
        public event EventHandler<DevExpress.Web.Data.ASPxDataValidationEventArgs> RowValidating;
        public event EventHandler<DevExpress.Web.Data.ASPxDataInsertingEventArgs> RowInserting;
        public new event EventHandler<DevExpress.Web.Data.ASPxDataUpdatingEventArgs> RowUpdating;
        public new event EventHandler<DevExpress.Web.Data.ASPxDataDeletingEventArgs> RowDeleting;

        protected virtual void OnCustomCallback(ASPxGridViewCustomCallbackEventArgs e) { CustomCallback?.Invoke(this, e); }
        protected virtual void OnHtmlRowPrepared(ASPxGridViewTableRowEventArgs e) { HtmlRowPrepared?.Invoke(this, e); }
        protected virtual void OnHtmlDataCellPrepared(ASPxGridViewTableDataCellEventArgs e) { HtmlDataCellPrepared?.Invoke(this, e); }
        protected virtual void OnCellEditorInitialize(ASPxGridViewEditorEventArgs e) { CellEditorInitialize?.Invoke(this, e); }
        protected virtual void OnClientLayout(DevExpress.Web.ASPxClasses.ASPxClientLayoutArgs e) { ClientLayout?.Invoke(this, e); }
        protected virtual void OnInitNewRow(DevExpress.Web.Data.ASPxDataInitNewRowEventArgs e) { InitNewRow?.Invoke(this, e); }
        protected virtual void OnRowValidating(DevExpress.Web.Data.ASPxDataValidationEventArgs e) { RowValidating?.Invoke(this, e); }
        protected virtual void OnRowInserting(DevExpress.Web.Data.ASPxDataInsertingEventArgs e) { RowInserting?.Invoke(this, e); }
        protected virtual void OnRowUpdating(DevExpress.Web.Data.ASPxDataUpdatingEventArgs e) { RowUpdating?.Invoke(this, e); }
        protected virtual void OnRowDeleting(DevExpress.Web.Data.ASPxDataDeletingEventArgs e) { RowDeleting?.Invoke(this, e); }
    }
}
