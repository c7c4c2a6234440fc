' Defines a kind of contact number with a numeric TypID and a short name of at most ten
' characters. Entries flagged Pevne refuse deletion by throwing from OnDeleting before the base
' deletion runs.
Imports DevExpress.Xpo

Namespace CRM
Public Class TypCisla
    Inherits XPObjectObneDor

    Public Sub New()
        ' Writes the field directly rather than through SetPropertyValue, so the False default is
        ' not recorded as a change; the session constructor below does the same.
        _Pevne = False
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        _Pevne = False
    End Sub
    Private _Oid As Guid
    <Key(AutoGenerate:=True)> _
    Public Property Oid As Guid
        Get
            Return _Oid
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("Oid", _Oid, Value)
        End Set
    End Property
    Private _TypID As Integer
    <DisplayName("ID typu")>
    Public Property TypID As Integer
        Get
            Return _TypID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("TypID", _TypID, value)
        End Set
    End Property
    Private _Typ As String
    <ShowInGrid(), Size(10), DisplayName("Typ čísla")>
    Public Property Typ As String
        Get
            Return _Typ
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Typ", _Typ, value)
        End Set
    End Property


    Private _Pevne As Boolean
    <EditCiselnik(False)>
    Public Property Pevne As Boolean
        Get
            Return _Pevne
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Pevne", _Pevne, value)
        End Set
    End Property

    Protected Overrides Sub OnDeleting()
        If Pevne Then
            ' Throws before MyBase.OnDeleting, which aborts the delete; the exception carries
            ' TypID to identify the protected record.
            Throw New RecordDeletionForbidden(Me.This, "TypID", Me.TypID)
        End If
        MyBase.OnDeleting()
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Typ
        End Get
    End Property
End Class

End Namespace
