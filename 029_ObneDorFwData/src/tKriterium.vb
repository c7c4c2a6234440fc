' Persistent record linking a user, through the uzivatel-kriterium association, to a type and a
' criterion string kept for it. Each setter goes through SetPropertyValue so the session tracks
' the change.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

Public Class tKriterium
    Inherits XPObjectObneDor

    Private _uzivatelBase As tUzivatelBase
    Private _typ As Type
    Private _kriterium As String

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Association("uzivatel-kriterium")> _
    Public Property UzivatelBase() As tUzivatelBase
        Get
            Return _uzivatelBase
        End Get
        Set(ByVal Value As tUzivatelBase)
            SetPropertyValue("Uzivatel", _uzivatelBase, Value)
        End Set
    End Property

    ''' <summary>
    ''' Holds a System.Type object rather than a type name.
    ''' </summary>
    Public Property Tabulka() As Type
        Get
            Return _typ
        End Get
        Set(ByVal Value As Type)
            SetPropertyValue("Tabulka", _typ, Value)
        End Set
    End Property

    Public Property Kriterium() As String
        Get
            Return _kriterium
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Kriterium", _kriterium, Value)
        End Set
    End Property

    ''' <summary>
    ''' Empty, so records of this class add no log text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property
End Class
