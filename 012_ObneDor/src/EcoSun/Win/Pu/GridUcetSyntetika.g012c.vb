Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
    ''' <summary>
    ''' g012c: this window is in no part; the bridges MostikWinPuDll/MostikWinJuDll open it. Written in the shape of the
    ''' part's list windows (GridPokladna, GridPredkontaciaHB): a form hosting one grid panel.
    ''' The synthetic accounts (tUcetSyntetika); a row opens in 014's EditUcetSyntetika.
    ''' </summary>
    Public Class GridUcetSyntetika
        Inherits bXtraFormEcoSun

        Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Pu
        Friend WithEvents UPanelGridUcetSyntetika As uPanelGrid

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin)
            UPanelGridUcetSyntetika = New uPanelGrid
            UPanelGridUcetSyntetika.Name = "UPanelGridUcetSyntetika"
            UPanelGridUcetSyntetika.Dock = DockStyle.Fill
            Controls.Add(UPanelGridUcetSyntetika)
            Name = "GridUcetSyntetika"
            Text = "Účtovná osnova"
        End Sub

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            GridFormParam = lGridFormParametre
            RezimFormu = GridFormParam.RezimFormu
        End Sub

        Private Sub GridUcetSyntetika_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            If Systemove.IsDesignMode Then Exit Sub
            Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lSource As New XPServerCollectionSourceSun(lUow, GetType(tUcetSyntetika))
            UPanelGridUcetSyntetika.InitAsParent(lSource, GetType(EditUcetSyntetika), AplikaciaWin, False, False)
        End Sub
    End Class
End Namespace
