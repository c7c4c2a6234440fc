''' <summary>
''' Written from its callers: marks a member as visible for reports (a VisibleForReport) under the
''' caption given, e.g. VisibleForReportName("Názov skladu").
''' </summary>
<AttributeUsage(AttributeTargets.All)>
Public Class VisibleForReportNameAttribute
    Inherits VisibleForReport

    Public Nazov As String

    Public Sub New(lNazov As String)
        Nazov = lNazov
    End Sub
End Class
