' Persisted lookup record that Zariadenie.Umiestnenie points to, holding a generated Guid key and
' a grid-visible description capped at 30 characters.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class CisUmiestneni
    Inherits XPObjectObneDor

    <KeyAttribute(AutoGenerate:=True)> Public Oid As Guid
    <DisplayName("Popis"), Size(30), ShowInGrid> Public Popis As String = ""
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
End Class
End Namespace
