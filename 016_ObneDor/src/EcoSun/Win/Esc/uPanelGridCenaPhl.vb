' When the toolbar button is clicked, Program.Main imports fuel prices using the panel's Uow while
' a wait indicator shows. Afterwards the user gets a warning or a completion notice, and the grid
' refreshes.
Imports ObneDor.Fw
Imports ObneDor.Fw.Ctls.Interf
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Ctls.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports System
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Win.Esc

Namespace EcoSun.Win.Esc
Public Class uPanelGridCenaPhl
	'
	Public Sub New()
		' This call is required by the designer.
		InitializeComponent()
		' Add any initialization after the InitializeComponent() call.
	End Sub
	'
	Private Sub CitajPHL(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNacitajPHL.ItemClick
		Me.ImportCienPalivAPI()
	End Sub
	'
	Private Sub ImportCienPalivAPI()
		Dim chyba = String.Empty
		Try
			Cakaj(True, "Importujem ceny palív!")

			Program.Main(Me.Uow, chyba)

		Catch ex As Exception
			Cakaj(False)
			Vystraha("Nastala chyba pri importe cien palív!", ex.Message)
		Finally
			Cakaj(False)
			' Finally also runs after a caught exception, so while chyba is still empty the
			' completion notice follows the warning.
			If String.IsNullOrEmpty(chyba) Then
				Oznam("Import ukončený.")
			Else
				Vystraha(chyba)
			End If
			Me.GridView.RefreshData
		End Try
	End Sub
	'
End Class
End Namespace
