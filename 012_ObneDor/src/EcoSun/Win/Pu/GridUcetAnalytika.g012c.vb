Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
    ''' <summary>
    ''' g012c: this window is in no part; the bridges MostikWinPuDll/MostikWinJuDll open it. Written in the shape of the
    ''' part's list windows (GridPokladna, GridPredkontaciaHB): a form hosting one grid panel.
    ''' The chart of accounts (analytic accounts, tUcetAnalytika) in its panel (the "show invalid" switch, bulk change); a row opens in 014's EditUcetAnalytika.
    ''' </summary>
    Public Class GridUcetAnalytika
        Inherits bXtraFormEcoSun

        Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Pu
        Friend WithEvents UPanelGridUcetAnalytika As uPanelGridUcetAnalytika

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin)
            UPanelGridUcetAnalytika = New uPanelGridUcetAnalytika
            UPanelGridUcetAnalytika.Name = "UPanelGridUcetAnalytika"
            UPanelGridUcetAnalytika.Dock = DockStyle.Fill
            Controls.Add(UPanelGridUcetAnalytika)
            Name = "GridUcetAnalytika"
            Text = "Účtovný rozvrh"
        End Sub

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            GridFormParam = lGridFormParametre
            RezimFormu = GridFormParam.RezimFormu
        End Sub

        Private Sub GridUcetAnalytika_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            If Systemove.IsDesignMode Then Exit Sub
            Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lSource As New XPServerCollectionSourceSun(lUow, GetType(tUcetAnalytika))
            UPanelGridUcetAnalytika.InitAsParent(lSource, GetType(EditUcetAnalytika), AplikaciaWin, False, False)
        End Sub
    End Class
End Namespace
