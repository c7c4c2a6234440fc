// Stands in for DevExpress.XtraVerticalGrid (VGridControl): records shown as columns, fields as rows, on a DataGridView.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraVerticalGrid
{
    public enum ShowButtonModeEnum { Default, ShowAlways, ShowForFocusedRow, ShowForFocusedRecord, ShowOnlyInEditor }

    /// <summary>Vertical grid: each field of the data source is a row, each record a column.</summary>
    public partial class VGridControl : Control, ISupportInitialize
    {
        readonly DataGridView dgv;
        object dataSource;
        IList list;
        PropertyDescriptorCollection props;
        public VGridControl()
        {
            dgv = new DataGridView
            {
                Dock = DockStyle.Fill, AllowUserToAddRows = false, AllowUserToDeleteRows = false, RowHeadersVisible = false,
                SelectionMode = DataGridViewSelectionMode.CellSelect, AutoGenerateColumns = false, MultiSelect = true,
            };
            dgv.CellBeginEdit += (s, e) => { if (e.ColumnIndex > 0) CellValueChanging?.Invoke(this, new Events.CellValueChangedEventArgs(RowAt(e.RowIndex), e.ColumnIndex - 1, dgv[e.ColumnIndex, e.RowIndex].Value)); };
            dgv.CellValueChanged += (s, e) => DgvValueChanged(e);
            dgv.KeyDown += (s, e) => OnKeyDown(e);
            Controls.Add(dgv);
        }
        public RowCollection Rows { get; } = new RowCollection();
        public RepositoryItemCollection RepositoryItems { get; } = new RepositoryItemCollection();
        public ShowButtonModeEnum ShowButtonMode { get; set; }
        public int RecordWidth { get; set; } = 100;
        public event Events.CellValueChangedEventHandler CellValueChanged;
        public event Events.CellValueChangedEventHandler CellValueChanging;

        public object DataSource
        {
            get => dataSource;
            set
            {
                dataSource = value;
                list = value == null ? null : ListBindingHelper.GetList(value) as IList;
                props = list == null ? null : ListBindingHelper.GetListItemProperties(list);
                Rows.Clear();
                if (props != null)
                    foreach (PropertyDescriptor p in props)
                        Rows.Add(new Rows.EditorRow(p.Name) { Grid = this, Properties = { Caption = p.DisplayName, RowType = p.PropertyType, ReadOnly = p.IsReadOnly } });
                Fill();
            }
        }
        public int RecordCount => list?.Count ?? 0;
        public Rows.BaseRow FocusedRow
        {
            get => dgv.CurrentCell == null ? null : RowAt(dgv.CurrentCell.RowIndex);
            set { int i = ShownRows().IndexOf(value); if (i >= 0 && dgv.ColumnCount > 1) dgv.CurrentCell = dgv[1, i]; }
        }
        public int FocusedRecord => dgv.CurrentCell == null ? -1 : dgv.CurrentCell.ColumnIndex - 1;

        /// <summary>The visible rows in display order, children after their parent.</summary>
        List<Rows.BaseRow> ShownRows() { var l = new List<Rows.BaseRow>(); void Add(IEnumerable<Rows.BaseRow> rs) { foreach (var r in rs.Where(x => x.Visible)) { l.Add(r); Add(r.ChildRows); } } Add(Rows); return l; }
        /// <summary>The row of the field, searched through all levels.</summary>
        public Rows.BaseRow GetRowByFieldName(string fieldName) => All(Rows).FirstOrDefault(r => string.Equals(r.Properties.FieldName, fieldName, StringComparison.OrdinalIgnoreCase));
        static IEnumerable<Rows.BaseRow> All(IEnumerable<Rows.BaseRow> rs) => rs.SelectMany(r => new[] { r }.Concat(All(r.ChildRows)));
        /// <summary>The top-level rows.</summary>
        public RowCollection NotFixedRows => Rows;
        /// <summary>Moves the row under dest (before: as its first child, else as its last).</summary>
        public void MoveRow(Rows.BaseRow row, Rows.BaseRow dest, bool before)
        {
            if (row == null || dest == null || row == dest || All(row.ChildRows).Contains(dest)) return;
            Remove(row);
            if (before) dest.ChildRows.Insert(0, row); else dest.ChildRows.Add(row);
            row.Grid = this;
            Fill();
        }
        internal void Remove(Rows.BaseRow row)
        {
            if (!Rows.Remove(row)) foreach (var p in All(Rows).ToList()) if (p.ChildRows.Remove(row)) break;
            Fill();
        }
        public ImageList ImageList { get; set; }
        Rows.BaseRow RowAt(int i) { var l = ShownRows(); return i >= 0 && i < l.Count ? l[i] : null; }
        PropertyDescriptor Prop(Rows.BaseRow row) => props?.Find(row?.Properties.FieldName ?? "", true);

        public object GetCellValue(Rows.BaseRow row, int recordIndex)
        {
            var p = Prop(row);
            if (p == null || list == null || recordIndex < 0 || recordIndex >= list.Count) return null;
            var v = p.GetValue(list[recordIndex]);
            return v is DBNull ? null : v;
        }
        public void SetCellValue(Rows.BaseRow row, int recordIndex, object value)
        {
            var p = Prop(row);
            if (p == null || list == null) return;
            p.SetValue(list[recordIndex], value ?? (object)DBNull.Value);
            Fill();
        }
        /// <summary>Records (by index) that have a selected cell, the focused one when none is selected.</summary>
        public int[] GetSelectedRecords()
        {
            var r = dgv.SelectedCells.Cast<DataGridViewCell>().Where(c => c.ColumnIndex > 0).Select(c => c.ColumnIndex - 1).Distinct().OrderBy(i => i).ToArray();
            if (r.Length == 0 && FocusedRecord >= 0) r = new[] { FocusedRecord };
            return r;
        }
        public void DeleteRecord(int recordIndex)
        {
            if (list == null || recordIndex < 0 || recordIndex >= list.Count) return;
            if (list[recordIndex] is DataRowView drv) drv.Row.Delete(); else list.RemoveAt(recordIndex);
            Fill();
        }
        public void BestFit() => dgv.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells);
        public void RefreshDataSource() => Fill();
        public void BeginInit() { }
        public void EndInit() { }

        bool filling;
        /// <summary>Rebuilds the cells: a caption column, then one column per record.</summary>
        void Fill()
        {
            filling = true;
            try
            {
                dgv.Columns.Clear();
                dgv.Columns.Add("Caption", "");
                dgv.Columns[0].ReadOnly = true;
                int n = list?.Count ?? 0;
                for (int i = 0; i < n; i++) { dgv.Columns.Add("R" + i, (i + 1).ToString()); dgv.Columns[i + 1].Width = RecordWidth; }
                foreach (var row in ShownRows())
                {
                    var cells = new object[n + 1];
                    cells[0] = string.IsNullOrEmpty(row.Properties.Caption) ? row.Properties.FieldName : row.Properties.Caption;
                    for (int i = 0; i < n; i++) cells[i + 1] = GetCellValue(row, i);
                    int k = dgv.Rows.Add(cells);
                    dgv.Rows[k].ReadOnly = row.Properties.ReadOnly;
                }
            }
            finally { filling = false; }
        }
        void DgvValueChanged(DataGridViewCellEventArgs e)
        {
            if (filling || e.ColumnIndex < 1) return;
            var row = RowAt(e.RowIndex);
            var p = Prop(row);
            object v = dgv[e.ColumnIndex, e.RowIndex].Value;
            if (p != null)
            {
                var t = Nullable.GetUnderlyingType(p.PropertyType) ?? p.PropertyType;
                if (v != null && !(v is DBNull) && !t.IsInstanceOfType(v)) v = Convert.ChangeType(v, t);
                p.SetValue(list[e.ColumnIndex - 1], v ?? (object)DBNull.Value);
            }
            CellValueChanged?.Invoke(this, new Events.CellValueChangedEventArgs(row, e.ColumnIndex - 1, v));
        }

        public partial class RowCollection : List<Rows.BaseRow>
        {
            public RowCollection() { }
            public new void AddRange(IEnumerable<Rows.BaseRow> rows) => base.AddRange(rows);
        }
    }
    /// <summary>Property grid over one object (SelectedObject) on the Windows Forms PropertyGrid's rules.</summary>
    public partial class PropertyGridControl : VGridControl
    {
        object selectedObject;
        public object SelectedObject { get => selectedObject; set { selectedObject = value; DataSource = value == null ? null : new[] { value }; } }
        /// <summary>Builds the rows again from the selected object's properties.</summary>
        public void RetrieveFields() => SelectedObject = selectedObject;
    }
}

namespace DevExpress.XtraVerticalGrid.Rows
{
    public partial class RowProperties
    {
        public string FieldName { get; set; }
        public string Caption { get; set; }
        public Type RowType { get; set; } = typeof(object);
        public RepositoryItem RowEdit { get; set; }
        public int ImageIndex { get; set; } = -1;
        public bool ReadOnly { get; set; }
        public object Value { get; set; }
    }
    public partial class BaseRow : IDisposable
    {
        public RowProperties Properties { get; } = new RowProperties();
        public VGridControl.RowCollection ChildRows { get; } = new VGridControl.RowCollection();
        internal VGridControl Grid;
        /// <summary>Takes the row out of its grid.</summary>
        public void Dispose() => Grid?.Remove(this);
        public bool Visible { get; set; } = true;
        public string Name { get; set; }
    }
    public partial class EditorRow : BaseRow
    {
        public EditorRow() { }
        public EditorRow(string fieldName) { Properties.FieldName = fieldName; }
    }
    public partial class CategoryRow : BaseRow
    {
        public CategoryRow() { }
        public CategoryRow(string caption) { Properties.Caption = caption; Name = caption; }
    }
}

namespace DevExpress.XtraVerticalGrid.Events
{
    public delegate void CellValueChangedEventHandler(object sender, CellValueChangedEventArgs e);
    public partial class CellValueChangedEventArgs : EventArgs
    {
        public CellValueChangedEventArgs(Rows.BaseRow row, int recordIndex, object value) { Row = row; RecordIndex = recordIndex; Value = value; }
        public Rows.BaseRow Row { get; }
        public int RecordIndex { get; }
        public object Value { get; }
    }
}
