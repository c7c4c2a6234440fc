' Shows a status summary of the fiscal cash register. On load it displays a startup wait message,
' tests communication with the device, and fills the labels from the shared FiscalEcoSun object
' only if the test succeeds. If the test fails, every label keeps its designer text.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class ShopFiscalStav
	Inherits bXtraForm

	' Objekt FiscalEcoSun
	Private ReadOnly Property Fiscal As ObneDor.EcoSun.Data.FiscalEcoSun
		Get
			' Each read of Fiscal walks the application data chain again, so the object is looked
			' up on every access rather than stored in the form.
			Dim lAplikaciaData As ObneDor.EcoSun.Data.AplikaciaDataEcosun = AplikaciaData
			Dim lSpolocneAppDataEcoSun As ObneDor.EcoSun.Data.SpolocneAppDataEcoSun = lAplikaciaData.SpolocneAppDataEcoSun
			Dim lOV As ObneDor.EcoSun.Data.FiscalEcoSun = lSpolocneAppDataEcoSun.Fiscal
			Return lOV
		End Get
	End Property

	Public Sub New()
		InitializeComponent()
	End Sub

	Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, pParentForm As Form)
		MyBase.New(lAplikaciaWin)
		Me.InitializeComponent()
		' The parent form must not be Nothing, or reading its Icon throws.
		Me.Icon = pParentForm.Icon
	End Sub

	Private Sub NacitajVsetko()
		' The same condition is checked before and after the test, so every spinner Start is
		' paired with an End.
		If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(Fiscal.ADE) Then AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisTest, FiscalEcoSun.ZobrazovaneWaitATextTextTest, FindForm())

		Dim lTestOK As Boolean = Fiscal.TestKomunikacie
		If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(Fiscal.ADE) Then AplikaciaWin.WaitKolieskoAKratkyTextEnd()
		If lTestOK = False Then Exit Sub ' Pokladna nie je na sieti alebo nie je zapnutá

		Dim lDatumCasObchodnyDen As DateTime = Fiscal.DatumCasObchodnyDenVrat
		' The external thermal printer type has no daily totals, so turnover and receipt count
		' show the unavailable text.
		Dim lNeni As Boolean = Fiscal.TypFiscal = FiscalEcoSun.eTypFiscal.THERMAL_PRINTER_ext
		Const cNedostupne = "[Nedostupné]"

		SimpleLabelItemObchodnyDen.Text = If(lDatumCasObchodnyDen.IsEmpty, "Nie", $"Áno ({lDatumCasObchodnyDen.ToShortDateString})")
		' The turnover adds sales and invoice payments, for example 100 + 20 gives 120 formatted
		' as currency.
		SimpleLabelItemObrat.Text = If(lNeni, cNedostupne, (Fiscal.TotalZaDenPredaj + Fiscal.TotalZaDenUhradaFaktury).ToCurrency)
		' The receipt count sums sales, deposits, withdrawals and invoice payments.
		SimpleLabelItemBlocky.Text = If(lNeni, cNedostupne, (Fiscal.TotalZaDenPocetPredaj + Fiscal.TotalZaDenPocetVklad + Fiscal.TotalZaDenPocetVyber + Fiscal.TotalZaDenPocetUhradaFaktury).ToString)
		SimpleLabelItemDriver.Text = Fiscal.Verzia
		SimpleLabelItemCHDU.Text = Fiscal.Firmware
		SimpleLabelItemProtokol.Text = Fiscal.Protokol
		SimpleLabelItemSN.Text = Fiscal.SN
		SimpleLabelItemExtSN.Text = Fiscal.ExterneSN
		SimpleLabelItemPlatnostAU.Text = String.Format("{0:G}", Fiscal.ExpiraciaAU)

	End Sub

	Private Sub ShopFiscalStav_Load(sender As Object, e As EventArgs) Handles Me.Load
		If Systemove.IsDesignMode Then Exit Sub

		ObneDor.Fw.Win.SpolFun.WaitForStartApp(True, "Prebieha načítanie informácií...", , , , False)
		NacitajVsetko()
		ObneDor.Fw.Win.SpolFun.WaitForStartApp(False)
	End Sub

	Private Sub BSimpleButtonZatvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZatvorit.Click
		Close()
	End Sub

End Class
End Namespace
