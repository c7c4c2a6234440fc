' Builds a grid form over tDmvSadzba records: on load it opens a fresh unit of work, wraps it in a
' server collection source limited to five displayed properties, and hands that source to the grid
' panel with EditDmvSadzba as its edit form.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class GridDmvSadzba
	Inherits bXtraFormEcoSun

	Public Sub New(lAplikaciaWin As AplikaciaWin)
		MyBase.New(lAplikaciaWin)
		Me.InitializeComponent()
	End Sub

	Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
		Me.New(lAplikaciaWin)
		GridFormParam = lGridFormParametre
		' GridFormParam is assigned first so that the form mode can then be read from the caller's
		' parameters.
		RezimFormu = GridFormParam.RezimFormu
	End Sub

	Private Sub GridHS_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

		Dim Uow As New UnitOfWorkEcoSun(AplikaciaData)
		Dim SourceDS As New Fw.Data.XPServerCollectionSourceSun(Uow, GetType(tDmvSadzba))

		SourceDS.DisplayablePropertiesSun = "PoradoveCislo;PopisSadzby;SadzbaZakladna;VykonMotoraOd;VykonMotoraDo"


		'jeprezeraci mode
		If Not Fw.Base.Systemove.VyvojarskyMod Then
			UPanelGridHS.jePrezeraciMod = True
		End If

		UPanelGridHS.InitAsParent(SourceDS, GetType(EditDmvSadzba), AplikaciaWin, False, False)
	End Sub

End Class
