' Detail edit form that, once shown, focuses BTextEditZamestnavatel and lets users edit
' BCalcEditDanovyBonus and BCalcEditPocetDeti only when the edited record is not MojaOrganizacia.
Namespace EcoSun.Win.Pam
Partial Public Class EditRZDPrijmy2026
  Inherits ObneDor.Fw.Win._frmEditDetail

  Public Sub New()
    MyBase.New()
    InitializeComponent()

  End Sub

  Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
    MyBase.New(EDP)
    InitializeComponent()

    ' InitProperties runs only at runtime, not in the designer.
    If Not Fw.Base.Systemove.IsDesignMode Then InitProperties()

  End Sub

  Private Sub EditRZDPrijmy_Shown(ByVal sender As Object, e As EventArgs) Handles MyBase.Shown

    BTextEditZamestnavatel.Focus()

    ' CType throws InvalidCastException if EditObject is not a Data.tPamRocneZDPrijmy.
    With CType(EditObject, Data.tPamRocneZDPrijmy)
      If .MojaOrganizacia Then
        BCalcEditDanovyBonus.Enabled = False
        BCalcEditPocetDeti.Enabled = False
      Else
        BCalcEditDanovyBonus.Enabled = True
        BCalcEditPocetDeti.Enabled = True
      End If

    End With
  End Sub

End Class


End Namespace
