Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
    ''' <summary>
    ''' g012c: this window is in no part; the bridges MostikWinPuDll/MostikWinJuDll open it. Written in the shape of the
    ''' part's list windows (GridPokladna, GridPredkontaciaHB): a form hosting one grid panel.
    ''' The JU posting templates (tPredkontaciaJU); a row opens in EditPredkontaciaJu.
    ''' </summary>
    Public Class GridPredkontaciaJu
        Inherits bXtraFormEcoSun

        Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Ju
        Friend WithEvents UPanelGridPredkontaciaJu As uPanelGrid

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin)
            UPanelGridPredkontaciaJu = New uPanelGrid
            UPanelGridPredkontaciaJu.Name = "UPanelGridPredkontaciaJu"
            UPanelGridPredkontaciaJu.Dock = DockStyle.Fill
            Controls.Add(UPanelGridPredkontaciaJu)
            Name = "GridPredkontaciaJu"
            Text = "Predkontácie"
        End Sub

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            GridFormParam = lGridFormParametre
            RezimFormu = GridFormParam.RezimFormu
        End Sub

        Private Sub GridPredkontaciaJu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            If Systemove.IsDesignMode Then Exit Sub
            Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lSource As New XPServerCollectionSourceSun(lUow, GetType(tPredkontaciaJU))
            UPanelGridPredkontaciaJu.InitAsParent(lSource, GetType(EditPredkontaciaJu), AplikaciaWin, False, False)
        End Sub
    End Class
End Namespace
