' Persists a user's favourite menu entries as XPO records. The source object is identified by the
' table name plus its Guid rather than by an object reference, so one class can point into any
' table. Every setter passes NameOf of its property to SetPropertyValue, which keeps the tracked
' name right if the property is renamed.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

''' <summary>
''' A user's menu record: a favourite that opens an object of another table (Tabulka, OidZdroj)
''' in the way Typ names. One record per source object, type and user.
''' </summary>
<Aplikacia()>
Public Class tMenuZaznam
    Inherits XPObjectObneDor

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private _aplikacia As eAplikaciaTyp
    Public Property Aplikacia As eAplikaciaTyp
        Get
            Return _aplikacia
        End Get
        Set(value As eAplikaciaTyp)
            SetPropertyValue(NameOf(Aplikacia), _aplikacia, value)
        End Set
    End Property

    Private _oidZdroj As Guid
    ''' <summary>
    ''' This is a bare Guid with no reference, so the record stays even if the source object is
    ''' deleted.
    ''' </summary>
    Public Property OidZdroj As Guid
        Get
            Return _oidZdroj
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(OidZdroj), _oidZdroj, value)
        End Set
    End Property

    Private _tabulka As String
    ''' <summary>
    ''' Holds the name of the source object's table; together with OidZdroj it locates the object.
    ''' </summary>
    <Size(255)>
    Public Property Tabulka As String
        Get
            Return _tabulka
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Tabulka), _tabulka, value)
        End Set
    End Property

    Private _typ As enumTypMenuZaznam
    Public Property Typ As enumTypMenuZaznam
        Get
            Return _typ
        End Get
        Set(value As enumTypMenuZaznam)
            SetPropertyValue(NameOf(Typ), _typ, value)
        End Set
    End Property

    ''' <summary>
    ''' This is a persistent reference, so the record is tied to one user row.
    ''' </summary>
    Private _uzivatel As tUzivatel
    Public Property Uzivatel As tUzivatel
        Get
            Return _uzivatel
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(NameOf(Uzivatel), _uzivatel, value)
        End Set
    End Property

    Private _nazov As String
    <Size(255)>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' This returns Nazov as stored, so it is Nothing until a name is set.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property
End Class
