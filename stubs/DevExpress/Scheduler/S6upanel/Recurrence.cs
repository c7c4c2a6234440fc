// Stand-in for DevExpress.XtraScheduler's recurrence and reminders: RecurrenceInfo (daily, weekly, monthly, yearly,
// hourly, minutely patterns with an end by count or date, kept as the usual <RecurrenceInfo .../> XML attribute text),
// OccurrenceCalculator that lists a pattern's occurrences, reminders with their <Reminders> XML, and the
// appointment's update, copy and delete members.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Globalization;
using System.Linq;
using System.Xml.Linq;

namespace DevExpress.XtraScheduler
{
    public enum RecurrenceType { Daily = 0, Weekly = 1, Monthly = 2, Yearly = 3, Minutely = 4, Hourly = 5 }
    public enum RecurrenceRange { NoEndDate = 0, OccurrenceCount = 1, EndByDate = 2 }
    public enum WeekOfMonth { None = 0, First = 1, Second = 2, Third = 3, Fourth = 4, Last = 5 }
    [Flags]
    public enum WeekDays { Sunday = 1, Monday = 2, Tuesday = 4, Wednesday = 8, Thursday = 16, Friday = 32, Saturday = 64, WeekendDays = 65, WorkDays = 62, EveryDay = 127 }

    /// <summary>How a pattern repeats: kind, step, days, and where the series ends.</summary>
    public partial class RecurrenceInfo
    {
        const string DateFormat = "MM/dd/yyyy HH:mm:ss";
        public RecurrenceInfo() : this(DateTime.Today) { }
        public RecurrenceInfo(DateTime start) { Start = start; End = start; }
        public RecurrenceInfo(DateTime start, DateTime end) { Start = start; End = end; Range = RecurrenceRange.EndByDate; }
        public object Id { get; set; } = Guid.NewGuid();
        public RecurrenceType Type { get; set; } = RecurrenceType.Daily;
        public int Periodicity { get; set; } = 1;
        public WeekDays WeekDays { get; set; } = WeekDays.EveryDay;
        public int DayNumber { get; set; } = 1;
        public int Month { get; set; } = 1;
        public WeekOfMonth WeekOfMonth { get; set; } = WeekOfMonth.None;
        public RecurrenceRange Range { get; set; } = RecurrenceRange.NoEndDate;
        public int OccurrenceCount { get; set; } = 10;
        public DateTime Start { get; set; }
        public DateTime End { get; set; }
        public TimeSpan Duration { get; set; }
        public bool AllDay { get; set; }
        public DayOfWeek FirstDayOfWeek { get; set; } = DayOfWeek.Monday;

        public void Assign(RecurrenceInfo o)
        {
            if (o == null) return;
            Id = o.Id; Type = o.Type; Periodicity = o.Periodicity; WeekDays = o.WeekDays; DayNumber = o.DayNumber; Month = o.Month;
            WeekOfMonth = o.WeekOfMonth; Range = o.Range; OccurrenceCount = o.OccurrenceCount; Start = o.Start; End = o.End;
            Duration = o.Duration; AllDay = o.AllDay; FirstDayOfWeek = o.FirstDayOfWeek;
        }
        public void Reset(RecurrenceType type) { var s = Start; Assign(new RecurrenceInfo(s)); Id = Guid.NewGuid(); Type = type; }

        public string ToXml()
        {
            var e = new XElement("RecurrenceInfo",
                new XAttribute("Start", Start.ToString(DateFormat, CultureInfo.InvariantCulture)),
                new XAttribute("End", End.ToString(DateFormat, CultureInfo.InvariantCulture)),
                new XAttribute("WeekDays", (int)WeekDays),
                new XAttribute("Id", Convert.ToString(Id, CultureInfo.InvariantCulture)),
                new XAttribute("OccurrenceCount", OccurrenceCount),
                new XAttribute("Periodicity", Periodicity),
                new XAttribute("DayNumber", DayNumber),
                new XAttribute("Month", Month),
                new XAttribute("WeekOfMonth", (int)WeekOfMonth),
                new XAttribute("Range", (int)Range),
                new XAttribute("Type", (int)Type),
                new XAttribute("FirstDayOfWeek", (int)FirstDayOfWeek),
                new XAttribute("Version", 2));
            return e.ToString(SaveOptions.DisableFormatting);
        }
        /// <summary>Reads the attributes the XML has; the others keep their defaults.</summary>
        public void FromXml(string xml)
        {
            if (string.IsNullOrWhiteSpace(xml)) return;
            var e = XElement.Parse(xml);
            string A(string n) => (string)e.Attribute(n);
            int I(string n, int d) => int.TryParse(A(n), NumberStyles.Integer, CultureInfo.InvariantCulture, out var v) ? v : d;
            DateTime D(string n, DateTime d) => A(n) != null && DateTime.TryParseExact(A(n), DateFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, out var v) ? v
                : A(n) != null && DateTime.TryParse(A(n), CultureInfo.InvariantCulture, DateTimeStyles.None, out v) ? v : d;
            var r = new RecurrenceInfo(D("Start", Start));
            r.End = D("End", r.Start);
            r.WeekDays = (WeekDays)I("WeekDays", (int)r.WeekDays);
            if (A("Id") != null) r.Id = Guid.TryParse(A("Id"), out var g) ? (object)g : A("Id");
            r.OccurrenceCount = I("OccurrenceCount", r.OccurrenceCount);
            r.Periodicity = Math.Max(1, I("Periodicity", r.Periodicity));
            r.DayNumber = I("DayNumber", r.DayNumber);
            r.Month = I("Month", r.Month);
            r.WeekOfMonth = (WeekOfMonth)I("WeekOfMonth", (int)r.WeekOfMonth);
            r.Range = (RecurrenceRange)I("Range", (int)r.Range);
            r.Type = (RecurrenceType)I("Type", (int)r.Type);
            r.FirstDayOfWeek = (DayOfWeek)I("FirstDayOfWeek", (int)r.FirstDayOfWeek);
            r.Duration = Duration; r.AllDay = AllDay;
            Assign(r);
        }
        public override string ToString() => ToXml();

        internal static bool HasDay(WeekDays days, DayOfWeek d) => ((int)days & (1 << (int)d)) != 0;
    }

    /// <summary>Writes and reads a RecurrenceInfo as XML.</summary>
    public partial class RecurrenceInfoXmlPersistenceHelper
    {
        readonly RecurrenceInfo info;
        public RecurrenceInfoXmlPersistenceHelper(RecurrenceInfo info) { this.info = info; }
        public string ToXml() => info?.ToXml() ?? "";
        public void FromXml(string xml) => info?.FromXml(xml);
        public static RecurrenceInfo ObjectFromXml(string xml) { var r = new RecurrenceInfo(); r.FromXml(xml); return r; }
    }

    public partial class AppointmentBaseCollection : List<Appointment>
    {
        public AppointmentBaseCollection() { }
        public AppointmentBaseCollection(IEnumerable<Appointment> items) : base(items) { }
    }

    /// <summary>Lists the occurrences of a pattern.</summary>
    public partial class OccurrenceCalculator
    {
        readonly RecurrenceInfo info;
        const int Limit = 100000;
        protected OccurrenceCalculator(RecurrenceInfo info) { this.info = info; }
        public static OccurrenceCalculator CreateInstance(RecurrenceInfo info) => new OccurrenceCalculator(info ?? new RecurrenceInfo());
        /// <summary>
        /// The time zone argument is ignored in this stub, which builds the same calculator as the
        /// one-argument overload; in DevExpress the zone is used when occurrences are calculated.
        /// </summary>
        public static OccurrenceCalculator CreateInstance(RecurrenceInfo info, TimeZoneInfo zone) => CreateInstance(info);

        /// <summary>The starts of the series, in order, from its first one (endless series stop after the limit).</summary>
        IEnumerable<DateTime> Starts(TimeSpan timeOfDay)
        {
            var r = info; int count = 0; int step = Math.Max(1, r.Periodicity);
            var first = r.Start.Date;
            bool More(DateTime d) => count < Limit && (r.Range != RecurrenceRange.OccurrenceCount || count < r.OccurrenceCount) && (r.Range != RecurrenceRange.EndByDate || d.Date <= r.End.Date);
            switch (r.Type)
            {
                case RecurrenceType.Minutely:
                case RecurrenceType.Hourly:
                    {
                        var unit = r.Type == RecurrenceType.Hourly ? TimeSpan.FromHours(step) : TimeSpan.FromMinutes(step);
                        for (var d = r.Start.Date + timeOfDay; More(d); d += unit) { count++; yield return d; }
                        yield break;
                    }
                case RecurrenceType.Daily:
                    {
                        bool workDaysOnly = r.WeekDays != WeekDays.EveryDay && r.WeekDays != 0;
                        for (var d = first; More(d); d = d.AddDays(workDaysOnly ? 1 : step))
                            if (!workDaysOnly || RecurrenceInfo.HasDay(r.WeekDays, d.DayOfWeek)) { count++; yield return d + timeOfDay; }
                        yield break;
                    }
                case RecurrenceType.Weekly:
                    {
                        var days = r.WeekDays == 0 ? (WeekDays)(1 << (int)first.DayOfWeek) : r.WeekDays;
                        var weekStart = first.AddDays(-(((int)first.DayOfWeek - (int)r.FirstDayOfWeek + 7) % 7));
                        for (var w = weekStart; count < Limit; w = w.AddDays(7 * step))
                            for (int i = 0; i < 7; i++)
                            {
                                var d = w.AddDays(i);
                                if (d < first || !RecurrenceInfo.HasDay(days, d.DayOfWeek)) continue;
                                if (!More(d)) yield break;
                                count++; yield return d + timeOfDay;
                            }
                        yield break;
                    }
                case RecurrenceType.Monthly:
                case RecurrenceType.Yearly:
                    {
                        bool yearly = r.Type == RecurrenceType.Yearly;
                        var m = yearly ? new DateTime(first.Year, Math.Min(12, Math.Max(1, r.Month)), 1) : new DateTime(first.Year, first.Month, 1);
                        if (yearly && m < new DateTime(first.Year, first.Month, 1)) m = m.AddYears(1);
                        for (int n = 0; n < Limit; n++, m = yearly ? m.AddYears(step) : m.AddMonths(step))
                        {
                            var d = DayInMonth(m, r);
                            if (d == null || d.Value < first) continue;
                            if (!More(d.Value)) yield break;
                            count++; yield return d.Value + timeOfDay;
                        }
                        yield break;
                    }
            }
        }
        static DateTime? DayInMonth(DateTime month, RecurrenceInfo r)
        {
            int days = DateTime.DaysInMonth(month.Year, month.Month);
            if (r.WeekOfMonth == WeekOfMonth.None) return month.AddDays(Math.Min(Math.Max(1, r.DayNumber), days) - 1);
            var fits = Enumerable.Range(0, days).Select(i => month.AddDays(i)).Where(d => RecurrenceInfo.HasDay(r.WeekDays, d.DayOfWeek)).ToList();
            if (fits.Count == 0) return null;
            return r.WeekOfMonth == WeekOfMonth.Last ? fits[fits.Count - 1] : (int)r.WeekOfMonth <= fits.Count ? fits[(int)r.WeekOfMonth - 1] : (DateTime?)null;
        }
        TimeSpan TimeOfDay(Appointment pattern) => pattern != null && pattern.Start != DateTime.MinValue ? pattern.Start.TimeOfDay : info.Start.TimeOfDay;
        TimeSpan Length(Appointment pattern) => pattern != null && pattern.End > pattern.Start ? pattern.Duration : info.Duration;

        /// <summary>The occurrences that meet the interval, each a copy of the pattern at its own time.</summary>
        public AppointmentBaseCollection CalcOccurrences(TimeInterval interval, Appointment pattern)
        {
            var result = new AppointmentBaseCollection();
            var len = Length(pattern); int index = 0;
            foreach (var s in Starts(TimeOfDay(pattern)))
            {
                if (s >= interval.End && !(len == TimeSpan.Zero && s == interval.Start)) break;
                if (s + len > interval.Start || s == interval.Start)
                {
                    var o = pattern?.CreateOccurrence(index) ?? new Appointment(AppointmentType.Occurrence);
                    o.Start = s; o.End = s + len;
                    result.Add(o);
                }
                index++;
            }
            return result;
        }
        /// <summary>The start of the first occurrence after the date, or DateTime.MaxValue when the series has ended.</summary>
        public DateTime FindNextOccurrenceTimeAfter(DateTime date, Appointment pattern)
        {
            foreach (var s in Starts(TimeOfDay(pattern))) if (s > date) return s;
            return DateTime.MaxValue;
        }
        public int FindOccurrenceIndex(DateTime date, Appointment pattern)
        {
            int i = 0;
            foreach (var s in Starts(TimeOfDay(pattern))) { if (s == date) return i; if (s > date) break; i++; }
            return -1;
        }
    }

    // ---- reminders ----
    public partial class Reminder
    {
        public Reminder(Appointment appointment) { Appointment = appointment; }
        public Appointment Appointment { get; }
        public TimeSpan TimeBeforeStart { get; set; } = TimeSpan.FromMinutes(15);
        DateTime? alert;
        /// <summary>When it goes off: set explicitly (snoozed) or the appointment's start less TimeBeforeStart.</summary>
        public DateTime AlertTime { get => alert ?? Appointment.Start - TimeBeforeStart; set => alert = value; }
        public bool Dismissed { get; private set; }
        public void Dismiss() { Dismissed = true; }
        public void Snooze(TimeSpan span) { alert = DateTime.Now + span; Dismissed = false; }
    }
    public partial class ReminderCollection : Collection<Reminder> { }
    public partial class ReminderAlertNotification
    {
        public ReminderAlertNotification(Reminder reminder, Appointment actual) { Reminder = reminder; ActualAppointment = actual; }
        public Reminder Reminder { get; }
        public Appointment ActualAppointment { get; }
        public bool Handled { get; set; }
        public bool Ignore { get; set; }
    }
    public partial class ReminderAlertNotificationCollection : Collection<ReminderAlertNotification> { }
    public partial class ReminderEventArgs : EventArgs
    {
        public ReminderEventArgs(ReminderAlertNotificationCollection n) { AlertNotifications = n; }
        public ReminderAlertNotificationCollection AlertNotifications { get; }
    }
    public delegate void ReminderEventHandler(object sender, ReminderEventArgs e);

    /// <summary>An appointment's reminders as XML: &lt;Reminders&gt;&lt;Reminder AlertTime=".." TimeBeforeStart=".."/&gt;&lt;/Reminders&gt;.</summary>
    public partial class ReminderCollectionXmlPersistenceHelper
    {
        const string DateFormat = "MM/dd/yyyy HH:mm:ss";
        readonly Appointment appointment;
        ReminderCollectionXmlPersistenceHelper(Appointment a) { appointment = a; }
        public static ReminderCollectionXmlPersistenceHelper CreateSaveInstance(Appointment a) => new ReminderCollectionXmlPersistenceHelper(a);
        public string ToXml()
        {
            if (appointment == null || appointment.Reminders.Count == 0) return null;
            return new XElement("Reminders", appointment.Reminders.Select(r => new XElement("Reminder",
                new XAttribute("AlertTime", r.AlertTime.ToString(DateFormat, CultureInfo.InvariantCulture)),
                new XAttribute("TimeBeforeStart", r.TimeBeforeStart.ToString("c", CultureInfo.InvariantCulture))))).ToString(SaveOptions.DisableFormatting);
        }
        public void FromXml(string xml)
        {
            if (appointment == null || string.IsNullOrWhiteSpace(xml)) return;
            var e = XElement.Parse(xml);
            appointment.Reminders.Clear();
            foreach (var x in e.DescendantsAndSelf("Reminder"))
            {
                var r = new Reminder(appointment);
                if (TimeSpan.TryParse((string)x.Attribute("TimeBeforeStart"), CultureInfo.InvariantCulture, out var t)) r.TimeBeforeStart = t;
                appointment.Reminders.Add(r);
            }
        }
    }

    public partial class Appointment
    {
        internal AppointmentStorage Storage;
        int updating;
        public ReminderCollection Reminders { get; } = new ReminderCollection();
        /// <summary>The first reminder, or Nothing.</summary>
        public Reminder Reminder => Reminders.Count > 0 ? Reminders[0] : null;
        public bool HasReminder
        {
            get => Reminders.Count > 0;
            set { if (value && Reminders.Count == 0) Reminders.Add(new Reminder(this)); else if (!value) Reminders.Clear(); }
        }
        public int RecurrenceIndex { get; set; } = -1;
        public Appointment RecurrencePattern { get; internal set; }
        /// <summary>Starts and ends on the same day (an end at the next midnight counts as the same day).</summary>
        public bool SameDay => Start.Date == (End > Start ? End.AddTicks(-1) : End).Date;
        public bool IsBase => RecurrencePattern == null;
        public void BeginUpdate() { updating++; }
        /// <summary>Ends an edit: the values go into the appointment's record and the storage tells of the change.</summary>
        public void EndUpdate() { if (updating > 0) updating--; if (updating == 0 && Storage != null) Storage.Changed(this); }
        public void CancelUpdate() { if (updating > 0) updating--; }
        public void Delete() { Storage?.Remove(this); IsDisposed = true; }
        public void Dispose() { IsDisposed = true; }
        /// <summary>A copy that shares no state with this one (its recurrence and reminders are copied too).</summary>
        public virtual Appointment Copy()
        {
            var c = new Internal.Implementations.AppointmentInstance(Type);
            c.Assign(this);
            return c;
        }
        public void Assign(Appointment o)
        {
            Id = o.Id; Start = o.Start; End = o.End; Subject = o.Subject; Description = o.Description; Location = o.Location; AllDay = o.AllDay;
            LabelKey = o.LabelKey; StatusKey = o.StatusKey; ResourceId = o.ResourceId; RecurrenceIndex = o.RecurrenceIndex;
            Type = o.Type;
            if (o.RecurrenceInfo != null) { if (RecurrenceInfo == null) RecurrenceInfo = new RecurrenceInfo(); RecurrenceInfo.Assign(o.RecurrenceInfo); } else RecurrenceInfo = null;
            Reminders.Clear(); foreach (var r in o.Reminders) Reminders.Add(new Reminder(this) { TimeBeforeStart = r.TimeBeforeStart });
            foreach (var kv in o.CustomFields) CustomFields[kv.Key] = kv.Value;
            Source = o.Source;
        }
        internal Appointment CreateOccurrence(int index)
        {
            var o = new Internal.Implementations.AppointmentInstance(AppointmentType.Occurrence);
            o.Assign(this); o.Type = AppointmentType.Occurrence; o.RecurrenceInfo = null; o.RecurrenceIndex = index; o.RecurrencePattern = this;
            o.Storage = Storage;
            return o;
        }
        public Appointment GetOccurrence(int index) => RecurrenceInfo == null ? null : CreateOccurrence(index);
    }
}

namespace DevExpress.XtraScheduler.Internal.Implementations
{
    /// <summary>The appointments the storage makes.</summary>
    public partial class AppointmentInstance : Appointment
    {
        public AppointmentInstance() { }
        public AppointmentInstance(AppointmentType type) : base(type) { }
    }
}
