// Stands in for the dashboard viewer and designer controls (DevExpress.DashboardWin) and their bar controllers:
// the viewer is a UserControl that asks for each data source's data (DataLoading) and shows every item of the
// dashboard as a captioned DataGridView of the item's fields over that data; the designer is the same viewer
// whose ribbon items insert/delete items and save (DashboardSaving), and which tells when it was modified.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using DevExpress.DashboardCommon;
using DevExpress.DataAccess;
using DevExpress.XtraBars;

namespace DevExpress.DashboardWin
{
    public partial class DataLoadingEventArgs : EventArgs
    {
        public DataLoadingEventArgs(string dataSourceName, string dataSourceComponentName) { DataSourceName = dataSourceName; DataSourceComponentName = dataSourceComponentName; }
        public string DataSourceName { get; }
        public string DataSourceComponentName { get; }
        public object Data { get; set; }
    }
    public partial class DashboardItemControlEventArgs : EventArgs
    {
        public DashboardItemControlEventArgs(string itemName, Control control) { DashboardItemName = itemName; Control = control; }
        public string DashboardItemName { get; }
        public Control Control { get; }
        /// <summary>
        /// Always null in this stub, since ShowItems passes a DataGridView for every item, pivot
        /// items included.
        /// </summary>
        public XtraPivotGrid.PivotGridControl PivotGridControl => Control as XtraPivotGrid.PivotGridControl;
        public DataGridView GridControl => Control as DataGridView;
    }
    public partial class MasterFilterDefaultValuesEventArgs : EventArgs { public string DashboardItemName { get; set; } }
    public partial class MasterFilterSetEventArgs : EventArgs { public string DashboardItemName { get; set; } }
    public partial class MasterFilterClearedEventArgs : EventArgs { public string DashboardItemName { get; set; } }
    public partial class DashboardLoadedEventArgs : EventArgs { public DashboardLoadedEventArgs(Dashboard d) { Dashboard = d; } public Dashboard Dashboard { get; } }
    public enum DashboardSaveCommand { Save, SaveAs }
    public enum DashboardActionOnClose { Prompt, Save, Discard }
    public partial class DashboardSavingEventArgs : EventArgs
    {
        public DashboardSavingEventArgs(DashboardSaveCommand command) { Command = command; }
        public DashboardSaveCommand Command { get; }
        public bool Handled { get; set; }
        public bool Saved { get; set; }
    }
    public partial class DataSourceOptionsContainer { public DocumentLoadingBehavior ObjectDataSourceLoadingBehavior { get; set; } }

    /// <summary>Shows a dashboard: each item as a captioned grid of its fields over its data source's rows.</summary>
    public partial class DashboardViewer : UserControl, ISupportInitialize
    {
        Dashboard dashboard;
        readonly FlowLayoutPanel panel = new FlowLayoutPanel { Dock = DockStyle.Fill, AutoScroll = true };
        readonly Dictionary<IDashboardDataSource, object> data = new Dictionary<IDashboardDataSource, object>();
        public DashboardViewer() { Controls.Add(panel); panel.Resize += (s, e) => { foreach (Control c in panel.Controls) c.Width = BoxWidth; }; }
        int BoxWidth => Math.Max(200, panel.ClientSize.Width - 25);
        public DashboardViewer(IContainer container) : this() { container?.Add(this); }
        public DataSourceOptionsContainer DataSourceOptions { get; } = new DataSourceOptionsContainer();
        /// <summary>
        /// Ignored here: no wait form is shown while data loads.
        /// </summary>
        public bool EnableWaitForm { get; set; }
        public event EventHandler<DataLoadingEventArgs> DataLoading;
        public event EventHandler<DashboardItemControlEventArgs> DashboardItemControlCreated;
        public event EventHandler<DashboardItemControlEventArgs> DashboardItemControlUpdated;
        /// <summary>
        /// Nothing in this stub raises the master filter events except the protected Raise methods
        /// below; no item offers master filtering.
        /// </summary>
        public event EventHandler<MasterFilterDefaultValuesEventArgs> MasterFilterDefaultValues;
        public event EventHandler<MasterFilterSetEventArgs> MasterFilterSet;
        public event EventHandler<MasterFilterClearedEventArgs> MasterFilterCleared;
        public event EventHandler<DashboardLoadedEventArgs> DashboardLoaded;

        /// <summary>Setting a dashboard loads its data and shows it.</summary>
        public Dashboard Dashboard
        {
            get => dashboard;
            set
            {
                if (dashboard != null) { dashboard.Items.CollectionChanged -= ItemsChanged; dashboard.DataSources.CollectionChanged -= SourcesChanged; dashboard.LayoutLoaded -= LayoutLoaded; }
                dashboard = value;
                if (dashboard != null) { dashboard.Items.CollectionChanged += ItemsChanged; dashboard.DataSources.CollectionChanged += SourcesChanged; dashboard.LayoutLoaded += LayoutLoaded; }
                OnLayoutLoaded();
            }
        }
        void LayoutLoaded(object sender, EventArgs e) => OnLayoutLoaded();
        /// <summary>A dashboard was set or a layout read into it: its data is loaded and shown.</summary>
        protected virtual void OnLayoutLoaded()
        {
            ReloadData();
            DashboardLoaded?.Invoke(this, new DashboardLoadedEventArgs(dashboard));
        }
        protected virtual void ItemsChanged(object sender, NotifyingCollectionChangedEventArgs<DashboardItem> e) { ShowItems(false); }
        void SourcesChanged(object sender, NotifyingCollectionChangedEventArgs<IDashboardDataSource> e) { ReloadData(); }

        /// <summary>Asks anew for each data source's data (DataLoading) and shows the items again.</summary>
        public void ReloadData()
        {
            data.Clear();
            if (dashboard != null)
                foreach (var ds in dashboard.DataSources)
                {
                    var e = new DataLoadingEventArgs(ds.Name, ds.ComponentName);
                    DataLoading?.Invoke(this, e);
                    object d = e.Data;
                    // The data may come as a data source object that itself carries the data.
                    while (d is DashboardObjectDataSource o && o.DataSource != null && !ReferenceEquals(o.DataSource, d)) d = o.DataSource;
                    if (d is DashboardObjectDataSource) d = null;
                    if (d == null && ds is DashboardObjectDataSource own) d = own.DataSource;
                    data[ds] = d;
                }
            ShowItems(true);
        }

        /// <summary>The rows a data source gave, as a list the grids can show.</summary>
        public IList GetData(IDashboardDataSource ds)
        {
            if (ds == null || !data.TryGetValue(ds, out var d) || d == null) return null;
            if (d is IListSource ls) return ls.GetList();
            if (d is IList l) return l;
            if (d is IEnumerable en) return en.Cast<object>().ToList();
            return new[] { d };
        }

        /// <summary>The grids now shown, by item component name.</summary>
        public IDictionary<string, DataGridView> ItemControls { get; } = new Dictionary<string, DataGridView>();

        void ShowItems(bool dataChanged)
        {
            panel.SuspendLayout();
            foreach (Control c in panel.Controls.Cast<Control>().ToList()) c.Dispose();
            panel.Controls.Clear();
            ItemControls.Clear();
            if (dashboard != null)
                foreach (var item in dashboard.Items)
                {
                    // Every item is shown as a read-only grid of its data items' fields, whatever
                    // its kind (chart, pie, card, pivot), unlike the real viewer, which draws each
                    // kind in its own way.
                    var grid = new DataGridView { Dock = DockStyle.Fill, ReadOnly = true, AllowUserToAddRows = false, AutoGenerateColumns = false };
                    var list = GetData(item.DataSource);
                    var props = list is ITypedList tl ? tl.GetItemProperties(null) : (list != null && list.Count > 0 ? TypeDescriptor.GetProperties(list[0]) : null);
                    foreach (var di in item.DataItems.Where(d => d != null))
                    {
                        var p = props?.Find(di.DataMember ?? "", true);
                        if (p != null) di.DataSourceFieldType = Nullable.GetUnderlyingType(p.PropertyType) ?? p.PropertyType;
                        grid.Columns.Add(new DataGridViewTextBoxColumn { DataPropertyName = di.DataMember, HeaderText = di.Name ?? di.DataMember, Name = di.UniqueName ?? di.DataMember });
                    }
                    if (list != null) grid.DataSource = list;
                    var box = new GroupBox { Text = item.ShowCaption ? (item.Name ?? item.ComponentName) : "", Width = BoxWidth, Height = 220 };
                    box.Controls.Add(grid);
                    panel.Controls.Add(box);
                    ItemControls[item.ComponentName ?? ""] = grid;
                    var e = new DashboardItemControlEventArgs(item.ComponentName, grid);
                    // The grids are disposed and built anew on each reload and each change of
                    // Items, so DashboardItemControlCreated fires again for every item each time,
                    // and Updated follows it only when data was reloaded.
                    DashboardItemControlCreated?.Invoke(this, e);
                    if (dataChanged) DashboardItemControlUpdated?.Invoke(this, e);
                }
            panel.ResumeLayout();
        }
        public void BeginInit() { }
        public void EndInit() { }
        public void LoadDashboard(string path) { var d = new Dashboard(); d.LoadFromXml(path); Dashboard = d; }
        protected void RaiseMasterFilterSet(string item) => MasterFilterSet?.Invoke(this, new MasterFilterSetEventArgs { DashboardItemName = item });
        protected void RaiseMasterFilterCleared(string item) => MasterFilterCleared?.Invoke(this, new MasterFilterClearedEventArgs { DashboardItemName = item });
        protected void RaiseMasterFilterDefaultValues(string item) => MasterFilterDefaultValues?.Invoke(this, new MasterFilterDefaultValuesEventArgs { DashboardItemName = item });
    }

    /// <summary>The designer: the viewer plus commands that change the dashboard, and save.</summary>
    public partial class DashboardDesigner : DashboardViewer
    {
        public bool IsDashboardModified { get; set; }
        public DashboardActionOnClose ActionOnClose { get; set; }
        public event EventHandler<DashboardSavingEventArgs> DashboardSaving;
        protected override void ItemsChanged(object sender, NotifyingCollectionChangedEventArgs<DashboardItem> e) { IsDashboardModified = true; base.ItemsChanged(sender, e); }
        protected override void OnLayoutLoaded() { base.OnLayoutLoaded(); IsDashboardModified = false; }

        /// <summary>Adds an item of the given kind over the first data source, showing all its fields.</summary>
        public DashboardItem InsertItem(DashboardItem item)
        {
            if (Dashboard == null) Dashboard = new Dashboard();
            var ds = Dashboard.DataSources.FirstOrDefault();
            item.DataSource = ds;
            var list = GetData(ds);
            var props = list is ITypedList tl ? tl.GetItemProperties(null) : (list != null && list.Count > 0 ? TypeDescriptor.GetProperties(list[0]) : null);
            var names = props?.Cast<PropertyDescriptor>().Select(p => p.Name).ToList() ?? new List<string>();
            if (item is GridDashboardItem g) foreach (var n in names) g.Columns.Add(new GridDimensionColumn(new Dimension(n)));
            else if (item is DataDashboardItemWithValues v && names.Count > 0) { v.Arguments.Add(new Dimension(names[0])); if (names.Count > 1) v.Values.Add(new Measure(names[1])); }
            else if (item is ChartDashboardItem c && names.Count > 0) { c.Arguments.Add(new Dimension(names[0])); if (names.Count > 1) c.Panes[0].Series.Add(new SimpleSeries(new Measure(names[1]))); }
            else if (item is CardDashboardItem k && names.Count > 0) k.Cards.Add(new Card(new Measure(names[0])));
            Dashboard.Items.Add(item);
            return item;
        }
        /// <summary>Save or SaveAs: the handler of DashboardSaving writes the file; Saved tells it was written.</summary>
        public bool SaveDashboard(DashboardSaveCommand command)
        {
            var e = new DashboardSavingEventArgs(command);
            DashboardSaving?.Invoke(this, e);
            if (e.Handled && (e.Saved || command == DashboardSaveCommand.Save)) IsDashboardModified = false;
            return e.Handled;
        }
        /// <summary>Runs the command a ribbon item of the designer stands for.</summary>
        public void ExecuteCommand(BarItem item)
        {
            // Commands are matched by type name, and any ribbon item not listed below does nothing
            // here.
            switch (item.GetType().Name)
            {
                case "InsertGridBarItem": InsertItem(new GridDashboardItem()); break;
                case "InsertChartBarItem": InsertItem(new ChartDashboardItem()); break;
                case "InsertPiesBarItem": InsertItem(new PieDashboardItem()); break;
                case "InsertPivotBarItem": InsertItem(new PivotDashboardItem()); break;
                case "InsertCardsBarItem": InsertItem(new CardDashboardItem()); break;
                // Removes the last item, not the selected one as the real designer's delete
                // command does, as this stub has no item selection.
                case "DeleteItemBarItem": if (Dashboard != null && Dashboard.Items.Count > 0) Dashboard.Items.RemoveAt(Dashboard.Items.Count - 1); break;
                case "FileSaveAsBarItem": SaveDashboard(DashboardSaveCommand.SaveAs); break;
            }
        }
    }

    /// <summary>The designer's context menu: a popup menu shown with the ribbon's items.</summary>
    public partial class DashboardPopupMenu : PopupMenu, ISupportInitialize
    {
        public DashboardPopupMenu() { }
        public DashboardPopupMenu(IContainer container) : base(container) { }
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }
}

namespace DevExpress.DashboardWin.Native
{
    public partial class DashboardBarAndDockingController : BarAndDockingController, ISupportInitialize
    {
        public DashboardBarAndDockingController() { }
        public DashboardBarAndDockingController(IContainer container) : base(container) { }
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }
}

namespace DevExpress.DashboardWin.Bars
{
    /// <summary>Joins ribbon items to the designer: a click on an item added here runs its command there.</summary>
    public partial class DashboardBarController : Component, ISupportInitialize
    {
        public DashboardBarController() { BarItems = new ControllerItems(this); }
        public DashboardDesigner Control { get; set; }
        public ControllerItems BarItems { get; }
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
        internal void Run(BarItem item) { Control?.ExecuteCommand(item); }
        public partial class ControllerItems : List<BarItem>
        {
            readonly DashboardBarController owner;
            public ControllerItems(DashboardBarController o) { owner = o; }
            /// <summary>
            /// Only items added through this Add get a click handler; items added through a
            /// List&lt;BarItem&gt; reference or AddRange are not hooked.
            /// </summary>
            public new void Add(BarItem item) { base.Add(item); item.ItemClick += (s, e) => owner.Run(item); }
        }
    }
    /// <summary>Joins the text-box editor's rich-text ribbon items to the designer.</summary>
    public partial class TextBoxEditorBarController : Component, ISupportInitialize
    {
        public DashboardDesigner Designer { get; set; }
        public List<BarItem> BarItems { get; } = new List<BarItem>();
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }
    /// <summary>A category of the designer's contextual ribbon pages, shown for the items of one kind.</summary>
    public partial class DashboardRibbonPageCategory : XtraBars.Ribbon.RibbonPageCategory, ISupportInitialize
    {
        public new DashboardDesigner Control { get; set; }
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }
    /// <summary>A page of the designer's ribbon.</summary>
    public partial class DashboardRibbonPage : XtraBars.Ribbon.RibbonPage, ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }
    /// <summary>A group of the designer's ribbon.</summary>
    public partial class DashboardRibbonPageGroup : XtraBars.Ribbon.RibbonPageGroup, ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }
    /// <summary>The designer's File menu (backstage view): hidden until opened.</summary>
    public partial class DashboardBackstageViewControl : XtraBars.Ribbon.BackstageViewControl, ISupportInitialize
    {
        public DashboardBackstageViewControl() { Visible = false; }
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }
    public partial class RecentDashboardsControl : XtraBars.Ribbon.BackstageViewClientControl { }
    public partial class DashboardBackstageRecentTab : XtraBars.Ribbon.BackstageViewTabItem { }
    public partial class DashboardBackstageNewButton : XtraBars.Ribbon.BackstageViewButtonItem { }
    public partial class DashboardBackstageOpenButton : XtraBars.Ribbon.BackstageViewButtonItem { }
    public partial class DashboardBackstageSaveButton : XtraBars.Ribbon.BackstageViewButtonItem { }
    public partial class DashboardBackstageSaveAsButton : XtraBars.Ribbon.BackstageViewButtonItem { }
}
