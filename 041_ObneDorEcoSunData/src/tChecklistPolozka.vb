' Holds one checklist item in memory only: a position, a name and three flags. Each value is set
' through SetPropertyValue, so change notifications fire.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' NonPersistent keeps XPO from mapping the class to a table, so these items are not written to the
''' database.
''' </summary>
<NonPersistent()>
Public Class tChecklistPolozka
    Inherits XPObjectObneDor

    ''' <summary>
    ''' The constructor takes a UnitOfWorkSun rather than a plain Session, so items are created in
    ''' that unit of work.
    ''' </summary>
    Public Sub New(session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Private _index As Integer
    Public Property Index As Integer
        Get
            Return _index
        End Get
        Set(ByVal value As Integer)
            ' SetPropertyValue stores the value and raises the change notification only when the
            ' value differs from the current one.
            SetPropertyValue(NameOf(Index), _index, value)
        End Set
    End Property

    Private _nazov As String
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    Private _requested As Boolean
    Public Property Requested As Boolean
        Get
            Return _requested
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Requested), _requested, value)
        End Set
    End Property

    Private _received As Boolean
    Public Property Received As Boolean
        Get
            Return _received
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Received), _received, value)
        End Set
    End Property

    Private _nA As Boolean
    Public Property NA As Boolean
        Get
            Return _nA
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(NA), _nA, value)
        End Set
    End Property

    ''' <summary>
    ''' Items report an empty log string.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
