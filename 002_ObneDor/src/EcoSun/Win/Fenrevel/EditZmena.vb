' Edit form that binds a text editor to the Kod property of tZmena and a lookup editor to tHS
' rows, doing neither in design mode.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditZmena


	Public Sub New()

		' Toto volanie je vyžadované dizajnérom.
		If Not Systemove.IsDesignMode Then
			InitializeComponent()
			InitControls()
		End If

	End Sub
	Public Sub New(EDP As EditDetailParametre)
		MyBase.New(EDP)

		If Not Systemove.IsDesignMode Then
			InitializeComponent()
			' InitControls must follow InitializeComponent, because the bound editors exist only
			' after it runs.
			InitControls()
		End If
	End Sub


	Private Sub InitControls()

		BindXpoTextEdit(BTextEditKod, NameOf(tZmena.Kod))
		' The lookup displays CisloNazov and lists the Cislo, Nazov and $CisloNazov columns from
		' the tHS query.
		BindXpoLookupLinq(BLookUpEditXnoHS, "CisloNazov", GetQuery(Of tHS), "HS!", New String() {"Cislo", "Nazov", "$CisloNazov"}, 0)

	End Sub


	Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
		' Upgrades to the saved layout are handed to LayoutUpgradeReset.
		LayoutUpgradeReset(sender, e)
	End Sub

End Class
End Namespace
