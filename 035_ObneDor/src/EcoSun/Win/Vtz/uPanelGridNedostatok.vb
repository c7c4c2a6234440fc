' Extends the shared grid panel with two events that forward changes from its GridView: a focus
' move on a row, and a change in the number of rows. It also pins the tab-visibility key to one
' fixed value. Group rows are drawn as HTML-colored text for four grouping fields. Each of these
' rows shows the group value, or a placeholder when it is blank, followed by the group summary.
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors


Namespace EcoSun.Win.Vtz

Public Class uPanelGridNedostatok
    Inherits Fw.Win.uPanelGrid

    ''' <summary>
    ''' The handler receives the panel itself rather than event args, so listeners can read the grid
    ''' state straight from it.
    ''' </summary>
    Public Delegate Sub ZmenaRiadkuEventHandler(ByVal PanelGrid As uPanelGridNedostatok)
    Public Event ZmenaRiadkovGridu(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event ZmenaRiadku As ZmenaRiadkuEventHandler

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub GridView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        RaiseEvent ZmenaRiadku(Me)
    End Sub

    ''' <summary>
    ''' Public as well as wired to RowCountChanged. It passes on the view's sender and args
    ''' unchanged, so sender is the GridView, not this panel.
    ''' </summary>
    Public Sub VyvolajZmenaRiadkovGridu(ByVal sender As Object, ByVal e As EventArgs) Handles GridView.RowCountChanged
        RaiseEvent ZmenaRiadkovGridu(sender, e)
    End Sub

    ''' <summary>
    ''' The koho argument is ignored; the base call always receives the same fixed key.
    ''' </summary>
    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        MyBase.NastavViditelnostZalozky("VtzModulyNedostatky")
    End Sub

    Private Sub GridView_CustomDrawGroupRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow
        Dim Info As GridGroupRowInfo = TryCast(e.Info, GridGroupRowInfo)
        Dim odkazOFLQUE As Boolean = False
        ' The <color> tags below render only with HTML group drawing on, so it is switched on at
        ' every group draw.
        GridView.OptionsView.AllowHtmlDrawGroups = True

        ' Example: an empty organization value gives "Bez organizácie" in SlateBlue, followed by
        ' the summary text in LightSteelBlue.
        If Info.Column.FieldName = "Prehliadka.Zariadenie.Organizacia.Nazov" Then    ' skupina Organizacia
            If String.IsNullOrEmpty(Info.GroupValueText) Then
                Info.GroupText = "<color=SlateBlue>Bez organizácie</color> "
            Else
                Info.GroupText = "<color=SlateBlue>" & Info.GroupValueText & "</color> "
            End If
            Info.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "

        ElseIf Info.Column.FieldName = "Prehliadka.Zariadenie.Umiestnenie.Popis" Then    ' skupina Umiestnenie
            If String.IsNullOrEmpty(Info.GroupValueText) Then
                Info.GroupText = "<color=LightGreen>Bez umiestnenia</color> "
            Else
                Info.GroupText = "<color=LightGreen>" & Info.GroupValueText & "</color> "
            End If
            Info.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "

        ElseIf Info.Column.FieldName = "Prehliadka.DruhVtz" Then    ' skupina Druh VTZ
            ' This branch has no blank fallback, so an empty value shows only the summary. Fields
            ' matched by no branch keep the grid's default group text.
            Info.GroupText = "<color=OrangeRed>" & Info.GroupValueText & "</color> "
            Info.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "

        ElseIf Info.Column.FieldName = "Prehliadka.ZariadenieElektricke.TypZariadeniaElektricke" Then
            ' A value text of "0" is shown with the same placeholder as an empty one.
            If Info.GroupValueText = "0" Or Info.GroupValueText = String.Empty Then
                Info.GroupText = "<color=LightGreen>Bez zaradenia</color> "
            Else
                Info.GroupText = "<color=LightGreen>" & Info.GroupValueText & "</color> "
            End If
            Info.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "

        End If

    End Sub

End Class
End Namespace
