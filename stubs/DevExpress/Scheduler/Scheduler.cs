// Stand-in for DevExpress.XtraScheduler (the suite's scheduler, not served by any registry): SchedulerStorage keeps
// appointments and resources (its own lists, or the records of a bound DataSource through the mappings, read anew when
// the bound list resets), raises the inserted/changed/deleted events; SchedulerControl is a Windows Forms Control that shows the appointments of its
// visible interval in a ListView and keeps its views' settings, selection and services.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraScheduler
{
    public enum SchedulerViewType { Day, Week, Month, Timeline, WorkWeek, FullWeek, Gantt, Agenda, Year }
    public enum SchedulerGroupType { None, Date, Resource }
    public enum UsedAppointmentType { None, Recurring, NonRecurring, All, Custom }
    public enum AppointmentType { Normal, Pattern, Occurrence, ChangedOccurrence, DeletedOccurrence }
    public enum SchedulerMenuItemId { Custom, NewAppointment, NewAllDayEvent, NewRecurringAppointment, NewRecurringEvent, EditSeries, RestoreOccurrence, GotoToday, GotoDate, OtherSettings, CustomizeCurrentView, DeleteAppointment, OpenAppointment, PrintAppointment, LabelSubMenu, StatusSubMenu, SwitchViewMenu, RulerMenu, AppointmentMenu, DefaultMenu, AppointmentCreateMenu, MoreCommands }

    public partial class TimeOfDayInterval
    {
        public TimeOfDayInterval() { }
        public TimeOfDayInterval(TimeSpan start, TimeSpan end) { Start = start; End = end; }
        public TimeSpan Start { get; set; }
        public TimeSpan End { get; set; }
        public TimeSpan Duration => End - Start;
    }
    public partial class WorkTimeInterval : TimeOfDayInterval { public WorkTimeInterval() { } public WorkTimeInterval(TimeSpan start, TimeSpan end) : base(start, end) { } }
    public partial class TimeInterval
    {
        public TimeInterval(DateTime start, DateTime end) { Start = start; End = end; }
        public DateTime Start { get; set; }
        public DateTime End { get; set; }
        public TimeSpan Duration => End - Start;
        public bool IntersectsWith(TimeInterval o) => Start < o.End && o.Start < End;
    }
    public partial class TimeRuler { public string TimeZoneId { get; set; } public bool UseClientTimeZone { get; set; } = true; public string Caption { get; set; } public bool Visible { get; set; } = true; }
    public partial class TimeRulerCollection : Collection<TimeRuler> { }

    /// <summary>What appointments and resources share: the record they were read from and their custom fields.</summary>
    public partial class PersistentObject
    {
        internal object Source;
        public object GetSourceObject(ISchedulerStorageBase storage) => Source;
        public CustomFieldCollection CustomFields { get; } = new CustomFieldCollection();
        public bool IsDisposed { get; internal set; }
    }
    /// <summary>Named values of an object; an unknown name reads as Nothing.</summary>
    public partial class CustomFieldCollection : IEnumerable<KeyValuePair<string, object>>
    {
        readonly Dictionary<string, object> values = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
        public object this[string name] { get => name != null && values.TryGetValue(name, out var v) ? v : null; set => values[name] = value; }
        public int Count => values.Count;
        public bool ContainsKey(string name) => values.ContainsKey(name);
        public void Add(string name, object value) => values[name] = value;
        public void Clear() => values.Clear();
        public IEnumerator<KeyValuePair<string, object>> GetEnumerator() => values.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => values.GetEnumerator();
    }

    public partial class Resource : PersistentObject
    {
        public Resource() { }
        public Resource(object id, string caption) { Id = id; Caption = caption; }
        public object Id { get; set; }
        public string Caption { get; set; }
        public Color Color { get; set; }
        public object ParentId { get; set; }
        public bool Visible { get; set; } = true;
    }
    /// <summary>No resource: its Id is an object of its own, never Nothing (callers ask an appointment's ResourceId for its type).</summary>
    public partial class ResourceEmpty
    {
        sealed class EmptyResourceId { public override string ToString() => "(Any)"; }
        static readonly object id = new EmptyResourceId();
        public static readonly Resource Resource = new Resource(id, "(Any)");
        public static object Id => id;
    }

    public partial class Appointment : PersistentObject
    {
        public Appointment() { }
        public Appointment(AppointmentType type) { Type = type; }
        public Appointment(DateTime start, DateTime end, string subject) { Start = start; End = end; Subject = subject; }
        public object Id { get; set; }
        AppointmentType type;
        /// <summary>A pattern carries its recurrence; any other type has none.</summary>
        public AppointmentType Type { get => type; set { type = value; if (value == AppointmentType.Pattern) { if (RecurrenceInfo == null) RecurrenceInfo = new RecurrenceInfo(Start); } else if (value == AppointmentType.Normal) RecurrenceInfo = null; } }
        public DateTime Start { get; set; }
        public DateTime End { get; set; }
        public TimeSpan Duration { get => End - Start; set => End = Start + value; }
        public string Subject { get; set; } = "";
        public string Description { get; set; } = "";
        public string Location { get; set; } = "";
        public bool AllDay { get; set; }
        public object LabelKey { get; set; }
        public object StatusKey { get; set; }
        public object ResourceId { get; set; } = ResourceEmpty.Id;
        public RecurrenceInfo RecurrenceInfo { get; set; }
        public bool IsRecurring => Type != AppointmentType.Normal;
    }

    public partial class MappingInfo
    {
        public string AppointmentId { get; set; } public string Start { get; set; } public string End { get; set; } public string Subject { get; set; }
        public string Description { get; set; } public string Location { get; set; } public string AllDay { get; set; } public string Label { get; set; }
        public string Status { get; set; } public string ResourceId { get; set; } public string RecurrenceInfo { get; set; } public string Type { get; set; }
        public string ReminderInfo { get; set; } public string Id { get; set; } public string Caption { get; set; } public string Color { get; set; } public string ParentId { get; set; }
    }
    public partial class AppointmentMappingInfo : MappingInfo { }
    public partial class ResourceMappingInfo : MappingInfo { }

    public interface ISchedulerStorageBase { }

    public partial class PersistentObjectsEventArgs : EventArgs
    {
        public PersistentObjectsEventArgs(IList objects) { Objects = objects; }
        public IList Objects { get; }
    }
    public partial class PersistentObjectCancelEventArgs : CancelEventArgs
    {
        public PersistentObjectCancelEventArgs(object o) { Object = o as PersistentObject; PersistentObject = o; }
        public PersistentObject Object { get; }
        public object PersistentObject { get; }
    }
    public delegate void PersistentObjectsEventHandler(object sender, PersistentObjectsEventArgs e);
    public delegate void PersistentObjectCancelEventHandler(object sender, PersistentObjectCancelEventArgs e);

    /// <summary>Objects of one kind: kept in the storage's list, or read from the records of DataSource through Mappings.</summary>
    public partial class PersistentObjectStorage<T> : IEnumerable<T> where T : class
    {
        protected readonly List<T> objects = new List<T>();
        object dataSource;
        MappingInfo mappings;
        protected virtual MappingInfo CreateMappings() => new MappingInfo();
        public MappingInfo Mappings => mappings ?? (mappings = CreateMappings());
        public object DataSource
        {
            get => dataSource;
            set
            {
                if (dataSource is IBindingList old) old.ListChanged -= OnListChanged;
                dataSource = value;
                if (value is IBindingList bl) bl.ListChanged += OnListChanged;
                Load();
            }
        }
        bool loading;
        /// <summary>The bound list was reset (reloaded, read with new criteria): the objects are read anew from its records.</summary>
        void OnListChanged(object sender, ListChangedEventArgs e) { if (e.ListChangedType == ListChangedType.Reset && !loading) Load(); }
        /// <summary>The objects the storage holds (after filtering nothing out).</summary>
        public List<T> Items => objects;
        public int Count => objects.Count;
        public T this[int i] => objects[i];
        public IEnumerator<T> GetEnumerator() => objects.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => objects.GetEnumerator();
        internal Action<IList> Inserted, Deleted, Loaded;
        internal Func<T, bool> Deleting, Inserting;
        /// <summary>Adds the object; with a bound list that can make records, a new record gets its mapped values.</summary>
        public void Add(T item)
        {
            if (Inserting != null && !Inserting(item)) return;
            if (UpdateLock > 0) { objects.Add(item); Attach(item); pending.Add(item); return; }
            Insert(item);
        }
        void Insert(T item)
        {
            if (dataSource is IBindingList bl && bl.AllowNew) { var rec = bl.AddNew(); ToRecord(item, rec); (rec as IEditableObject)?.EndEdit(); }
            if (!objects.Contains(item)) { objects.Add(item); Attach(item); }
            Inserted?.Invoke(new List<T> { item });
        }
        /// <summary>While the storage is locked (BeginUpdate), added objects get their records at EndUpdate, with the values set meanwhile.</summary>
        internal int UpdateLock;
        readonly List<T> pending = new List<T>();
        internal void AddPending() { var l = pending.ToList(); pending.Clear(); foreach (var i in l) if (objects.Contains(i)) Insert(i); }
        internal virtual void Attach(T item) { }
        protected virtual void ToRecord(T item, object record) { }
        protected static void Set(object rec, string member, object value)
        {
            if (rec == null || string.IsNullOrEmpty(member) || member.Contains(".")) return;
            if (member.Contains("!")) member = member.Substring(0, member.IndexOf('!'));
            var p = TypeDescriptor.GetProperties(rec).Find(member, true);
            if (p == null || p.IsReadOnly) return;
            var t = Nullable.GetUnderlyingType(p.PropertyType) ?? p.PropertyType;
            if (value != null && !t.IsInstanceOfType(value))
            {
                if (t.IsEnum) value = Enum.ToObject(t, Convert.ToInt32(value));
                else if (value is IConvertible && typeof(IConvertible).IsAssignableFrom(t)) value = Convert.ChangeType(value, t);
                else if (!t.IsValueType) { var o = FindRecord(rec, t, value); if (o == null) return; value = o; }
                else return;
            }
            // No value (a custom field a new appointment lacks, as its Oid) leaves a member that can hold none as it is.
            if (value == null && p.PropertyType.IsValueType && Nullable.GetUnderlyingType(p.PropertyType) == null) return;
            p.SetValue(rec, value);
        }
        /// <summary>A persistent object of type t with key value key, from the record's session.</summary>
        static object FindRecord(object rec, Type t, object key)
        {
            var session = rec is DevExpress.Xpo.PersistentBase pb ? pb.Session : null;
            return session?.GetObjectByKey(t, key);
        }
        public void AddRange(IEnumerable<T> range) { foreach (var i in range.ToList()) Add(i); }
        public bool Remove(T item)
        {
            if (Deleting != null && !Deleting(item)) return false;
            if (!objects.Remove(item)) return false;
            if (dataSource is IList list) { var src = Source(item); if (src != null && list.Contains(src)) list.Remove(src); }
            Deleted?.Invoke(new List<T> { item });
            return true;
        }
        public void Clear() => objects.Clear();
        protected virtual object Source(T item) => null;
        protected virtual T FromRecord(object record) => null;
        /// <summary>The value of a mapped member: a property, a path "A.B", or "A!Key" (the key of the object in A).</summary>
        protected static object Get(object rec, string member)
        {
            if (rec == null || string.IsNullOrEmpty(member)) return null;
            bool key = member.EndsWith("!Key", StringComparison.OrdinalIgnoreCase) || member.EndsWith("!", StringComparison.Ordinal);
            if (key) member = member.Substring(0, member.IndexOf('!'));
            object v = rec;
            foreach (var part in member.Split('.'))
            {
                if (v == null) return null;
                var p = TypeDescriptor.GetProperties(v).Find(part, true);
                v = p?.GetValue(v);
                if (v is DBNull) return null;
            }
            if (key && v != null) v = DevExpress.Xpo.Helpers.PersistentKeyHelper.TryGetKey(v) ?? v;
            return v;
        }
        /// <summary>Reads the objects anew from the records of DataSource.</summary>
        public void Load()
        {
            if (dataSource == null) return;
            objects.Clear();
            IEnumerable rows = dataSource is System.Data.DataTable t ? t.DefaultView : dataSource is IListSource ls ? ls.GetList() : dataSource as IEnumerable;
            loading = true;
            try { if (rows != null) foreach (var r in rows) { var o = FromRecord(r); if (o != null) { objects.Add(o); Attach(o); } } }
            finally { loading = false; }
            Loaded?.Invoke(objects);
        }
    }
    public partial class AppointmentStorage : PersistentObjectStorage<Appointment>
    {
        protected override MappingInfo CreateMappings() => new AppointmentMappingInfo();
        public new AppointmentMappingInfo Mappings => (AppointmentMappingInfo)base.Mappings;
        public Appointment CreateAppointment(AppointmentType type) => new Internal.Implementations.AppointmentInstance(type) { Storage = this };
        public List<Appointment> GetAppointments(TimeInterval interval) => objects.Where(a => new TimeInterval(a.Start, a.End).IntersectsWith(interval)).ToList();
        protected override object Source(Appointment a) => a.Source;
        internal override void Attach(Appointment a) { a.Storage = this; }
        /// <summary>Writes the appointment's values into its record (after an edit).</summary>
        internal void WriteBack(Appointment a) { if (a.Source != null) ToRecord(a, a.Source); }
        protected override void ToRecord(Appointment a, object r)
        {
            a.Source = r;
            Set(r, Mappings.Start, a.Start); Set(r, Mappings.End, a.End); Set(r, Mappings.Subject, a.Subject); Set(r, Mappings.Description, a.Description);
            Set(r, Mappings.Location, a.Location); Set(r, Mappings.AllDay, a.AllDay);
            Set(r, Mappings.Label, a.LabelKey); Set(r, Mappings.Status, a.StatusKey); Set(r, Mappings.Type, (int)a.Type);
            Set(r, Mappings.RecurrenceInfo, a.RecurrenceInfo?.ToXml());
            Set(r, Mappings.ReminderInfo, ReminderCollectionXmlPersistenceHelper.CreateSaveInstance(a).ToXml());
            if (a.ResourceId != null && a.ResourceId != ResourceEmpty.Id) Set(r, Mappings.ResourceId, a.ResourceId);
            foreach (var m in CustomFieldMappings) Set(r, m.Member, a.CustomFields[m.Name]);
            if (a.Id == null) a.Id = Get(r, Mappings.AppointmentId);
        }
        protected override Appointment FromRecord(object r)
        {
            var typ = Get(r, Mappings.Type);
            var a = new Internal.Implementations.AppointmentInstance(typ == null ? AppointmentType.Normal : (AppointmentType)Convert.ToInt32(typ))
            {
                Source = r,
                Storage = this,
                Id = Get(r, Mappings.AppointmentId),
                Start = Get(r, Mappings.Start) is DateTime s ? s : DateTime.MinValue,
                End = Get(r, Mappings.End) is DateTime e ? e : DateTime.MinValue,
                Subject = Convert.ToString(Get(r, Mappings.Subject)),
                Description = Convert.ToString(Get(r, Mappings.Description)),
                Location = Convert.ToString(Get(r, Mappings.Location)),
                AllDay = Get(r, Mappings.AllDay) is bool b && b,
                LabelKey = Get(r, Mappings.Label),
                StatusKey = Get(r, Mappings.Status),
                ResourceId = Get(r, Mappings.ResourceId) ?? ResourceEmpty.Id,
            };
            if (a.End < a.Start) a.End = a.Start;
            var ri = Convert.ToString(Get(r, Mappings.RecurrenceInfo));
            if (!string.IsNullOrEmpty(ri)) { if (a.RecurrenceInfo == null) a.RecurrenceInfo = new RecurrenceInfo(a.Start); a.RecurrenceInfo.FromXml(ri); }
            var rem = Convert.ToString(Get(r, Mappings.ReminderInfo));
            if (!string.IsNullOrEmpty(rem)) ReminderCollectionXmlPersistenceHelper.CreateSaveInstance(a).FromXml(rem);
            foreach (var m in CustomFieldMappings) a.CustomFields[m.Name] = Get(r, m.Member);
            return a;
        }
    }
    public partial class ResourceStorage : PersistentObjectStorage<Resource>
    {
        protected override MappingInfo CreateMappings() => new ResourceMappingInfo();
        public new ResourceMappingInfo Mappings => (ResourceMappingInfo)base.Mappings;
        protected override object Source(Resource a) => a.Source;
        protected override Resource FromRecord(object r) => new Resource(Get(r, Mappings.Id), Convert.ToString(Get(r, Mappings.Caption))) { Source = r, ParentId = Get(r, Mappings.ParentId) };
        public Resource GetResourceById(object id) => objects.FirstOrDefault(x => Equals(x.Id, id)) ?? ResourceEmpty.Resource;
    }

    public partial class SchedulerStorage : Component, ISchedulerStorageBase, ISupportInitialize
    {
        public SchedulerStorage() { Wire(); }
        public SchedulerStorage(IContainer container) : this() { container?.Add(this); }
        void Wire()
        {
            Appointments.Inserted = l => AppointmentsInserted?.Invoke(this, new PersistentObjectsEventArgs(l));
            Appointments.Deleted = l => AppointmentsDeleted?.Invoke(this, new PersistentObjectsEventArgs(l));
            Appointments.Deleting = a => { var e = new PersistentObjectCancelEventArgs(a); AppointmentDeleting?.Invoke(this, e); return !e.Cancel; };
            WireMore();
        }
        partial void WireMore();
        public AppointmentStorage Appointments { get; } = new AppointmentStorage();
        public ResourceStorage Resources { get; } = new ResourceStorage();
        public event PersistentObjectsEventHandler AppointmentsInserted;
        public event PersistentObjectsEventHandler AppointmentsChanged;
        public event PersistentObjectsEventHandler AppointmentsDeleted;
        public event PersistentObjectCancelEventHandler AppointmentDeleting;
        public event PersistentObjectCancelEventHandler AppointmentChanging;
        public event EventHandler DataRefreshed;
        /// <summary>Tells that appointments were edited: raises AppointmentsChanged.</summary>
        public void OnAppointmentsChanged(IList changed) => AppointmentsChanged?.Invoke(this, new PersistentObjectsEventArgs(changed));
        public void RefreshData() { Appointments.Load(); Resources.Load(); DataRefreshed?.Invoke(this, EventArgs.Empty); }
        public void BeginInit() { }
        public void EndInit() { }
        /// <summary>Locks the storage: appointments added or edited until the last EndUpdate go into their records then.</summary>
        public void BeginUpdate() { if (Appointments.UpdateLock++ == 0) snapshot = Appointments.Items.ToDictionary(a => a, Values); }
        /// <summary>The last EndUpdate makes the records of the added appointments (AppointmentsInserted), then writes back each appointment edited meanwhile (AppointmentsChanged).</summary>
        public void EndUpdate()
        {
            if (Appointments.UpdateLock == 0 || --Appointments.UpdateLock > 0) return;
            var changed = snapshot.Where(p => Appointments.Items.Contains(p.Key) && Values(p.Key) != p.Value).Select(p => p.Key).ToList(); snapshot = null;
            foreach (var a in changed) Appointments.WriteBack(a);
            Appointments.AddPending();
            if (changed.Count > 0) OnAppointmentsChanged(changed);
        }
        Dictionary<Appointment, string> snapshot;
        static string Values(Appointment a) => string.Join("\u0001", new object[] { a.Start, a.End, a.Subject, a.Description, a.Location, a.AllDay, a.ResourceId, a.LabelKey, a.StatusKey, a.HasReminder }
            .Concat(a.CustomFields.Select(f => f.Key + "=" + f.Value)));
    }

    // ---- views ----
    public partial class SchedulerViewBase
    {
        internal SchedulerViewBase(SchedulerViewType t) { Type = t; }
        public SchedulerViewType Type { get; }
        public bool Enabled { get; set; } = true;
        public string DisplayName { get; set; }
        public bool UseOptimizedScrolling { get; set; }
    }
    public partial class DayView : SchedulerViewBase
    {
        public DayView() : this(SchedulerViewType.Day) { }
        protected DayView(SchedulerViewType t) : base(t) { }
        public TimeRulerCollection TimeRulers { get; } = new TimeRulerCollection();
        public TimeOfDayInterval WorkTime { get; set; } = new WorkTimeInterval(TimeSpan.FromHours(9), TimeSpan.FromHours(18));
        public TimeSpan TopRowTime { get; set; }
        public bool AllDayAreaScrollBarVisible { get; set; }
        public bool ShowWorkTimeOnly { get; set; }
    }
    public partial class WorkWeekView : DayView { public WorkWeekView() : base(SchedulerViewType.WorkWeek) { } }
    public partial class FullWeekView : DayView { public FullWeekView() : base(SchedulerViewType.FullWeek) { } }
    public partial class WeekView : SchedulerViewBase { public WeekView() : base(SchedulerViewType.Week) { } }
    public partial class MonthView : SchedulerViewBase { public MonthView() : base(SchedulerViewType.Month) { } public bool CompressWeekend { get; set; } = true; }
    public partial class TimelineView : SchedulerViewBase { public TimelineView() : base(SchedulerViewType.Timeline) { } }
    public partial class GanttView : SchedulerViewBase { public GanttView() : base(SchedulerViewType.Gantt) { } }
    public partial class AgendaView : SchedulerViewBase { public AgendaView() : base(SchedulerViewType.Agenda) { } }
    public partial class YearView : SchedulerViewBase { public YearView() : base(SchedulerViewType.Year) { } }
    public partial class SchedulerViewRepository
    {
        public DayView DayView { get; } = new DayView();
        public WorkWeekView WorkWeekView { get; } = new WorkWeekView();
        public FullWeekView FullWeekView { get; } = new FullWeekView();
        public WeekView WeekView { get; } = new WeekView();
        public MonthView MonthView { get; } = new MonthView();
        public TimelineView TimelineView { get; } = new TimelineView();
        public GanttView GanttView { get; } = new GanttView();
        public AgendaView AgendaView { get; } = new AgendaView();
        public YearView YearView { get; } = new YearView();
        public IEnumerable<SchedulerViewBase> All => new SchedulerViewBase[] { DayView, WorkWeekView, FullWeekView, WeekView, MonthView, TimelineView, GanttView, AgendaView, YearView };
    }

    public partial class SchedulerOptionsBehavior : INotifyPropertyChanged
    {
        bool async;
        public event PropertyChangedEventHandler PropertyChanged;
        public bool UseAsyncMode { get => async; set { if (async == value) return; async = value; PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(nameof(UseAsyncMode))); } }
    }
    public partial class SchedulerOptionsCustomization
    {
        public UsedAppointmentType AllowInplaceEditor { get; set; } = UsedAppointmentType.All;
        public UsedAppointmentType AllowAppointmentDelete { get; set; } = UsedAppointmentType.All;
        public UsedAppointmentType AllowAppointmentEdit { get; set; } = UsedAppointmentType.All;
    }

    public partial class AppointmentFormEventArgs : EventArgs
    {
        public AppointmentFormEventArgs(Appointment a) { Appointment = a; }
        public Appointment Appointment { get; }
        public bool Handled { get; set; }
        public bool? DialogResult { get; set; }
    }
    public delegate void AppointmentFormEventHandler(object sender, AppointmentFormEventArgs e);
    public partial class AppointmentDisplayTextEventArgs : EventArgs
    {
        public AppointmentDisplayTextEventArgs(Appointment a) { Appointment = a; Text = a.Subject; Description = a.Description; }
        public Appointment Appointment { get; }
        public string Text { get; set; }
        public string Description { get; set; }
    }
    public delegate void AppointmentDisplayTextEventHandler(object sender, AppointmentDisplayTextEventArgs e);

    public partial class SchedulerMenuItem : DevExpress.Utils.Menu.DXMenuItem { public SchedulerMenuItemId Id { get; set; } }
    public partial class SchedulerPopupMenu : DevExpress.Utils.Menu.DXPopupMenu
    {
        public SchedulerMenuItemId Id { get; set; }
        public void RemoveMenuItem(SchedulerMenuItemId id)
        {
            foreach (var i in Items.OfType<SchedulerMenuItem>().Where(x => x.Id == id).ToList()) Items.Remove(i);
        }
    }
    public partial class PopupMenuShowingEventArgs : EventArgs
    {
        public PopupMenuShowingEventArgs(SchedulerPopupMenu menu) { Menu = menu; }
        public SchedulerPopupMenu Menu { get; }
    }
    public delegate void PopupMenuShowingEventHandler(object sender, PopupMenuShowingEventArgs e);

    public partial class SchedulerControl : Control, ISupportInitialize, IServiceProvider
    {
        readonly ListView list = new ListView { Dock = DockStyle.Fill, View = View.Details, FullRowSelect = true, HideSelection = false };
        readonly ServiceContainer services = new ServiceContainer();
        public SchedulerControl()
        {
            list.Columns.Add("Start", 130); list.Columns.Add("End", 130); list.Columns.Add("Subject", 250);
            Controls.Add(list);
            list.DoubleClick += (s, e) => { if (SelectedAppointments.Count > 0) ShowEditAppointmentForm(SelectedAppointments[0]); };
            list.KeyDown += (s, e) => OnKeyDown(e);
            Storage = new SchedulerStorage();
            services.AddService(typeof(Services.IHeaderCaptionService), new Services.HeaderCaptionService());
            InitMore();
        }
        partial void InitMore();
        SchedulerStorage storage;
        public SchedulerStorage Storage
        {
            get => storage;
            set
            {
                storage = value;
                if (storage != null) { storage.AppointmentsInserted += (s, e) => RefreshData(); storage.AppointmentsDeleted += (s, e) => RefreshData(); storage.DataRefreshed += (s, e) => RefreshData(); }
                RefreshData();
            }
        }
        public SchedulerStorage DataStorage { get => Storage; set => Storage = value; }
        public SchedulerViewRepository Views { get; } = new SchedulerViewRepository();
        public DayView DayView => Views.DayView;
        public WorkWeekView WorkWeekView => Views.WorkWeekView;
        public MonthView MonthView => Views.MonthView;
        public SchedulerOptionsBehavior OptionsBehavior { get; } = new SchedulerOptionsBehavior();
        public SchedulerOptionsCustomization OptionsCustomization { get; } = new SchedulerOptionsCustomization();
        public object MenuManager { get; set; }
        public SchedulerGroupType GroupType { get; set; }
        SchedulerViewType viewType = SchedulerViewType.Day;
        public SchedulerViewType ActiveViewType { get => viewType; set { if (viewType == value) return; viewType = value; ActiveViewChanged?.Invoke(this, EventArgs.Empty); RefreshData(); } }
        public SchedulerViewBase ActiveView => Views.All.First(v => v.Type == viewType);
        DateTime start = DateTime.Today;
        public DateTime Start { get => start; set { start = value.Date; RefreshData(); } }
        /// <summary>The interval the active view shows from Start.</summary>
        public TimeInterval VisibleInterval
        {
            get
            {
                switch (viewType)
                {
                    case SchedulerViewType.WorkWeek: { var m = start.AddDays(-(((int)start.DayOfWeek + 6) % 7)); return new TimeInterval(m, m.AddDays(5)); }
                    // The week here always starts on Monday: Wednesday gives (3 + 6) % 7 = 2, so
                    // two days back, and Sunday gives (0 + 6) % 7 = 6, so six days back.
                    // DevExpress instead follows the scheduler's first-day-of-week setting.
                    case SchedulerViewType.Week: case SchedulerViewType.FullWeek: { var m = start.AddDays(-(((int)start.DayOfWeek + 6) % 7)); return new TimeInterval(m, m.AddDays(7)); }
                    case SchedulerViewType.Month: case SchedulerViewType.Timeline: case SchedulerViewType.Gantt: { var m = new DateTime(start.Year, start.Month, 1); return new TimeInterval(m, m.AddMonths(1)); }
                    case SchedulerViewType.Year: { var m = new DateTime(start.Year, 1, 1); return new TimeInterval(m, m.AddYears(1)); }
                    case SchedulerViewType.Agenda: return new TimeInterval(start, start.AddDays(7));
                    default: return new TimeInterval(start, start.AddDays(1));
                }
            }
        }
        public List<Appointment> SelectedAppointments => list.SelectedItems.Cast<ListViewItem>().Select(i => (Appointment)i.Tag).ToList();
        /// <summary>
        /// This is a fixed true in this stub, whereas DevExpress reports whether its printing
        /// library can be used.
        /// </summary>
        public bool IsPrintingAvailable => true;
        public Printing.SchedulerPrintStyleCollection PrintStyles { get; } = new Printing.SchedulerPrintStyleCollection();

        public event EventHandler ActiveViewChanged;
        public event EventHandler VisibleIntervalChanged;
        public event AppointmentFormEventHandler EditAppointmentFormShowing;
        public event AppointmentDisplayTextEventHandler InitAppointmentDisplayText;
        public event PopupMenuShowingEventHandler PopupMenuShowing;

        public void BeginInit() { }
        public void EndInit() { }
        public void RefreshData()
        {
            if (updateCount > 0) return;
            list.Items.Clear();
            if (storage == null) return;
            foreach (var a in storage.GetAppointments(VisibleInterval).OrderBy(a => a.Start))
            {
                var info = new Drawing.AppointmentViewInfo(a);
                var e = new AppointmentDisplayTextEventArgs(a) { ViewInfo = info };
                InitAppointmentDisplayText?.Invoke(this, e);
                AppointmentViewInfoCustomizing?.Invoke(this, new AppointmentViewInfoCustomizingEventArgs(info));
                var item = new ListViewItem(new[] { a.Start.ToString("g"), a.End.ToString("g"), e.Text }) { Tag = a };
                if (!info.Appearance.BackColor.IsEmpty) item.BackColor = info.Appearance.BackColor;
                else { var l = storage.Appointments.Labels.GetById(a.LabelKey); if (l != null && !l.Color.IsEmpty) item.BackColor = l.Color; }
                if (!info.Appearance.ForeColor.IsEmpty) item.ForeColor = info.Appearance.ForeColor;
                list.Items.Add(item);
            }
        }
        public void GoToToday() { Start = DateTime.Today; VisibleIntervalChanged?.Invoke(this, EventArgs.Empty); }
        public void GoToDate(DateTime date) { Start = date; VisibleIntervalChanged?.Invoke(this, EventArgs.Empty); }
        public void DeleteSelectedAppointments() { foreach (var a in SelectedAppointments) storage.Appointments.Remove(a); RefreshData(); }
        /// <summary>Raises EditAppointmentFormShowing; the form itself is the handler's (the stand-in has none of its own).</summary>
        public void ShowEditAppointmentForm(Appointment apt) { var e = new AppointmentFormEventArgs(apt); EditAppointmentFormShowing?.Invoke(this, e); RefreshData(); }
        /// <summary>
        /// The preview draws only the text of the list rows, one line each, and ignores PrintStyles
        /// and their fonts and page settings, while DevExpress lays the page out by the chosen
        /// print style.
        /// </summary>
        public void ShowPrintPreview()
        {
            using (var doc = new System.Drawing.Printing.PrintDocument())
            using (var dlg = new PrintPreviewDialog { Document = doc })
            {
                doc.PrintPage += (s, e) =>
                {
                    float y = e.MarginBounds.Top;
                    foreach (ListViewItem i in list.Items) { e.Graphics.DrawString(string.Join("  ", i.SubItems.Cast<ListViewItem.ListViewSubItem>().Select(x => x.Text)), Font, Brushes.Black, e.MarginBounds.Left, y); y += Font.GetHeight(e.Graphics) + 2; }
                };
                dlg.ShowDialog(FindForm());
            }
        }
        /// <summary>Shows the context menu: raises PopupMenuShowing with the default items, then shows what is left.</summary>
        public void ShowPopupMenu(Point p)
        {
            var menu = new SchedulerPopupMenu { Id = SchedulerMenuItemId.DefaultMenu };
            menu.Items.Add(new SchedulerMenuItem { Id = SchedulerMenuItemId.NewAppointment, Caption = "New Appointment" });
            menu.Items.Add(new SchedulerMenuItem { Id = SchedulerMenuItemId.GotoToday, Caption = "Go to Today" });
            var e = new PopupMenuShowingEventArgs(menu);
            // The menu is built and handed to the event but never displayed in this stub, unlike
            // DevExpress, which shows the menu with the items left after the handlers ran.
            PopupMenuShowing?.Invoke(this, e);
        }
        /// <summary>Keeps the active view, grouping, start date, the behaviour options and the day views' work time in an XML file.</summary>
        public void SaveLayoutToXml(string xmlFile) =>
            new System.Xml.Linq.XElement("SchedulerLayout",
                new System.Xml.Linq.XAttribute("ActiveViewType", ActiveViewType), new System.Xml.Linq.XAttribute("GroupType", GroupType),
                new System.Xml.Linq.XAttribute("Start", Start.ToString("o")), new System.Xml.Linq.XAttribute("UseAsyncMode", OptionsBehavior.UseAsyncMode),
                new System.Xml.Linq.XAttribute("DayWorkStart", DayView.WorkTime.Start), new System.Xml.Linq.XAttribute("DayWorkEnd", DayView.WorkTime.End),
                new System.Xml.Linq.XAttribute("WorkWeekWorkStart", WorkWeekView.WorkTime.Start), new System.Xml.Linq.XAttribute("WorkWeekWorkEnd", WorkWeekView.WorkTime.End)).Save(xmlFile);
        public void RestoreLayoutFromXml(string xmlFile)
        {
            var e = System.Xml.Linq.XElement.Load(xmlFile);
            string A(string n) => (string)e.Attribute(n);
            if (A("GroupType") != null) GroupType = (SchedulerGroupType)Enum.Parse(typeof(SchedulerGroupType), A("GroupType"));
            if (A("Start") != null) Start = DateTime.Parse(A("Start"), null, System.Globalization.DateTimeStyles.RoundtripKind);
            if (A("UseAsyncMode") != null) OptionsBehavior.UseAsyncMode = bool.Parse(A("UseAsyncMode"));
            if (A("DayWorkStart") != null) DayView.WorkTime = new WorkTimeInterval(TimeSpan.Parse(A("DayWorkStart")), TimeSpan.Parse(A("DayWorkEnd")));
            if (A("WorkWeekWorkStart") != null) WorkWeekView.WorkTime = new WorkTimeInterval(TimeSpan.Parse(A("WorkWeekWorkStart")), TimeSpan.Parse(A("WorkWeekWorkEnd")));
            if (A("ActiveViewType") != null) ActiveViewType = (SchedulerViewType)Enum.Parse(typeof(SchedulerViewType), A("ActiveViewType"));
        }
        public object GetService(Type serviceType) => services.GetService(serviceType);
        public void AddService(Type serviceType, object service) => services.AddService(serviceType, service);
        public void RemoveService(Type serviceType) => services.RemoveService(serviceType);
    }

    /// <summary>A month calendar bound to a scheduler: picking a date moves the scheduler there.</summary>
    public partial class DateNavigator : MonthCalendar, ISupportInitialize
    {
        SchedulerControl scheduler;
        public DateNavigator() { DateSelected += (s, e) => scheduler?.GoToDate(e.Start); }
        public SchedulerControl SchedulerControl { get => scheduler; set => scheduler = value; }
        /// <summary>
        /// The border style is only stored here and changes nothing on screen, whereas the
        /// DevExpress date navigator draws the border it is given.
        /// </summary>
        public new XtraEditors.Controls.BorderStyles BorderStyle { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace DevExpress.XtraScheduler.Printing
{
    public enum SchedulerPrintStyleKind { Daily, Weekly, Monthly, TriFold, CalendarDetails, Memo }
    public partial class SchedulerPageSettings { public System.Drawing.Printing.Margins Margins { get; } = new System.Drawing.Printing.Margins(100, 100, 100, 100); public bool Landscape { get; set; } }
    public abstract partial class SchedulerPrintStyle
    {
        public Font AppointmentFont { get; set; }
        public Font HeadingsFont { get; set; }
        public SchedulerPageSettings PageSettings { get; } = new SchedulerPageSettings();
        public abstract SchedulerPrintStyleKind Kind { get; }
    }
    public partial class DailyPrintStyle : SchedulerPrintStyle { public override SchedulerPrintStyleKind Kind => SchedulerPrintStyleKind.Daily; }
    public partial class WeeklyPrintStyle : SchedulerPrintStyle { public override SchedulerPrintStyleKind Kind => SchedulerPrintStyleKind.Weekly; }
    public partial class MonthlyPrintStyle : SchedulerPrintStyle { public override SchedulerPrintStyleKind Kind => SchedulerPrintStyleKind.Monthly; }
    public partial class SchedulerPrintStyleCollection : Collection<SchedulerPrintStyle>
    {
        public SchedulerPrintStyleCollection() { Add(new DailyPrintStyle()); Add(new WeeklyPrintStyle()); Add(new MonthlyPrintStyle()); }
        public SchedulerPrintStyle this[SchedulerPrintStyleKind kind] => this.FirstOrDefault(s => s.Kind == kind);
    }
}

namespace DevExpress.XtraScheduler.Drawing
{
    public partial class SchedulerHeader { public SchedulerHeader(TimeInterval interval) { Interval = interval; } public TimeInterval Interval { get; } public Resource Resource { get; set; } }
    public partial class DayHeader : SchedulerHeader { public DayHeader(TimeInterval interval) : base(interval) { } }
}

namespace DevExpress.XtraScheduler.Services
{
    using DevExpress.XtraScheduler.Drawing;
    /// <summary>Gives the captions of the scheduler's headers.</summary>
    public interface IHeaderCaptionService
    {
        string GetDayColumnHeaderCaption(DayHeader header);
        string GetHorizontalWeekCellHeaderCaption(SchedulerHeader header);
        string GetVerticalWeekCellHeaderCaption(SchedulerHeader header);
    }
    public partial class HeaderCaptionService : IHeaderCaptionService
    {
        public virtual string GetDayColumnHeaderCaption(DayHeader header) => header.Interval.Start.ToString("d");
        public virtual string GetHorizontalWeekCellHeaderCaption(SchedulerHeader header) => header.Interval.Start.ToString("d");
        public virtual string GetVerticalWeekCellHeaderCaption(SchedulerHeader header) => header.Interval.Start.ToString("d");
    }
    /// <summary>Hands each caption on to the wrapped service, unless a derived class overrides it.</summary>
    public partial class HeaderCaptionServiceWrapper : IHeaderCaptionService
    {
        readonly IHeaderCaptionService service;
        public HeaderCaptionServiceWrapper(IHeaderCaptionService service) { this.service = service ?? new HeaderCaptionService(); }
        public virtual string GetDayColumnHeaderCaption(DayHeader header) => service.GetDayColumnHeaderCaption(header);
        public virtual string GetHorizontalWeekCellHeaderCaption(SchedulerHeader header) => service.GetHorizontalWeekCellHeaderCaption(header);
        public virtual string GetVerticalWeekCellHeaderCaption(SchedulerHeader header) => service.GetVerticalWeekCellHeaderCaption(header);
    }
}
