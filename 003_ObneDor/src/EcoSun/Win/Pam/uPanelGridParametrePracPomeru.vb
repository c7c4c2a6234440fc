' Shows a grid of employment-relationship parameters whose group rows are drawn as colored HTML
' text. PoInit runs the base initialization, then binds three selector helpers to the
' employment-relationship, year and month bar edit items. The group-row draw handler rewrites the
' caption only for groupings by the parent's number or by year, and other groupings keep the
' grid's default text.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo



Namespace EcoSun.Win.Pam
Public Class uPanelGridParametrePracPomeru
    Inherits uPanelGrid

    Public VyberZamestnanec As VyberPracPomerHelper
    Public VyberRok As VyberRokPPHelper
    Public VyberMesiac As VyberMesiacPPHelper

    Public Overrides Sub PoInit()
        ' Base initialization runs before the helpers are created, because each helper receives
        ' this panel and one of its bar items.
        MyBase.PoInit()
        VyberZamestnanec = New VyberPracPomerHelper(Me, BarEditItemPracPomer)
        VyberRok = New VyberRokPPHelper(Me, BarEditItemRok)
        VyberMesiac = New VyberMesiacPPHelper(Me, BarEditItemMesiac)
    End Sub


    Private Sub GridView_CustomDrawGroupRow(sender As Object, e As RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow
        Dim vInfo As GridGroupRowInfo = TryCast(e.Info, GridGroupRowInfo)
        Dim Parameter As tPamPracovnyPomerParametre

        ' Without HTML drawing enabled, the color tags built below would show as literal text.
        GridView.OptionsView.AllowHtmlDrawGroups = True

        If vInfo.Column.FieldName = "Rodic.Cislo" Then
            vInfo.GroupText = "<color=OrangeRed>" & vInfo.GroupValueText & "</color> "
            ' The row fetched through the group row handle supplies the parent's employee name,
            ' which is shown after the number.
            Parameter = GridView.GetRow(e.RowHandle)
            vInfo.GroupText &= "<color=SlateBlue>" & Parameter.Rodic.Zamestnanec.PriezviskoMenoTitul & "</color> "
            vInfo.GroupText &= "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        ElseIf vInfo.Column.FieldName = "Rok" Then
            vInfo.GroupText = "<color=LightGreen>" & vInfo.GroupValueText & "</color> "
            vInfo.GroupText &= "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        End If

    End Sub

End Class
End Namespace
