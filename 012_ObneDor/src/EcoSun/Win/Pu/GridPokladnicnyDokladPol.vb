' Lists tPokladnicnyDokladPol records in a grid: on load it titles the form, builds a server-side
' collection source on a new unit of work, and hands it to the grid panel with
' EditPokladnicnyDoklad as the edit form.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pu
  Public Class GridPokladnicnyDokladPol
    Inherits bXtraFormEcoSun
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Pu

    Sub New(lAplikaciaWin As AplikaciaWin)

      MyBase.New(lAplikaciaWin)
      '' Volanie Designer
      InitializeComponent()
    End Sub

    Private Sub GridPokDok_Load(sender As Object, e As EventArgs) Handles MyBase.Load
      UrobNadpisRot("Pokladničné doklady položkovite", True)
      Dim uow As New UnitOfWorkEcoSun(Me.AplikaciaData)
      Dim dataSource As New XPServerCollectionSourceSun(uow, GetType(tPokladnicnyDokladPol))
      dataSource.DefaultSorting = "PokladnaDoklad.Pokladna.Cislo; PokladnaDoklad.DruhDokladu.Druh; PokladnaDoklad.CisloDokladu; Polozka"
      ' Both item-mode flags are set before InitAsParent, so the panel already has them when it
      ' initializes.
      Me.UPanelGridPokDok.JePolozkovyVypis = True
      Me.UPanelGridPokDok.RezimPol = True
      Me.UPanelGridPokDok.InitAsParent(dataSource, GetType(EditPokladnicnyDoklad), Me.AplikaciaWin, False, False)

    End Sub
  End Class
End Namespace
