''' <summary>
''' Written from its callers: VisibleForReport under its name with the Attribute suffix. It is a
''' VisibleForReport, so the report code that looks for VisibleForReport finds it too.
''' </summary>
<AttributeUsage(AttributeTargets.All)>
Public Class VisibleForReportAttribute
    Inherits VisibleForReport
End Class
