' Shows a parent grid of tSkupinaZariadeni records with two child grids, bound to each record's
' Zariadenia and HromadnePrehliadky collections. The GridFormParametre constructor sets the form
' mode and, for a Viewer application, flags the HromadnePrehliadky panel before Load runs; Load
' then builds the data source and wires the children to the parent.
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo

Namespace SelneRix.Win.Vtz
Public Class GridSkupinaZariadeni
	Inherits bXtraForm

#Region "Konštruktor..."
	Sub New(lAplikaciaWin As AplikaciaWin)
		MyBase.New(lAplikaciaWin)
		' Volanie Designera
		InitializeComponent()
	End Sub

	''' <summary>
	''' Chains to the designer constructor first, so the panels exist before the Viewer flags are
	''' set on them.
	''' </summary>
	Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
		Me.New(lAplikaciaWin)
		GridFormParam = lGridFormParametre
		RezimFormu = GridFormParam.RezimFormu
		If AplikaciaData.SpolocneAppBase.Typ = eAplikaciaTyp.Viewer Then
			UPanelGridHromadnePrehliadky1.jePrezeraciMod = True
			UPanelGridHromadnePrehliadky1.ZakazEdit = True
		End If
	End Sub


#End Region

	Private Sub GridSkupinaVTZ_Load(sender As Object, e As EventArgs) Handles Me.Load
		Dim lUow As New UnitOfWorkSelneRix(AplikaciaData)
		Dim lDS As New XPServerCollectionSourceSun(lUow, GetType(tSkupinaZariadeni))

		UPanelGridSkupinyZariadeni.InitAsParent(lDS, GetType(EditSkupinaZariadeni), AplikaciaWin, False, False)

		' Child panels are initialized after the parent because each takes the parent panel and
		' the name of the collection property to follow.
		UPanelGridHromadneZariadenia1.InitAsChildPanel(UPanelGridSkupinyZariadeni, tSkupinaZariadeni.Fields.Zariadenia.PropertyName,
													 GetType(EditZariadenie), AplikaciaWin,
													 False, False)
		UPanelGridHromadneZariadenia1.jePrezeraciMod = True

		UPanelGridHromadnePrehliadky1.InitAsChildPanel(UPanelGridSkupinyZariadeni, tSkupinaZariadeni.Fields.HromadnePrehliadky.PropertyName,
													 Nothing, AplikaciaWin,
													 False, False)
	End Sub
End Class
End Namespace
