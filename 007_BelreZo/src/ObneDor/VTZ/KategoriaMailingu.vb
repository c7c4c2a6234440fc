' Defines a persisted mailing category with a name of up to 30 characters, which LogString also
' returns for logging.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class KategoriaMailingu
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)> Public Oid As Guid
    <Size(30), DisplayName("Názov"), ShowInGrid()> Public Nazov As String

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property
End Class
End Namespace
