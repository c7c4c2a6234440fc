Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
    ''' <summary>
    ''' g012c: this window is in no part; the bridges MostikWinPuDll/MostikWinJuDll open it. Written in the shape of the
    ''' part's list windows (GridPokladna, GridPredkontaciaHB): a form hosting one grid panel.
    ''' The other (not depreciated) assets (tOstatnyMajetok) in their panel (bulk change); a row opens in EditOstatnyMajetok.
    ''' </summary>
    Public Class GridOstatnyMajetok
        Inherits bXtraFormEcoSun

        Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Pu
        Friend WithEvents UPanelGridOstatnyMajetok As uPanelGridOstatnyMajetok

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin)
            UPanelGridOstatnyMajetok = New uPanelGridOstatnyMajetok
            UPanelGridOstatnyMajetok.Name = "UPanelGridOstatnyMajetok"
            UPanelGridOstatnyMajetok.Dock = DockStyle.Fill
            Controls.Add(UPanelGridOstatnyMajetok)
            Name = "GridOstatnyMajetok"
            Text = "Ostatný majetok"
        End Sub

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            GridFormParam = lGridFormParametre
            RezimFormu = GridFormParam.RezimFormu
        End Sub

        Private Sub GridOstatnyMajetok_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            If Systemove.IsDesignMode Then Exit Sub
            Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lSource As New XPServerCollectionSourceSun(lUow, GetType(tOstatnyMajetok))
            UPanelGridOstatnyMajetok.InitAsParent(lSource, GetType(EditOstatnyMajetok), AplikaciaWin, False, False)
        End Sub
    End Class
End Namespace
