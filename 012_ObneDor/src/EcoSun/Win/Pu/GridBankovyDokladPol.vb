' Lists tBankovyDokladPol records in a grid: on load it titles the form, builds a server-side
' collection source on a new unit of work, and hands it with EditBankovyDokladPol to the grid
' panel.
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Pu
Public Class GridBankovyDokladPol
  Inherits bXtraFormEcoSun
  Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Pu

  Sub New(lAplikaciaWin As AplikaciaWin)
    MyBase.New(lAplikaciaWin)
    ' Volanie Designer
    InitializeComponent()
  End Sub

  Private Sub GridPokDok_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    UrobNadpisRot("Bankové výpisy položkovite", True)
    Dim uow As New UnitOfWorkEcoSun(Me.AplikaciaData)
    Dim dataSource As New XPServerCollectionSourceSun(uow, GetType(tBankovyDokladPol))
    ' Sorting by bank, document type and document number before Polozka keeps each document's
    ' items together and in order.
    dataSource.DefaultSorting = "BankovyDoklad.Banka.Cislo; BankovyDoklad.DruhDokladu.Druh; BankovyDoklad.CisloDokladu; Polozka"
    Me.UPanelGridBankovyDoklad.InitAsParent(dataSource, GetType(EditBankovyDokladPol), Me.AplikaciaWin, False, False)
    Me.UPanelGridBankovyDoklad.BarButtonItemRozdel.Visibility = BarItemVisibility.Never
  End Sub
End Class
End Namespace
