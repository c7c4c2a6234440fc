// Stand-in for DevExpress.Web.ASPxScheduler (the web calendar) and the localizer base of DevExpress.Utils.Localization:
// the scheduler's storage is the scheduler stand-in's (appointments and resources read from the bound XpoDataSources'
// objects through the mappings); it lists the appointments of the days from Start (a day, a week or a month by the
// active view) with their display text.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.XtraScheduler;

namespace DevExpress.Utils.Localization
{
    public abstract class ActiveLocalizerProvider<T> where T : struct
    {
        protected ActiveLocalizerProvider(XtraLocalizer<T> defaultLocalizer) { DefaultLocalizer = defaultLocalizer; }
        public XtraLocalizer<T> DefaultLocalizer { get; private set; }
        public virtual XtraLocalizer<T> GetActiveLocalizer() { return DefaultLocalizer; }
    }
    public class XtraLocalizer<T> where T : struct
    {
        static ActiveLocalizerProvider<T> provider;
        static XtraLocalizer<T> active;
        public static void SetActiveLocalizerProvider(ActiveLocalizerProvider<T> value) { provider = value; }
        public static XtraLocalizer<T> Active { get { return active ?? provider?.GetActiveLocalizer(); } set { active = value; } }
        /// <summary>
        /// The enum member's name is returned here, whereas DevExpress localizers return the
        /// localized text for the id.
        /// </summary>
        public virtual string GetLocalizedString(T id) { return id.ToString(); }
    }
}
namespace DevExpress.Utils.Localization.Internal
{
    public class DefaultActiveLocalizerProvider<T> : DevExpress.Utils.Localization.ActiveLocalizerProvider<T> where T : struct
    {
        public DefaultActiveLocalizerProvider(DevExpress.Utils.Localization.XtraLocalizer<T> defaultLocalizer) : base(defaultLocalizer) { }
    }
}
namespace DevExpress.Web.ASPxScheduler.Localization
{
    public class ASPxSchedulerLocalizer : DevExpress.Utils.Localization.XtraLocalizer<DevExpress.Web.ASPxScheduler.ASPxSchedulerStringId> { }
}
namespace DevExpress.Web.ASPxScheduler
{
    public enum ASPxSchedulerStringId { TodayCaption, CaptionDay, CaptionWeek, CaptionMonth, CaptionAllDay }

    public class AppointmentFormEventArgs : CancelEventArgs
    {
        public AppointmentFormEventArgs(Appointment appointment) { Appointment = appointment; }
        public Appointment Appointment { get; private set; }
    }
    public class AppointmentInplaceEditorEventArgs : CancelEventArgs
    {
        public AppointmentInplaceEditorEventArgs(Appointment appointment) { Appointment = appointment; }
        public Appointment Appointment { get; private set; }
    }
    public delegate void AppointmentFormEventHandler(object sender, AppointmentFormEventArgs e);
    public delegate void AppointmentInplaceEditorEventHandler(object sender, AppointmentInplaceEditorEventArgs e);
    public class ASPxSchedulerDataInsertedEventArgs : EventArgs { public object KeyFieldValue { get; set; } }
    public delegate void ASPxSchedulerDataInsertedEventHandler(object sender, ASPxSchedulerDataInsertedEventArgs e);

    // The web mappings: the scheduler stand-in's mappings under their ASPx names.
    public class ASPxAppointmentMappingInfo
    {
        readonly AppointmentMappingInfo m;
        ASPxAppointmentMappingInfo(AppointmentMappingInfo m) { this.m = m; }
        public static implicit operator ASPxAppointmentMappingInfo(AppointmentMappingInfo m) { return new ASPxAppointmentMappingInfo(m); }
        public string AppointmentId { get { return m.AppointmentId; } set { m.AppointmentId = value; } }
        public string AllDay { get { return m.AllDay; } set { m.AllDay = value; } }
        public string Description { get { return m.Description; } set { m.Description = value; } }
        public string Start { get { return m.Start; } set { m.Start = value; } }
        public string End { get { return m.End; } set { m.End = value; } }
        public string Label { get { return m.Label; } set { m.Label = value; } }
        public string Location { get { return m.Location; } set { m.Location = value; } }
        public string RecurrenceInfo { get { return m.RecurrenceInfo; } set { m.RecurrenceInfo = value; } }
        public string ReminderInfo { get { return m.ReminderInfo; } set { m.ReminderInfo = value; } }
        public string ResourceId { get { return m.ResourceId; } set { m.ResourceId = value; } }
        public string Status { get { return m.Status; } set { m.Status = value; } }
        public string Subject { get { return m.Subject; } set { m.Subject = value; } }
        public string Type { get { return m.Type; } set { m.Type = value; } }
    }
    public class ASPxResourceMappingInfo
    {
        readonly ResourceMappingInfo m;
        ASPxResourceMappingInfo(ResourceMappingInfo m) { this.m = m; }
        public static implicit operator ASPxResourceMappingInfo(ResourceMappingInfo m) { return new ASPxResourceMappingInfo(m); }
        public string Caption { get { return m.Caption; } set { m.Caption = value; } }
        public string Id { get { return m.Id; } set { m.Id = value; } }
        public string Color { get { return m.Color; } set { m.Color = value; } }
    }
    public class ASPxAppointmentCustomFieldMappingCollection
    {
        readonly AppointmentCustomFieldMappingCollection c;
        ASPxAppointmentCustomFieldMappingCollection(AppointmentCustomFieldMappingCollection c) { this.c = c; }
        public static implicit operator ASPxAppointmentCustomFieldMappingCollection(AppointmentCustomFieldMappingCollection c) { return new ASPxAppointmentCustomFieldMappingCollection(c); }
        public void Add(AppointmentCustomFieldMapping mapping) { c.Add(mapping); }
        public int Count { get { return c.Count; } }
    }

    public class ASPxSchedulerStorage : SchedulerStorage
    {
        public void SetAppointmentId(Appointment apt, object id) { apt.Id = id; }
    }

    public class ASPxScheduler : WebControl
    {
        public ASPxScheduler()
        {
            Storage.AppointmentsInserted += (s, e) => AppointmentsInserted?.Invoke(Storage, e);
            Storage.AppointmentsDeleted += (s, e) => AppointmentsDeleted?.Invoke(Storage, e);
            Storage.AppointmentsChanged += (s, e) => AppointmentsChanged?.Invoke(Storage, e);
        }
        public ASPxSchedulerStorage Storage { get; } = new ASPxSchedulerStorage();
        public string ClientInstanceName { get; set; }
        public DateTime Start { get; set; } = DateTime.Today;
        public SchedulerViewType ActiveViewType { get; set; } = SchedulerViewType.Day;
        public object AppointmentDataSource { get; set; }
        public object ResourceDataSource { get; set; }
        public event PersistentObjectsEventHandler AppointmentsInserted;
        public event PersistentObjectsEventHandler AppointmentsDeleted;
        public event PersistentObjectsEventHandler AppointmentsChanged;
        public event ASPxSchedulerDataInsertedEventHandler AppointmentRowInserted;
        public event AppointmentDisplayTextEventHandler InitAppointmentDisplayText;
        public event AppointmentViewInfoCustomizingEventHandler AppointmentViewInfoCustomizing;
        public event AppointmentFormEventHandler AppointmentFormShowing;
        public event AppointmentInplaceEditorEventHandler AppointmentInplaceEditorShowing;
        protected virtual void OnAppointmentRowInserted(ASPxSchedulerDataInsertedEventArgs e) { AppointmentRowInserted?.Invoke(this, e); }
        protected virtual void OnAppointmentFormShowing(AppointmentFormEventArgs e) { AppointmentFormShowing?.Invoke(this, e); }
        protected virtual void OnAppointmentInplaceEditorShowing(AppointmentInplaceEditorEventArgs e) { AppointmentInplaceEditorShowing?.Invoke(this, e); }

        static IEnumerable Rows(object source)
        {
            var x = source as DevExpress.Xpo.XpoDataSource;
            if (x != null) return x.Select();
            return source as IEnumerable;
        }
        public override void DataBind()
        {
            base.DataBind();
            Storage.Resources.DataSource = Rows(ResourceDataSource);
            Storage.Appointments.DataSource = Rows(AppointmentDataSource);
        }
        // The days shown: the day of Start, its week or its month by the active view.
        public TimeInterval VisibleInterval
        {
            get
            {
                var d = Start.Date;
                switch (ActiveViewType)
                {
                    case SchedulerViewType.Week: case SchedulerViewType.WorkWeek: case SchedulerViewType.FullWeek:
                        // Weeks here always start on Monday and span seven days for Week, WorkWeek
                        // and FullWeek alike. The scheduler's week views follow its
                        // first-day-of-week setting, and its work week shows only work days.
                        var monday = d.AddDays(-(((int)d.DayOfWeek + 6) % 7)); return new TimeInterval(monday, monday.AddDays(7));
                    case SchedulerViewType.Month: case SchedulerViewType.Timeline:
                        // Month covers only the calendar month here, while the scheduler's month
                        // view shows whole weeks around it.
                        var first = new DateTime(d.Year, d.Month, 1); return new TimeInterval(first, first.AddMonths(1));
                    default: return new TimeInterval(d, d.AddDays(1));
                }
            }
        }
        public List<Appointment> VisibleAppointments()
        {
            return Storage.Appointments.GetAppointments(VisibleInterval).OrderBy(a => a.Start).ToList();
        }
        public string DisplayText(Appointment a)
        {
            var e = new AppointmentDisplayTextEventArgs(a);
            InitAppointmentDisplayText?.Invoke(this, e);
            return e.Text;
        }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Table; } }
        protected override void RenderContents(HtmlTextWriter w)
        {
            foreach (var a in VisibleAppointments())
            {
                var info = new DevExpress.XtraScheduler.Drawing.AppointmentViewInfo(a);
                AppointmentViewInfoCustomizing?.Invoke(this, new AppointmentViewInfoCustomizingEventArgs(info));
                w.AddAttribute(HtmlTextWriterAttribute.Class, "dxscApt");
                if (!info.AppointmentStyle.BackColor.IsEmpty) w.AddStyleAttribute(HtmlTextWriterStyle.BackgroundColor, System.Drawing.ColorTranslator.ToHtml(info.AppointmentStyle.BackColor));
                w.RenderBeginTag(HtmlTextWriterTag.Tr);
                w.RenderBeginTag(HtmlTextWriterTag.Td);
                w.WriteEncodedText(a.AllDay ? a.Start.ToShortDateString() : a.Start.ToString("g") + " - " + a.End.ToShortTimeString());
                w.RenderEndTag();
                w.RenderBeginTag(HtmlTextWriterTag.Td);
                w.WriteEncodedText(DisplayText(a) ?? "");
                w.RenderEndTag();
                w.RenderEndTag();
            }
        }
    }
}
