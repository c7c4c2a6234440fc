' Defines a persisted lookup entry with a single grid-visible description column of up to 50
' characters and a generated Guid key.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class CisTypovZariadeniPHP
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)> Public Oid As Guid
    <ShowInGrid(), DisplayName("Popis Zariadenia"), Size(50)> Public PopisZariadenie As String = ""

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
End Class
End Namespace
