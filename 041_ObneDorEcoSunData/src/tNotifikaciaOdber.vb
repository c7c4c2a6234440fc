' Stored per-user push subscription whose Endpoint, P256DH, Auth and ExpirationTime mirror the
' fields of a Web Push subscription, plus a LastSeen time. DeferredDeletion(False) makes a delete
' remove the row at once instead of marking it deleted.
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel

Imports DevExpress.Data.Filtering

<Aplikacia(eAplikaciaTyp.EDI)>
<NazovTabulky("Notifikácia odber", "Notifikácie odbery")>
<DeferredDeletion(False)>
Public Class tNotifikaciaOdber : Inherits XpoEcoSun
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    Private _UserID As Guid
    Public Property UserID As Guid
        Get
            Return _UserID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(UserID), _UserID, value)
        End Set
    End Property


    Private _Endpoint As String
    ''' <summary>
    ''' Unlimited size because endpoint URLs can exceed a default column length; P256DH below is
    ''' capped at 250 and Auth keeps the XPO default size.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property Endpoint As String
        Get
            Return _Endpoint
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Endpoint), _Endpoint, value)
        End Set
    End Property

    Private _P256DH As String
    <Size(250)>
    Public Property P256DH As String
        Get
            Return _P256DH
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(P256DH), _P256DH, value)
        End Set
    End Property

    Private _Auth As String
    Public Property Auth As String
        Get
            Return _Auth
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Auth), _Auth, value)
        End Set
    End Property


    ''' <summary>
    ''' Nullable, so a subscription without an expiry is stored as Nothing rather than as 0.
    ''' </summary>
    Private _ExpirationTime As Integer?
    Public Property ExpirationTime As Integer?
        Get
            Return _ExpirationTime
        End Get
        Set(value As Integer?)
            SetPropertyValue(NameOf(ExpirationTime), _ExpirationTime, value)
        End Set
    End Property

    Private _LastSeen As Date
    Public Property LastSeen As Date
        Get
            Return _LastSeen
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(LastSeen), _LastSeen, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Empty log text keeps the subscription keys and endpoint out of log entries.
            Return ""
        End Get
    End Property
End Class
