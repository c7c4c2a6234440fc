// Stand-in for DevExpress.XtraScheduler.UI: the scheduler's bar items and bars (over the XtraBars stand-in), which run their
// command on the scheduler that their SchedulerBarController points at, its repository items and the resources tree.
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.XtraBars;

namespace DevExpress.XtraScheduler.UI
{
    public interface ISchedulerCommandItem { SchedulerControl SchedulerControl { get; set; } void Run(); }
    public abstract partial class SchedulerCommandBarButtonItem : BarButtonItem, ISchedulerCommandItem
    {
        protected SchedulerCommandBarButtonItem() { ItemClick += (s, e) => { if (SchedulerControl != null) Run(); }; }
        public SchedulerControl SchedulerControl { get; set; }
        public bool UseCommandCaption { get; set; }
        /// <summary>
        /// Items that keep this empty Run do nothing when clicked, unlike DevExpress, where each
        /// such item runs its own scheduler command; for example, ViewZoomInItem zooms the view in
        /// there.
        /// </summary>
        public virtual void Run() { }
    }
    public abstract partial class SchedulerCommandBarCheckItem : BarCheckItem, ISchedulerCommandItem
    {
        protected SchedulerCommandBarCheckItem() { ItemClick += (s, e) => { if (SchedulerControl != null) Run(); }; }
        public SchedulerControl SchedulerControl { get; set; }
        public bool UseCommandCaption { get; set; }
        /// <summary>
        /// Check items that keep this empty Run, such as SwitchCompressWeekendItem or
        /// SwitchShowWorkTimeOnlyItem, leave the scheduler unchanged when clicked, whereas in
        /// DevExpress they switch the matching view option.
        /// </summary>
        public virtual void Run() { }
    }
    public partial class OpenScheduleItem : SchedulerCommandBarButtonItem { }
    public partial class SaveScheduleItem : SchedulerCommandBarButtonItem { }
    public partial class PrintPreviewItem : SchedulerCommandBarButtonItem { public override void Run() { SchedulerControl.ShowPrintPreview(); } }
    public partial class PrintItem : SchedulerCommandBarButtonItem { public override void Run() { SchedulerControl.ShowPrintPreview(); } }
    public partial class PrintPageSetupItem : SchedulerCommandBarButtonItem { }
    public partial class NewAppointmentItem : SchedulerCommandBarButtonItem { public override void Run() { SchedulerControl.ShowEditAppointmentForm(new Appointment(SchedulerControl.Start.AddHours(8), SchedulerControl.Start.AddHours(9), "")); } }
    public partial class NewRecurringAppointmentItem : SchedulerCommandBarButtonItem { public override void Run() { SchedulerControl.ShowEditAppointmentForm(new Appointment(AppointmentType.Pattern) { Start = SchedulerControl.Start.AddHours(8), End = SchedulerControl.Start.AddHours(9) }); } }
    public partial class NavigateViewBackwardItem : SchedulerCommandBarButtonItem { public override void Run() { SchedulerControl.GoToDate(SchedulerControl.VisibleInterval.Start.AddDays(-SchedulerControl.VisibleInterval.Duration.Days)); } }
    public partial class NavigateViewForwardItem : SchedulerCommandBarButtonItem { public override void Run() { SchedulerControl.GoToDate(SchedulerControl.VisibleInterval.End); } }
    public partial class GotoTodayItem : SchedulerCommandBarButtonItem { public override void Run() { SchedulerControl.GoToToday(); } }
    public partial class ViewZoomInItem : SchedulerCommandBarButtonItem { }
    public partial class ViewZoomOutItem : SchedulerCommandBarButtonItem { }
    public partial class EditOccurrenceUICommandItem : SchedulerCommandBarButtonItem { public override void Run() { if (SchedulerControl.SelectedAppointments.Count > 0) SchedulerControl.ShowEditAppointmentForm(SchedulerControl.SelectedAppointments[0]); } }
    public partial class EditSeriesUICommandItem : SchedulerCommandBarButtonItem { public override void Run() { if (SchedulerControl.SelectedAppointments.Count > 0) SchedulerControl.ShowEditAppointmentForm(SchedulerControl.SelectedAppointments[0]); } }
    public partial class DeleteOccurrenceItem : SchedulerCommandBarButtonItem { public override void Run() { SchedulerControl.DeleteSelectedAppointments(); } }
    public partial class DeleteSeriesItem : SchedulerCommandBarButtonItem { public override void Run() { SchedulerControl.DeleteSelectedAppointments(); } }
    public partial class SplitAppointmentItem : SchedulerCommandBarButtonItem { }
    public partial class ChangeAppointmentStatusItem : SchedulerCommandBarButtonItem { }
    public partial class ChangeAppointmentLabelItem : SchedulerCommandBarButtonItem { }
    public partial class SwitchTimeScalesItem : SchedulerCommandBarButtonItem { }
    public partial class SwitchToDayViewItem : SchedulerCommandBarCheckItem { public override void Run() { SchedulerControl.ActiveViewType = SchedulerViewType.Day; } }
    public partial class SwitchToWorkWeekViewItem : SchedulerCommandBarCheckItem { public override void Run() { SchedulerControl.ActiveViewType = SchedulerViewType.WorkWeek; } }
    public partial class SwitchToWeekViewItem : SchedulerCommandBarCheckItem { public override void Run() { SchedulerControl.ActiveViewType = SchedulerViewType.Week; } }
    public partial class SwitchToFullWeekViewItem : SchedulerCommandBarCheckItem { public override void Run() { SchedulerControl.ActiveViewType = SchedulerViewType.FullWeek; } }
    public partial class SwitchToMonthViewItem : SchedulerCommandBarCheckItem { public override void Run() { SchedulerControl.ActiveViewType = SchedulerViewType.Month; } }
    public partial class SwitchToTimelineViewItem : SchedulerCommandBarCheckItem { public override void Run() { SchedulerControl.ActiveViewType = SchedulerViewType.Timeline; } }
    public partial class SwitchToGanttViewItem : SchedulerCommandBarCheckItem { public override void Run() { SchedulerControl.ActiveViewType = SchedulerViewType.Gantt; } }
    public partial class SwitchToAgendaViewItem : SchedulerCommandBarCheckItem { public override void Run() { SchedulerControl.ActiveViewType = SchedulerViewType.Agenda; } }
    public partial class GroupByNoneItem : SchedulerCommandBarCheckItem { public override void Run() { SchedulerControl.GroupType = SchedulerGroupType.None; } }
    public partial class GroupByDateItem : SchedulerCommandBarCheckItem { public override void Run() { SchedulerControl.GroupType = SchedulerGroupType.Date; } }
    public partial class GroupByResourceItem : SchedulerCommandBarCheckItem { public override void Run() { SchedulerControl.GroupType = SchedulerGroupType.Resource; } }
    public partial class SwitchCompressWeekendItem : SchedulerCommandBarCheckItem { }
    public partial class SwitchShowWorkTimeOnlyItem : SchedulerCommandBarCheckItem { }
    public partial class SwitchCellsAutoHeightItem : SchedulerCommandBarCheckItem { }
    public partial class ToggleRecurrenceItem : SchedulerCommandBarCheckItem { }
    public partial class SwitchTimeScalesCaptionItem : SchedulerCommandBarCheckItem { }
    public partial class ChangeSnapToCellsUIItem : SchedulerCommandBarCheckItem { }
    public abstract partial class SchedulerCommandBarEditItem : BarEditItem, ISchedulerCommandItem
    {
        public SchedulerControl SchedulerControl { get; set; }
        public bool UseCommandCaption { get; set; }
        /// <summary>
        /// No click or value change is wired to Run for edit items, so choosing a scale width or a
        /// reminder here changes nothing on the scheduler, unlike DevExpress, where the edit value
        /// is applied to it.
        /// </summary>
        public virtual void Run() { }
    }
    /// <summary>A menu of further command items (its links); choosing it runs the first of them.</summary>
    public abstract partial class SchedulerCommandBarSubItem : BarSubItem, ISchedulerCommandItem
    {
        public SchedulerControl SchedulerControl { get; set; }
        public bool UseCommandCaption { get; set; }
        public virtual void Run() { }
    }
    public partial class ChangeScaleWidthItem : SchedulerCommandBarEditItem { }
    public partial class ChangeAppointmentReminderItem : SchedulerCommandBarEditItem { }
    public partial class DeleteAppointmentsItem : SchedulerCommandBarSubItem { public override void Run() { SchedulerControl.DeleteSelectedAppointments(); } }
    public partial class EditAppointmentQueryItem : SchedulerCommandBarSubItem { public override void Run() { if (SchedulerControl.SelectedAppointments.Count > 0) SchedulerControl.ShowEditAppointmentForm(SchedulerControl.SelectedAppointments[0]); } }
    public partial class ViewSelectorItem : SchedulerCommandBarCheckItem { public SchedulerViewType SchedulerViewType { get; set; } public override void Run() { SchedulerControl.ActiveViewType = SchedulerViewType; } }
    public partial class AppointmentBar : Bar { public AppointmentBar() { } public AppointmentBar(BarManager manager) : base(manager) { } public SchedulerControl Control { get; set; } public new int Offset { get; set; } }
    public partial class GroupByBar : Bar { public GroupByBar() { } public GroupByBar(BarManager manager) : base(manager) { } public SchedulerControl Control { get; set; } public new int Offset { get; set; } }
    public partial class LayoutBar : Bar { public LayoutBar() { } public LayoutBar(BarManager manager) : base(manager) { } public SchedulerControl Control { get; set; } public new int Offset { get; set; } }
    public partial class PrintBar : Bar { public PrintBar() { } public PrintBar(BarManager manager) : base(manager) { } public SchedulerControl Control { get; set; } public new int Offset { get; set; } }
    public partial class TimeScaleBar : Bar { public TimeScaleBar() { } public TimeScaleBar(BarManager manager) : base(manager) { } public SchedulerControl Control { get; set; } public new int Offset { get; set; } }
    public partial class ViewSelectorBar : Bar { public ViewSelectorBar() { } public ViewSelectorBar(BarManager manager) : base(manager) { } public SchedulerControl Control { get; set; } public new int Offset { get; set; } }
    /// <summary>Points each of its bar items at its scheduler.</summary>
    public partial class SchedulerBarController : System.ComponentModel.Component, System.ComponentModel.ISupportInitialize
    {
        public SchedulerBarController() { }
        public SchedulerBarController(System.ComponentModel.IContainer c) { c?.Add(this); }
        public List<BarItem> BarItems { get; } = new List<BarItem>();
        SchedulerControl control;
        public SchedulerControl Control { get => control; set { control = value; foreach (var i in BarItems.OfType<ISchedulerCommandItem>()) i.SchedulerControl = value; } }
        public void BeginInit() { }
        public void EndInit() { Control = control; }
    }
    public partial class RepositoryItemResourcesComboBox : DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit { public SchedulerControl SchedulerControl { get; set; } }
    public partial class RepositoryItemDuration : DevExpress.XtraEditors.Repository.RepositoryItemComboBox { public bool ShowEmptyItem { get; set; } public bool ValidateOnEnterKey { get; set; } }
    public partial class RepositoryItemAppointmentResource : DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox { }
    /// <summary>The resources of a scheduler's storage as a tree (over the TreeList stand-in).</summary>
    public partial class ResourcesTree : DevExpress.XtraTreeList.TreeList { public SchedulerControl SchedulerControl { get; set; } }
}
