' Defines a number type with an integer ID, a short name and a Pevne flag. OnDeleting refuses to
' delete any type whose Pevne is True by throwing RecordDeletionForbidden with its TypID, and
' LogString returns the name.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class TypCisla
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)> Public Oid As Guid
    <DisplayName("ID typu")> Public TypID As Integer
    <Size(10), ShowInGrid(), DisplayName("Typ čísla")> Public Typ As String
    <EditCiselnik(False)> Public Pevne As Boolean = False

    Public Sub New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Protected Overrides Sub OnDeleting()
        If Pevne Then
            ' Thrown before MyBase.OnDeleting, so the base deletion handling never runs for such a
            ' type.
            Throw New RecordDeletionForbidden(Me.This, "TypID", TypID)
        End If
        MyBase.OnDeleting()
    End Sub

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Typ
        End Get
    End Property
End Class
End Namespace
