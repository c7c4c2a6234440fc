' Persists a named layout that belongs to a view and owns its panels. It sits one level between
' tPohlad and tPanel.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class tRozlozenie
    Inherits XPObjectBase

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private _Pohlad As tPohlad
    ''' <summary>
    ''' Setting this also moves the layout into the new view's Rozlozenia collection, because both
    ''' ends share Pohlad-Layout.
    ''' </summary>
    <Association("Pohlad-Layout")> _
    Public Property Pohlad() As tPohlad
        Get
            Return _Pohlad
        End Get
        Set(ByVal value As tPohlad)
            SetPropertyValue("Pohlad", _Pohlad, value)
        End Set
    End Property
    Private _Nazov As String
    Public Property Nazov() As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _Nazov, value)
        End Set
    End Property
    <Aggregated, Association("Layout-Panel", GetType(tPanel))> _
    Public ReadOnly Property Panely() As XPCollectionSun
        Get
            Return GetCollection("Panely")
        End Get
    End Property
    ''' <summary>
    ''' This is a public field, not a property, so writes to it skip SetPropertyValue and raise no
    ''' change notification.
    ''' </summary>
    Public Data() As Byte

End Class
