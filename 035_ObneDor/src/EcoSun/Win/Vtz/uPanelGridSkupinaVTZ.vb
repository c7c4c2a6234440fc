' Custom-draws the grid's group rows for the DruhVtz and TypZariadeniaElektricke columns as
' colored HTML text followed by the group's summary text. SetRowStyle applies the base styling
' first, then shows the group panel on a single row with Office-style group drawing.
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid.Views.Grid

Namespace EcoSun.Win.Vtz
Public Class uPanelGridSkupinaVTZ

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    Private Sub GridView_CustomDrawGroupRow(sender As Object, e As RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow
        Dim vInfo = TryCast(e.Info, GridGroupRowInfo)

        ' Set each time a group row is drawn, so the color tags placed in GroupText below are
        ' rendered rather than shown as text.
        Me.GridView.OptionsView.AllowHtmlDrawGroups = True

        ' Group rows for any other column keep the default text the grid supplies.
        If vInfo.Column.FieldName = "DruhVtz" Then

            vInfo.GroupText = "<color=OrangeRed>" & vInfo.GroupValueText & "</color> "
            ' For a group value X the text becomes "<color=OrangeRed>X</color> " followed by the
            ' summary text in LightSteelBlue.
            vInfo.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        ElseIf vInfo.Column.FieldName = "TypZariadeniaElektricke" Then

            ' A value of "0" or an empty value is shown with the fixed label "Skupiny VTZ"
            ' instead.
            If vInfo.GroupValueText = "0" Or vInfo.GroupValueText = String.Empty Then
                vInfo.GroupText = "<color=LightGreen>" & "Skupiny VTZ" & "</color> "
            Else
                vInfo.GroupText = "<color=LightGreen>" & vInfo.GroupValueText & "</color> "
            End If

            vInfo.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        End If
    End Sub
    Public Overrides Sub SetRowStyle()

        ' The base styling runs first, so the group panel settings below take precedence over it.
        MyBase.SetRowStyle()

        Me.GridView.OptionsView.ShowGroupPanel = True
        Me.GridView.OptionsView.ShowGroupPanelColumnsAsSingleRow = True
        Me.GridView.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office
    End Sub

End Class
End Namespace
