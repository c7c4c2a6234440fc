// Stand-in for more of DevExpress.XtraScheduler's storage: appointment labels and statuses (the usual defaults,
// replaceable), custom field mappings, dependency mappings, the storage's creation of appointments, its filter,
// fetch, insert and reminder events (reminders go off on a Windows Forms timer while EnableReminders is on).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;

namespace DevExpress.XtraScheduler
{
    public interface IAppointmentLabel { object Id { get; } Color Color { get; set; } string DisplayName { get; set; } string MenuCaption { get; set; } string NamedColorValue { get; set; } }
    public interface IAppointmentStatus { object Id { get; } Color Color { get; set; } string DisplayName { get; set; } string MenuCaption { get; set; } AppointmentStatusType Type { get; } }
    public enum AppointmentStatusType { Free, Tentative, Busy, OutOfOffice, WorkingElsewhere, Custom }

    public partial class UserInterfaceObject
    {
        public UserInterfaceObject(object id, string displayName, string menuCaption) { Id = id; DisplayName = displayName; MenuCaption = menuCaption; }
        public object Id { get; internal set; }
        public string DisplayName { get; set; }
        public string MenuCaption { get; set; }
        public Image Image { get; set; }
        public override string ToString() => DisplayName;
    }
    public partial class AppointmentLabel : UserInterfaceObject, IAppointmentLabel
    {
        public AppointmentLabel(Color color, string displayName) : this(color, displayName, displayName) { }
        public AppointmentLabel(Color color, string displayName, string menuCaption) : base(null, displayName, menuCaption) { Color = color; }
        public AppointmentLabel(object id, Color color, string displayName, string menuCaption) : base(id, displayName, menuCaption) { Color = color; }
        public Color Color { get; set; }
        /// <summary>The colour's name (HTML notation for an unnamed colour).</summary>
        public string NamedColorValue { get => Color.IsNamedColor ? Color.Name : ColorTranslator.ToHtml(Color); set => Color = string.IsNullOrEmpty(value) ? Color.Empty : ColorTranslator.FromHtml(value); }
    }
    public partial class AppointmentStatus : UserInterfaceObject, IAppointmentStatus
    {
        public AppointmentStatus(AppointmentStatusType type, Color color, string displayName, string menuCaption) : base(null, displayName, menuCaption) { Type = type; Color = color; }
        public AppointmentStatusType Type { get; }
        public Color Color { get; set; }
    }
    /// <summary>Items keyed by their index in the list (the key an appointment's LabelKey/StatusKey holds).</summary>
    public abstract partial class UserInterfaceObjectCollection<T> : Collection<T> where T : UserInterfaceObject
    {
        protected override void InsertItem(int index, T item) { base.InsertItem(index, item); Renumber(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); Renumber(); }
        void Renumber() { for (int i = 0; i < Count; i++) if (this[i].Id == null || this[i].Id is int) this[i].Id = i; }
        public T GetById(object id)
        {
            if (id == null || id is DBNull) return Count > 0 ? this[0] : null;
            var hit = this.FirstOrDefault(x => Equals(x.Id, id) || (x.Id != null && Convert.ToString(x.Id) == Convert.ToString(id)));
            return hit ?? (Count > 0 ? this[0] : null);
        }
        public T GetByIndex(int index) => index >= 0 && index < Count ? this[index] : null;
        public T GetByDisplayName(string name) => this.FirstOrDefault(x => x.DisplayName == name);
        public int IndexOf(object id) { var x = GetById(id); return x == null ? -1 : IndexOf(x); }
    }
    public partial class AppointmentLabelCollection : UserInterfaceObjectCollection<AppointmentLabel>
    {
        public AppointmentLabelCollection() { LoadDefaults(); }
        public AppointmentLabel Add(Color color, string displayName) => Add(color, displayName, displayName);
        public AppointmentLabel Add(Color color, string displayName, string menuCaption) { var l = new AppointmentLabel(color, displayName, menuCaption); Add(l); return l; }
        public AppointmentLabel CreateNewLabel(object id, string displayName) => new AppointmentLabel(id, Color.Empty, displayName, displayName);
        public void LoadDefaults()
        {
            Clear();
            Add(Color.White, "None", "&None"); Add(Color.FromArgb(255, 194, 190), "Important", "&Important"); Add(Color.FromArgb(168, 213, 255), "Business", "&Business");
            Add(Color.FromArgb(193, 244, 156), "Personal", "&Personal"); Add(Color.FromArgb(243, 228, 199), "Vacation", "&Vacation"); Add(Color.FromArgb(244, 206, 147), "Must Attend", "Must &Attend");
            Add(Color.FromArgb(199, 244, 255), "Travel Required", "&Travel Required"); Add(Color.FromArgb(207, 219, 152), "Needs Preparation", "&Needs Preparation");
            Add(Color.FromArgb(224, 207, 233), "Birthday", "&Birthday"); Add(Color.FromArgb(141, 233, 223), "Anniversary", "&Anniversary"); Add(Color.FromArgb(255, 247, 165), "Phone Call", "Phone &Call");
        }
    }
    public partial class AppointmentStatusCollection : UserInterfaceObjectCollection<AppointmentStatus>
    {
        public AppointmentStatusCollection() { LoadDefaults(); }
        public AppointmentStatus Add(Color color, string displayName) => Add(color, displayName, displayName);
        public AppointmentStatus Add(Color color, string displayName, string menuCaption) { var s = new AppointmentStatus(AppointmentStatusType.Custom, color, displayName, menuCaption); Add(s); return s; }
        public void LoadDefaults()
        {
            Clear();
            Add(new AppointmentStatus(AppointmentStatusType.Free, Color.White, "Free", "&Free"));
            Add(new AppointmentStatus(AppointmentStatusType.Tentative, Color.FromArgb(217, 233, 255), "Tentative", "&Tentative"));
            Add(new AppointmentStatus(AppointmentStatusType.Busy, Color.FromArgb(66, 122, 203), "Busy", "&Busy"));
            Add(new AppointmentStatus(AppointmentStatusType.OutOfOffice, Color.FromArgb(128, 0, 128), "Out Of Office", "&Out Of Office"));
            Add(new AppointmentStatus(AppointmentStatusType.WorkingElsewhere, Color.FromArgb(145, 145, 145), "Working Elsewhere", "&Working Elsewhere"));
        }
    }

    /// <summary>A custom field of the appointments: its name and the record member it is read from and written to.</summary>
    public partial class AppointmentCustomFieldMapping
    {
        public AppointmentCustomFieldMapping() { }
        public AppointmentCustomFieldMapping(string name, string member) { Name = name; Member = member; }
        public AppointmentCustomFieldMapping(string name, string member, FieldValueType valueType) : this(name, member) { ValueType = valueType; }
        public string Name { get; set; }
        public string Member { get; set; }
        public FieldValueType ValueType { get; set; }
    }
    public enum FieldValueType { None, Integer, Decimal, DateTime, String, Boolean, Object }
    public partial class AppointmentCustomFieldMappingCollection : Collection<AppointmentCustomFieldMapping>
    {
        public void AddRange(AppointmentCustomFieldMapping[] items) { foreach (var i in items) Add(i); }
        public AppointmentCustomFieldMapping this[string name] => this.FirstOrDefault(m => m.Name == name);
    }
    public partial class AppointmentDependencyMappingInfo
    {
        public string DependentId { get; set; }
        public string ParentId { get; set; }
        public string Type { get; set; }
    }

    public partial class AppointmentStorage
    {
        public AppointmentLabelCollection Labels { get; } = new AppointmentLabelCollection();
        public AppointmentStatusCollection Statuses { get; } = new AppointmentStatusCollection();
        public AppointmentCustomFieldMappingCollection CustomFieldMappings { get; } = new AppointmentCustomFieldMappingCollection();
        public bool SupportsReminders => !string.IsNullOrEmpty(Mappings.ReminderInfo) || DataSource == null;
        public bool SupportsRecurrence => !string.IsNullOrEmpty(Mappings.RecurrenceInfo) || DataSource == null;
        public Appointment CreateAppointment(AppointmentType type, DateTime start, DateTime end)
        {
            var a = CreateAppointment(type); a.Start = start; a.End = end;
            if (a.RecurrenceInfo != null) { a.RecurrenceInfo.Start = start; a.RecurrenceInfo.End = end; }
            return a;
        }
        public Appointment CreateAppointment(AppointmentType type, DateTime start, TimeSpan duration) => CreateAppointment(type, start, start + duration);
        public Appointment CreateAppointment(AppointmentType type, DateTime start, DateTime end, string subject) { var a = CreateAppointment(type, start, end); a.Subject = subject; return a; }
        internal Action<Appointment> ChangedHandler;
        /// <summary>An edited appointment: its values go into its record; the storage raises AppointmentsChanged.</summary>
        internal void Changed(Appointment a) { var target = a.RecurrencePattern ?? a; if (objects.Contains(target)) { WriteBack(target); ChangedHandler?.Invoke(target); } }
        public Appointment GetAppointmentById(object id) => objects.FirstOrDefault(a => Equals(a.Id, id));
    }

    public partial class FetchAppointmentsEventArgs : EventArgs
    {
        public FetchAppointmentsEventArgs(TimeInterval interval) { Interval = interval; }
        public TimeInterval Interval { get; }
        public bool ForceReloadAppointments { get; set; }
    }
    public delegate void FetchAppointmentsEventHandler(object sender, FetchAppointmentsEventArgs e);

    public partial class SchedulerStorage
    {
        partial void WireMore()
        {
            Appointments.Inserting = a => { var e = new PersistentObjectCancelEventArgs(a); AppointmentInserting?.Invoke(this, e); return !e.Cancel; };
            Appointments.Loaded = l => AppointmentCollectionLoaded?.Invoke(this, EventArgs.Empty);
            Appointments.ChangedHandler = a => OnAppointmentsChanged(new List<Appointment> { a });
            EnableReminders = true;
        }
        public event PersistentObjectCancelEventHandler AppointmentInserting;
        public event PersistentObjectCancelEventHandler FilterAppointment;
        public event PersistentObjectCancelEventHandler FilterResource;
        public event EventHandler AppointmentCollectionLoaded;
        public event FetchAppointmentsEventHandler FetchAppointments;
        public event ReminderEventHandler ReminderAlert;
        public string TimeZoneId { get; set; } = TimeZoneInfo.Local.Id;
        public Appointment CreateAppointment(AppointmentType type) => Appointments.CreateAppointment(type);
        public Appointment CreateAppointment(AppointmentType type, DateTime start, DateTime end) => Appointments.CreateAppointment(type, start, end);
        public Appointment CreateAppointment(AppointmentType type, DateTime start, TimeSpan duration) => Appointments.CreateAppointment(type, start, duration);
        public bool SupportsRecurrence => Appointments.SupportsRecurrence;
        public bool SupportsReminders => Appointments.SupportsReminders;
        /// <summary>Lets handlers load the interval's records first (FetchAppointments).</summary>
        internal void Fetch(TimeInterval interval)
        {
            if (FetchAppointments == null) return;
            var e = new FetchAppointmentsEventArgs(interval);
            FetchAppointments(this, e);
            if (e.ForceReloadAppointments) Appointments.Load();
        }
        internal bool IsFilteredOut(Appointment a) { if (FilterAppointment == null) return false; var e = new PersistentObjectCancelEventArgs(a); FilterAppointment(this, e); return e.Cancel; }
        internal bool IsFilteredOut(Resource r) { if (FilterResource == null) return false; var e = new PersistentObjectCancelEventArgs(r); FilterResource(this, e); return e.Cancel; }
        /// <summary>The appointments (patterns expanded to their occurrences) that meet the interval and pass FilterAppointment.</summary>
        public AppointmentBaseCollection GetAppointments(TimeInterval interval)
        {
            Fetch(interval);
            var result = new AppointmentBaseCollection();
            foreach (var a in Appointments.Items.ToList())
            {
                if (a.Type == AppointmentType.Pattern && a.RecurrenceInfo != null) result.AddRange(OccurrenceCalculator.CreateInstance(a.RecurrenceInfo).CalcOccurrences(interval, a).Where(o => !IsFilteredOut(o)));
                else if (new TimeInterval(a.Start, a.End > a.Start ? a.End : a.Start.AddTicks(1)).IntersectsWith(interval) && !IsFilteredOut(a)) result.Add(a);
            }
            return result;
        }
        public AppointmentBaseCollection GetAppointments(DateTime start, DateTime end) => GetAppointments(new TimeInterval(start, end));
        /// <summary>As GetAppointments(interval); with fetch False, FetchAppointments is not raised (the loaded appointments only).</summary>
        public AppointmentBaseCollection GetAppointments(TimeInterval interval, bool fetch)
        {
            if (fetch) return GetAppointments(interval);
            var handlers = FetchAppointments; FetchAppointments = null;
            try { return GetAppointments(interval); } finally { FetchAppointments = handlers; }
        }

        System.Windows.Forms.Timer reminderTimer;
        bool enableReminders = true;
        /// <summary>While on (and someone listens to ReminderAlert), reminders that fall due raise ReminderAlert once.</summary>
        public bool EnableReminders
        {
            get => enableReminders;
            set
            {
                enableReminders = value;
                if (value && reminderTimer == null) { reminderTimer = new System.Windows.Forms.Timer { Interval = 15000 }; reminderTimer.Tick += (s, e) => CheckReminders(DateTime.Now); }
                if (reminderTimer != null) reminderTimer.Enabled = value;
            }
        }
        /// <summary>
        /// The setter only reaches the timer, so a value set while no timer exists (reminders never
        /// turned on) is dropped and the getter keeps returning 15000; in DevExpress the property
        /// keeps its value whether or not reminders are enabled.
        /// </summary>
        public int RemindersCheckInterval { get => reminderTimer?.Interval ?? 15000; set { if (reminderTimer != null) reminderTimer.Interval = Math.Max(1, value); } }
        /// <summary>Raises ReminderAlert for the reminders due by the time; each reminder not ignored is dismissed once handled.</summary>
        public void CheckReminders(DateTime now)
        {
            if (!enableReminders || ReminderAlert == null) return;
            var due = new ReminderAlertNotificationCollection();
            foreach (var a in Appointments.Items.ToList())
                foreach (var r in a.Reminders) if (!r.Dismissed && r.AlertTime <= now) due.Add(new ReminderAlertNotification(r, a));
            if (due.Count == 0) return;
            ReminderAlert(this, new ReminderEventArgs(due));
            foreach (var n in due) if (n.Handled || n.Ignore) n.Reminder.Dismiss();
        }
    }
}
