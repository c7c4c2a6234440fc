' Persistent message record addressed from one user Oid to another, with a timestamp, text, a
' numeric kind and a read flag. A new message starts with empty text, kind 0 and unread. It is
' created within a unit of work, and each setter goes through SetPropertyValue so the change is
' tracked.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

Public Class tSpravy
    Inherits XPObjectBase

    Private _KomuOid As Guid
    Private _OdKohoOid As Guid
    Private _DatumCas As Date
    Private _Text As String = ""
    Private _Typ As Integer = 0
    Private _Precitana As Boolean = False

    Public Sub New(ByVal session As UnitOfWork)
        MyBase.new(session)
    End Sub

    Public Property KomuOid() As Guid
        Get
            Return _KomuOid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("KomuOid", _KomuOid, value)
        End Set
    End Property

    Public Property OdKohoOid() As Guid
        Get
            Return _OdKohoOid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("OdKohoOid", _OdKohoOid, value)
        End Set
    End Property

    Public Property DatumCas() As Date
        Get
            Return _DatumCas
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumCas", _DatumCas, value)
        End Set
    End Property

    ''' <summary>
    ''' The Size attribute sets the mapped field size to 250, the value KonvertujPole compares with
    ''' the stored column length.
    ''' </summary>
    <DevExpress.Xpo.Size(250)> _
    Public Property Text() As String
        Get
            Return _Text
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Text", _Text, value)
        End Set
    End Property

    ''' <summary>
    ''' Plain integer with no set of allowed values enforced here.
    ''' </summary>
    Public Property Typ() As Integer
        Get
            Return _Typ
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Typ", _Typ, value)
        End Set
    End Property

    Public Property Precitana() As Boolean
        Get
            Return _Precitana
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Precitana", _Precitana, value)
        End Set
    End Property

End Class
