' Grid panel for defect types that uses one fixed tab-visibility key and draws group rows as
' coloured HTML text. Each group shows its value followed by its summary. Groups are matched by
' field name, and Option Compare Text makes these tests ignore case. Its row style adds a
' single-row group panel with Office-style group drawing.
Option Compare Text
Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
Public Class uPanelGridDruhNedostatkuUTZ

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' The koho argument is ignored, and the base class always receives "UtzModulyNedostatky".
    ''' </summary>
    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        MyBase.NastavViditelnostZalozky("UtzModulyNedostatky")
    End Sub
    Private Sub GridView_CustomDrawGroupRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow

        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = TryCast(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo)
        Me.GridView.OptionsView.AllowHtmlDrawGroups = True

        If info.Column.FieldName = "DruhUtz" Then
            info.GroupText = "<color=OrangeRed>" & info.GroupValueText & "</color> "
            info.GroupText += "<color=LightSteelBlue>" & Me.GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        ElseIf info.Column.FieldName = "KategReviznejSpravy.Nazov" Then
            ' For the report category, "0" is shown as "nezaradené".
            If info.GroupValueText = "0" Then
                info.GroupText = "<color=LimeGreen>nezaradené</color> "
            Else
                info.GroupText = "<color=LimeGreen>" & info.GroupValueText & "</color> "
            End If
            info.GroupText += "<color=LightSteelBlue>" & Me.GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        ElseIf info.Column.FieldName = "NormaCYREZA.Oznacenie" Then
            ' For the standard's designation, an empty value, not "0", is shown as "nezaradené",
            ' in CornFlowerBlue.
            If info.GroupValueText = String.Empty Then
                info.GroupText = "<color=CornFlowerBlue>nezaradené</color> "
            Else
                info.GroupText = "<color=CornFlowerBlue>" & info.GroupValueText & "</color> "
            End If
            info.GroupText += "<color=LightSteelBlue>" & Me.GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        End If

    End Sub
    ''' <summary>
    ''' The base row style is applied before the group panel settings, so these settings are the
    ''' ones left in effect.
    ''' </summary>
    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()

        Me.GridView.OptionsView.ShowGroupPanel = True
        Me.GridView.OptionsView.ShowGroupPanelColumnsAsSingleRow = True
        Me.GridView.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office

    End Sub

End Class
End Namespace
