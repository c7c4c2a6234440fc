' Shows tDph records in a grid panel under a page title: on load it gives the panel an
' XPServerCollectionSourceSun built over a new UnitOfWorkEcoSun, with EditDph as the form type
' used for editing rows.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid.Views.Tile
Namespace EcoSun.Win.Pu
Public Class GridDphPolozky
  Inherits bXtraFormEcoSun
  Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp
  Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
    MyBase.New(lAplikaciaWin)
    ModulLock = Fw.Base.eAplikaciaTyp.PU
    ' This call is required by the Windows Form Designer.
    InitializeComponent()
    ' This must come after InitializeComponent, because the designer code is what creates the
    ' panel.
    UPanelGridEcoSunPredkontacie.VypniNovyCopy()
  End Sub

  Private Sub GridTypPohybu_Load(sender As Object, e As System.EventArgs) Handles Me.Load
    Me.UrobNadpisRot("Položky DPH", True)
    Dim lUow As New Data.UnitOfWorkEcoSun(Me.AplikaciaData)
    Dim colsource As New ObneDor.Fw.Data.XPServerCollectionSourceSun(lUow, GetType(EcoSun.Data.tDph))
    UPanelGridEcoSunPredkontacie.PovolitKontroluICDPH = True
    UPanelGridEcoSunPredkontacie.InitAsParent(colsource, GetType(EditDph), Me.AplikaciaWin, False, False)
  End Sub

End Class
End Namespace
