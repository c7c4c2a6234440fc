' Persists a form's saved window placement through XPO: an indexed form key, the position, the
' size and the window state, plus the views saved for that form. Each setter goes through
' SetPropertyValue, so XPO sees the change and marks the object modified for the next commit.
' Pohlady is the one-to-many end of the Formular-Pohlad association, and its other end is
' tPohlad.Formular.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class tNastaveniaFormulara
    Inherits XPObjectBase

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private _Formular As String
    ''' <summary>
    ''' The index is not marked unique, so more than one record can share the same form key.
    ''' </summary>
    <Indexed()> _
    Public Property Formular() As String
        Get
            Return _Formular
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Formular", _Formular, value)
        End Set
    End Property
    Private _PoziciaX As Integer
    Public Property PoziciaX() As Integer
        Get
            Return _PoziciaX
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("PoziciaX", _PoziciaX, value)
        End Set
    End Property
    Private _PoziciaY As Integer
    Public Property PoziciaY() As Integer
        Get
            Return _PoziciaY
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("PoziciaY", _PoziciaY, value)
        End Set
    End Property
    Private _VelkostX As Integer
    Public Property VelkostX() As Integer
        Get
            Return _VelkostX
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("VelkostX", _VelkostX, value)
        End Set
    End Property
    Private _VelkostY As Integer
    Public Property VelkostY() As Integer
        Get
            Return _VelkostY
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("VelkostY", _VelkostY, value)
        End Set
    End Property
    ''' <summary>
    ''' Stored as a plain integer, not as an enum type.
    ''' </summary>
    Private _WindowState As Integer
    Public Property WindowState() As Integer
        Get
            Return _WindowState
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("WindowState", _WindowState, value)
        End Set
    End Property
    ''' <summary>
    ''' Aggregated means the views belong to this record: deleting it deletes them as well.
    ''' </summary>
    <Aggregated, Association("Formular-Pohlad", GetType(tPohlad))> _
    Public ReadOnly Property Pohlady() As XPCollectionSun
        Get
            Return GetCollection("Pohlady")
        End Get
    End Property

End Class
