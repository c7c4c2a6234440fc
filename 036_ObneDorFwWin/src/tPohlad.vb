' Persists a named view of a form and owns that view's layouts. It is the middle level of the tree
' that runs form, view, layout, panel, grid settings. Formular pairs with
' tNastaveniaFormulara.Pohlady through Formular-Pohlad.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class tPohlad
    Inherits XPObjectBase

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private _Formular As tNastaveniaFormulara
    <Association("Formular-Pohlad")> _
    Public Property Formular() As tNastaveniaFormulara
        Get
            Return _Formular
        End Get
        Set(ByVal value As tNastaveniaFormulara)
            SetPropertyValue("Formular", _Formular, value)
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
    ''' Aggregated, so the layouts are deleted along with the view.
    ''' </summary>
    <Aggregated, Association("Pohlad-Layout", GetType(tRozlozenie))> _
    Public ReadOnly Property Rozlozenia() As XPCollectionSun
        Get
            Return GetCollection("Rozlozenia")
        End Get
    End Property

End Class
