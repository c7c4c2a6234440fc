' Holds a report class whose three-string parameter method has an empty body, so calling it
' changes nothing.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.UI
Imports DevExpress.Drawing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.BarCode

Public Class rpt_MobAppStartSet

  Public Sub SetReportParametere(ByVal LicSTring As String, param2 As String, param3 As String)

  End Sub
End Class
