' Holds a DevExpress scheduler control, an appointment and a recurrence-form flag together as
' public fields.
Namespace EcoSun.Win.Melvavel
Public Class PomocnyObjektScheduler
    Public control As DevExpress.XtraScheduler.SchedulerControl
    Public apt As DevExpress.XtraScheduler.Appointment
    Public openRecurrenceForm As Boolean
End Class
End Namespace
