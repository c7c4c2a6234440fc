' Builds a grid form over tSkladovaPozicia records: on load it opens a fresh unit of work, wraps
' it in a server collection source and initialises the grid panel with EditSkladovaPozicia as its
' edit form.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class GridSkladovaPozicia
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

	Private Sub GridHS_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

		Dim Uow As New UnitOfWorkEcoSun(AplikaciaData)
		Dim SourceDS As New Fw.Data.XPServerCollectionSourceSun(Uow, GetType(tSkladovaPozicia))

		UPanelGridSkladovaPozicia.InitAsParent(SourceDS, GetType(EditSkladovaPozicia), AplikaciaWin, False, False)
	End Sub

End Class
