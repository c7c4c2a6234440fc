// Stand-in for DevExpress.XtraVerticalGrid (the suite's vertical grid and property grid, not served by any registry).
// PropertyGridControl shows its SelectedObject in a System.Windows.Forms.PropertyGrid; VGridControl shows the records of
// its DataSource with one row per field through a DataGridView (records as columns); rows keep what is set on them.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraVerticalGrid.Rows;

namespace DevExpress.XtraVerticalGrid.Rows
{
    public partial class RowProperties
    {
        public string FieldName { get; set; } = "";
        public string Caption { get; set; } = "";
        public bool ReadOnly { get; set; }
        public RepositoryItem RowEdit { get; set; }
        public FormatInfo Format { get; } = new FormatInfo();
        public Data.UnboundColumnType UnboundDataType { get; set; }
        public Type RowType { get; set; }
        public object Value { get; set; }
    }
    public abstract partial class BaseRow
    {
        public string Name { get; set; } = "";
        public bool Visible { get; set; } = true;
        public bool Expanded { get; set; } = true;
        public int Height { get; set; }
        public object Tag { get; set; }
        public RowProperties Properties { get; } = new RowProperties();
        public VGridRows ChildRows { get; } = new VGridRows();
        public bool HasChildren => ChildRows.Count > 0;
    }
    public partial class EditorRow : BaseRow
    {
        public EditorRow() { }
        public EditorRow(string fieldName) { Properties.FieldName = fieldName; Properties.Caption = fieldName; Name = "row" + fieldName; }
    }
    public partial class CategoryRow : BaseRow
    {
        public CategoryRow() { }
        public CategoryRow(string caption) { Properties.Caption = caption; }
    }
    public partial class VGridRows : Collection<BaseRow>
    {
        public void AddRange(IEnumerable<BaseRow> rows) { foreach (var r in rows) Add(r); }
        public BaseRow this[string name] => this.FirstOrDefault(r => r.Name == name) ?? this.Select(r => r.ChildRows[name]).FirstOrDefault(r => r != null);
        public BaseRow GetRowByFieldName(string fieldName) => this.FirstOrDefault(r => r.Properties.FieldName == fieldName) ?? this.Select(r => r.ChildRows.GetRowByFieldName(fieldName)).FirstOrDefault(r => r != null);
    }
}

namespace DevExpress.XtraVerticalGrid.Events
{
    public partial class RowEventArgs : EventArgs { public RowEventArgs(BaseRow row) { Row = row; } public BaseRow Row { get; } }
    public partial class CellValueChangedEventArgs : RowEventArgs
    {
        public CellValueChangedEventArgs(BaseRow row, int recordIndex, object value) : base(row) { RecordIndex = recordIndex; Value = value; }
        public int RecordIndex { get; }
        public object Value { get; }
    }
    public delegate void CellValueChangedEventHandler(object sender, CellValueChangedEventArgs e);
}

namespace DevExpress.XtraVerticalGrid
{
    public enum PropertySort { NoSort, Alphabetical, Categorized, CategorizedAlphabetical }
    public enum FindPanelVisibility { Default, Never, Always }
    public enum ShowButtonModeEnum { Default, ShowAlways, ShowForFocusedRow, ShowForFocusedCell, ShowOnlyInEditor }

    public partial class VGridOptionsBehavior { public PropertySort PropertySort { get; set; } = PropertySort.Categorized; public bool Editable { get; set; } = true; public bool ResizeRowHeaders { get; set; } = true; }
    public partial class VGridOptionsView
    {
        public DefaultBoolean AllowReadOnlyRowAppearance { get; set; }
        public int FixedLineWidth { get; set; }
        public int MinRowAutoHeight { get; set; }
        public bool ShowRootCategories { get; set; } = true;
        public bool ShowButtons { get; set; } = true;
    }
    public partial class VGridOptionsFind { public string FindFilterColumns { get; set; } public FindPanelVisibility Visibility { get; set; } }
    public partial class DefaultEditorsRepository : Dictionary<Type, RepositoryItem> { }

    public abstract partial class VGridControlBase : UserControl, ISupportInitialize
    {
        public VGridRows Rows { get; } = new VGridRows();
        public VGridOptionsBehavior OptionsBehavior { get; } = new VGridOptionsBehavior();
        public VGridOptionsView OptionsView { get; } = new VGridOptionsView();
        public VGridOptionsFind OptionsFind { get; } = new VGridOptionsFind();
        public RepositoryItemCollection RepositoryItems { get; } = new RepositoryItemCollection();
        public int BandsInterval { get; set; }
        public int RecordWidth { get; set; } = 100;
        public int RowHeaderWidth { get; set; } = 100;
        public ShowButtonModeEnum ShowButtonMode { get; set; }
        public new XtraEditors.Controls.BorderStyles BorderStyle { get; set; }
        /// <summary>
        /// Setting FocusedRow only stores the row; the DataGridView's current cell does not move,
        /// whereas the DevExpress grid focuses the row it is given. In VGridControl, a change of
        /// the view's current cell writes this value back.
        /// </summary>
        public BaseRow FocusedRow { get; set; }
        public event Events.CellValueChangedEventHandler CellValueChanged;
        public event Events.CellValueChangedEventHandler CellValueChanging;
        protected void OnCellValueChanging(Events.CellValueChangedEventArgs e) => CellValueChanging?.Invoke(this, e);
        protected void OnCellValueChanged(Events.CellValueChangedEventArgs e) => CellValueChanged?.Invoke(this, e);
        public void BeginInit() { }
        public void EndInit() { }
        public virtual void BestFit() { }
        /// <summary>
        /// These reach only top-level rows, and rows in ChildRows keep their state. The DevExpress
        /// grid's ExpandAllRows and CollapseAllRows reach every nesting level.
        /// </summary>
        public void ExpandAllRows() { foreach (var r in Rows) r.Expanded = true; }
        public void CollapseAllRows() { foreach (var r in Rows) r.Expanded = false; }
    }

    /// <summary>Records of DataSource as columns, its fields as rows; edits are written to the record and raise CellValueChanging/Changed.</summary>
    public partial class VGridControl : VGridControlBase
    {
        readonly DataGridView view = new DataGridView { Dock = DockStyle.Fill, AllowUserToAddRows = false, RowHeadersWidth = 150 };
        public VGridControl() { Controls.Add(view); view.CellValueChanged += (s, e) => { if (e.RowIndex >= 0 && e.ColumnIndex >= 0) SetCellValue(Rows[e.RowIndex], e.ColumnIndex, view[e.ColumnIndex, e.RowIndex].Value, false); }; view.CurrentCellChanged += (s, e) => { var c = view.CurrentCell; FocusedRow = c == null || c.RowIndex >= Rows.Count ? null : Rows[c.RowIndex]; }; }
        object dataSource;
        IList records = new ArrayList();
        /// <summary>
        /// Assigning DataSource always clears Rows and creates one EditorRow per field, so rows
        /// defined in a designer are lost. The DevExpress grid keeps rows that already exist and
        /// only creates them when the collection is empty.
        /// </summary>
        public object DataSource { get => dataSource; set { dataSource = value; records = List(value); Rows.Clear(); RetrieveFields(); } }
        static IList List(object ds)
        {
            if (ds == null) return new ArrayList();
            if (ds is DataTable t) return t.DefaultView;
            if (ds is IListSource s) return s.GetList();
            return ds as IList ?? new ArrayList { ds };
        }
        public int RecordCount => records.Count;
        public void RetrieveFields()
        {
            if (records is ITypedList tl) foreach (PropertyDescriptor p in tl.GetItemProperties(null)) Rows.Add(new EditorRow(p.Name));
            else if (records.Count > 0) foreach (PropertyDescriptor p in TypeDescriptor.GetProperties(records[0])) Rows.Add(new EditorRow(p.Name));
            Fill();
        }
        void Fill()
        {
            view.Columns.Clear(); view.Rows.Clear();
            for (int i = 0; i < records.Count; i++) view.Columns.Add("r" + i, (i + 1).ToString());
            foreach (var r in Rows)
            {
                int k = view.Rows.Add(); view.Rows[k].HeaderCell.Value = r.Properties.Caption;
                for (int i = 0; i < records.Count; i++) view[i, k].Value = GetCellValue(r, i);
            }
        }
        public object GetCellValue(BaseRow row, int recordIndex)
        {
            if (recordIndex < 0 || recordIndex >= records.Count) return null;
            var p = TypeDescriptor.GetProperties(records[recordIndex]).Find(row.Properties.FieldName, true);
            return p?.GetValue(records[recordIndex]);
        }
        public void SetCellValue(BaseRow row, int recordIndex, object value) => SetCellValue(row, recordIndex, value, true);
        void SetCellValue(BaseRow row, int recordIndex, object value, bool show)
        {
            var e = new Events.CellValueChangedEventArgs(row, recordIndex, value);
            OnCellValueChanging(e);
            var p = TypeDescriptor.GetProperties(records[recordIndex]).Find(row.Properties.FieldName, true);
            p?.SetValue(records[recordIndex], value == null ? DBNull.Value : value);
            if (show) Fill();
            OnCellValueChanged(e);
        }
        public int[] GetSelectedRecords() => view.SelectedCells.Cast<DataGridViewCell>().Select(c => c.ColumnIndex).Distinct().OrderBy(i => i).ToArray();
        public void DeleteRecord(int recordIndex)
        {
            if (recordIndex < 0 || recordIndex >= records.Count) return;
            if (records is DataView dv) dv[recordIndex].Delete(); else records.RemoveAt(recordIndex);
            Fill();
        }
        public override void BestFit() => view.AutoResizeColumns();
    }

    /// <summary>The property grid: its SelectedObject is shown and edited in a Windows Forms PropertyGrid.</summary>
    public partial class PropertyGridControl : VGridControlBase
    {
        readonly PropertyGrid grid = new PropertyGrid { Dock = DockStyle.Fill };
        public PropertyGridControl() { Controls.Add(grid); grid.PropertyValueChanged += (s, e) => OnCellValueChanged(new Events.CellValueChangedEventArgs(Rows.GetRowByFieldName(e.ChangedItem?.PropertyDescriptor?.Name ?? "") ?? new EditorRow(e.ChangedItem?.PropertyDescriptor?.Name ?? ""), 0, e.ChangedItem?.Value)); grid.SelectedGridItemChanged += (s, e) => SelectedGridItemChanged?.Invoke(this, EventArgs.Empty); }
        public event EventHandler SelectedGridItemChanged;
        public bool AutoGenerateRows { get; set; } = true;
        public DefaultEditorsRepository DefaultEditors { get; } = new DefaultEditorsRepository();
        public PropertyGrid Grid => grid;
        public object SelectedObject
        {
            get => grid.SelectedObject;
            set
            {
                // Categorized and NoSort both become CategorizedAlphabetical, so rows are always
                // sorted by name within categories. The DevExpress grid keeps declaration order
                // for those modes. The option is read only when SelectedObject is assigned, so
                // changing it later has no effect until then.
                grid.PropertySort = OptionsBehavior.PropertySort == PropertySort.Alphabetical ? System.Windows.Forms.PropertySort.Alphabetical : System.Windows.Forms.PropertySort.CategorizedAlphabetical;
                // The Windows Forms grid reads the object's properties itself. Descriptors
                // replaced by CustomPropertyDescriptors handlers therefore do not change what is
                // shown here, unlike DevExpress, which builds its rows from them.
                grid.SelectedObject = value;
                if (AutoGenerateRows && value != null) RetrieveFields();
            }
        }
        public void RetrieveFields()
        {
            if (grid.SelectedObject == null) return;
            foreach (PropertyDescriptor p in TypeDescriptor.GetProperties(grid.SelectedObject))
                if (p.IsBrowsable && Rows.GetRowByFieldName(p.Name) == null) Rows.Add(new EditorRow(p.Name) { Properties = { ReadOnly = p.IsReadOnly, RowType = p.PropertyType } });
        }
        public object GetCellValue(BaseRow row, int recordIndex) => grid.SelectedObject == null ? null : TypeDescriptor.GetProperties(grid.SelectedObject).Find(row.Properties.FieldName, true)?.GetValue(grid.SelectedObject);
        public override void Refresh() { grid.Refresh(); base.Refresh(); }
    }

    /// <summary>Shows the description of the property focused in its PropertyGrid.</summary>
    public partial class PropertyDescriptionControl : Label
    {
        PropertyGridControl grid;
        public PropertyGridControl PropertyGrid
        {
            get => grid;
            set { grid = value; if (grid != null) grid.Grid.SelectedGridItemChanged += (s, e) => Text = e.NewSelection?.PropertyDescriptor?.Description ?? ""; }
        }
        public new XtraEditors.Controls.BorderStyles BorderStyle { get; set; }
        public new bool AutoHeight { get; set; }
    }
}
