' Grid panel of trips. The constructor registers two print reports, and PripravTlac runs before
' printing and may replace the report name it is given by reference. A toolbar button calls
' KopiaSluzobnejCesty.
Imports ObneDor.Fw
Imports ObneDor.Fw.Ctls.Interf
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Ctls.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Esc
Imports System.Net.Http
Imports Newtonsoft.Json

Namespace EcoSun.Win.Esc
Public Class uPanelGridCesty
	Public Sub New()
		' This call is required by the designer.
		InitializeComponent()
		' Add any initialization after the InitializeComponent() call.
		PrintReports.Add("Esc_príkaz", New ObjektTlace("rptEscPrikaz", True, False))
		PrintReports.Add("Esc_vyúčtovanie", New ObjektTlace("rptVyuctovanie", True, False))
	End Sub

	Public nastavenieEcoSunu As tNastaveniaEcoSunGlobal
	Public Overrides Sub PripravTlac(ByRef reportName As String, ByVal lenReport As Boolean, Optional ByVal lenOzna As Boolean = False)
		' Only the settlement report is redirected, based on the focused row's trip type; other
		' report names pass through unchanged.
		If reportName = "rptVyuctovanie" Then
			Dim sc = CType(GridView.GetRow(GridView.FocusedRowHandle), tPrikazSC)

			If sc.PrikazTyp IsNot Nothing Then
				' TSC or TUZ selects the domestic layout, and any other code selects the foreign
				' one.
				If sc.PrikazTyp.TypSCKod = "TSC" OrElse sc.PrikazTyp.TypSCKod = "TUZ" Then
					reportName = "rptVyuctovanieTuzemska"
				Else
					reportName = "rptVyuctovanieZahranicna"
				End If
			Else
				' Without a type the name stays rptVyuctovanie after the warning.
				Info.Vystraha("Záznam nemá zadaný druh SC!")
			End If
		End If
	End Sub

	Private Sub BarButtonItemMesacnyPrehlad_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemMesacnyPrehlad.ItemClick


	End Sub
	'
	Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
		Me.KopiaSluzobnejCesty()
	End Sub

End Class
End Namespace
