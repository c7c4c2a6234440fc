// s15 g003h: the scheduler members 003's EditPlanovaciKalendar (the planning calendar) uses: the interval the view may
// show (LimitInterval, kept and set), the storage's AutoReload flag (kept), an appointment's record
// (IPersistentObject.GetSourceObject), the appointments of an interval (Appointments.Items.GetAppointments), the
// record's key given to a new appointment (SetAppointmentId), a menu item by its id and the menu ids it names.
using System;
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.XtraScheduler
{
    public interface IPersistentObject { object GetSourceObject(ISchedulerStorageBase storage); }
    public partial class PersistentObject : IPersistentObject { }
    public partial class AppointmentStorage { public bool AutoReload { get; set; } = true; }
    public partial class SchedulerStorage
    {
        public void SetAppointmentId(Appointment apt, object id) { if (apt != null) apt.Id = id; }
    }
    public static class AppointmentListExtensions
    {
        /// <summary>The appointments that intersect the interval.</summary>
        public static AppointmentBaseCollection GetAppointments(this List<Appointment> items, TimeInterval interval)
        {
            var c = new AppointmentBaseCollection();
            c.AddRange(items.Where(a => new TimeInterval(a.Start, a.End).IntersectsWith(interval)));
            return c;
        }
    }
    public partial class SchedulerPopupMenu
    {
        public SchedulerMenuItem GetMenuItemById(SchedulerMenuItemId id) => Najdi(Items, id);
        static SchedulerMenuItem Najdi(IEnumerable<DevExpress.Utils.Menu.DXMenuItem> items, SchedulerMenuItemId id)
        {
            foreach (var i in items)
            {
                if (i is SchedulerMenuItem s && s.Id == id) return s;
                if (i is DevExpress.Utils.Menu.DXSubMenuItem sub) { var f = Najdi(sub.Items, id); if (f != null) return f; }
            }
            return null;
        }
    }
    public partial class SchedulerControl
    {
        public TimeInterval LimitInterval { get; } = new TimeInterval(DateTime.MinValue, DateTime.MaxValue);
    }
}

namespace DevExpress.Utils.Menu
{
    public partial class DXMenuItem
    {
        /// <summary>A scheduler menu item's id (null for other items).</summary>
        public object Id => this is DevExpress.XtraScheduler.SchedulerMenuItem s ? (object)s.Id : null;
    }
}
