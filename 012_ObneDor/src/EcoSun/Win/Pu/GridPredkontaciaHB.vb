' Shows tPredkontaciaHB records in a grid panel: on load it gives the panel an
' XPServerCollectionSourceSun built over a new UnitOfWorkEcoSun, with EditPredkontaciaHB as the
' edit form type; unlike GridDphPolozky, it sets no title and no extra panel options.
Imports DevExpress.Spreadsheet
Namespace EcoSun.Win.Pu
Public Class GridPredkontaciaHB
  Inherits bXtraFormEcoSun
  Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp
  Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
    MyBase.New(lAplikaciaWin)
    ModulLock = Fw.Base.eAplikaciaTyp.PU
    ' This call is required by the Windows Form Designer.
    InitializeComponent()
    ' Add any initialization after the InitializeComponent() call.
  End Sub

  Private Sub GridTypPohybu_Load(sender As Object, e As System.EventArgs) Handles Me.Load
    Dim lUow As New Data.UnitOfWorkEcoSun(Me.AplikaciaData)
    Dim colsource As New ObneDor.Fw.Data.XPServerCollectionSourceSun(lUow, GetType(EcoSun.Data.tPredkontaciaHB))
    UPanelGridEcoSunPredkontacie.InitAsParent(colsource, GetType(EditPredkontaciaHB), Me.AplikaciaWin, False, False)
  End Sub

End Class
End Namespace
