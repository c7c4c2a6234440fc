Namespace EcoSun.Win.Vtz
Public Class uPanelGridPolozkyRozvadzaca
  Inherits ObneDor.Fw.Win.uPanelGrid

  Sub New()
    ' This call is required by the Windows Form Designer.
    InitializeComponent()
    '
    ' Add any initialization after the InitializeComponent() call.
    '
  End Sub

  Private Sub uPanelGridPolozkyRozvadzaca_PredEditFormShow(ByVal EditFormular As Fw.Win._frmEditDetail) Handles Me.PredEditFormShow
    If Me.ParentForm Is Nothing Then Exit Sub
    'implementacia specialneho spracovania pre detailovy pohlad rozvadzaca v polozkach -> pri novom zazname nastavime jeho rodicovsky objekt (lebo komponenta je rychly pohlad)
    Dim oVolajuci As Control = CType(Me.ParentForm, fw.Win.bXtraForm).GridFormParam.VolajuciPrvok
    If oVolajuci Is Nothing Then Exit Sub
    ' CType throws if the caller's form is not a _frmEditDetail or its ParentObject is not an
    ' XPObjectObneDor; the null checks cover only absent values.
    Dim oRodic As Fw.Data.XPObjectObneDor = CType(CType(oVolajuci.FindForm, Fw.Win._frmEditDetail).ParentObject, Fw.Data.XPObjectObneDor)
    If oRodic Is Nothing Then Exit Sub
    EditFormular.ParentObject = oRodic
  End Sub

End Class
End Namespace
