// Stand-in for DevExpress.XtraCharts (the suite's chart control, not served by any registry): a Windows Forms Control
// that keeps its series and their points, fills the points of each series from DataSource by the series' argument
// and value data members (raising BoundDataChanged), and draws the first series as plain bars.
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

namespace DevExpress.XtraCharts.Printing { public enum PrintSizeMode { None, Stretch, Zoom } }

namespace DevExpress.XtraCharts
{
    public enum ViewType
    {
        Bar, StackedBar, FullStackedBar, SideBySideStackedBar, SideBySideFullStackedBar, Pie, Doughnut, NestedDoughnut, Funnel,
        Point, Bubble, Line, StepLine, Spline, ScatterLine, SwiftPlot, Area, StepArea, SplineArea, StackedArea, StackedStepArea,
        StackedSplineArea, FullStackedArea, FullStackedStepArea, FullStackedSplineArea, RangeArea, Stock, CandleStick,
        SideBySideRangeBar, RangeBar, SideBySideGantt, Gantt, PolarPoint, PolarLine, PolarArea, RadarPoint, RadarLine, RadarArea,
        Bar3D, StackedBar3D, FullStackedBar3D, ManhattanBar, SideBySideStackedBar3D, SideBySideFullStackedBar3D, Pie3D, Doughnut3D,
        Funnel3D, Line3D, StackedLine3D, FullStackedLine3D, StepLine3D, Area3D, StackedArea3D, FullStackedArea3D, StepArea3D,
        Spline3D, SplineArea3D, StackedSplineArea3D, FullStackedSplineArea3D, RangeArea3D
    }
    public enum AnnotationConnectorStyle { None, Line, Arrow, Tail, NotchedArrow, Cone, Cone2 }
    public enum ShapeKind { Rectangle, RoundRectangle, Ellipse }

    public abstract partial class ChartElement : ISupportInitialize { public void BeginInit() { } public void EndInit() { } public object Tag { get; set; } }
    public abstract partial class ChartElementNamed : ChartElement { public string Name { get; set; } = ""; }
    public partial class Legend : ChartElementNamed { public bool Visible { get; set; } = true; }

    public partial class AxisLabel : ChartElement { public string TextPattern { get; set; } = ""; public bool Visible { get; set; } = true; }
    public partial class WholeAxisRange : ChartElement
    {
        public bool Auto { get; set; } = true;
        public object MinValue { get; private set; }
        public object MaxValue { get; private set; }
        public void SetMinMaxValues(object min, object max) { MinValue = min; MaxValue = max; Auto = false; }
    }
    public partial class AxisBase : ChartElementNamed
    {
        public AxisLabel Label { get; } = new AxisLabel();
        public WholeAxisRange WholeRange { get; } = new WholeAxisRange();
        public string VisibleInPanesSerializable { get; set; }
    }
    public partial class AxisX : AxisBase { }
    public partial class AxisY : AxisYBase { }
    public abstract partial class Diagram : ChartElement { }
    public partial class XYDiagram : Diagram
    {
        public AxisX AxisX { get; } = new AxisX();
        public AxisY AxisY { get; } = new AxisY();
        public bool Rotated { get; set; }
    }
    public partial class SimpleDiagram : Diagram { }

    public abstract partial class SeriesLabelBase : ChartElement
    {
        public string TextPattern { get; set; } = "";
        public DefaultBoolean LineVisibility { get; set; }
        public bool Visible { get; set; } = true;
    }
    public partial class SideBySideBarSeriesLabel : SeriesLabelBase { }
    public partial class PieSeriesLabel : SeriesLabelBase { }
    public partial class PointSeriesLabel : SeriesLabelBase { }

    // ---- annotations ----
    public abstract partial class AnnotationShapePosition : ChartElement { }
    public partial class RelativePosition : AnnotationShapePosition { public double ConnectorLength { get; set; } public double Angle { get; set; } }
    public abstract partial class AnnotationAnchorPoint : ChartElement { }
    public partial class SeriesPointAnchorPoint : AnnotationAnchorPoint { public SeriesPointAnchorPoint(SeriesPoint p) { SeriesPoint = p; } public SeriesPoint SeriesPoint { get; } }
    public abstract partial class Annotation : ChartElementNamed
    {
        public AnnotationShapePosition ShapePosition { get; set; } = new RelativePosition();
        public AnnotationAnchorPoint AnchorPoint { get; set; }
        public int Angle { get; set; }
        public AnnotationConnectorStyle ConnectorStyle { get; set; } = AnnotationConnectorStyle.Line;
        public ShapeKind ShapeKind { get; set; }
    }
    public partial class TextAnnotation : Annotation { public string Text { get; set; } = ""; }
    public partial class AnnotationRepository : Collection<Annotation> { }
    public partial class AnnotationCollection : Collection<Annotation>
    {
        readonly SeriesPoint point;
        internal AnnotationCollection(SeriesPoint p) { point = p; }
        internal Func<AnnotationRepository> Repository;
        public TextAnnotation AddTextAnnotation()
        {
            var a = new TextAnnotation { AnchorPoint = new SeriesPointAnchorPoint(point) };
            Add(a); point.Series?.Owner?.AnnotationRepository.Add(a);
            return a;
        }
    }

    // ---- series ----
    public partial class SeriesPoint : ChartElement
    {
        public SeriesPoint() { Annotations = new AnnotationCollection(this); }
        public SeriesPoint(object argument, params double[] values) : this() { Argument = argument; Values = values; }
        public object Argument { get; set; }
        public double[] Values { get; set; } = new double[0];
        public AnnotationCollection Annotations { get; }
        internal Series Series;
    }
    public partial class SeriesPointCollection : Collection<SeriesPoint>
    {
        readonly Series owner;
        internal SeriesPointCollection(Series s) { owner = s; }
        protected override void InsertItem(int index, SeriesPoint item) { item.Series = owner; base.InsertItem(index, item); }
        public void AddRange(IEnumerable<SeriesPoint> points) { foreach (var p in points) Add(p); }
    }
    public partial class ValueDataMemberCollection : List<string> { public new void AddRange(IEnumerable<string> s) => base.AddRange(s); }

    public interface ISupportTransparency { byte Transparency { get; set; } }
    public abstract partial class SeriesViewBase : ChartElement { }
    public partial class SideBySideBarSeriesView : XYDiagramSeriesViewBase { }
    public partial class PieSeriesView : SeriesViewBase { }
    public partial class LineSeriesView : XYDiagramSeriesViewBase { }
    public partial class PointSeriesView : XYDiagramSeriesViewBase { }
    public partial class AreaSeriesView : XYDiagramSeriesViewBase, ISupportTransparency { public byte Transparency { get; set; } }
    public partial class Area3DSeriesView : SeriesViewBase, ISupportTransparency { public byte Transparency { get; set; } }
    public partial class RadarAreaSeriesView : SeriesViewBase, ISupportTransparency { public byte Transparency { get; set; } }
    public partial class Bar3DSeriesView : SeriesViewBase, ISupportTransparency { public byte Transparency { get; set; } }
    public partial class Diagram3D : Diagram
    {
        public bool RuntimeRotation { get; set; }
        public bool RuntimeZooming { get; set; }
        public bool RuntimeScrolling { get; set; }
    }

    public partial class SeriesBase : ChartElementNamed
    {
        public string ArgumentDataMember { get; set; } = "";
        public ValueDataMemberCollection ValueDataMembers { get; } = new ValueDataMemberCollection();
        public SeriesLabelBase Label { get; set; } = new SideBySideBarSeriesLabel();
        public ViewType ViewType { get; protected set; } = ViewType.Bar;
        public bool ShowInLegend { get; set; } = true;
        public void ChangeView(ViewType viewType) { ViewType = viewType; Label = LabelFor(viewType); View = ViewFor(viewType); ViewChanged?.Invoke(viewType); }
        internal Action<ViewType> ViewChanged;
        public SeriesViewBase View { get; set; } = new SideBySideBarSeriesView();
        internal static bool Is3D(ViewType v) => v.ToString().Contains("3D") || v == ViewType.ManhattanBar;
        /// <summary>
        /// Several view types get a view of another kind here: StackedBar, Gantt, Funnel, Stock and
        /// CandleStick all fall through to SideBySideBarSeriesView, whereas XtraCharts gives each
        /// its own view class.
        /// </summary>
        static SeriesViewBase ViewFor(ViewType v)
        {
            var n = v.ToString();
            if (n.Contains("Area") && n.StartsWith("Radar")) return new RadarAreaSeriesView();
            if (n.Contains("Area")) return Is3D(v) ? (SeriesViewBase)new Area3DSeriesView() : new AreaSeriesView();
            if (n.Contains("Bar") && Is3D(v) || v == ViewType.ManhattanBar) return new Bar3DSeriesView();
            if (n.Contains("Pie") || n.Contains("Doughnut")) return new PieSeriesView();
            if (n.Contains("Line") || n.Contains("Spline")) return new LineSeriesView();
            if (n.Contains("Point") || v == ViewType.Bubble) return new PointSeriesView();
            return new SideBySideBarSeriesView();
        }
        /// <summary>
        /// Only pie and doughnut types get PieSeriesLabel, so a Line or Point series keeps a
        /// SideBySideBarSeriesLabel here, where XtraCharts uses PointSeriesLabel.
        /// </summary>
        internal static SeriesLabelBase LabelFor(ViewType v) => v == ViewType.Pie || v == ViewType.Pie3D || v == ViewType.Doughnut || v == ViewType.Doughnut3D ? (SeriesLabelBase)new PieSeriesLabel() : new SideBySideBarSeriesLabel();
    }
    public partial class Series : SeriesBase
    {
        public Series() { Points = new SeriesPointCollection(this); }
        public Series(string name, ViewType viewType) : this() { Name = name; ChangeView(viewType); }
        public SeriesPointCollection Points { get; }
        public object DataSource { get; set; }
        internal ChartControl Owner;
    }
    public partial class SeriesCollection : Collection<Series>
    {
        readonly ChartControl owner;
        internal SeriesCollection(ChartControl o) { owner = o; }
        protected override void InsertItem(int index, Series item) { item.Owner = owner; base.InsertItem(index, item); owner.Bind(); }
        public void AddRange(IEnumerable<Series> s) { foreach (var x in s) Add(x); }
        public Series this[string name] => this.FirstOrDefault(s => s.Name == name);
    }

    public partial class ChartOptionsPrint { public Printing.PrintSizeMode SizeMode { get; set; } }
    public partial class PivotGridDataSourceOptions
    {
        public bool SelectionOnly { get; set; } = true;
        public bool RetrieveRowGrandTotals { get; set; }
        public bool RetrieveColumnGrandTotals { get; set; }
        public bool RetrieveDataByColumns { get; set; } = true;
    }

    public partial class ChartControl : Control, ISupportInitialize
    {
        public ChartControl()
        {
            Series = new SeriesCollection(this); DoubleBuffered = true;
            // series made from the template follow its view; a 3D view needs a 3D diagram
            SeriesTemplate.ViewChanged = v => { foreach (var s in Series) s.ChangeView(v); if (SeriesBase.Is3D(v) && !(Diagram is Diagram3D)) Diagram = new Diagram3D(); else if (!SeriesBase.Is3D(v) && Diagram is Diagram3D) Diagram = new XYDiagram(); };
        }
        public SeriesCollection Series { get; }
        public SeriesBase SeriesTemplate { get; } = new SeriesBase();
        public Series[] SeriesSerializable { get => Series.ToArray(); set { Series.Clear(); if (value != null) Series.AddRange(value); } }
        public Diagram Diagram { get; set; } = new XYDiagram();
        public Legend Legend { get; } = new Legend();
        public AnnotationRepository AnnotationRepository { get; } = new AnnotationRepository();
        public ChartOptionsPrint OptionsPrint { get; } = new ChartOptionsPrint();
        public PivotGridDataSourceOptions PivotGridDataSourceOptions { get; } = new PivotGridDataSourceOptions();
        object dataSource;
        public object DataSource
        {
            get => dataSource;
            set
            {
                if (dataSource is XtraPivotGrid.PivotGridControl old) old.DataSourceChanged -= PivotChanged;
                dataSource = value;
                if (value is XtraPivotGrid.PivotGridControl p) { p.DataSourceChanged += PivotChanged; BindPivot(p); } else Bind();
            }
        }
        void PivotChanged(object sender, EventArgs e) => BindPivot((XtraPivotGrid.PivotGridControl)sender);

        /// <summary>
        /// A chart bound to a pivot grid: a series for each data column of the pivot (column values and data field), a point
        /// for each row of row values; grand totals only as PivotGridDataSourceOptions asks. The series follow SeriesTemplate's view.
        /// </summary>
        void BindPivot(XtraPivotGrid.PivotGridControl p)
        {
            var t = p.ToDataTable();
            int head = p.RowHeaderColumns;
            Series.Clear();
            for (int c = head; c < t.Columns.Count; c++)
            {
                var name = t.Columns[c].ColumnName;
                if (name.StartsWith(XtraPivotGrid.PivotGridControl.GrandTotalText) && !PivotGridDataSourceOptions.RetrieveColumnGrandTotals) continue;
                var s = new Series(name, SeriesTemplate.ViewType);
                foreach (DataRow r in t.Rows)
                {
                    var arg = string.Join(" | ", Enumerable.Range(0, head).Select(i => Convert.ToString(r[i])).Where(x => x.Length > 0));
                    if (arg.StartsWith(XtraPivotGrid.PivotGridControl.GrandTotalText) && !PivotGridDataSourceOptions.RetrieveRowGrandTotals) continue;
                    var v = r[c];
                    // A null or DBNull cell becomes the value 0 and is drawn as such, whereas
                    // XtraCharts shows a missing value as an empty point; Bind does the same.
                    s.Points.Add(new SeriesPoint(arg, v is DBNull || v == null ? 0 : Convert.ToDouble(v)));
                }
                Series.Add(s);
            }
            BoundDataChanged?.Invoke(this, EventArgs.Empty);
            Invalidate();
        }
        public event EventHandler BoundDataChanged;
        public void BeginInit() { }
        public void EndInit() { }
        public void RefreshData() => Bind();

        static IEnumerable Rows(object ds)
        {
            // Only the first table of a DataSet is read, as this stub has no DataMember to pick
            // another.
            if (ds is DataTable t) return t.DefaultView;
            if (ds is DataSet s && s.Tables.Count > 0) return s.Tables[0].DefaultView;
            if (ds is IListSource ls) return ls.GetList();
            return ds as IEnumerable;
        }
        static object Member(object row, string name)
        {
            if (row == null || string.IsNullOrEmpty(name)) return null;
            var p = TypeDescriptor.GetProperties(row).Find(name, true);
            return p?.GetValue(row);
        }

        /// <summary>Fills the points of the series bound by data members from the series' or the chart's DataSource.</summary>
        internal void Bind()
        {
            bool any = false;
            foreach (var s in Series.Where(x => !string.IsNullOrEmpty(x.ArgumentDataMember) && x.ValueDataMembers.Count > 0))
            {
                var rows = Rows(s.DataSource ?? dataSource);
                if (rows == null) continue;
                s.Points.Clear();
                foreach (var r in rows)
                    s.Points.Add(new SeriesPoint(Member(r, s.ArgumentDataMember), s.ValueDataMembers.Select(m => { var v = Member(r, m); return v == null || v is DBNull ? 0 : Convert.ToDouble(v); }).ToArray()));
                any = true;
            }
            if (any) BoundDataChanged?.Invoke(this, EventArgs.Empty);
            Invalidate();
        }

        /// <summary>
        /// Draws only the first series that has points, as bars of their first values, whatever the
        /// view type; unlike XtraCharts, it draws no axes, legend, titles or annotations.
        /// </summary>
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var s = Series.FirstOrDefault(x => x.Points.Count > 0);
            if (s == null) return;
            double max = Math.Max(1e-9, s.Points.Max(p => p.Values.Length > 0 ? Math.Abs(p.Values[0]) : 0));
            int n = s.Points.Count; float w = (float)Width / n;
            for (int i = 0; i < n; i++)
            {
                var v = s.Points[i].Values.Length > 0 ? s.Points[i].Values[0] : 0;
                // Heights scale the absolute value against the largest one over Height - 20, so a
                // negative value rises like a positive one: values 5 and -10 in a control 220 px
                // high give bars of 100 and 200 px, where XtraCharts draws a negative bar below
                // zero.
                float h = (float)(Math.Abs(v) / max * (Height - 20));
                e.Graphics.FillRectangle(Brushes.SteelBlue, i * w + 2, Height - 15 - h, Math.Max(1, w - 4), h);
                e.Graphics.DrawString(Convert.ToString(s.Points[i].Argument), Font, Brushes.Black, i * w + 2, Height - 15);
            }
        }
    }
}
