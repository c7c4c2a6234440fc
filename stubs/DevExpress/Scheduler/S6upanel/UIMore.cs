// Stand-in for more of DevExpress.XtraScheduler.UI: the label, status and duration editors (combo boxes over the
// storage's labels/statuses and a list of durations), the appointment form controller (edits a copy of an
// appointment and applies it), the recurrence dialog (a plain Windows Forms dialog over RecurrenceInfo), the
// navigator and view bars; and DevExpress.Services' mouse handler service with its wrapper.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraBars;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraScheduler.UI
{
    /// <summary>Picks one of the storage's labels (the default labels without a storage); EditValue is the label's key.</summary>
    public partial class AppointmentLabelEdit : ImageComboBoxEdit
    {
        SchedulerStorage storage;
        readonly AppointmentLabelCollection defaults = new AppointmentLabelCollection();
        public AppointmentLabelEdit() { Fill(); }
        AppointmentLabelCollection Labels => storage?.Appointments.Labels ?? defaults;
        public SchedulerStorage Storage { get => storage; set { storage = value; Fill(); } }
        public SchedulerControl SchedulerControl { get; set; }
        void Fill()
        {
            Properties.Items.Clear();
            // Each label becomes a text-only item with no image, so this editor shows names alone,
            // while the DevExpress label editor draws each label's color beside its name.
            foreach (var l in Labels) Properties.Items.Add(new ImageComboBoxItem(l.DisplayName, l.Id));
            OnPropertiesChanged();
        }
        public IAppointmentLabel AppointmentLabel { get => EditValue == null ? null : Labels.GetById(EditValue); set => EditValue = value?.Id; }
        public IAppointmentLabel Label { get => AppointmentLabel; set => AppointmentLabel = value; }
    }
    /// <summary>Picks one of the storage's statuses (the default statuses without a storage); EditValue is the status's key.</summary>
    public partial class AppointmentStatusEdit : ImageComboBoxEdit
    {
        SchedulerStorage storage;
        readonly AppointmentStatusCollection defaults = new AppointmentStatusCollection();
        public AppointmentStatusEdit() { Fill(); }
        AppointmentStatusCollection Statuses => storage?.Appointments.Statuses ?? defaults;
        public SchedulerStorage Storage { get => storage; set { storage = value; Fill(); } }
        public SchedulerControl SchedulerControl { get; set; }
        void Fill()
        {
            Properties.Items.Clear();
            foreach (var s in Statuses) Properties.Items.Add(new ImageComboBoxItem(s.DisplayName, s.Id));
            OnPropertiesChanged();
        }
        public IAppointmentStatus AppointmentStatus { get => EditValue == null ? null : Statuses.GetById(EditValue); set => EditValue = value?.Id; }
        public IAppointmentStatus Status { get => AppointmentStatus; set => AppointmentStatus = value; }
    }

    /// <summary>The usual reminder/length choices; a TimeSpan shows as "15 minutes", "2 hours", "1 day", "1 week".</summary>
    public partial class RepositoryItemDuration
    {
        public RepositoryItemDuration()
        {
            foreach (var m in new[] { 0, 5, 10, 15, 30, 60, 120, 180, 240, 300, 360, 420, 480, 540, 600, 660, 720, 1440, 2880, 4320, 5760, 10080, 20160 })
                Items.Add(TimeSpan.FromMinutes(m));
        }
        public string DisabledStateText { get; set; }
        public override BaseEdit CreateEditor() => new DurationEdit();
        public override string GetDisplayText(DevExpress.Utils.FormatInfo format, object editValue) => editValue is TimeSpan t ? FormatDuration(t) : base.GetDisplayText(format, editValue);
        public static string FormatDuration(TimeSpan t)
        {
            if (t == TimeSpan.Zero) return "0 minutes";
            string N(double n, string one, string many) => n.ToString(CultureInfo.CurrentCulture) + " " + (n == 1 ? one : many);
            if (t.TotalDays >= 7 && t.TotalDays % 7 == 0) return N(t.TotalDays / 7, "week", "weeks");
            if (t.TotalHours >= 24 && t.TotalHours % 24 == 0) return N(t.TotalDays, "day", "days");
            if (t.TotalMinutes >= 60 && t.TotalMinutes % 60 == 0) return N(t.TotalHours, "hour", "hours");
            if (t.TotalMinutes >= 60 && t.TotalMinutes % 30 == 0) return N(t.TotalHours, "hour", "hours");
            return N(Math.Round(t.TotalMinutes, 2), "minute", "minutes");
        }
        /// <summary>Reads "15 minutes", "2 hours", "1.5 h", "3 days", "1 week", or a plain h:mm value.</summary>
        public static TimeSpan? ParseDuration(string text)
        {
            if (string.IsNullOrWhiteSpace(text)) return null;
            text = text.Trim();
            if (TimeSpan.TryParse(text, CultureInfo.CurrentCulture, out var ts)) return ts;
            var parts = text.Split(new[] { ' ' }, 2, StringSplitOptions.RemoveEmptyEntries);
            if (!double.TryParse(parts[0].Replace(',', '.'), NumberStyles.Float, CultureInfo.InvariantCulture, out var n)) return null;
            var unit = parts.Length > 1 ? parts[1].Trim().ToLowerInvariant() : "m";
            if (unit.StartsWith("w") || unit.StartsWith("t")) return TimeSpan.FromDays(7 * n);
            if (unit.StartsWith("d")) return TimeSpan.FromDays(n);
            if (unit.StartsWith("h")) return TimeSpan.FromHours(n);
            return TimeSpan.FromMinutes(n);
        }
    }
    /// <summary>A combo box of durations; EditValue is a TimeSpan.</summary>
    public partial class DurationEdit : ComboBoxEdit
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemDuration();
        public new RepositoryItemDuration Properties => (RepositoryItemDuration)((BaseEdit)this).Properties;
        protected override string ItemText(object item) => item is TimeSpan t ? RepositoryItemDuration.FormatDuration(t) : base.ItemText(item);
        protected override object TextToValue(string text) => RepositoryItemDuration.ParseDuration(text) ?? EditValue;
        public TimeSpan Duration { get => EditValue is TimeSpan t ? t : TimeSpan.Zero; set => EditValue = value; }
        public void LoadDefaults() { }
    }

    public partial class RepositoryItemAppointmentResource
    {
        SchedulerStorage storage;
        /// <summary>The storage whose resources the editor offers (value: the resource's Id).</summary>
        public SchedulerStorage Storage { get => storage; set { storage = value; FillResources(); } }
        public SchedulerControl SchedulerControl { get; set; }
        void FillResources()
        {
            Items.Clear();
            if (storage == null) return;
            foreach (var r in storage.Resources.Items) Items.Add(new ImageComboBoxItem(r.Caption, r.Id));
        }
    }

    /// <summary>Edits a copy of an appointment; ApplyChanges writes the copy back (or adds a new one to the storage).</summary>
    public partial class AppointmentFormControllerBase
    {
        public AppointmentFormControllerBase(SchedulerControl control, Appointment apt)
        {
            Control = control; SourceAppointment = apt;
            EditedAppointmentCopy = apt.Copy();
            EditedAppointmentCopy.Source = apt.Source;
            if (apt.RecurrencePattern != null) EditedPattern = apt.RecurrencePattern.Copy();
        }
        public SchedulerControl Control { get; }
        public SchedulerStorage Storage => Control?.Storage;
        public Appointment SourceAppointment { get; }
        public Appointment EditedAppointmentCopy { get; private set; }
        public Appointment EditedPattern { get; private set; }
        public bool IsNewAppointment => Storage == null || !Storage.Appointments.Items.Contains(SourceAppointment);
        public string Subject { get => EditedAppointmentCopy.Subject; set => EditedAppointmentCopy.Subject = value; }
        public string Description { get => EditedAppointmentCopy.Description; set => EditedAppointmentCopy.Description = value; }
        public string Location { get => EditedAppointmentCopy.Location; set => EditedAppointmentCopy.Location = value; }
        public DateTime Start { get => EditedAppointmentCopy.Start; set { var len = EditedAppointmentCopy.Duration; EditedAppointmentCopy.Start = value; if (EditedAppointmentCopy.End < value) EditedAppointmentCopy.End = value + (len < TimeSpan.Zero ? TimeSpan.Zero : len); } }
        public DateTime End { get => EditedAppointmentCopy.End; set => EditedAppointmentCopy.End = value; }
        public DateTime DisplayStart { get => Start; set => Start = value; }
        public DateTime DisplayEnd { get => End; set => End = value; }
        public bool AllDay { get => EditedAppointmentCopy.AllDay; set => EditedAppointmentCopy.AllDay = value; }
        public object StatusKey { get => EditedAppointmentCopy.StatusKey; set => EditedAppointmentCopy.StatusKey = value; }
        public object LabelKey { get => EditedAppointmentCopy.LabelKey; set => EditedAppointmentCopy.LabelKey = value; }
        public object ResourceId { get => EditedAppointmentCopy.ResourceId; set => EditedAppointmentCopy.ResourceId = value; }
        public bool HasReminder { get => EditedAppointmentCopy.HasReminder; set => EditedAppointmentCopy.HasReminder = value; }
        public TimeSpan ReminderTimeBeforeStart
        {
            get => EditedAppointmentCopy.Reminder?.TimeBeforeStart ?? TimeSpan.Zero;
            set { if (!EditedAppointmentCopy.HasReminder) EditedAppointmentCopy.HasReminder = true; EditedAppointmentCopy.Reminder.TimeBeforeStart = value; }
        }
        public bool IsRecurrentAppointment => EditedAppointmentCopy.Type == AppointmentType.Pattern || EditedPattern != null;
        public void SetStatus(IAppointmentStatus status) { if (status != null) StatusKey = status.Id; }
        public void SetLabel(IAppointmentLabel label) { if (label != null) LabelKey = label.Id; }
        public IAppointmentStatus GetStatus() => Storage?.Appointments.Statuses.GetById(StatusKey);
        public IAppointmentLabel GetLabel() => Storage?.Appointments.Labels.GetById(LabelKey);
        /// <summary>The pattern the recurrence dialog edits: the edited pattern, or a new one made from the copy.</summary>
        public Appointment PrepareToRecurrenceEdit()
        {
            if (EditedPattern != null) return EditedPattern.Copy();
            var p = EditedAppointmentCopy.Copy();
            if (p.Type != AppointmentType.Pattern) { p.Type = AppointmentType.Pattern; p.RecurrenceInfo.Start = p.Start; p.RecurrenceInfo.End = p.End; p.RecurrenceInfo.Duration = p.Duration; }
            return p;
        }
        /// <summary>The edited appointment becomes (a copy of) the given pattern.</summary>
        public void ApplyRecurrence(Appointment pattern)
        {
            if (pattern == null) return;
            var copy = pattern.Copy();
            copy.Source = EditedAppointmentCopy.Source;
            EditedAppointmentCopy = copy;
            EditedPattern = null;
        }
        /// <summary>The edited appointment becomes a single one again.</summary>
        public void RemoveRecurrence()
        {
            var copy = EditedAppointmentCopy.Copy();
            copy.Type = AppointmentType.Normal; copy.Source = EditedAppointmentCopy.Source;
            EditedAppointmentCopy = copy;
            EditedPattern = null;
        }
        /// <summary>False when conflicts are forbidden and another appointment of the same resource overlaps the edited one.</summary>
        public bool IsConflictResolved()
        {
            if (Control == null || Storage == null || Control.OptionsCustomization.AllowAppointmentConflicts != AppointmentConflictsMode.Forbidden) return true;
            var a = EditedAppointmentCopy; var mine = new TimeInterval(a.Start, a.End);
            return !Storage.GetAppointments(mine).Any(o => !ReferenceEquals(o, SourceAppointment) && Equals(o.ResourceId, a.ResourceId) && new TimeInterval(o.Start, o.End).IntersectsWith(mine));
        }
        /// <summary>Writes the copy into the source appointment (storage record included) or adds it as a new one.</summary>
        public virtual void ApplyChanges()
        {
            if (Storage != null && IsNewAppointment) { Storage.Appointments.Add(EditedAppointmentCopy); return; }
            SourceAppointment.BeginUpdate();
            var src = SourceAppointment.Source;
            SourceAppointment.Assign(EditedAppointmentCopy);
            SourceAppointment.Source = src;
            SourceAppointment.EndUpdate();
        }
    }
    public partial class AppointmentFormController : AppointmentFormControllerBase
    {
        public AppointmentFormController(SchedulerControl control, Appointment apt) : base(control, apt) { }
    }

    /// <summary>The recurrence dialog: kind and step, week days, day of month, and where the series ends.
    /// OK writes the choices into the pattern's RecurrenceInfo; "Remove recurrence" closes with Abort.</summary>
    public partial class AppointmentRecurrenceForm : XtraForm
    {
        readonly Appointment pattern;
        readonly ComboBox type = new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList, Width = 120 };
        readonly NumericUpDown every = new NumericUpDown { Minimum = 1, Maximum = 999, Width = 60 };
        readonly CheckBox[] days = new CheckBox[7];
        readonly NumericUpDown dayNumber = new NumericUpDown { Minimum = 1, Maximum = 31, Width = 60 };
        readonly NumericUpDown month = new NumericUpDown { Minimum = 1, Maximum = 12, Width = 60 };
        readonly DateTimePicker start = new DateTimePicker { Format = DateTimePickerFormat.Short, Width = 110 };
        readonly RadioButton noEnd = new RadioButton { Text = "No end date", AutoSize = true };
        readonly RadioButton endAfter = new RadioButton { Text = "End after (occurrences)", AutoSize = true };
        readonly RadioButton endBy = new RadioButton { Text = "End by", AutoSize = true };
        readonly NumericUpDown count = new NumericUpDown { Minimum = 1, Maximum = 9999, Width = 60 };
        readonly DateTimePicker endDate = new DateTimePicker { Format = DateTimePickerFormat.Short, Width = 110 };

        public AppointmentRecurrenceForm(Appointment pattern, FirstDayOfWeek firstDayOfWeek, AppointmentFormControllerBase controller)
        {
            this.pattern = pattern;
            Text = "Appointment Recurrence";
            FormBorderStyle = FormBorderStyle.FixedDialog; MinimizeBox = MaximizeBox = false; StartPosition = FormStartPosition.CenterParent;
            var flow = new FlowLayoutPanel { Dock = DockStyle.Fill, FlowDirection = FlowDirection.TopDown, AutoSize = true, Padding = new Padding(8) };
            Row(flow, new Label { Text = "Recurs", AutoSize = true }, type, new Label { Text = "every", AutoSize = true }, every);
            type.Items.AddRange(Enum.GetNames(typeof(RecurrenceType)).Cast<object>().ToArray());
            var first = new SchedulerOptionsView { FirstDayOfWeek = firstDayOfWeek }.GetFirstDayOfWeek();
            var dayRow = new List<Control>();
            for (int i = 0; i < 7; i++)
            {
                var d = (DayOfWeek)(((int)first + i) % 7);
                days[(int)d] = new CheckBox { Text = CultureInfo.CurrentCulture.DateTimeFormat.AbbreviatedDayNames[(int)d], AutoSize = true };
                dayRow.Add(days[(int)d]);
            }
            Row(flow, dayRow.ToArray());
            Row(flow, new Label { Text = "Day", AutoSize = true }, dayNumber, new Label { Text = "Month", AutoSize = true }, month);
            Row(flow, new Label { Text = "Start", AutoSize = true }, start);
            Row(flow, noEnd); Row(flow, endAfter, count); Row(flow, endBy, endDate);
            var ok = new Button { Text = "OK", DialogResult = DialogResult.OK };
            var cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel };
            var remove = new Button { Text = "Remove Recurrence", DialogResult = DialogResult.Abort, AutoSize = true, Enabled = controller == null || controller.IsRecurrentAppointment };
            Row(flow, ok, cancel, remove);
            Controls.Add(flow);
            AcceptButton = ok; CancelButton = cancel; AutoSize = true; AutoSizeMode = AutoSizeMode.GrowAndShrink;
            LoadInfo(pattern.RecurrenceInfo ?? new RecurrenceInfo(pattern.Start));
            FormClosing += (s, e) => { if (DialogResult == DialogResult.OK) SaveInfo(); };
        }
        static void Row(Control parent, params Control[] items) { var p = new FlowLayoutPanel { AutoSize = true, WrapContents = false }; p.Controls.AddRange(items); parent.Controls.Add(p); }
        void LoadInfo(RecurrenceInfo r)
        {
            type.SelectedItem = r.Type.ToString(); every.Value = Math.Max(1, Math.Min(999, r.Periodicity));
            for (int i = 0; i < 7; i++) days[i].Checked = RecurrenceInfo.HasDay(r.WeekDays, (DayOfWeek)i);
            dayNumber.Value = Math.Max(1, Math.Min(31, r.DayNumber)); month.Value = Math.Max(1, Math.Min(12, r.Month));
            if (r.Start > start.MinDate && r.Start < start.MaxDate) start.Value = r.Start;
            noEnd.Checked = r.Range == RecurrenceRange.NoEndDate; endAfter.Checked = r.Range == RecurrenceRange.OccurrenceCount; endBy.Checked = r.Range == RecurrenceRange.EndByDate;
            count.Value = Math.Max(1, Math.Min(9999, r.OccurrenceCount));
            if (r.End > endDate.MinDate && r.End < endDate.MaxDate) endDate.Value = r.End;
        }
        void SaveInfo()
        {
            if (pattern.RecurrenceInfo == null) pattern.Type = AppointmentType.Pattern;
            var r = pattern.RecurrenceInfo;
            r.Type = (RecurrenceType)Enum.Parse(typeof(RecurrenceType), (string)type.SelectedItem ?? "Daily");
            r.Periodicity = (int)every.Value;
            int w = 0; for (int i = 0; i < 7; i++) if (days[i].Checked) w |= 1 << i;
            r.WeekDays = w == 0 ? (WeekDays)(1 << (int)start.Value.DayOfWeek) : (WeekDays)w;
            r.DayNumber = (int)dayNumber.Value; r.Month = (int)month.Value;
            r.Start = start.Value.Date + pattern.Start.TimeOfDay;
            r.Range = endAfter.Checked ? RecurrenceRange.OccurrenceCount : endBy.Checked ? RecurrenceRange.EndByDate : RecurrenceRange.NoEndDate;
            r.OccurrenceCount = (int)count.Value; r.End = endDate.Value.Date;
        }
    }

    public partial class NavigatorBar : Bar { public NavigatorBar() { } public NavigatorBar(BarManager manager) : base(manager) { } public SchedulerControl Control { get; set; } public new int Offset { get; set; } }
    public partial class ActiveViewBar : Bar { public ActiveViewBar() { } public ActiveViewBar(BarManager manager) : base(manager) { } public SchedulerControl Control { get; set; } public new int Offset { get; set; } }
}

namespace DevExpress.Portable.Input
{
    /// <summary>A mouse event as the scheduler's services see it.</summary>
    public partial class PortableMouseEventArgs : EventArgs
    {
        public PortableMouseEventArgs(MouseButtons button, int clicks, int x, int y, int delta) { Button = button; Clicks = clicks; X = x; Y = y; Delta = delta; }
        public MouseButtons Button { get; }
        public int Clicks { get; }
        public int X { get; }
        public int Y { get; }
        public int Delta { get; }
        public Point Location => new Point(X, Y);
    }
}

namespace DevExpress.Services
{
    using DevExpress.Portable.Input;
    public interface IMouseHandlerService
    {
        void OnMouseMove(PortableMouseEventArgs e);
        void OnMouseDown(PortableMouseEventArgs e);
        void OnMouseUp(PortableMouseEventArgs e);
        void OnMouseWheel(PortableMouseEventArgs e);
    }
    /// <summary>The default handling: nothing beyond what the control does itself.</summary>
    public partial class MouseHandlerService : IMouseHandlerService
    {
        /// <summary>
        /// Each handler here has an empty body, so a wrapper that passes an event on does nothing
        /// more with it; in DevExpress the scheduler's own mouse handler service carries out the
        /// control's clicking, dragging and wheel handling.
        /// </summary>
        public virtual void OnMouseMove(PortableMouseEventArgs e) { }
        public virtual void OnMouseDown(PortableMouseEventArgs e) { }
        public virtual void OnMouseUp(PortableMouseEventArgs e) { }
        public virtual void OnMouseWheel(PortableMouseEventArgs e) { }
    }
    /// <summary>Hands each mouse event on to the wrapped service, unless a derived class overrides it.</summary>
    public partial class MouseHandlerServiceWrapper : IMouseHandlerService
    {
        readonly IMouseHandlerService service;
        public MouseHandlerServiceWrapper(IMouseHandlerService service) { this.service = service ?? new MouseHandlerService(); }
        protected IMouseHandlerService Service => service;
        public virtual void OnMouseMove(PortableMouseEventArgs e) => service.OnMouseMove(e);
        public virtual void OnMouseDown(PortableMouseEventArgs e) => service.OnMouseDown(e);
        public virtual void OnMouseUp(PortableMouseEventArgs e) => service.OnMouseUp(e);
        public virtual void OnMouseWheel(PortableMouseEventArgs e) => service.OnMouseWheel(e);
    }
}
