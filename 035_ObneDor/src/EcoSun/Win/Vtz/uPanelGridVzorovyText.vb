Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid.Views.Grid

Namespace EcoSun.Win.Vtz
Public Class uPanelGridVzorovyText
    Public Sub New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Same coloring scheme as the group rows of the VTZ group grid, extended to a third grouping
    ''' column, KategReviznejSpravy.Nazov.
    ''' </summary>
    Private Sub GridView_CustomDrawGroupRow(sender As Object, e As RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow
        Dim vInfo = TryCast(e.Info, GridGroupRowInfo)

        Me.GridView.OptionsView.AllowHtmlDrawGroups = True

        If vInfo.Column.FieldName = "DruhVtz" Then

            vInfo.GroupText = "<color=OrangeRed>" & vInfo.GroupValueText & "</color> "
            vInfo.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        ElseIf vInfo.Column.FieldName = "TypZariadeniaElektricke" Then

            ' A value of "0" gets the label "nezaradené", and this check comes before the row
            ' lookup below.
            If vInfo.GroupValueText = "0" Then
                vInfo.GroupText = "<color=LightGreen>" & "nezaradené" & "</color> "
            ElseIf CType(GridView.GetRow(e.RowHandle), tTextReviznejSpravy).DruhVtz <> EnumDruhVTZ.A_OSTATNE Then
                vInfo.GroupText = "<color=LightGreen>" & CType(GridView.GetRow(e.RowHandle), tTextReviznejSpravy).DruhVtz.ToString & "</color> "
            Else
                vInfo.GroupText = "<color=LightGreen>" & vInfo.GroupValueText & "</color> "
            End If

            vInfo.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        ElseIf vInfo.Column.FieldName = "KategReviznejSpravy.Nazov" Then

            ' A null or empty category name is labeled "bez kategórie".
            If String.IsNullOrEmpty(vInfo.GroupValueText) Then
                vInfo.GroupText = "<color=SlateBlue>" & "bez kategórie" & "</color> "
            Else
                vInfo.GroupText = "<color=SlateBlue>" & vInfo.GroupValueText & "</color> "
            End If

            ' Every branch ends the same way, with the group's summary text appended in
            ' LightSteelBlue.
            vInfo.GroupText += "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        End If

    End Sub

    ''' <summary>
    ''' The koho argument is ignored, and the base method receives the fixed key
    ''' "VtzModulyRevizneSpravy".
    ''' </summary>
    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        MyBase.NastavViditelnostZalozky("VtzModulyRevizneSpravy")
    End Sub

End Class


End Namespace
