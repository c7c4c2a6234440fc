Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
    ''' <summary>
    ''' g012c: this window is in no part; the bridges MostikWinPuDll/MostikWinJuDll open it. Written in the shape of the
    ''' part's list windows (GridPokladna, GridPredkontaciaHB): a form hosting one grid panel.
    ''' The movements (breakdown) of the JU money journal (tPohybCleneniePenaznyDennik); a row opens in EditPohybCleneniePenaznyDennik.
    ''' </summary>
    Public Class GridJuPohyby
        Inherits bXtraFormEcoSun

        Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Ju
        Friend WithEvents UPanelGridJuPohyby As uPanelGrid

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin)
            UPanelGridJuPohyby = New uPanelGrid
            UPanelGridJuPohyby.Name = "UPanelGridJuPohyby"
            UPanelGridJuPohyby.Dock = DockStyle.Fill
            Controls.Add(UPanelGridJuPohyby)
            Name = "GridJuPohyby"
            Text = "Číselník pohybov"
        End Sub

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            GridFormParam = lGridFormParametre
            RezimFormu = GridFormParam.RezimFormu
        End Sub

        Private Sub GridJuPohyby_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            If Systemove.IsDesignMode Then Exit Sub
            Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lSource As New XPServerCollectionSourceSun(lUow, GetType(tPohybCleneniePenaznyDennik))
            UPanelGridJuPohyby.InitAsParent(lSource, GetType(EditPohybCleneniePenaznyDennik), AplikaciaWin, False, False)
        End Sub
    End Class
End Namespace
