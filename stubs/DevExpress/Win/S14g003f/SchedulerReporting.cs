// s14 g003f: the scheduler report 003's planning calendar prints (RepKalendar: a month view with resource headers,
// day-of-week headers, the week cells, the interval caption and a small calendar; uPanelKalendarPam gives it the
// scheduler's year through a SchedulerControlPrintAdapter). The stand-in keeps the layout its designer sets; the
// report's own bands (the title label) print, the scheduler views draw nothing.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.Utils;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraScheduler
{
    public partial class TimeInterval
    {
        /// <summary>The interval covers whole days.</summary>
        public bool AllDay { get; set; }
    }
}

namespace DevExpress.XtraScheduler.Reporting
{
    public partial class ReportViewBase : Component { }

    public partial class ReportMonthViewAppearance : BaseAppearanceCollection
    {
        public AppearanceObject AdditionalHeaderCaption => Get("AdditionalHeaderCaption");
        public AppearanceObject AlternateAdditionalHeaderCaption => Get("AlternateAdditionalHeaderCaption");
        public AppearanceObject Appointment => Get("Appointment");
        public AppearanceObject CellHeaderCaption => Get("CellHeaderCaption");
        public AppearanceObject CellHeaderCaptionLine => Get("CellHeaderCaptionLine");
        public AppearanceObject HeaderCaption => Get("HeaderCaption");
        public AppearanceObject HeaderCaptionLine => Get("HeaderCaptionLine");
        public AppearanceObject ResourceHeaderCaption => Get("ResourceHeaderCaption");
        public AppearanceObject ResourceHeaderCaptionLine => Get("ResourceHeaderCaptionLine");
    }

    public partial class ReportMonthView : ReportViewBase
    {
        public ReportMonthViewAppearance Appearance { get; } = new ReportMonthViewAppearance();
        public SchedulerGroupType GroupType { get; set; }
    }

    /// <summary>A report control that shows part of a scheduler view (the view and the time cells it follows).</summary>
    public partial class ReportViewControlBase : XRControl
    {
        public ReportViewBase View { get; set; }
        public ReportViewControlBase TimeCells { get; set; }
    }
    public partial class HorizontalResourceHeaders : ReportViewControlBase { }
    public partial class HorizontalWeek : ReportViewControlBase { public HorizontalResourceHeaders HorizontalHeaders { get; set; } }
    public partial class DayOfWeekHeaders : ReportViewControlBase { }
    public partial class TimeIntervalInfo : ReportViewControlBase { }
    public partial class CalendarControl : ReportViewControlBase { }

    public partial class ReportViewCollection : List<ReportViewBase> { }

    public partial class SchedulerPrintAdapter : Component
    {
        public TimeInterval TimeInterval { get; } = new TimeInterval();
    }
    public partial class SchedulerControlPrintAdapter : SchedulerPrintAdapter
    {
        public SchedulerControlPrintAdapter(SchedulerControl control) { SchedulerControl = control; }
        public SchedulerControl SchedulerControl { get; set; }
    }

    public partial class XtraSchedulerReport : XtraReport
    {
        public ReportViewCollection Views { get; } = new ReportViewCollection();
        public SchedulerPrintAdapter SchedulerAdapter { get; set; }
    }
}
