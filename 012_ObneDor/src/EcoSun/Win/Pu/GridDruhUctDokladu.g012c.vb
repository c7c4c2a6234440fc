Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
    ''' <summary>
    ''' g012c: this window is in no part; the bridges MostikWinPuDll/MostikWinJuDll open it. Written in the shape of the
    ''' part's list windows (GridPokladna, GridPredkontaciaHB): a form hosting one grid panel.
    ''' The kinds of accounting documents (tDruhUctDokladu), in 014's panel of that list; a row opens in 014's EditDruhUctDokladu.
    ''' </summary>
    Public Class GridDruhUctDokladu
        Inherits bXtraFormEcoSun

        Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Pu
        Friend WithEvents UPanelGridDruhUctDokladu As uPanelGridDruhUctDokladu

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin)
            UPanelGridDruhUctDokladu = New uPanelGridDruhUctDokladu
            UPanelGridDruhUctDokladu.Name = "UPanelGridDruhUctDokladu"
            UPanelGridDruhUctDokladu.Dock = DockStyle.Fill
            Controls.Add(UPanelGridDruhUctDokladu)
            Name = "GridDruhUctDokladu"
            Text = "Druhy účt. dokladov"
        End Sub

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            GridFormParam = lGridFormParametre
            RezimFormu = GridFormParam.RezimFormu
        End Sub

        Private Sub GridDruhUctDokladu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            If Systemove.IsDesignMode Then Exit Sub
            Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lSource As New XPServerCollectionSourceSun(lUow, GetType(tDruhUctDokladu))
            UPanelGridDruhUctDokladu.InitAsParent(lSource, GetType(EditDruhUctDokladu), AplikaciaWin, False, False)
        End Sub
    End Class
End Namespace
