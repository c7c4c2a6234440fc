Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
    ''' <summary>
    ''' g012c: this window is in no part; the bridges MostikWinPuDll/MostikWinJuDll open it. Written in the shape of the
    ''' part's list windows (GridPokladna, GridPredkontaciaHB): a form hosting one grid panel.
    ''' The allowances of all open items (tOpravnaPolozkaSaldo), in 014's panel GridSaldo's allowance tab uses; a row opens in 014's EditOprPolSaldo, as there.
    ''' </summary>
    Public Class GridOpravnePolozkySaldo
        Inherits bXtraFormEcoSun

        Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Pu
        Friend WithEvents UPanelGridOpravnePolozkySaldo As uPanelGridOpravnePolSaldo

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin)
            UPanelGridOpravnePolozkySaldo = New uPanelGridOpravnePolSaldo
            UPanelGridOpravnePolozkySaldo.Name = "UPanelGridOpravnePolozkySaldo"
            UPanelGridOpravnePolozkySaldo.Dock = DockStyle.Fill
            Controls.Add(UPanelGridOpravnePolozkySaldo)
            Name = "GridOpravnePolozkySaldo"
            Text = "Opravné položky"
        End Sub

        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            GridFormParam = lGridFormParametre
            RezimFormu = GridFormParam.RezimFormu
        End Sub

        Private Sub GridOpravnePolozkySaldo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            If Systemove.IsDesignMode Then Exit Sub
            Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lSource As New XPServerCollectionSourceSun(lUow, GetType(tOpravnaPolozkaSaldo))
            UPanelGridOpravnePolozkySaldo.InitAsParent(lSource, GetType(EditOprPolSaldo), AplikaciaWin, False, False)
        End Sub
    End Class
End Namespace
