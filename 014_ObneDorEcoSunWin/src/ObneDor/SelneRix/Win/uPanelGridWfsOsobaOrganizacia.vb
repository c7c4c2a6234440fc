' Option Compare Text makes the field-name checks below case-insensitive. The grid panel colors
' the group rows for two grouping fields using HTML tags: the group value gets its own color and
' the group summary is shown in light steel blue. Rows whose Neplatny field is true are drawn in
' dark gray by a format condition. That condition is added through the SetRowStyle override, which
' runs every time the data source changes.
Option Compare Text
Imports ObneDor.EcoSun.Win
Imports System.ComponentModel
Imports ObneDor.SelneRix.Data.Esw
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Namespace Global.ObneDor.SelneRix.Win
Public Class uPanelGridWfsOsobaOrganizacia

	Public Sub New()
		MyBase.New()

		' This call is required by the Component Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.

	End Sub

	Private Sub GridView_CustomDrawGroupRow(sender As Object, e As RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow

		Dim lFGI = TryCast(e.Info, GridGroupRowInfo)
		' The color tags only render as colors while HTML drawing of group rows is on.
		GridView.OptionsView.AllowHtmlDrawGroups = True
		' Group rows for any other column keep their default text.
		If lFGI.Column.FieldName = "SchvalujeOrganizacia.Nazov" Then
			lFGI.GroupText = "<color=OrangeRed>" & lFGI.GroupValueText & "</color> "
			lFGI.GroupText &= "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
		ElseIf lFGI.Column.FieldName = "Typ.Nazov" Then
			lFGI.GroupText = "<color=SlateBlue>" & lFGI.GroupValueText & "</color> "
			lFGI.GroupText &= "<color=LightSteelBlue>" & GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
		End If
	End Sub
	Private Sub SetRowColors()
		Dim NecinneSFC As New Fw.Win.bStyleFormatConditionStatic
		NecinneSFC.ApplyToRow = True
		NecinneSFC.Appearance.ForeColor = Color.DarkGray
		NecinneSFC.Appearance.Options.UseForeColor = True
		NecinneSFC.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
		' The expression names the Neplatny field, and ApplyToRow grays the whole row rather than
		' a single cell.
		NecinneSFC.Expression = "[Neplatny] = true"
		NecinneSFC.Name = "Neplatny"
		AddFormatCondition(NecinneSFC)
	End Sub
	Private Sub GridView_DataSourceChanged(sender As Object, e As EventArgs) Handles GridView.DataSourceChanged

		SetRowStyle()
	End Sub
	Public Overrides Sub SetRowStyle()

		' The base styling runs first, and the gray condition is then added on top of it.
		MyBase.SetRowStyle()
		SetRowColors()
	End Sub
End Class
End Namespace
