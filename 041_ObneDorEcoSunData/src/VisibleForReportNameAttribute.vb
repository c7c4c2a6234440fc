Imports ObneDor.Fw.Data

''' <summary>
''' Written from its callers (tTlacakNepohyblveZasoby): marks a report row's property as visible for the report
''' under the given caption; it is a VisibleForReport marker that also keeps the caption.
''' </summary>
<AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
Public Class VisibleForReportNameAttribute
    Inherits VisibleForReport

    Public ReadOnly Name As String

    Public Sub New(pName As String)
        Name = pName
    End Sub
End Class
