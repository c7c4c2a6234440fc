// Stands in for DevExpress.XtraEditors.VistaCalendarViewStyle, the views a date editor's drop-down calendar offers
// (designer code names it under DevExpress.XtraEditors; RepositoryItemDateEdit keeps the value as set). Moved here
// from the Repository namespace, where no caller looks for it.
namespace DevExpress.XtraEditors
{
    public enum VistaCalendarViewStyle { Default, MonthView, YearView, YearsGroupView, CenturyView, QuarterView }
}
