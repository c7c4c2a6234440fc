' Declares a public class that has no members or behaviour.
Imports DevExpress.XtraReports.UI

Public Class ReportFunkcie

End Class
