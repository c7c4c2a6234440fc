// Stands in for the dashboard document model (DevExpress.DashboardCommon) and the notifying collections of
// DevExpress.DataAccess: a Dashboard holds its data sources and items and writes/reads them as layout XML
// (<Dashboard><Title/><DataSources><ObjectDataSource ComponentName=..><Name>..</Name></ObjectDataSource>..
// </DataSources><Items>..</Items></Dashboard>), the shape the program's layout manager edits.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.IO;
using System.Linq;
using System.Xml.Linq;
using DevExpress.DataAccess;

namespace DevExpress.DataAccess
{
    /// <summary>
    /// Keeps a dashboard's data sources and items in collections that raise events when they
    /// change, and converts the dashboard to and from an XDocument. Adding to DataSources or Items
    /// gives an item with an empty ComponentName a new one before the add: the prefix followed by
    /// the lowest unused number. For example, if gridDashboardItem1 and gridDashboardItem2 are
    /// taken, an unnamed grid becomes gridDashboardItem3. A BeforeItemAdded handler that sets
    /// Cancel stops the insert, and CollectionChanged is then not raised. ToXDocument writes each
    /// item with its data source's ComponentName and its DataItems; LoadFromXDocument reads them
    /// back, linking each item to a loaded data source through that ComponentName. Loading replaces
    /// the data source list with the file's, reusing an existing source that has the same name. It
    /// also clears Items, skips item elements whose names it does not know, and raises LayoutLoaded
    /// at the end.
    /// </summary>
    public enum DocumentLoadingBehavior { Default, LoadAsIs, LoadSafely }

    public partial class NotifyingCollectionBeforeItemAddedEventArgs<T> : EventArgs
    {
        public NotifyingCollectionBeforeItemAddedEventArgs(T item) { Item = item; }
        public T Item { get; }
        public bool Cancel { get; set; }
    }
    public partial class NotifyingCollectionChangedEventArgs<T> : EventArgs
    {
        public NotifyingCollectionChangedEventArgs(IEnumerable<T> added, IEnumerable<T> removed) { AddedItems = added.ToList(); RemovedItems = removed.ToList(); }
        public IList<T> AddedItems { get; }
        public IList<T> RemovedItems { get; }
    }
    /// <summary>A collection that tells before an item is added (the handler may cancel) and after items change.</summary>
    public partial class NotifyingCollection<T> : Collection<T>
    {
        public event EventHandler<NotifyingCollectionBeforeItemAddedEventArgs<T>> BeforeItemAdded;
        public event EventHandler<NotifyingCollectionChangedEventArgs<T>> CollectionChanged;
        protected override void InsertItem(int index, T item)
        {
            var e = new NotifyingCollectionBeforeItemAddedEventArgs<T>(item);
            BeforeItemAdded?.Invoke(this, e);
            if (e.Cancel) return;
            base.InsertItem(index, item);
            CollectionChanged?.Invoke(this, new NotifyingCollectionChangedEventArgs<T>(new[] { item }, new T[0]));
        }
        protected override void RemoveItem(int index)
        {
            var item = this[index];
            base.RemoveItem(index);
            CollectionChanged?.Invoke(this, new NotifyingCollectionChangedEventArgs<T>(new T[0], new[] { item }));
        }
        protected override void ClearItems()
        {
            var old = this.ToList();
            base.ClearItems();
            if (old.Count > 0) CollectionChanged?.Invoke(this, new NotifyingCollectionChangedEventArgs<T>(new T[0], old));
        }
        public void AddRange(IEnumerable<T> items) { foreach (var i in items.ToList()) Add(i); }
    }
}

namespace DevExpress.DashboardCommon
{
    public interface IDashboardDataSource
    {
        string Name { get; set; }
        string ComponentName { get; set; }
    }

    /// <summary>A data source whose data is an object (list, table, collection) given here or at DataLoading.</summary>
    public partial class DashboardObjectDataSource : IDashboardDataSource
    {
        public DashboardObjectDataSource() { }
        public DashboardObjectDataSource(string name) { Name = name; }
        public DashboardObjectDataSource(string name, object dataSource) { Name = name; DataSource = dataSource; }
        public string Name { get; set; }
        public string ComponentName { get; set; }
        public object DataSource { get; set; }
        public string DataMember { get; set; }
        public override string ToString() => Name;
    }

    public partial class DataSourceCollection : NotifyingCollection<IDashboardDataSource>
    {
        public IDashboardDataSource this[string componentName] => this.FirstOrDefault(d => d.ComponentName == componentName);
        protected override void InsertItem(int index, IDashboardDataSource item)
        {
            if (string.IsNullOrEmpty(item.ComponentName)) item.ComponentName = Dashboard.NewComponentName("dashboardObjectDataSource", this.Select(d => d.ComponentName));
            base.InsertItem(index, item);
        }
    }

    public enum DataItemNumericFormatType { Auto, General, Number, Currency, Scientific, Percent }
    public enum DataItemNumericUnit { Auto, Ones, Thousands, Millions, Billions }

    public partial class DataItemNumericFormat
    {
        public DataItemNumericFormatType FormatType { get; set; }
        public DataItemNumericUnit Unit { get; set; }
        public int Precision { get; set; } = 2;
        public bool IncludeGroupSeparator { get; set; }
    }

    /// <summary>A field of the data source used by an item. DataSourceFieldType is the field's type once the data is known.</summary>
    public abstract partial class DataItem
    {
        protected DataItem() { }
        protected DataItem(string dataMember) { DataMember = dataMember; }
        public string DataMember { get; set; }
        public string Name { get; set; }
        public string UniqueName { get; set; }
        public DataItemNumericFormat NumericFormat { get; } = new DataItemNumericFormat();
        public Type DataSourceFieldType { get; set; }
        internal XElement ToXml()
        {
            var x = new XElement(GetType().Name, new XAttribute("DataMember", DataMember ?? ""));
            if (!string.IsNullOrEmpty(Name)) x.Add(new XAttribute("Name", Name));
            x.Add(new XElement("NumericFormat", new XAttribute("FormatType", NumericFormat.FormatType), new XAttribute("Unit", NumericFormat.Unit),
                new XAttribute("Precision", NumericFormat.Precision), new XAttribute("IncludeGroupSeparator", NumericFormat.IncludeGroupSeparator)));
            return x;
        }
        internal static DataItem FromXml(XElement x)
        {
            if (x == null) return null;
            DataItem d = x.Name.LocalName == "Dimension" ? (DataItem)new Dimension() : new Measure();
            d.DataMember = (string)x.Attribute("DataMember");
            d.Name = (string)x.Attribute("Name");
            var f = x.Element("NumericFormat");
            if (f != null)
            {
                d.NumericFormat.FormatType = (DataItemNumericFormatType)Enum.Parse(typeof(DataItemNumericFormatType), (string)f.Attribute("FormatType"));
                d.NumericFormat.Unit = (DataItemNumericUnit)Enum.Parse(typeof(DataItemNumericUnit), (string)f.Attribute("Unit"));
                d.NumericFormat.Precision = (int)f.Attribute("Precision");
                d.NumericFormat.IncludeGroupSeparator = (bool)f.Attribute("IncludeGroupSeparator");
            }
            return d;
        }
    }
    public partial class Measure : DataItem { public Measure() { } public Measure(string dataMember) : base(dataMember) { } }
    public partial class Dimension : DataItem { public Dimension() { } public Dimension(string dataMember) : base(dataMember) { } }

    /// <summary>An item of the dashboard (grid, chart, pie, pivot, card ...) over one data source.</summary>
    public abstract partial class DashboardItem
    {
        public string ComponentName { get; set; }
        public string Name { get; set; }
        public IDashboardDataSource DataSource { get; set; }
        public string DataMember { get; set; }
        public bool ShowCaption { get; set; } = true;
        /// <summary>The fields the item shows, in order.</summary>
        public virtual IEnumerable<DataItem> DataItems => Enumerable.Empty<DataItem>();
        internal abstract string XmlName { get; }
        internal virtual void WriteContent(XElement x) { foreach (var d in DataItems) if (d != null) x.Add(d.ToXml()); }
        internal virtual void ReadContent(XElement x) { }
    }
    public partial class GridColumnBase { }
    public partial class GridDimensionColumn : GridColumnBase { public GridDimensionColumn() { } public GridDimensionColumn(Dimension d) { Dimension = d; } public Dimension Dimension { get; set; } }
    public partial class GridMeasureColumn : GridColumnBase { public GridMeasureColumn() { } public GridMeasureColumn(Measure m) { Measure = m; } public Measure Measure { get; set; } }
    public partial class GridDashboardItem : DashboardItem
    {
        public NotifyingCollection<GridColumnBase> Columns { get; } = new NotifyingCollection<GridColumnBase>();
        internal override string XmlName => "Grid";
        public override IEnumerable<DataItem> DataItems => Columns.Select(c => c is GridDimensionColumn d ? (DataItem)d.Dimension : (c as GridMeasureColumn)?.Measure);
        internal override void ReadContent(XElement x)
        {
            foreach (var e in x.Elements().Where(e => e.Name.LocalName == "Dimension" || e.Name.LocalName == "Measure"))
            {
                var d = DataItem.FromXml(e);
                Columns.Add(d is Dimension dim ? (GridColumnBase)new GridDimensionColumn(dim) : new GridMeasureColumn((Measure)d));
            }
        }
    }
    public partial class ChartSeries { }
    public partial class SimpleSeries : ChartSeries { public SimpleSeries() { } public SimpleSeries(Measure value) { Value = value; } public Measure Value { get; set; } }
    public partial class ChartPane { public string Name { get; set; } public NotifyingCollection<ChartSeries> Series { get; } = new NotifyingCollection<ChartSeries>(); }
    public partial class ChartDashboardItem : DashboardItem
    {
        public ChartDashboardItem() { Panes.Add(new ChartPane { Name = "Pane 1" }); }
        public NotifyingCollection<ChartPane> Panes { get; } = new NotifyingCollection<ChartPane>();
        public NotifyingCollection<Dimension> Arguments { get; } = new NotifyingCollection<Dimension>();
        internal override string XmlName => "Chart";
        public override IEnumerable<DataItem> DataItems => Arguments.Cast<DataItem>().Concat(Panes.SelectMany(p => p.Series.OfType<SimpleSeries>().Select(s => (DataItem)s.Value)));
        internal override void ReadContent(XElement x)
        {
            foreach (var e in x.Elements("Dimension")) Arguments.Add((Dimension)DataItem.FromXml(e));
            foreach (var e in x.Elements("Measure")) Panes[0].Series.Add(new SimpleSeries((Measure)DataItem.FromXml(e)));
        }
    }
    public partial class Card { public Card() { } public Card(Measure actual) { ActualValue = actual; } public Measure ActualValue { get; set; } public Measure TargetValue { get; set; } }
    public partial class CardDashboardItem : DashboardItem
    {
        public NotifyingCollection<Card> Cards { get; } = new NotifyingCollection<Card>();
        internal override string XmlName => "Card";
        public override IEnumerable<DataItem> DataItems => Cards.Select(c => (DataItem)c.ActualValue);
        internal override void ReadContent(XElement x) { foreach (var e in x.Elements("Measure")) Cards.Add(new Card((Measure)DataItem.FromXml(e))); }
    }
    /// <summary>An item that shows arguments (dimensions) and values (measures).</summary>
    public abstract partial class DataDashboardItemWithValues : DashboardItem
    {
        public NotifyingCollection<Dimension> Arguments { get; } = new NotifyingCollection<Dimension>();
        public NotifyingCollection<Measure> Values { get; } = new NotifyingCollection<Measure>();
        public override IEnumerable<DataItem> DataItems => Arguments.Cast<DataItem>().Concat(Values);
        internal override void ReadContent(XElement x)
        {
            foreach (var e in x.Elements("Dimension")) Arguments.Add((Dimension)DataItem.FromXml(e));
            foreach (var e in x.Elements("Measure")) Values.Add((Measure)DataItem.FromXml(e));
        }
    }
    public partial class PieDashboardItem : DataDashboardItemWithValues { internal override string XmlName => "Pie"; }
    public partial class PivotDashboardItem : DataDashboardItemWithValues { internal override string XmlName => "Pivot"; }

    public partial class DashboardItemCollection : NotifyingCollection<DashboardItem>
    {
        public DashboardItem this[string componentName] => this.FirstOrDefault(i => i.ComponentName == componentName);
        protected override void InsertItem(int index, DashboardItem item)
        {
            if (string.IsNullOrEmpty(item.ComponentName)) item.ComponentName = Dashboard.NewComponentName(item.XmlName.ToLowerInvariant() + "DashboardItem", this.Select(i => i.ComponentName));
            base.InsertItem(index, item);
        }
    }
    public partial class DashboardTitle { public string Text { get; set; } = ""; public bool Visible { get; set; } = true; }

    /// <summary>The dashboard document: data sources, items, title; saved to and loaded from layout XML.</summary>
    public partial class Dashboard : IDisposable
    {
        public DashboardTitle Title { get; } = new DashboardTitle();
        public DataSourceCollection DataSources { get; } = new DataSourceCollection();
        public DashboardItemCollection Items { get; } = new DashboardItemCollection();
        public void Dispose() { }

        internal static string NewComponentName(string prefix, IEnumerable<string> used)
        {
            var set = new HashSet<string>(used.Where(u => u != null));
            int i = 1; while (set.Contains(prefix + i)) i++;
            return prefix + i;
        }

        public XDocument ToXDocument()
        {
            var ds = new XElement("DataSources");
            foreach (var d in DataSources) ds.Add(new XElement("ObjectDataSource", new XAttribute("ComponentName", d.ComponentName ?? ""), new XElement("Name", d.Name ?? "")));
            var items = new XElement("Items");
            foreach (var i in Items)
            {
                var x = new XElement(i.XmlName, new XAttribute("ComponentName", i.ComponentName ?? ""), new XAttribute("Name", i.Name ?? ""));
                if (i.DataSource != null) x.Add(new XAttribute("DataSource", i.DataSource.ComponentName ?? ""));
                if (!string.IsNullOrEmpty(i.DataMember)) x.Add(new XAttribute("DataMember", i.DataMember));
                i.WriteContent(x);
                items.Add(x);
            }
            return new XDocument(new XElement("Dashboard", new XElement("Title", new XAttribute("Text", Title.Text ?? "")), ds, items));
        }
        public void SaveToXml(string path) { ToXDocument().Save(path); }
        public void SaveToXml(Stream stream) { ToXDocument().Save(stream); }
        public void LoadFromXml(string path) { LoadFromXDocument(XDocument.Load(path)); }
        public void LoadFromXml(Stream stream) { LoadFromXDocument(XDocument.Load(stream)); }

        /// <summary>Reads the layout. A data source of the file whose name this dashboard already has keeps that
        /// object (and its data); the others are added by name, their data comes at DataLoading.</summary>
        public void LoadFromXDocument(XDocument doc)
        {
            var root = doc.Root;
            Title.Text = (string)root.Element("Title")?.Attribute("Text") ?? "";
            var byComponent = new Dictionary<string, IDashboardDataSource>();
            var kept = new List<IDashboardDataSource>();
            var dsx = root.Element("DataSources");
            if (dsx != null)
            {
                foreach (var x in dsx.Elements())
                {
                    string name = (string)x.Element("Name") ?? (string)x.Attribute("Name");
                    string comp = (string)x.Attribute("ComponentName");
                    var d = DataSources.FirstOrDefault(s => s.Name == name && !kept.Contains(s)) ?? new DashboardObjectDataSource(name);
                    if (!string.IsNullOrEmpty(comp)) d.ComponentName = comp;
                    kept.Add(d);
                    if (!string.IsNullOrEmpty(comp)) byComponent[comp] = d;
                }
                // The file's list of data sources replaces the current one.
                DataSources.Clear();
                foreach (var d in kept) DataSources.Add(d);
            }
            Items.Clear();
            var itx = root.Element("Items");
            if (itx != null)
                foreach (var x in itx.Elements())
                {
                    DashboardItem i;
                    switch (x.Name.LocalName)
                    {
                        case "Grid": i = new GridDashboardItem(); break;
                        case "Chart": i = new ChartDashboardItem(); break;
                        case "Card": i = new CardDashboardItem(); break;
                        case "Pie": i = new PieDashboardItem(); break;
                        case "Pivot": i = new PivotDashboardItem(); break;
                        default: continue;
                    }
                    i.ComponentName = (string)x.Attribute("ComponentName");
                    i.Name = (string)x.Attribute("Name");
                    i.DataMember = (string)x.Attribute("DataMember");
                    var dsName = (string)x.Attribute("DataSource");
                    if (dsName != null && byComponent.TryGetValue(dsName, out var ds)) i.DataSource = ds;
                    i.ReadContent(x);
                    Items.Add(i);
                }
            LayoutLoaded?.Invoke(this, EventArgs.Empty);
        }
        /// <summary>Raised when a layout has been read into this dashboard.</summary>
        public event EventHandler LayoutLoaded;
    }
}
