// Stands in for the suite's pivot grid (DevExpress.XtraPivotGrid): the field list a pivot keeps (name, caption, area
// and its order, format, summary, date grouping), its layout saved to and restored from XML, and the pivot itself:
// the records of DataSource are grouped by the row and column fields and each data field is summarised (sum, count,
// min, max, average) per cell, with row and column grand totals; the result is shown in a DataGridView and read
// through GetCellValue, GetFieldValue and drill-down sources.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using DevExpress.Utils;

namespace DevExpress.Data.PivotGrid
{
    public enum PivotSummaryType { Count, Sum, Min, Max, Average, StdDev, StdDevp, Var, Varp, Custom, CountDistinct, Median, Mode }
}

namespace DevExpress.XtraPivotGrid.Customization
{
    public enum CustomizationFormStyle { Simple, Excel2007 }
}

namespace DevExpress.XtraPivotGrid.Selection
{
    public partial class ReadOnlyCells : System.Collections.ObjectModel.ReadOnlyCollection<Point> { public ReadOnlyCells(IList<Point> l) : base(l) { } }
}

namespace DevExpress.XtraPivotGrid
{
    using DevExpress.XtraPivotGrid.Selection;
    public enum PivotArea { RowArea, ColumnArea, FilterArea, DataArea }
    public enum PivotGroupInterval { Default, Date, DateDay, DateDayOfWeek, DateDayOfYear, DateWeekOfMonth, DateWeekOfYear, DateMonth, DateQuarter, DateYear, YearAge, MonthAge, WeekAge, DayAge, Alphabetical, Numeric, Hour, Custom }
    public enum PivotSummaryDisplayType { Default, AbsoluteVariation, PercentVariation, PercentOfColumn, PercentOfRow, PercentOfColumnGrandTotal, PercentOfRowGrandTotal, PercentOfGrandTotal, RankInColumnSmallestToLargest, RankInRowSmallestToLargest, RankInColumnLargestToSmallest, RankInRowLargestToSmallest, Index }
    public enum PivotTotalsVisibility { AutomaticTotals, CustomTotals, None }
    public enum PivotGridMenuType { Header, HeaderArea, FieldValue, HeaderSummaries, Cell }
    public enum PivotGridHitTest { None, Cell, Value, HeadersArea }

    public partial class PivotErrorValue { public string DisplayText { get; set; } = "Error"; public override string ToString() => DisplayText; }

    public partial class PivotGridFieldOptions { public bool AllowDrag { get; set; } = true; public bool ShowInCustomizationForm { get; set; } = true; public bool AllowFilter { get; set; } = true; }

    public partial class PivotGridField
    {
        public PivotGridField() { }
        public PivotGridField(string fieldName, PivotArea area) { FieldName = fieldName; Area = area; Caption = fieldName; }
        public string Name { get; set; } = "";
        public string FieldName { get; set; } = "";
        public string Caption { get; set; } = "";
        public PivotArea Area { get; set; }
        public int AreaIndex { get; set; } = -1;
        public bool Visible { get; set; } = true;
        public object Tag { get; set; }
        public int Width { get; set; } = 100;
        public FormatInfo CellFormat { get; } = new FormatInfo();
        public FormatInfo ValueFormat { get; } = new FormatInfo();
        public Data.PivotGrid.PivotSummaryType SummaryType { get; set; } = Data.PivotGrid.PivotSummaryType.Sum;
        public PivotSummaryDisplayType SummaryDisplayType { get; set; }
        public PivotTotalsVisibility TotalsVisibility { get; set; }
        public PivotGroupInterval GroupInterval { get; set; }
        public string UnboundExpression { get; set; } = "";
        public string UnboundFieldName { get; set; } = "";
        public Data.UnboundColumnType UnboundType { get; set; }
        public Type DataType { get; set; } = typeof(object);
        public PivotGridFieldOptions Options { get; } = new PivotGridFieldOptions();
        internal PivotGridControl Owner;
        public int Index { get => Owner == null ? -1 : Owner.Fields.IndexOf(this); set { if (Owner == null || value < 0) return; var f = Owner.Fields; f.Remove(this); f.Insert(Math.Min(value, f.Count), this); } }
        public override string ToString() => string.IsNullOrEmpty(Caption) ? FieldName : Caption;

        /// <summary>The value of this field in a record, grouped by GroupInterval.</summary>
        internal object ValueOf(object record)
        {
            // This stub only reads the source member named by FieldName, so UnboundExpression and
            // UnboundType are never evaluated; the suite computes unbound fields from their
            // expression.
            var v = PivotGridControl.Member(record, FieldName);
            if (v is DateTime d)
                switch (GroupInterval)
                {
                    case PivotGroupInterval.Date: return d.Date;
                    case PivotGroupInterval.DateYear: return d.Year;
                    case PivotGroupInterval.DateQuarter: return (d.Month - 1) / 3 + 1;
                    case PivotGroupInterval.DateMonth: return d.Month;
                    case PivotGroupInterval.DateDay: return d.Day;
                    case PivotGroupInterval.DateDayOfWeek: return d.DayOfWeek;
                    case PivotGroupInterval.DateDayOfYear: return d.DayOfYear;
                    case PivotGroupInterval.Hour: return d.Hour;
                }
            // Week, age, Numeric and Custom intervals, and date intervals on values that are not
            // DateTime, leave the value ungrouped in this stub, whereas the suite groups them.
            if (GroupInterval == PivotGroupInterval.Alphabetical && v != null) { var s = Convert.ToString(v); return s.Length > 0 ? s.Substring(0, 1) : s; }
            return v is DBNull ? null : v;
        }
    }

    public partial class PivotGridFieldCollection : System.Collections.ObjectModel.Collection<PivotGridField>
    {
        readonly PivotGridControl owner;
        public PivotGridFieldCollection(PivotGridControl owner) { this.owner = owner; }
        protected override void InsertItem(int index, PivotGridField item) { item.Owner = owner; if (item.AreaIndex < 0) item.AreaIndex = this.Count(f => f.Area == item.Area); base.InsertItem(index, item); }
        protected override void RemoveItem(int index) { this[index].Owner = null; base.RemoveItem(index); }
        public new void Add(PivotGridField f) => base.Add(f);
        public PivotGridField Add(string fieldName, PivotArea area) { var f = new PivotGridField(fieldName, area); Add(f); return f; }
        public void AddRange(IEnumerable<PivotGridField> fields) { foreach (var f in fields) Add(f); }
        public PivotGridField this[string fieldName] => this.FirstOrDefault(f => f.FieldName == fieldName) ?? this.FirstOrDefault(f => f.Name == fieldName);
    }

    public partial class PivotGridOptionsBehavior { public bool UseAsyncMode { get; set; } }
    public partial class PivotGridOptionsView
    {
        public bool ShowRowGrandTotals { get; set; } = true;
        public bool ShowColumnGrandTotals { get; set; } = true;
        /// <summary>
        /// ShowRowTotals and ShowColumnTotals are stored but never read. This stub shows only grand
        /// totals, with no subtotals for nested row or column fields, unlike the suite.
        /// </summary>
        public bool ShowRowTotals { get; set; } = true;
        public bool ShowColumnTotals { get; set; } = true;
        public bool ShowFilterHeaders { get; set; } = true;
        public bool ShowDataHeaders { get; set; } = true;
        public void HideAllTotals() { ShowRowGrandTotals = ShowColumnGrandTotals = ShowRowTotals = ShowColumnTotals = false; }
        public void ShowAllTotals() { ShowRowGrandTotals = ShowColumnGrandTotals = ShowRowTotals = ShowColumnTotals = true; }
    }
    public partial class PivotGridOptionsPrint
    {
        public bool MergeColumnFieldValues { get; set; } = true;
        public bool MergeRowFieldValues { get; set; } = true;
        public DefaultBoolean PrintColumnHeaders { get; set; }
        public DefaultBoolean PrintDataHeaders { get; set; }
        public DefaultBoolean PrintFilterHeaders { get; set; }
        public DefaultBoolean PrintRowHeaders { get; set; }
        public bool PrintUnusedFilterFields { get; set; } = true;
    }
    public partial class PivotGridOptionsCustomization { public Customization.CustomizationFormStyle CustomizationFormStyle { get; set; } }
    public partial class PivotGridOptionsLayout : OptionsLayoutGrid { }
    public partial class PivotGridAppearances : BaseAppearanceCollection
    {
        public AppearanceObject GrandTotalCell => Get("GrandTotalCell");
        public AppearanceObject Cell => Get("Cell");
        public AppearanceObject TotalCell => Get("TotalCell");
        public AppearanceObject FieldValue => Get("FieldValue");
    }

    public partial class PivotGridMultiSelection
    {
        readonly PivotGridControl owner;
        internal PivotGridMultiSelection(PivotGridControl o) { owner = o; }
        public ReadOnlyCells SelectedCells => new ReadOnlyCells(owner.SelectedCellPoints());
    }
    public partial class PivotGridCells
    {
        readonly PivotGridControl owner;
        public PivotGridCells(PivotGridControl o) { owner = o; MultiSelection = new PivotGridMultiSelection(o); }
        public int RowCount => owner.Result.RowKeys.Count + (owner.OptionsView.ShowColumnGrandTotals && owner.Result.RowKeys.Count > 0 ? 1 : 0);
        public int ColumnCount => owner.Result.ColumnCount;
        public PivotGridMultiSelection MultiSelection { get; }
        public PivotCellEventArgs GetCellInfo(int columnIndex, int rowIndex) => new PivotCellEventArgs(owner, columnIndex, rowIndex);
    }

    /// <summary>The records behind one cell (or value) of the pivot.</summary>
    public partial class PivotDrillDownDataRow
    {
        readonly PivotDrillDownDataSource owner;
        internal PivotDrillDownDataRow(PivotDrillDownDataSource o, object record, int index) { owner = o; ListSourceRow = record; Index = index; }
        public object ListSourceRow { get; }
        public int Index { get; }
        public object this[int columnIndex] => columnIndex == 0 && owner.Properties.Count == 0 ? ListSourceRow : owner.Properties[columnIndex].GetValue(ListSourceRow);
        public object this[string fieldName] => PivotGridControl.Member(ListSourceRow, fieldName);
        public object this[PivotGridField field] => field.ValueOf(ListSourceRow);
    }
    public partial class PivotDrillDownDataSource : IList, ITypedList
    {
        readonly List<PivotDrillDownDataRow> rows = new List<PivotDrillDownDataRow>();
        internal PropertyDescriptorCollection Properties;
        internal PivotDrillDownDataSource(IEnumerable<object> records, PropertyDescriptorCollection props)
        {
            Properties = props ?? new PropertyDescriptorCollection(new PropertyDescriptor[0]);
            int i = 0; foreach (var r in records) rows.Add(new PivotDrillDownDataRow(this, r, i++));
        }
        public int RowCount => rows.Count;
        public PivotDrillDownDataRow this[int index] => rows[index];
        public object GetValue(int rowIndex, string fieldName) => PivotGridControl.Member(rows[rowIndex].ListSourceRow, fieldName);
        public object GetValue(int rowIndex, PivotGridField field) => field.ValueOf(rows[rowIndex].ListSourceRow);
        public PropertyDescriptorCollection GetItemProperties(PropertyDescriptor[] listAccessors) => Properties;
        public string GetListName(PropertyDescriptor[] listAccessors) => "";
        object IList.this[int index] { get => rows[index].ListSourceRow; set => throw new NotSupportedException(); }
        public int Count => rows.Count;
        public bool IsReadOnly => true;
        public bool IsFixedSize => true;
        public object SyncRoot => this;
        public bool IsSynchronized => false;
        public int Add(object value) => throw new NotSupportedException();
        public void Clear() => throw new NotSupportedException();
        public bool Contains(object value) => rows.Any(r => Equals(r.ListSourceRow, value));
        public int IndexOf(object value) => rows.FindIndex(r => Equals(r.ListSourceRow, value));
        public void Insert(int index, object value) => throw new NotSupportedException();
        public void Remove(object value) => throw new NotSupportedException();
        public void RemoveAt(int index) => throw new NotSupportedException();
        public void CopyTo(Array array, int index) { foreach (var r in rows) array.SetValue(r.ListSourceRow, index++); }
        public IEnumerator GetEnumerator() => rows.Select(r => r.ListSourceRow).GetEnumerator();
    }

    public partial class PivotCellEventArgs : EventArgs
    {
        readonly PivotGridControl owner;
        internal PivotCellEventArgs(PivotGridControl o, int columnIndex, int rowIndex) { owner = o; ColumnIndex = columnIndex; RowIndex = rowIndex; }
        public int ColumnIndex { get; }
        public int RowIndex { get; }
        public object Value => owner.GetCellValue(ColumnIndex, RowIndex);
        public PivotGridField DataField => owner.Result.DataFieldOf(ColumnIndex);
        public string DisplayText => DataField == null ? Convert.ToString(Value) : DataField.CellFormat.GetDisplayText(Value);
        public PivotDrillDownDataSource CreateDrillDownDataSource() => owner.CreateDrillDownDataSource(ColumnIndex, RowIndex);
    }
    public delegate void PivotCellEventHandler(object sender, PivotCellEventArgs e);

    public partial class PivotFieldValueEventArgs : EventArgs
    {
        readonly PivotGridControl owner; readonly int index;
        internal PivotFieldValueEventArgs(PivotGridControl o, PivotGridField f, int index, object value) { owner = o; Field = f; this.index = index; Value = value; }
        public PivotGridField Field { get; }
        public object Value { get; }
        public PivotDrillDownDataSource CreateDrillDownDataSource() => Field?.Area == PivotArea.ColumnArea ? owner.CreateDrillDownDataSource(index, -1) : owner.CreateDrillDownDataSource(-1, index);
    }

    public partial class PivotGridHitInfo
    {
        internal PivotGridHitInfo(Point p) { HitPoint = p; }
        public Point HitPoint { get; }
        public PivotGridHitTest HitTest { get; internal set; }
        public PivotGridField HeaderField { get; internal set; }
        public PivotFieldValueEventArgs ValueInfo { get; internal set; }
        public PivotCellEventArgs CellInfo { get; internal set; }
    }

    public partial class PopupMenuShowingEventArgs : EventArgs
    {
        public PopupMenuShowingEventArgs(PivotGridMenuType menuType, DevExpress.Utils.Menu.DXPopupMenu menu, PivotGridField field, PivotArea area, Point point)
        { MenuType = menuType; Menu = menu; Field = field; Area = area; Point = point; }
        public PivotGridMenuType MenuType { get; }
        public DevExpress.Utils.Menu.DXPopupMenu Menu { get; }
        public PivotGridField Field { get; }
        public PivotArea Area { get; }
        public Point Point { get; }
        public bool Allow { get; set; } = true;
    }
    public delegate void PopupMenuShowingEventHandler(object sender, PopupMenuShowingEventArgs e);

    /// <summary>The computed pivot: row keys, column keys and per (row, column, data field) the records.</summary>
    internal sealed class PivotResult
    {
        public List<PivotGridField> RowFields = new List<PivotGridField>(), ColumnFields = new List<PivotGridField>(), DataFields = new List<PivotGridField>();
        public List<object[]> RowKeys = new List<object[]>(), ColumnKeys = new List<object[]>();
        public Dictionary<string, List<object>> Cells = new Dictionary<string, List<object>>();
        public List<object> All = new List<object>();
        public bool ColumnTotals, RowTotals;
        public static string Key(object[] k) => string.Join("\u0001", k.Select(x => Convert.ToString(x, CultureInfo.InvariantCulture)));
        int DataCount => Math.Max(1, DataFields.Count);
        public int ColumnCount => ColumnKeys.Count == 0 && DataFields.Count == 0 ? 0 : (ColumnKeys.Count + (RowTotals ? 1 : 0)) * DataCount;
        public PivotGridField DataFieldOf(int columnIndex) => DataFields.Count == 0 || columnIndex < 0 ? null : DataFields[columnIndex % DataFields.Count];
        /// <summary>The records of a cell: a row or column index past the keys means the grand total; -1 means all.</summary>
        public IEnumerable<object> Records(int columnIndex, int rowIndex)
        {
            int ci = columnIndex < 0 ? -1 : columnIndex / DataCount;
            string rk = rowIndex >= 0 && rowIndex < RowKeys.Count ? Key(RowKeys[rowIndex]) : null;
            string ck = ci >= 0 && ci < ColumnKeys.Count ? Key(ColumnKeys[ci]) : null;
            return Cells.Where(kv => { var p = kv.Key.Split('\u0002'); return (rk == null || p[0] == rk) && (ck == null || p[1] == ck); }).SelectMany(kv => kv.Value);
        }
        public object Summary(PivotGridField f, IEnumerable<object> records)
        {
            if (f == null) return null;
            var vals = records.Select(r => f.ValueOf(r)).Where(v => v != null).ToList();
            if (f.SummaryType == Data.PivotGrid.PivotSummaryType.Count) return vals.Count;
            if (f.SummaryType == Data.PivotGrid.PivotSummaryType.CountDistinct) return vals.Distinct().Count();
            if (vals.Count == 0) return null;
            if (f.SummaryType == Data.PivotGrid.PivotSummaryType.Min) return vals.Min();
            if (f.SummaryType == Data.PivotGrid.PivotSummaryType.Max) return vals.Max();
            // StdDev, StdDevp, Var, Varp, Median, Mode and Custom fall through to a plain sum
            // here, and SummaryDisplayType is never applied, whereas the suite computes each of
            // these.
            try
            {
                var d = vals.Select(v => Convert.ToDecimal(v, CultureInfo.InvariantCulture)).ToList();
                if (f.SummaryType == Data.PivotGrid.PivotSummaryType.Average) return d.Average();
                return d.Sum();
            }
            catch (Exception) { return new PivotErrorValue(); }
        }
    }

    public partial class PivotGridControl : Control, ISupportInitialize
    {
        readonly DataGridView view = new DataGridView { Dock = DockStyle.Fill, ReadOnly = true, AllowUserToAddRows = false, AllowUserToDeleteRows = false, SelectionMode = DataGridViewSelectionMode.CellSelect, RowHeadersVisible = false };
        public PivotGridControl()
        {
            Fields = new PivotGridFieldCollection(this); Cells = new PivotGridCells(this);
            Controls.Add(view);
            view.SelectionChanged += (s, e) => CellSelectionChanged?.Invoke(this, EventArgs.Empty);
            view.CellDoubleClick += (s, e) => { var p = ToCell(e.ColumnIndex, e.RowIndex); if (p.HasValue) CellDoubleClick?.Invoke(this, new PivotCellEventArgs(this, p.Value.X, p.Value.Y)); };
            view.MouseDown += (s, e) => OnMouseDown(e);
            view.MouseMove += (s, e) => OnMouseMove(e);
            view.KeyDown += (s, e) => OnKeyDown(e);
            view.MouseUp += (s, e) => { if (e.Button == MouseButtons.Right) ShowMenu(e.Location); };
        }
        public PivotGridFieldCollection Fields { get; }
        public PivotGridOptionsBehavior OptionsBehavior { get; } = new PivotGridOptionsBehavior();
        public PivotGridOptionsView OptionsView { get; } = new PivotGridOptionsView();
        public PivotGridOptionsPrint OptionsPrint { get; } = new PivotGridOptionsPrint();
        public PivotGridOptionsCustomization OptionsCustomization { get; } = new PivotGridOptionsCustomization();
        public PivotGridAppearances Appearance { get; } = new PivotGridAppearances();
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new LookAndFeel.UserLookAndFeel(null);
        public PivotGridCells Cells { get; }
        /// <summary>
        /// Only stored: RefreshData never filters records by it, whereas the suite applies this
        /// filter criteria to the data.
        /// </summary>
        public string ActiveFilterString { get; set; } = "";
        /// <summary>
        /// Fixed at true in this stub; the suite reports whether its printing library is available.
        /// </summary>
        public bool IsPrintingAvailable => true;
        object dataSource;
        public object DataSource { get => dataSource; set { dataSource = value; RefreshData(); } }
        /// <summary>
        /// Sets the source and recomputes at once on the calling thread; the suite's method of this
        /// name loads the data asynchronously.
        /// </summary>
        public void SetDataSourceAsync(object ds) => DataSource = ds;
        public event PivotCellEventHandler CellDoubleClick;
        public event PopupMenuShowingEventHandler PopupMenuShowing;
        public event EventHandler GridLayout;
        public event EventHandler CellSelectionChanged;
        public event EventHandler DataSourceChanged;
        public void BeginInit() { }
        public void EndInit() { }
        /// <summary>
        /// BeginUpdate is empty here, while the suite holds back recalculation and redraw until
        /// EndUpdate. Field changes in this stub don't recompute on their own anyway; EndUpdate
        /// always runs RefreshData.
        /// </summary>
        public void BeginUpdate() { }
        public void EndUpdate() => RefreshData();
        public List<PivotGridField> GetFieldsByArea(PivotArea area) => Fields.Where(f => f.Area == area).OrderBy(f => f.AreaIndex).ToList();

        // ---- records ----
        internal static object Member(object record, string path)
        {
            if (record == null || string.IsNullOrEmpty(path)) return null;
            object o = record;
            foreach (var part in path.Split('.'))
            {
                if (o == null || o is DBNull) return null;
                if (o is DataRowView drv && drv.Row.Table.Columns.Contains(path)) return drv[path];
                var p = TypeDescriptor.GetProperties(o).Find(part, true);
                if (p == null) return null;
                o = p.GetValue(o);
            }
            return o;
        }
        IEnumerable<object> Records()
        {
            IEnumerable rows = dataSource is DataTable t ? t.DefaultView : dataSource is DataSet s && s.Tables.Count > 0 ? s.Tables[0].DefaultView : dataSource is IListSource ls ? ls.GetList() : dataSource as IEnumerable;
            return rows == null ? Enumerable.Empty<object>() : rows.Cast<object>();
        }
        PropertyDescriptorCollection SourceProperties()
        {
            IEnumerable rows = dataSource is DataTable t ? t.DefaultView : dataSource is IListSource ls ? ls.GetList() : dataSource as IEnumerable;
            if (rows is ITypedList tl) return tl.GetItemProperties(null);
            var first = rows?.Cast<object>().FirstOrDefault();
            return first == null ? new PropertyDescriptorCollection(new PropertyDescriptor[0]) : TypeDescriptor.GetProperties(first);
        }
        /// <summary>A field for each column of the source that has none yet, put in the filter area.</summary>
        public void RetrieveFields() => RetrieveFields(PivotArea.FilterArea, true);
        public void RetrieveFields(PivotArea area, bool visible)
        {
            foreach (PropertyDescriptor p in SourceProperties())
                if (Fields[p.Name] == null) Fields.Add(new PivotGridField(p.Name, area) { Name = "field" + p.Name, Visible = visible, DataType = p.PropertyType });
            RefreshData();
        }

        // ---- computing ----
        internal PivotResult Result { get; private set; } = new PivotResult();
        public void RefreshData()
        {
            var r = new PivotResult
            {
                RowFields = Fields.Where(f => f.Visible && f.Area == PivotArea.RowArea).OrderBy(f => f.AreaIndex).ToList(),
                ColumnFields = Fields.Where(f => f.Visible && f.Area == PivotArea.ColumnArea).OrderBy(f => f.AreaIndex).ToList(),
                DataFields = Fields.Where(f => f.Visible && f.Area == PivotArea.DataArea).OrderBy(f => f.AreaIndex).ToList(),
                RowTotals = OptionsView.ShowRowGrandTotals,
                ColumnTotals = OptionsView.ShowColumnGrandTotals,
            };
            var rk = new Dictionary<string, object[]>(); var ck = new Dictionary<string, object[]>();
            foreach (var rec in Records())
            {
                var a = r.RowFields.Select(f => f.ValueOf(rec)).ToArray(); var b = r.ColumnFields.Select(f => f.ValueOf(rec)).ToArray();
                string ka = PivotResult.Key(a), kb = PivotResult.Key(b);
                if (!rk.ContainsKey(ka)) rk[ka] = a;
                if (!ck.ContainsKey(kb)) ck[kb] = b;
                var key = ka + "\u0002" + kb;
                if (!r.Cells.TryGetValue(key, out var list)) r.Cells[key] = list = new List<object>();
                list.Add(rec); r.All.Add(rec);
            }
            var cmp = new KeyComparer();
            r.RowKeys = rk.Values.OrderBy(k => k, cmp).ToList();
            r.ColumnKeys = ck.Values.OrderBy(k => k, cmp).ToList();
            Result = r;
            Show();
            // Raised after every recompute here, including after EndUpdate, RetrieveFields,
            // RestoreLayoutFromXml and FieldsCustomization, not only when DataSource is set as in
            // the suite.
            DataSourceChanged?.Invoke(this, EventArgs.Empty);
        }
        sealed class KeyComparer : IComparer<object[]>
        {
            public int Compare(object[] x, object[] y)
            {
                for (int i = 0; i < Math.Min(x.Length, y.Length); i++)
                {
                    var a = x[i]; var b = y[i];
                    int c = a == null ? (b == null ? 0 : -1) : b == null ? 1 : a is IComparable ca && a.GetType() == b.GetType() ? ca.CompareTo(b) : string.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCulture);
                    if (c != 0) return c;
                }
                return x.Length.CompareTo(y.Length);
            }
        }

        /// <summary>The summary of a data cell; a column or row index past the keys is the grand total.</summary>
        public object GetCellValue(int columnIndex, int rowIndex)
        {
            var f = Result.DataFieldOf(columnIndex);
            if (f == null) return null;
            return Result.Summary(f, Result.Records(columnIndex, rowIndex));
        }
        /// <summary>The summary of a data field over the records whose row and column field values are given (an empty array: all).</summary>
        public object GetCellValue(object[] columnValues, object[] rowValues, PivotGridField dataField)
        {
            string ck = PivotResult.Key(columnValues ?? new object[0]), rk = PivotResult.Key(rowValues ?? new object[0]);
            var recs = Result.Cells.Where(kv => { var p = kv.Key.Split('\u0002'); return (rowValues == null || rowValues.Length == 0 || p[0] == rk || p[0].StartsWith(rk + "\u0001")) && (columnValues == null || columnValues.Length == 0 || p[1] == ck || p[1].StartsWith(ck + "\u0001")); }).SelectMany(kv => kv.Value);
            return Result.Summary(dataField, recs);
        }
        public object GetFieldValue(PivotGridField field, int index)
        {
            int i = Result.RowFields.IndexOf(field);
            if (i >= 0) return index < Result.RowKeys.Count ? Result.RowKeys[index][i] : null;
            i = Result.ColumnFields.IndexOf(field);
            if (i >= 0) { int c = index / Math.Max(1, Result.DataFields.Count); return c < Result.ColumnKeys.Count ? Result.ColumnKeys[c][i] : null; }
            return null;
        }
        public PivotDrillDownDataSource CreateDrillDownDataSource(int columnIndex, int rowIndex) => new PivotDrillDownDataSource(Result.Records(columnIndex, rowIndex).ToList(), SourceProperties());
        public PivotDrillDownDataSource CreateDrillDownDataSource() => new PivotDrillDownDataSource(Result.All, SourceProperties());

        // ---- showing ----
        internal int RowHeaderColumns => Math.Max(1, Result.RowFields.Count);
        Point? ToCell(int gridColumn, int gridRow)
        {
            int c = gridColumn - RowHeaderColumns;
            if (gridRow < 0 || c < 0 || c >= Result.ColumnCount) return null;
            return new Point(c, gridRow);
        }
        internal IList<Point> SelectedCellPoints() => view.SelectedCells.Cast<DataGridViewCell>().Select(c => ToCell(c.ColumnIndex, c.RowIndex)).Where(p => p.HasValue).Select(p => p.Value).ToList();

        internal const string GrandTotalText = "Grand Total";
        /// <summary>The pivot as a table: the row field values, then per column key and data field a column, then the grand totals.</summary>
        public DataTable ToDataTable()
        {
            var r = Result; var t = new DataTable("Pivot");
            if (r.RowFields.Count == 0) t.Columns.Add(" ");
            foreach (var f in r.RowFields) t.Columns.Add(f.ToString());
            var dcount = Math.Max(1, r.DataFields.Count);
            for (int c = 0; c < r.ColumnCount; c++)
            {
                int ci = c / dcount; var df = r.DataFieldOf(c);
                string head = ci < r.ColumnKeys.Count ? string.Join(" | ", r.ColumnKeys[ci].Select(Convert.ToString)) : GrandTotalText;
                if (df != null && (r.DataFields.Count > 1 || string.IsNullOrEmpty(head))) head = (head.Length > 0 ? head + " | " : "") + df;
                var name = head; int n = 1; while (t.Columns.Contains(name)) name = head + " (" + (++n) + ")";
                t.Columns.Add(name, typeof(object));
            }
            int rows = Cells.RowCount;
            for (int i = 0; i < rows; i++)
            {
                var row = t.NewRow(); int k = 0;
                if (r.RowFields.Count == 0) row[k++] = i < r.RowKeys.Count ? "" : GrandTotalText;
                else for (int j = 0; j < r.RowFields.Count; j++) row[k++] = i < r.RowKeys.Count ? Convert.ToString(r.RowKeys[i][j]) : (j == 0 ? GrandTotalText : "");
                for (int c = 0; c < r.ColumnCount; c++) row[k++] = GetCellValue(c, i) ?? DBNull.Value;
                t.Rows.Add(row);
            }
            return t;
        }
        void Show()
        {
            view.DataSource = ToDataTable();
            GridLayout?.Invoke(this, EventArgs.Empty);
        }

        public PivotGridHitInfo CalcHitInfo(Point p)
        {
            var pt = view.PointToClient(PointToScreen(p));
            var h = view.HitTest(pt.X, pt.Y); var hi = new PivotGridHitInfo(p);
            var cell = h.Type == DataGridViewHitTestType.Cell ? ToCell(h.ColumnIndex, h.RowIndex) : null;
            if (cell.HasValue) { hi.HitTest = PivotGridHitTest.Cell; hi.CellInfo = new PivotCellEventArgs(this, cell.Value.X, cell.Value.Y); hi.ValueInfo = new PivotFieldValueEventArgs(this, hi.CellInfo.DataField, cell.Value.Y, hi.CellInfo.Value); }
            else if (h.Type == DataGridViewHitTestType.Cell && h.ColumnIndex < Result.RowFields.Count)
            { var f = Result.RowFields[h.ColumnIndex]; hi.HitTest = PivotGridHitTest.Value; hi.ValueInfo = new PivotFieldValueEventArgs(this, f, h.RowIndex, GetFieldValue(f, h.RowIndex)); }
            else if (h.Type == DataGridViewHitTestType.ColumnHeader)
            { hi.HitTest = PivotGridHitTest.HeadersArea; hi.HeaderField = h.ColumnIndex < Result.RowFields.Count ? Result.RowFields[h.ColumnIndex] : Result.DataFieldOf(h.ColumnIndex - RowHeaderColumns); }
            return hi;
        }
        void ShowMenu(Point p)
        {
            var hi = CalcHitInfo(p); var menu = new DevExpress.Utils.Menu.DXPopupMenu();
            var type = hi.HitTest == PivotGridHitTest.HeadersArea ? PivotGridMenuType.Header : hi.HitTest == PivotGridHitTest.Cell ? PivotGridMenuType.Cell : PivotGridMenuType.FieldValue;
            var e = new PopupMenuShowingEventArgs(type, menu, hi.HeaderField ?? hi.ValueInfo?.Field, hi.HeaderField?.Area ?? PivotArea.DataArea, p);
            PopupMenuShowing?.Invoke(this, e);
            if (!e.Allow || menu.Items.Count == 0) return;
            menu.ShowPopup(this, p);
        }
        /// <summary>Lets the user put each field in an area (a plain dialog instead of the suite's customization form).</summary>
        public void FieldsCustomization()
        {
            using (var f = new Form { Text = "Fields", Width = 360, Height = 420, StartPosition = FormStartPosition.CenterParent })
            {
                var g = new DataGridView { Dock = DockStyle.Fill, AutoGenerateColumns = false, AllowUserToAddRows = false };
                g.Columns.Add(new DataGridViewTextBoxColumn { HeaderText = "Field", DataPropertyName = "Caption", ReadOnly = true });
                g.Columns.Add(new DataGridViewComboBoxColumn { HeaderText = "Area", DataPropertyName = "Area", DataSource = Enum.GetValues(typeof(PivotArea)), ValueType = typeof(PivotArea) });
                g.DataSource = Fields.ToList();
                f.Controls.Add(g);
                f.ShowDialog(FindForm());
            }
            RefreshData();
        }
        public void BestFit() => view.AutoResizeColumns();

        /// <summary>Writes the pivot table (as shown, with its totals) to an Excel workbook.</summary>
        public void ExportToXlsx(string fileName)
        {
            using (var wb = new ClosedXML.Excel.XLWorkbook())
            {
                var t = ToDataTable();
                var ws = wb.Worksheets.Add("Pivot");
                for (int c = 0; c < t.Columns.Count; c++) ws.Cell(1, c + 1).Value = t.Columns[c].ColumnName;
                for (int r = 0; r < t.Rows.Count; r++)
                    for (int c = 0; c < t.Columns.Count; c++)
                    {
                        var v = t.Rows[r][c];
                        if (v is DBNull || v == null) continue;
                        if (v is decimal || v is double || v is int || v is long || v is float) ws.Cell(r + 2, c + 1).Value = Convert.ToDouble(v);
                        else ws.Cell(r + 2, c + 1).Value = Convert.ToString(v);
                    }
                wb.SaveAs(fileName);
            }
        }

        public void ExportToCsv(string fileName)
        {
            var t = ToDataTable();
            using (var w = new StreamWriter(fileName))
            {
                w.WriteLine(string.Join(";", t.Columns.Cast<DataColumn>().Select(c => c.ColumnName)));
                foreach (DataRow r in t.Rows) w.WriteLine(string.Join(";", r.ItemArray.Select(Convert.ToString)));
            }
        }

        public void SaveLayoutToXml(string xmlFile) => new XElement("PivotGrid", Fields.Select(f => new XElement("Field",
            new XAttribute("Name", f.Name ?? ""), new XAttribute("FieldName", f.FieldName ?? ""), new XAttribute("Area", f.Area),
            new XAttribute("AreaIndex", f.AreaIndex), new XAttribute("Visible", f.Visible), new XAttribute("SummaryType", f.SummaryType)))).Save(xmlFile);
        /// <summary>
        /// The options argument is ignored in this stub: the same field attributes are saved and
        /// restored either way. In the suite, these options choose which parts of the layout are
        /// stored.
        /// </summary>
        public void SaveLayoutToXml(string xmlFile, OptionsLayoutBase options) => SaveLayoutToXml(xmlFile);
        public void RestoreLayoutFromXml(string xmlFile)
        {
            if (!File.Exists(xmlFile)) return;
            foreach (var e in XElement.Load(xmlFile).Elements("Field"))
            {
                var f = Fields.FirstOrDefault(x => x.Name == (string)e.Attribute("Name") && x.FieldName == (string)e.Attribute("FieldName"));
                if (f == null) continue;
                f.Area = (PivotArea)Enum.Parse(typeof(PivotArea), (string)e.Attribute("Area"));
                f.AreaIndex = (int)e.Attribute("AreaIndex");
                f.Visible = (bool)e.Attribute("Visible");
                if (e.Attribute("SummaryType") != null) f.SummaryType = (Data.PivotGrid.PivotSummaryType)Enum.Parse(typeof(Data.PivotGrid.PivotSummaryType), (string)e.Attribute("SummaryType"));
            }
            RefreshData();
        }
        public void RestoreLayoutFromXml(string xmlFile, OptionsLayoutBase options) => RestoreLayoutFromXml(xmlFile);
    }
}
