' Holds a person's Guid, full name and organization Guid as an XPO object that the NonPersistent
' attribute keeps out of the database. Every setter goes through SetPropertyValue, so
' property-change notifications still fire.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<NonPersistent>
Public Class lOsobaPomocneData
    Inherits XPObjectBase
    ''' <summary>
    ''' Needs a UnitOfWorkEcoSun session, which is handed straight to XPObjectBase.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    Private _Osoba As Guid
    Public Property Osoba As Guid
        Get
            Return _Osoba
        End Get
        Set(value As Guid)
            SetPropertyValue("Osoba", _Osoba, value)
        End Set
    End Property

    Private _CeleMeno As String
    Public Property CeleMeno As String
        Get
            Return _CeleMeno
        End Get
        Set(value As String)
            SetPropertyValue("CeleMeno", _CeleMeno, value)
        End Set
    End Property
    Private _Organizacia As Guid
    Public Property Organizacia As Guid
        Get
            Return _Organizacia
        End Get
        Set(value As Guid)
            SetPropertyValue("Organizacia", _Organizacia, value)
        End Set
    End Property

End Class
