// Stands in for DevExpress.XtraEditors.VistaCalendarInitialViewStyle, the view a date editor's drop-down calendar
// opens in (002's FormStatistikaZapoziciek designer: a month-and-year editor opening on the year view);
// RepositoryItemDateEdit keeps the value as set, as it keeps VistaCalendarViewStyle.
namespace DevExpress.XtraEditors
{
    public enum VistaCalendarInitialViewStyle { MonthView, YearView, YearsGroupView, CenturyView }
}
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemDateEdit
    {
        public VistaCalendarInitialViewStyle VistaCalendarInitialViewStyle { get; set; }
    }
}
