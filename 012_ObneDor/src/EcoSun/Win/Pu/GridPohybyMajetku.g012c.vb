Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
    ''' <summary>
    ''' g012c: this window is in no part; the bridges MostikWinPuDll/MostikWinJuDll open it. Written in the shape of the
    ''' part's list windows (GridPokladna, GridPredkontaciaHB): a form hosting one grid panel.
    ''' The movements of all depreciated assets (tPohybMajetok), in the panel GridOdpisovanyMajetok shows one asset's movements with; a row opens in EditPohybMajetok.
    ''' </summary>
    Public Class GridPohybyMajetku
        Inherits bXtraFormEcoSun

        Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Odpisovanie
        Friend WithEvents UPanelGridPohybyMajetku As uPanelGridPohybyMajetok

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin)
            UPanelGridPohybyMajetku = New uPanelGridPohybyMajetok
            UPanelGridPohybyMajetku.Name = "UPanelGridPohybyMajetku"
            UPanelGridPohybyMajetku.Dock = DockStyle.Fill
            Controls.Add(UPanelGridPohybyMajetku)
            Name = "GridPohybyMajetku"
            Text = "Pohyby odpisovaného majetku"
        End Sub

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            GridFormParam = lGridFormParametre
            RezimFormu = GridFormParam.RezimFormu
        End Sub

        Private Sub GridPohybyMajetku_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            If Systemove.IsDesignMode Then Exit Sub
            Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lSource As New XPServerCollectionSourceSun(lUow, GetType(tPohybMajetok))
            UPanelGridPohybyMajetku.InitAsParent(lSource, GetType(EditPohybMajetok), AplikaciaWin, False, False)
        End Sub
    End Class
End Namespace
