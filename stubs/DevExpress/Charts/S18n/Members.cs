// Stands in for DevExpress XtraCharts members the FENREVEL analytics chart (002 FormFenrevelAnalytika) uses: chart
// titles, secondary Y axes of the XY diagram and the series' axis binding, axis titles, X zooming/scrolling switches,
// the argument scale type and crosshair pattern of a series, a point made from object values, the crosshair/tooltip
// switches and the hit test that finds the point drawn under a location (the bars OnPaint draws).
using System;
using System.Collections.ObjectModel;
using System.Drawing;
using System.Linq;
using DevExpress.Utils;

namespace DevExpress.XtraCharts
{
    public enum ScaleType { Auto, Qualitative, Numerical, DateTime }

    /// <summary>The title of an axis: its text and whether it shows.</summary>
    public partial class AxisTitle : ChartElement
    {
        public string Text { get; set; } = "";
        public DefaultBoolean Visibility { get; set; } = DefaultBoolean.Default;
    }
    public partial class AxisBase { public AxisTitle Title { get; } = new AxisTitle(); }

    /// <summary>A Y axis, primary or secondary.</summary>
    public partial class AxisYBase : AxisBase { }

    /// <summary>A further Y axis of an XY diagram, named, which series may be bound to.</summary>
    public partial class SecondaryAxisY : AxisYBase
    {
        public SecondaryAxisY() { }
        public SecondaryAxisY(string name) { Name = name ?? ""; }
    }
    public partial class SecondaryAxisYCollection : Collection<SecondaryAxisY>
    {
        public SecondaryAxisY this[string name] => this.FirstOrDefault(a => a.Name == name);
    }

    public partial class XYDiagram
    {
        public SecondaryAxisYCollection SecondaryAxesY { get; } = new SecondaryAxisYCollection();
        public bool EnableAxisXZooming { get; set; }
        public bool EnableAxisXScrolling { get; set; }
    }

    /// <summary>A view drawn on an XY diagram; AxisY is the Y axis its series is bound to (Nothing: the primary one).</summary>
    public abstract partial class XYDiagramSeriesViewBase : SeriesViewBase
    {
        public AxisYBase AxisY { get; set; }
    }

    public partial class SeriesBase
    {
        public ScaleType ArgumentScaleType { get; set; } = ScaleType.Auto;
        public string CrosshairLabelPattern { get; set; } = "";
    }

    public partial class SeriesPoint
    {
        /// <summary>A point whose values are given as objects (numbers, or dates read as OLE dates).</summary>
        public SeriesPoint(object argument, params object[] values) : this()
        {
            Argument = argument;
            Values = (values ?? new object[0]).Select(v => v == null || v is DBNull ? 0d : v is DateTime d ? d.ToOADate() : Convert.ToDouble(v)).ToArray();
        }
    }

    public partial class ChartTitle : ChartElement
    {
        public string Text { get; set; } = "";
        public Font Font { get; set; }
    }
    public partial class ChartTitleCollection : Collection<ChartTitle> { }

    /// <summary>What lies under a location of the chart.</summary>
    public partial class ChartHitInfo
    {
        internal ChartHitInfo(Series series, SeriesPoint point) { Series = series; SeriesPoint = point; }
        public Series Series { get; }
        public SeriesPoint SeriesPoint { get; }
    }

    public partial class ChartControl
    {
        public ChartTitleCollection Titles { get; } = new ChartTitleCollection();
        public DefaultBoolean CrosshairEnabled { get; set; } = DefaultBoolean.Default;
        public DefaultBoolean ToolTipEnabled { get; set; } = DefaultBoolean.Default;

        public ChartHitInfo CalcHitInfo(Point hitPoint) => CalcHitInfo(hitPoint, false);

        /// <summary>
        /// Finds the point whose bar OnPaint draws under hitPoint: the first series with points, one column of width
        /// Width / n per point, the bar rising from 15 px above the bottom (at least 5 px high, so small values can be
        /// hit). Outside every bar the hit info has no series and no point.
        /// </summary>
        public ChartHitInfo CalcHitInfo(Point hitPoint, bool useCache)
        {
            var s = Series.FirstOrDefault(x => x.Points.Count > 0);
            if (s == null || Width <= 0) return new ChartHitInfo(null, null);
            int n = s.Points.Count; float w = (float)Width / n;
            int i = (int)Math.Floor(hitPoint.X / w);
            if (i < 0 || i >= n) return new ChartHitInfo(null, null);
            double max = Math.Max(1e-9, s.Points.Max(p => p.Values.Length > 0 ? Math.Abs(p.Values[0]) : 0));
            var v = s.Points[i].Values.Length > 0 ? s.Points[i].Values[0] : 0;
            float h = Math.Max(5f, (float)(Math.Abs(v) / max * (Height - 20)));
            float left = i * w + 2, right = left + Math.Max(1, w - 4), top = Height - 15 - h, bottom = Height - 15;
            if (hitPoint.X < left || hitPoint.X > right || hitPoint.Y < top || hitPoint.Y > bottom) return new ChartHitInfo(null, null);
            return new ChartHitInfo(s, s.Points[i]);
        }
    }
}
