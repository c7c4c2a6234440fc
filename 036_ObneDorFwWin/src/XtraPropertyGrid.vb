' Wraps a DevExpress PropertyGridControl in a user control and exposes its toolbar buttons, search
' box and description panel as Boolean properties. ShowDescription and ShowCategories keep their
' state in the checked state of toolbar buttons. The CheckedChanged handlers copy that state onto
' the description panel and onto the grid's root categories, so setting either property takes
' effect through those handlers. SelectedObject passes straight through to the inner grid.
Imports System.ComponentModel
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraCharts.Designer.Native
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraVerticalGrid

<Browsable(False)>
Public Class XtraPropertyGrid
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' DefaultValue only tells the designer which value it need not serialize; the real value is
    ''' whatever the button's Checked holds.
    ''' </summary>
    <DefaultValue(True)>
    Public Property ShowDescription As Boolean
        Get
            Return btnDescription.Checked
        End Get
        Set(value As Boolean)
            btnDescription.Checked = value
        End Set
    End Property

    <DefaultValue(True)>
    Public Property ShowCategories As Boolean
        Get
            Return btnCategories.Checked
        End Get
        Set(value As Boolean)
            btnCategories.Checked = value
        End Set
    End Property


    ''' <summary>
    ''' Unlike the two properties above, this one and ShowSearch toggle visibility directly, with no
    ''' handler in between.
    ''' </summary>
    <DefaultValue(True)>
    Public Property ShowButtons As Boolean
        Get
            Return buttonsPanel.Visible
        End Get
        Set(value As Boolean)
            buttonsPanel.Visible = value
        End Set
    End Property

    <DefaultValue(True)>
    Public Property ShowSearch As Boolean
        Get
            Return searchControl1.Visible
        End Get
        Set(value As Boolean)
            searchControl1.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Gives callers the inner grid for settings this wrapper does not expose.
    ''' </summary>
    Public ReadOnly Property PropertyGrid As PropertyGridControl
        Get
            Return propertyGridControl1
        End Get
    End Property

    Public Property SelectedObject As Object
        Get
            Return propertyGridControl1.SelectedObject
        End Get
        Set(value As Object)
            propertyGridControl1.SelectedObject = value
        End Set
    End Property

    Private Sub btnDescription_CheckedChanged(sender As Object, e As EventArgs)
        propertyDescriptionControl1.Visible = btnDescription.Checked
    End Sub

    Private Sub btnCategories_CheckedChanged(sender As Object, e As EventArgs)
        ' Unchecking hides the root category rows, so properties are shown without grouping.
        propertyGridControl1.OptionsView.ShowRootCategories = btnCategories.Checked
    End Sub

End Class
