' Persistent XPO record describing one audited change: a timestamp, a user name, a table name, a
' change kind, a description, the changed object's Guid and a list of changed fields with no
' length cap. Every setter goes through SetPropertyValue with its own property name as a string,
' so that string must be kept equal to the property name when renaming. Both free-text setters
' replace the modifier-letter apostrophe with a plain apostrophe before storing.
Imports DevExpress.Xpo

''' <summary>
''' Reprezentuje jeden záznam pre audit log
''' </summary>
Public Class AuditLog
    Inherits XPCustomObjectExt

    Private _Oid As Guid
    Private _Datum As DateTime
    Private _Uzivatel As String
    Private _Tabulka As String
    Private _Zmena As String
    Private _Popis As String
    Private _ObjektOid As Guid
    Private _zmenenePolia As String

#Region "Properties"
    ''' <summary>
    ''' AutoGenerate makes XPO assign a fresh Guid when a new record is saved, so callers need not
    ''' set Oid. Overloads hides the base class's Oid.
    ''' </summary>
    <Key(AutoGenerate:=True)> _
    Public Overloads Property Oid() As Guid
        Get
            Return Me._Oid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("Oid", _Oid, value)
        End Set
    End Property

    Public Property Datum() As DateTime
        Get
            Return Me._Datum
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("Datum", Me._Datum, value)
        End Set
    End Property

    ''' <summary>
    ''' Limited to 20 characters and indexed, which keeps lookups of one user's entries cheap.
    ''' </summary>
    <Size(20), Indexed()> _
    Public Property Uzivatel() As String
        Get
            Return Me._Uzivatel
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Uzivatel", _Uzivatel, value)
        End Set
    End Property

    <Size(30)> _
    Public Property Tabulka() As String
        Get
            Return Me._Tabulka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Tabulka", _Tabulka, value)
        End Set
    End Property

    <Size(10)> _
    Public Property Zmena() As String
        Get
            Return Me._Zmena
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Zmena", _Zmena, value)
        End Set
    End Property

    <Size(100)> _
    Public Property Popis() As String
        Get
            Return Me._Popis
        End Get
        Set(ByVal value As String)
            ' Nothing passes through unchanged. For example, "Peterʼs" is stored as "Peter's".
            If Not value Is Nothing Then value = value.Replace("ʼ", "'")
            SetPropertyValue(Of String)("Popis", _Popis, value)
        End Set
    End Property

    Public Property ObjektOid() As Guid
        Get
            Return Me._ObjektOid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("ObjektOid", _ObjektOid, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)> _
    Public Property ZmenenePolia() As String
        Get
            Return Me._zmenenePolia
        End Get
        Set(ByVal value As String)
            If Not value Is Nothing Then value = value.Replace("ʼ", "'")
            SetPropertyValue(Of String)("ZmenenePolia", _zmenenePolia, value)
        End Set
    End Property
#End Region

    Public Sub New()

    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

End Class
