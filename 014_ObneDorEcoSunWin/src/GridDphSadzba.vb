Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

''' <summary>
''' Grid window of the VAT rates (tDphSadzba), opened from the own-organisation settings and registered as the
''' "Sadzby DPH" code list by the modules' menus; records open in EditDphSadzba. Same form as GridDmvSadzba.
''' </summary>
Public Class GridDphSadzba
	Inherits bXtraFormEcoSun

	Public Sub New(lAplikaciaWin As AplikaciaWin)
		MyBase.New(lAplikaciaWin)
		Me.InitializeComponent()
	End Sub

	Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
		Me.New(lAplikaciaWin)
		GridFormParam = lGridFormParametre
		RezimFormu = GridFormParam.RezimFormu
	End Sub

	Private Sub GridDphSadzba_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

		Dim Uow As New UnitOfWorkEcoSun(AplikaciaData)
		Dim SourceDS As New Fw.Data.XPServerCollectionSourceSun(Uow, GetType(tDphSadzba))

		SourceDS.DisplayablePropertiesSun = "Percento;TypDph;Uroven;PlatnostOd;PlatnostDo"

		UPanelGridDph.InitAsParent(SourceDS, GetType(EditDphSadzba), AplikaciaWin, False, False)
	End Sub

End Class
