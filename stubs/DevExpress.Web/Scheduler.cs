// Stand-in for DevExpress.Web.ASPxScheduler (the web scheduler listing appointments).
using System;
using System.Web.UI.WebControls;

namespace DevExpress.Web.ASPxScheduler
{
    public class AppointmentFormEventArgs : EventArgs { }
    public class AppointmentInplaceEditorEventArgs : EventArgs { }
    public class ASPxScheduler : WebControl { }
}
