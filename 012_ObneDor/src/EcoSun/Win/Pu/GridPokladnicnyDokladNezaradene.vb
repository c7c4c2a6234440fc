' Reuses the GridPokladnicnyDoklad form with its panel switched to ZaradeneDoklady = False, its
' own DC_Postfix and Name, and the caption Nezaradené PD.
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pu
  Public Class GridPokladnicnyDokladNezaradene
    Inherits GridPokladnicnyDoklad
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Pu

    Sub New(lAplikaciaWin As AplikaciaWin)

      MyBase.New(lAplikaciaWin)
      Me.UPanelGridPokDok.DC_Postfix = "NZ"
      Me.Name = "GridPokladnicnyDokladNezaradene"
      Me.UPanelGridPokDok.ZaradeneDoklady = False
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
      MyBase.OnLoad(e)
      UrobNadpisRot("Nezaradené PD", True)
      ' Runs after the base OnLoad and UrobNadpisRot, so the panel bar gets the form text as those
      ' calls leave it.
      UPanelGridPokDok.NastavBarNadpis(Me.Text)
    End Sub

  End Class

End Namespace
