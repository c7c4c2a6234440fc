' Defines a persistent XPO record that holds one short name under a Guid key that XPO generates.
' Its log text is that name.
Imports DevExpress.Xpo

Namespace CRM
Public Class KategoriaMailingu
    Inherits XPObjectObneDor

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub

    Private _Oid As Guid
    ''' <summary>
    ''' Key(True) makes XPO generate the Guid when a new record is first saved, so callers need not
    ''' assign Oid.
    ''' </summary>
    <Key(True)> _
    Public Property Oid As Guid
        Get
            Return Me._Oid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("Oid", Me._Oid, value)
        End Set
    End Property

    Private _Nazov As String
    <DisplayName("Názov")>
    <Size(30)>
    <ShowInGrid()> _
    Public Property Nazov As String
        Get
            Return Me._Nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", Me._Nazov, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' LogString returns Nazov unchanged, so a record with no name logs Nothing rather than
            ' an empty string.
            Return Me.Nazov
        End Get
    End Property

End Class
End Namespace
