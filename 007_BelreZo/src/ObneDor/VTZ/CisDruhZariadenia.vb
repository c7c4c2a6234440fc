' Defines a persisted lookup entry holding one grid-visible description column of up to 50
' characters, starting as an empty string.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class CisDruhZariadenia
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)> Public Oid As Guid
    <Size(50), DisplayName("Druh zariadenia"), ShowInGrid()> Public PopisDruhZariadenia As String = ""

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

End Class
End Namespace
