' Supplies a grid panel with three toolbar selectors for person, year and month, created once base
' initialization has run. It also recolors group-row captions as HTML for two grouping columns,
' appending each group's summary text.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win.Pu

Namespace EcoSun.Win.Pam
Public Class uPanelGridParametreOsoby

    Public VyberZamestnanec As VyberOsobaHelper
    Public VyberRok As VyberRokOsobaHelper
    Public VyberMesiac As VyberMesiacOsobaHelper

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The three selector fields stay Nothing until this runs.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()

        VyberZamestnanec = New VyberOsobaHelper(Me, BarEditItemOsoba)
        VyberRok = New VyberRokOsobaHelper(Me, BarEditItemRok)
        VyberMesiac = New VyberMesiacOsobaHelper(Me, BarEditItemMesiac)
    End Sub

    Private Sub GridView_CustomDrawGroupRow(sender As Object, e As RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow
        Dim groupRowInfo As GridGroupRowInfo = TryCast(e.Info, GridGroupRowInfo)
        ' Without HTML drawing, the color tags would show up as literal text in the caption.
        GridView.OptionsView.AllowHtmlDrawGroups = True

        ' Rows grouped by any other column keep their default caption.
        If groupRowInfo.Column.FieldName = "Rodic.PriezviskoMenoTitul" Then
            groupRowInfo.GroupText = "<color=OrangeRed>" & groupRowInfo.GroupValueText & "</color> "
            groupRowInfo.GroupText &= "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        ElseIf groupRowInfo.Column.FieldName = "Rok" Then
            groupRowInfo.GroupText = "<color=LightGreen>" & groupRowInfo.GroupValueText & "</color> "
            groupRowInfo.GroupText &= "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        End If
    End Sub

End Class
End Namespace
