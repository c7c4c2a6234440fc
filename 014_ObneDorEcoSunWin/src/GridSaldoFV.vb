' Turns the shared GridSaldo view into issued-invoice receivables. The constructor fixes an Agenda
' = FaktúryVystavené criterion and disables copying. OnLoad hides the saldo-type item and applies
' VyberUhradene criteria.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering

Public Class GridSaldoFV
    Inherits GridSaldo

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.Name = "GridSaldoFV"
        Me.Text = "Pohľadávky FV"

        UPanelGridSaldo.ZakazKopia = True
        ' Parse fills the ? placeholder from the enum value, keeping literals out of the string.
        UPanelGridSaldo.FixCriteria = CriteriaOperator.Parse("Agenda=?", eSaldoAgenda.FaktúryVystavené)
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        'schovame zobrazenie typu saldo
        UPanelGridSaldo.BarEditItemTypNorritec.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        UPanelGridSaldo.VyberUhradene.UplatniCriteria(1)
    End Sub

End Class
