// Stand-in for more of DevExpress.XtraScheduler's control and views: update batching, selection, the options and
// services the callers set, the view-info customizing, flyout, custom-draw and drag events, the views' display options
// and visible intervals, and the date navigator's editor members (over the MonthCalendar it derives from).
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraScheduler
{
    public enum NavigationButtonVisibility { Auto, Always, Never }
    public enum FirstDayOfWeek { System, Sunday, Monday, Tuesday, Wednesday, Thursday, Friday, Saturday }
    public enum AppointmentConflictsMode { Allowed, Forbidden, Custom }

    public partial class NavigationButtonOptions { public NavigationButtonVisibility Visibility { get; set; } }
    public partial class SchedulerOptionsView
    {
        public FirstDayOfWeek FirstDayOfWeek { get; set; } = FirstDayOfWeek.System;
        public NavigationButtonOptions NavigationButtons { get; } = new NavigationButtonOptions();
        public bool ShowOnlyResourceAppointments { get; set; }
        public bool HideSelection { get; set; }
        /// <summary>The day a week starts on: the set one, or the culture's.</summary>
        public DayOfWeek GetFirstDayOfWeek() => FirstDayOfWeek == FirstDayOfWeek.System ? System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek : (DayOfWeek)((int)FirstDayOfWeek - 1);
    }
    public partial class SchedulerOptionsCustomization { public AppointmentConflictsMode AllowAppointmentConflicts { get; set; } = AppointmentConflictsMode.Allowed; }

    public partial class TimeInterval
    {
        /// <summary>An empty interval.</summary>
        public TimeInterval() : this(DateTime.MinValue, DateTime.MinValue) { }
    }
    public partial class TimeIntervalCollection : Collection<TimeInterval>
    {
        public DateTime Start => Count == 0 ? DateTime.MinValue : this.Min(i => i.Start);
        public DateTime End => Count == 0 ? DateTime.MinValue : this.Max(i => i.End);
        /// <summary>From the first start to the last end.</summary>
        public TimeInterval Interval => new TimeInterval(Start, End);
        public TimeSpan Duration => End - Start;
    }

    public partial class AppointmentDisplayOptions
    {
        public bool AllowHtmlText { get; set; }
        public bool ShowRecurrence { get; set; } = true;
        public bool ShowReminder { get; set; } = true;
        public bool ShowShadows { get; set; } = true;
    }
    public partial class CellsAutoHeightOptions { public bool Enabled { get; set; } public int MinHeight { get; set; } }
    public partial class TimeScale { public int Width { get; set; } = 50; public bool Enabled { get; set; } = true; public bool Visible { get; set; } = true; public string DisplayName { get; set; } }
    public partial class TimeScaleDay : TimeScale { }

    public partial class SchedulerViewBase
    {
        internal SchedulerControl Control;
        public AppointmentDisplayOptions AppointmentDisplayOptions { get; } = new AppointmentDisplayOptions();
        public int ResourcesPerPage { get; set; }
        /// <summary>Selects the appointment in the control's list.</summary>
        public void SelectAppointment(Appointment apt) => Control?.SelectAppointment(apt);
        public void LayoutChanged() => Control?.RefreshData();
        /// <summary>
        /// Gives a single interval, the control's whole visible range, where a DevExpress view
        /// returns one interval per visible day column.
        /// </summary>
        public TimeIntervalCollection GetVisibleIntervals() { var c = new TimeIntervalCollection(); if (Control != null) c.Add(Control.VisibleInterval); return c; }
        public ResourceBaseCollection GetResources() { var r = new ResourceBaseCollection(); if (Control?.Storage != null) r.AddRange(Control.Storage.Resources.Items.Where(x => !Control.Storage.IsFilteredOut(x))); return r; }
    }
    public partial class ResourceBaseCollection : List<Resource> { }
    public partial class DayView { public int ColumnWidth { get; set; } }
    public partial class TimelineView
    {
        readonly TimeScaleDay baseScale = new TimeScaleDay();
        public CellsAutoHeightOptions CellsAutoHeightOptions { get; } = new CellsAutoHeightOptions();
        public bool ShowResourceHeaders { get; set; } = true;
        /// <summary>
        /// Always gives the same day scale made here, whatever scales the view has, where
        /// DevExpress gives the view's finest enabled scale.
        /// </summary>
        public TimeScale GetBaseTimeScale() => baseScale;
    }

    public partial class AppointmentDisplayTextEventArgs { public Drawing.AppointmentViewInfo ViewInfo { get; internal set; } }
    public partial class AppointmentFormEventArgs { public bool OpenRecurrenceForm { get; set; } public bool ReadOnly { get; set; } }
    public partial class AppointmentViewInfoCustomizingEventArgs : EventArgs
    {
        public AppointmentViewInfoCustomizingEventArgs(Drawing.AppointmentViewInfo info) { ViewInfo = info; }
        public Drawing.AppointmentViewInfo ViewInfo { get; }
    }
    public delegate void AppointmentViewInfoCustomizingEventHandler(object sender, AppointmentViewInfoCustomizingEventArgs e);
    public partial class CustomizeAppointmentFlyoutEventArgs : EventArgs
    {
        public CustomizeAppointmentFlyoutEventArgs(Appointment a) { Appointment = a; Subject = a?.Subject; Location = a?.Location; if (a != null) { Start = a.Start; End = a.End; } }
        public Appointment Appointment { get; }
        public string Subject { get; set; }
        public string Location { get; set; }
        public DateTime Start { get; set; }
        public DateTime End { get; set; }
        public bool ShowSubject { get; set; } = true;
        public bool ShowReminder { get; set; } = true;
        public bool ShowLocation { get; set; } = true;
        public bool ShowEndDate { get; set; } = true;
        public bool ShowStartDate { get; set; } = true;
        public bool ShowStatus { get; set; } = true;
        public bool Cancel { get; set; }
    }
    public delegate void CustomizeAppointmentFlyoutEventHandler(object sender, CustomizeAppointmentFlyoutEventArgs e);
    public partial class CustomDrawAppointmentFlyoutSubjectEventArgs : EventArgs
    {
        public CustomDrawAppointmentFlyoutSubjectEventArgs(Appointment a, Graphics g, Rectangle bounds) { Appointment = a; Graphics = g; Bounds = bounds; }
        public Appointment Appointment { get; }
        public Graphics Graphics { get; }
        public Rectangle Bounds { get; }
        public bool Handled { get; set; }
    }
    public delegate void CustomDrawAppointmentFlyoutSubjectEventHandler(object sender, CustomDrawAppointmentFlyoutSubjectEventArgs e);
    /// <summary>Drawing of a scheduler element (a time cell, a header): DrawDefault paints the plain cell.</summary>
    public partial class CustomDrawObjectEventArgs : EventArgs
    {
        public CustomDrawObjectEventArgs(object objectInfo, Graphics g, Rectangle bounds) { ObjectInfo = objectInfo; Graphics = g; Bounds = bounds; }
        public object ObjectInfo { get; }
        public Graphics Graphics { get; }
        public Rectangle Bounds { get; }
        public bool Handled { get; set; }
        /// <summary>
        /// Paints only a window-coloured box with a dark border, where DevExpress paints the
        /// element with the current skin's default look.
        /// </summary>
        public void DrawDefault() { Graphics?.FillRectangle(SystemBrushes.Window, Bounds); Graphics?.DrawRectangle(SystemPens.ControlDark, Bounds); }
    }
    public delegate void CustomDrawObjectEventHandler(object sender, CustomDrawObjectEventArgs e);
    public partial class AppointmentDragEventArgs : EventArgs
    {
        public AppointmentDragEventArgs(Appointment source, Appointment edited) { SourceAppointment = source; EditedAppointment = edited; }
        public Appointment SourceAppointment { get; }
        public Appointment EditedAppointment { get; }
        public bool Allow { get; set; } = true;
        public bool Handled { get; set; }
        public object HitResource { get; set; }
        public TimeInterval HitInterval { get; set; }
    }
    public delegate void AppointmentDragEventHandler(object sender, AppointmentDragEventArgs e);

    /// <summary>Moves among the storage's resources (the first one shown).</summary>
    public partial class ResourceNavigationService
    {
        readonly SchedulerControl control;
        internal ResourceNavigationService(SchedulerControl c) { control = c; }
        public void NavigateBackward() { if (control.FirstVisibleResourceIndex > 0) control.FirstVisibleResourceIndex--; }
        public void NavigateForward() { if (control.Storage != null && control.FirstVisibleResourceIndex < control.Storage.Resources.Count - 1) control.FirstVisibleResourceIndex++; }
        public void GoToFirstResource() => control.FirstVisibleResourceIndex = 0;
    }
    public partial class SchedulerServices
    {
        internal SchedulerServices(SchedulerControl c) { ResourceNavigation = new ResourceNavigationService(c); }
        public ResourceNavigationService ResourceNavigation { get; }
    }

    public partial class SchedulerControl
    {
        int updateCount;
        SchedulerServices schedulerServices;
        partial void InitMore()
        {
            foreach (var v in Views.All) v.Control = this;
            list.SelectedIndexChanged += (s, e) => SelectionChanged?.Invoke(this, EventArgs.Empty);
            list.MouseUp += (s, e) => { if (e.Button == MouseButtons.Right) ShowPopupMenu(e.Location); };
            list.ItemMouseHover += (s, e) => ShowFlyout(e.Item?.Tag as Appointment, e.Item);
            list.ShowItemToolTips = true;
            services.AddService(typeof(DevExpress.Services.IMouseHandlerService), new DevExpress.Services.MouseHandlerService());
            Portable.Input.PortableMouseEventArgs P(MouseEventArgs e) => new Portable.Input.PortableMouseEventArgs(e.Button, e.Clicks, e.X, e.Y, e.Delta);
            DevExpress.Services.IMouseHandlerService M() => GetService(typeof(DevExpress.Services.IMouseHandlerService)) as DevExpress.Services.IMouseHandlerService;
            list.MouseWheel += (s, e) => M()?.OnMouseWheel(P(e));
            list.MouseDown += (s, e) => M()?.OnMouseDown(P(e));
            list.MouseMove += (s, e) => M()?.OnMouseMove(P(e));
        }
        public void BeginUpdate() { updateCount++; }
        public void EndUpdate() { if (updateCount > 0 && --updateCount == 0) RefreshData(); }
        public SchedulerServices Services => schedulerServices ?? (schedulerServices = new SchedulerServices(this));
        public SchedulerOptionsView OptionsView { get; } = new SchedulerOptionsView();
        public bool SupportsRecurrence => storage != null && storage.SupportsRecurrence;
        public bool SupportsReminders => storage != null && storage.SupportsReminders;
        public WeekView WeekView => Views.WeekView;
        public FullWeekView FullWeekView => Views.FullWeekView;
        public TimelineView TimelineView => Views.TimelineView;
        public GanttView GanttView => Views.GanttView;
        public AgendaView AgendaView => Views.AgendaView;
        public YearView YearView => Views.YearView;
        int firstResource;
        public int FirstVisibleResourceIndex { get => firstResource; set { firstResource = Math.Max(0, value); RefreshData(); } }
        /// <summary>The time the user picked: the selected appointment's, else the day shown.</summary>
        public TimeInterval SelectedInterval
        {
            get
            {
                var a = SelectedAppointments.FirstOrDefault();
                // Built from the first selected appointment, or else one day from Start, where
                // DevExpress gives the interval of the selected time cells whether or not an
                // appointment is selected.
                return a != null ? new TimeInterval(a.Start, a.End) : new TimeInterval(Start, Start.AddDays(1));
            }
        }
        /// <summary>
        /// Taken from the first selected appointment's ResourceId, where DevExpress gives the
        /// resource of the selected time cells.
        /// </summary>
        public Resource SelectedResource => Storage?.Resources.GetResourceById(SelectedAppointments.FirstOrDefault()?.ResourceId) ?? ResourceEmpty.Resource;
        internal void SelectAppointment(Appointment apt)
        {
            foreach (ListViewItem i in list.Items) i.Selected = ReferenceEquals(i.Tag, apt) || (apt != null && i.Tag is Appointment a && a.Id != null && Equals(a.Id, apt.Id));
        }
        public event EventHandler SelectionChanged;
        public event AppointmentViewInfoCustomizingEventHandler AppointmentViewInfoCustomizing;
        public event CustomizeAppointmentFlyoutEventHandler CustomizeAppointmentFlyout;
        public event CustomDrawAppointmentFlyoutSubjectEventHandler CustomDrawAppointmentFlyoutSubject;
        public event CustomDrawObjectEventHandler CustomDrawTimeCell;
        public event AppointmentDragEventHandler AppointmentDrop;
        public event AppointmentDragEventHandler AppointmentDrag;
        /// <summary>The appointment's tool-tip: raises CustomizeAppointmentFlyout and shows what it leaves.</summary>
        void ShowFlyout(Appointment a, ListViewItem item)
        {
            // The flyout here is only the list item's tool-tip text, and ShowReminder and
            // ShowStatus are never read, whereas DevExpress shows its own flyout window and
            // honours each Show flag.
            if (a == null || item == null) return;
            var e = new CustomizeAppointmentFlyoutEventArgs(a);
            CustomizeAppointmentFlyout?.Invoke(this, e);
            if (e.Cancel) { item.ToolTipText = ""; return; }
            var lines = new List<string>();
            if (e.ShowSubject) lines.Add(e.Subject);
            if (e.ShowStartDate) lines.Add(e.Start.ToString("g"));
            if (e.ShowEndDate) lines.Add(e.End.ToString("g"));
            if (e.ShowLocation && !string.IsNullOrEmpty(e.Location)) lines.Add(e.Location);
            item.ToolTipText = string.Join(Environment.NewLine, lines.Where(l => !string.IsNullOrEmpty(l)));
        }
        /// <summary>Moves an appointment to a new start (keeping its length), asking AppointmentDrop first.</summary>
        public bool MoveAppointment(Appointment a, DateTime newStart)
        {
            var edited = a.Copy(); var len = a.Duration; edited.Start = newStart; edited.End = newStart + len;
            var e = new AppointmentDragEventArgs(a, edited);
            AppointmentDrop?.Invoke(this, e);
            if (!e.Allow) return false;
            a.BeginUpdate(); a.Start = edited.Start; a.End = edited.End; a.EndUpdate();
            RefreshData();
            return true;
        }
        /// <summary>Paints time cells through CustomDrawTimeCell (the list view has no cells of its own).</summary>
        internal bool DrawTimeCell(Drawing.SchedulerViewCellBase cell, Graphics g, Rectangle bounds)
        {
            var e = new CustomDrawObjectEventArgs(cell, g, bounds);
            CustomDrawTimeCell?.Invoke(this, e);
            return e.Handled;
        }
    }

    public partial class DateNavigator : Native.IDateNavigatorControllerOwner
    {
        /// <summary>The date picked, as the editor value.</summary>
        public object EditValue { get => SelectionStart; set { if (value is DateTime d) SetDate(d); } }
        public XtraEditors.Repository.RepositoryItemTimeEdit CalendarTimeProperties { get; } = new XtraEditors.Repository.RepositoryItemTimeEdit();
        public CalendarAppearance CalendarAppearance { get; } = new CalendarAppearance();
        public object StyleController { get; set; }
        public bool AllowAnimatedContentChange { get; set; }
        /// <summary>The first and last day the calendar shows.</summary>
        public DateTime StartDate => GetDisplayRange(false).Start;
        public DateTime EndDate => GetDisplayRange(false).End;
    }
    public partial class CalendarAppearance
    {
        public AppearanceObject DayCell { get; } = new AppearanceObject();
        public AppearanceObject DayCellSpecial { get; } = new AppearanceObject();
        public AppearanceObject DayCellSelected { get; } = new AppearanceObject();
        public AppearanceObject DayCellHoliday { get; } = new AppearanceObject();
        public AppearanceObject DayCellToday { get; } = new AppearanceObject();
        public AppearanceObject Header { get; } = new AppearanceObject();
        public AppearanceObject WeekNumber { get; } = new AppearanceObject();
    }
}

namespace DevExpress.XtraScheduler.Native
{
    /// <summary>What a date navigator tells of the dates it shows.</summary>
    public interface IDateNavigatorControllerOwner { DateTime StartDate { get; } DateTime EndDate { get; } }
    /// <summary>A column of the resources tree (a TreeList column over the resources' fields).</summary>
    public partial class ResourceTreeColumn : DevExpress.XtraTreeList.Columns.TreeListColumn { }
}

namespace DevExpress.XtraScheduler.Drawing
{
    public interface IAppointmentView { Appointment Appointment { get; } }
    /// <summary>How one appointment is shown: its colours (set by AppointmentViewInfoCustomizing).</summary>
    public partial class AppointmentViewInfo : IAppointmentView
    {
        public AppointmentViewInfo(Appointment a) { Appointment = a; }
        public Appointment Appointment { get; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public Resource Resource { get; set; }
        public TimeInterval Interval => new TimeInterval(Appointment.Start, Appointment.End);
        public string DisplayText { get; set; }
    }
    public partial class SchedulerViewCellBase
    {
        public SchedulerViewCellBase(TimeInterval interval) { Interval = interval; }
        public TimeInterval Interval { get; }
        public Resource Resource { get; set; }
        public Rectangle Bounds { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
    }
    public partial class TimeCell : SchedulerViewCellBase { public TimeCell(TimeInterval interval) : base(interval) { } }
    public partial class MonthSingleWeekCell : SchedulerViewCellBase { public MonthSingleWeekCell(TimeInterval interval) : base(interval) { } }
}
