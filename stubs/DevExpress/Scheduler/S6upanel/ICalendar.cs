// Stand-in for DevExpress.XtraScheduler.iCalendar: reads iCalendar (RFC 5545) text into its properties
// (unfolded lines, NAME;PARAMS:VALUE), the RRULE value as a recurrence rule, and applies a rule to a RecurrenceInfo.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using DevExpress.XtraScheduler.iCalendar.Components;

namespace DevExpress.XtraScheduler.iCalendar.Components
{
    /// <summary>An RRULE: FREQ, INTERVAL, COUNT, UNTIL, BYDAY, BYMONTHDAY, BYMONTH, BYSETPOS, WKST.</summary>
    public partial class VRecurrenceRule
    {
        public string Frequency { get; set; }
        public int Interval { get; set; } = 1;
        public int Count { get; set; }
        public DateTime Until { get; set; } = DateTime.MinValue;
        public List<string> ByDay { get; } = new List<string>();
        public List<int> ByMonthDay { get; } = new List<int>();
        public List<int> ByMonth { get; } = new List<int>();
        public List<int> BySetPos { get; } = new List<int>();
        public string WeekStart { get; set; }
        public static VRecurrenceRule Parse(string value)
        {
            var r = new VRecurrenceRule();
            foreach (var part in (value ?? "").Split(';'))
            {
                var kv = part.Split(new[] { '=' }, 2);
                if (kv.Length < 2) continue;
                var v = kv[1].Trim();
                List<int> Ints() => v.Split(',').Select(x => int.TryParse(x, NumberStyles.Integer, CultureInfo.InvariantCulture, out var n) ? n : 0).Where(n => n != 0).ToList();
                switch (kv[0].Trim().ToUpperInvariant())
                {
                    case "FREQ": r.Frequency = v.ToUpperInvariant(); break;
                    case "INTERVAL": r.Interval = Math.Max(1, int.TryParse(v, out var i) ? i : 1); break;
                    case "COUNT": r.Count = int.TryParse(v, out var c) ? c : 0; break;
                    case "UNTIL": r.Until = iCalendarEntryContainer.ParseDate(v) ?? DateTime.MinValue; break;
                    case "BYDAY": r.ByDay.AddRange(v.Split(',').Select(x => x.Trim().ToUpperInvariant()).Where(x => x.Length > 0)); break;
                    case "BYMONTHDAY": r.ByMonthDay.AddRange(Ints()); break;
                    case "BYMONTH": r.ByMonth.AddRange(Ints()); break;
                    case "BYSETPOS": r.BySetPos.AddRange(Ints()); break;
                    case "WKST": r.WeekStart = v.ToUpperInvariant(); break;
                }
            }
            return r;
        }
    }
}

namespace DevExpress.XtraScheduler.iCalendar
{
    /// <summary>The properties of an iCalendar text, by name (the first of each name).</summary>
    public partial class iCalendarEntryContainer
    {
        readonly List<KeyValuePair<string, string>> props = new List<KeyValuePair<string, string>>();
        internal void Add(string name, string value) => props.Add(new KeyValuePair<string, string>(name, value));
        public string GetPropertyValue(string name) => props.FirstOrDefault(p => string.Equals(p.Key, name, StringComparison.OrdinalIgnoreCase)).Value;
        public T GetPropertyValue<T>(string name) where T : class
        {
            var v = GetPropertyValue(name);
            if (v == null) return null;
            if (typeof(T) == typeof(VRecurrenceRule)) return VRecurrenceRule.Parse(v) as T;
            if (typeof(T) == typeof(string)) return v as T;
            return null;
        }
        /// <summary>The date of a DATE or DATE-TIME property, or DateTime.MinValue.</summary>
        public DateTime GetDateTimePropertyValue(string name) => ParseDate(GetPropertyValue(name)) ?? DateTime.MinValue;
        internal static DateTime? ParseDate(string v)
        {
            if (string.IsNullOrWhiteSpace(v)) return null;
            v = v.Trim();
            bool utc = v.EndsWith("Z", StringComparison.OrdinalIgnoreCase);
            if (utc) v = v.Substring(0, v.Length - 1);
            foreach (var f in new[] { "yyyyMMdd'T'HHmmss", "yyyyMMdd'T'HHmm", "yyyyMMdd" })
                if (DateTime.TryParseExact(v, f, CultureInfo.InvariantCulture, DateTimeStyles.None, out var d))
                    return utc ? DateTime.SpecifyKind(d, DateTimeKind.Utc).ToLocalTime() : d;
            return null;
        }
    }
    public partial class iCalendarEntryParser
    {
        /// <summary>Unfolds the lines and keeps each NAME:VALUE (parameters after ';' in the name are dropped).</summary>
        public iCalendarEntryContainer ParseString(string text)
        {
            var c = new iCalendarEntryContainer();
            var lines = new List<string>();
            foreach (var raw in (text ?? "").Replace("\r\n", "\n").Split('\n'))
            {
                if ((raw.StartsWith(" ") || raw.StartsWith("\t")) && lines.Count > 0) lines[lines.Count - 1] += raw.Substring(1);
                else if (raw.Length > 0) lines.Add(raw);
            }
            foreach (var l in lines)
            {
                int colon = l.IndexOf(':');
                if (colon <= 0) continue;
                var name = l.Substring(0, colon); int semi = name.IndexOf(';'); if (semi >= 0) name = name.Substring(0, semi);
                c.Add(name.Trim(), l.Substring(colon + 1));
            }
            return c;
        }
    }
    public static partial class iCalendarHelper
    {
        static readonly string[] DayCodes = { "SU", "MO", "TU", "WE", "TH", "FR", "SA" };
        /// <summary>Sets the recurrence from an RRULE starting at the given date.</summary>
        public static void ApplyRecurrenceInfo(RecurrenceInfo info, DateTime start, VRecurrenceRule rule)
        {
            if (info == null || rule == null) return;
            info.Start = start;
            switch (rule.Frequency)
            {
                case "MINUTELY": info.Type = RecurrenceType.Minutely; break;
                case "HOURLY": info.Type = RecurrenceType.Hourly; break;
                case "WEEKLY": info.Type = RecurrenceType.Weekly; break;
                case "MONTHLY": info.Type = RecurrenceType.Monthly; break;
                case "YEARLY": info.Type = RecurrenceType.Yearly; break;
                default: info.Type = RecurrenceType.Daily; break;
            }
            info.Periodicity = rule.Interval;
            int days = 0; int? ordinal = null;
            foreach (var d in rule.ByDay)
            {
                var code = d.Length >= 2 ? d.Substring(d.Length - 2) : d;
                int i = Array.IndexOf(DayCodes, code); if (i >= 0) days |= 1 << i;
                if (d.Length > 2 && int.TryParse(d.Substring(0, d.Length - 2), out var n)) ordinal = n;
            }
            if (rule.BySetPos.Count > 0) ordinal = rule.BySetPos[0];
            info.WeekDays = days != 0 ? (WeekDays)days : (WeekDays)(1 << (int)start.DayOfWeek);
            if (info.Type == RecurrenceType.Daily && days == 0) info.WeekDays = WeekDays.EveryDay;
            info.DayNumber = rule.ByMonthDay.Count > 0 ? rule.ByMonthDay[0] : start.Day;
            info.Month = rule.ByMonth.Count > 0 ? rule.ByMonth[0] : start.Month;
            info.WeekOfMonth = ordinal == null || days == 0 ? WeekOfMonth.None : ordinal < 0 ? WeekOfMonth.Last : (WeekOfMonth)Math.Min(4, ordinal.Value);
            if (rule.Count > 0) { info.Range = RecurrenceRange.OccurrenceCount; info.OccurrenceCount = rule.Count; }
            else if (rule.Until != DateTime.MinValue) { info.Range = RecurrenceRange.EndByDate; info.End = rule.Until; }
            else info.Range = RecurrenceRange.NoEndDate;
        }
    }
}
