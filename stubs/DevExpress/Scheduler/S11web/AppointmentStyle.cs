// Stand-in for the appointment style of DevExpress's scheduler view info (the web calendar colours an appointment by
// its user through e.ViewInfo.AppointmentStyle.BackColor).
namespace DevExpress.XtraScheduler.Drawing
{
    public partial class AppointmentViewInfo
    {
        public System.Web.UI.WebControls.Style AppointmentStyle { get; } = new System.Web.UI.WebControls.Style();
    }
}
