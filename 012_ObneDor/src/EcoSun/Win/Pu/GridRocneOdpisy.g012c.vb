Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
    ''' <summary>
    ''' g012c: this window is in no part; the bridges MostikWinPuDll/MostikWinJuDll open it. Written in the shape of the
    ''' part's list windows (GridPokladna, GridPredkontaciaHB): a form hosting one grid panel.
    ''' The yearly (tax) depreciation items of all assets (tOdpisRocnyMajetok), in the panel GridOdpisovanyMajetok's yearly tab uses, with the manual and locked rows marked as there; a row opens in EditOdpisRocnyMajetok.
    ''' </summary>
    Public Class GridRocneOdpisy
        Inherits bXtraFormEcoSun

        Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Odpisovanie
        Friend WithEvents UPanelGridRocneOdpisy As uPanelGridOdpisyMajetok

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin)
            UPanelGridRocneOdpisy = New uPanelGridOdpisyMajetok
            UPanelGridRocneOdpisy.Name = "UPanelGridRocneOdpisy"
            UPanelGridRocneOdpisy.Dock = DockStyle.Fill
            Controls.Add(UPanelGridRocneOdpisy)
            Name = "GridRocneOdpisy"
            Text = "Položkové ročné odpisy"
        End Sub

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            GridFormParam = lGridFormParametre
            RezimFormu = GridFormParam.RezimFormu
        End Sub

        Private Sub GridRocneOdpisy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            If Systemove.IsDesignMode Then Exit Sub
            Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lSource As New XPServerCollectionSourceSun(lUow, GetType(tOdpisRocnyMajetok))
            UPanelGridRocneOdpisy.InitAsParent(lSource, GetType(EditOdpisRocnyMajetok), AplikaciaWin, False, False)
            UPanelGridRocneOdpisy.ZvyraznitManualne()
            UPanelGridRocneOdpisy.ZvyraznitZamknute()
        End Sub
    End Class
End Namespace
