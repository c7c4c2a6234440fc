' Customizes a grid panel for deficiency types. Tab visibility is checked against one fixed
' permission key. Group-row captions are drawn as colored HTML text for three grouping columns,
' each showing the group value followed by its summary. SetRowStyle shows the group panel and
' switches group rows to text drawing.
Namespace EcoSun.Win.Vtz
Public Class uPanelGridDruhNedostatku

    ''' <summary>
    ''' postara sa o nastavenie spravnej viditelnosti na zaklade právomoci
    ''' </summary>
    ''' <param name="koho">menia parameter na to čo používajú</param>
    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        ' The koho argument is ignored, so the base always checks the same fixed key whoever
        ' calls.
        MyBase.NastavViditelnostZalozky("VtzModulyNedostatky")
    End Sub

    ''' <summary>
    ''' eventhandler na nastavenie textu group
    ''' </summary>
    ''' <param name="sender">objekt ktory to poslal</param>
    ''' <param name="e">argumenty</param>
    Private Sub GridView_CustomDrawGroupRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow
        Dim gInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = TryCast(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo)
        ' HTML drawing is switched on at each draw so the color tags below render rather than
        ' appear literally.
        Me.GridView.OptionsView.AllowHtmlDrawGroups = True

        ' Any other grouping column keeps its default caption.
        If gInfo.Column.FieldName = "DruhVtz" Then
            gInfo.GroupText = "<color=OrangeRed>" & gInfo.GroupValueText & "</color> "
            gInfo.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        ElseIf gInfo.Column.FieldName = "KategReviznejSpravy.Nazov" Then
            ' A value text of "0" marks rows with no category and is shown as "nezaradené"; for
            ' the NormaCYREZA column an empty string marks the same case.
            If gInfo.GroupValueText = "0" Then
                gInfo.GroupText = "<color=LimeGreen>nezaradené</color> "
            Else
                gInfo.GroupText = "<color=LimeGreen>" & gInfo.GroupValueText & "</color> "
            End If
            gInfo.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        ElseIf gInfo.Column.FieldName = "NormaCYREZA.Oznacenie" Then
            If gInfo.GroupValueText = String.Empty Then
                gInfo.GroupText = "<color=CornFlowerBlue>nezaradené</color> "
            Else
                gInfo.GroupText = "<color=CornFlowerBlue>" & gInfo.GroupValueText & "</color> "
            End If
            gInfo.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        End If
    End Sub

    ''' <summary>
    ''' nastavi prvierku pre podmienene formátovanie
    ''' </summary>
    Public Overrides Sub SetRowStyle()

        ' Base styling runs first, then the group panel is shown with all grouped columns in one
        ' row.
        MyBase.SetRowStyle()
        GridView.OptionsView.ShowGroupPanel = True
        GridView.OptionsView.ShowGroupPanelColumnsAsSingleRow = True
        GridView.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Text

    End Sub

End Class
End Namespace
