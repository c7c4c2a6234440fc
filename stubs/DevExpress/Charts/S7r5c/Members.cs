// Stands in for DevExpress XtraCharts members the exchange-rate chart (014 GridKurzovyListok) uses: the stacked
// line view its designer sets on each series, the date of a point (its argument read as a date) and the
// designer's clearing of the chart's bindings.
using System;
using System.Windows.Forms;

namespace DevExpress.XtraCharts
{
    /// <summary>A line view whose series stack on each other (drawn as the line view).</summary>
    public partial class StackedLineSeriesView : LineSeriesView { }

    public partial class SeriesPoint
    {
        /// <summary>The point's argument as a date.</summary>
        public DateTime DateTimeArgument
        {
            get => Argument is DateTime d ? d : Convert.ToDateTime(Argument);
            set => Argument = value;
        }
    }

    public partial class ChartControl
    {
        /// <summary>The control's bindings; the designer sets Nothing, which leaves it without any.</summary>
        public new ControlBindingsCollection DataBindings
        {
            get => base.DataBindings;
            set { if (value == null) base.DataBindings.Clear(); }
        }
    }
}
