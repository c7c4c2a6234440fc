Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
    ''' <summary>
    ''' g012c: this window is in no part; the bridges MostikWinPuDll/MostikWinJuDll open it. Written in the shape of the
    ''' part's list windows (GridPokladna, GridPredkontaciaHB): a form hosting one grid panel.
    ''' The monthly (accounting) depreciation items of all assets (tOdpisMesacnyMajetok), in the panel GridOdpisovanyMajetok's monthly tab uses (MesacneOdpisy set before its init, as there); a row opens in EditOdpisMesacnyMajetok.
    ''' </summary>
    Public Class GridMesacneOdpisy
        Inherits bXtraFormEcoSun

        Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Odpisovanie
        Friend WithEvents UPanelGridMesacneOdpisy As uPanelGridOdpisyMajetok

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin)
            UPanelGridMesacneOdpisy = New uPanelGridOdpisyMajetok
            UPanelGridMesacneOdpisy.Name = "UPanelGridMesacneOdpisy"
            UPanelGridMesacneOdpisy.Dock = DockStyle.Fill
            Controls.Add(UPanelGridMesacneOdpisy)
            Name = "GridMesacneOdpisy"
            Text = "Položkové mesačné odpisy"
        End Sub

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            GridFormParam = lGridFormParametre
            RezimFormu = GridFormParam.RezimFormu
        End Sub

        Private Sub GridMesacneOdpisy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            If Systemove.IsDesignMode Then Exit Sub
            Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lSource As New XPServerCollectionSourceSun(lUow, GetType(tOdpisMesacnyMajetok))
            UPanelGridMesacneOdpisy.MesacneOdpisy = True
            UPanelGridMesacneOdpisy.InitAsParent(lSource, GetType(EditOdpisMesacnyMajetok), AplikaciaWin, False, False)
            UPanelGridMesacneOdpisy.ZvyraznitManualne()
            UPanelGridMesacneOdpisy.ZvyraznitZamknute()
        End Sub
    End Class
End Namespace
