' Persists one named panel inside a saved layout and owns the grid settings saved for it.
' Rozlozenie is the child end of Layout-Panel, paired with tRozlozenie.Panely. NastaveniaGridov is
' the aggregated parent end of Panel-GridView.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class tPanel
    Inherits XPObjectBase

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private _Rozlozenie As tRozlozenie
    <Association("Layout-Panel")> _
    Public Property Rozlozenie() As tRozlozenie
        Get
            Return _Rozlozenie
        End Get
        Set(ByVal value As tRozlozenie)
            SetPropertyValue("Rozlozenie", _Rozlozenie, value)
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
    ''' <summary>
    ''' Aggregated, so the grid settings are deleted together with the panel.
    ''' </summary>
    <Aggregated, Association("Panel-GridView", GetType(tNastavenieGridu))> _
    Public ReadOnly Property NastaveniaGridov() As XPCollectionSun
        Get
            Return GetCollection("NastaveniaGridov")
        End Get
    End Property

End Class
