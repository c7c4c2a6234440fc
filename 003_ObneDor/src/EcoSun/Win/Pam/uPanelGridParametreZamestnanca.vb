' Shows employee parameter rows in a grid whose toolbar holds employee, year and month selectors,
' and custom-paints group headers. Employee groups show their value, the employee's name and the
' summary. Year groups show their value and the summary, each in its own colour.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Pam
Public Class uPanelGridParametreZamestnanca

    Public VyberZamestnanec As VyberZamestnanecHelper
    Public VyberRok As VyberRokHelper
    Public VyberMesiac As VyberMesiacHelper

    ''' <summary>
    ''' The base initialization runs first, then each selector helper is bound to its toolbar edit
    ''' item.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        VyberZamestnanec = New VyberZamestnanecHelper(Me, BarEditItemZamestnanec)
        VyberRok = New VyberRokHelper(Me, BarEditItemRok)
        VyberMesiac = New VyberMesiacHelper(Me, BarEditItemMesiac)

    End Sub

    Private Sub GridView_CustomDrawGroupRow(sender As Object, e As RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow
        Dim rowInfo As GridGroupRowInfo = TryCast(e.Info, GridGroupRowInfo)
        ' HTML drawing is switched on here, on each draw, so that the color tags below render.
        GridView.OptionsView.AllowHtmlDrawGroups = True
        If rowInfo.Column.FieldName = "Rodic.OSC" Then
            rowInfo.GroupText = "<color=OrangeRed>" + rowInfo.GroupValueText + "</color> "
            ' If the row or its Rodic is Nothing, the name part stays empty.
            rowInfo.GroupText += "<color=SlateBlue>" + DirectCast(GridView.GetRow(e.RowHandle), ObneDor.EcoSun.Data.tPamKmenParametre)?.Rodic?.PriezviskoMenoTitul + "</color> "

            rowInfo.GroupText += "<color=LightSteelBlue>" + GridView.GetGroupSummaryText(e.RowHandle) + "</color> "

        ElseIf rowInfo.Column.FieldName = "Rok" Then
            rowInfo.GroupText = "<color=LightGreen>" + rowInfo.GroupValueText + "</color> "

            rowInfo.GroupText += "<color=LightSteelBlue>" + GridView.GetGroupSummaryText(e.RowHandle) + "</color> "
        End If
    End Sub

End Class

End Namespace
