' Detail edit form: the constructor that takes parameters builds the controls, then binds each
' text and date editor to a named property of the edited record and sets up the panels.
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Pu
Public Class EditDphVykazDefinicia

  Public Sub New()

    InitializeComponent()

  End Sub

  Public Sub New(ByVal EDP As EditDetailParametre)
    MyBase.New(EDP)

    InitializeComponent()

    ' Runs after InitializeComponent, because it binds controls that InitializeComponent creates;
    ' the parameterless constructor skips all binding.
    InitProperties()

  End Sub

  Private Sub InitProperties()
    BindXpoTextEdit(BTextEditCislo, "Popis")
    BindXpoTextEdit(BTextEditKod, "Kod")

    BindXpoTextEdit(BDateEditPlatnyOd, "PlatnostOd")
    BindXpoTextEdit(BDateEditPlatnyDo, "PlatnostDo")

    BindXpoTextEdit(BTextEditRiadokDP, "RiadokDP")
    BindXpoTextEdit(BTextEditRiadokNO, "RiadokNO")
    BindXpoTextEdit(BTextEditRiadokONOPO, "RiadokONOPO")

    InitPanels()

  End Sub


  Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
    LayoutUpgradeReset(sender, e)
  End Sub
End Class
End Namespace
