' Form that, on load, binds a server-side collection of tSuhrnnyVykaz records to a parent grid
' panel and links a child panel of their rows, each panel opening its own edit form.
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Data.Sk
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Pu
Public Class GridSuhrnnyVykaz
	Inherits bXtraFormEcoSun

	Public Overrides Property ModulLock As eAplikaciaTyp

	Sub New(ByVal lAplikaciaWin As AplikaciaWin)
		MyBase.New(lAplikaciaWin)


		ModulLock = eAplikaciaTyp.DPH

		InitializeComponent()
	End Sub



	Private Sub GridUcetSyntetika_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		UrobNadpisRot("Súhrnné výkazy DPH", True)

		UPanelGridVykaz.NedavatMesiacDoTextu = True

		Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
		Dim vs As New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(tSuhrnnyVykaz))

		' The parent panel is set up first because InitAsChildPanel takes UPanelGridVykaz as its
		' parent.
		UPanelGridVykaz.InitAsParent(vs, GetType(EditSuhrnnyVykaz), AplikaciaWin, False, False)
		UPanelGridRiadky.InitAsChildPanel(UPanelGridVykaz, "Riadky", GetType(EditSuhrnnyVykazRiadky), AplikaciaWin, True, False)

	End Sub


End Class
End Namespace
