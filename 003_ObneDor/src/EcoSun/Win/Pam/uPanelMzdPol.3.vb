' On load, binds a grid lookup editor to every value of an enumeration and sets its tooltip.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Partial Public Class uPanelMzdPol
    Inherits System.Windows.Forms.UserControl

    Private Sub uPanelMzdPol_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The lookup's data source is the enumeration's value array, so its list changes whenever
        ' the enumeration does.
        BEnumGridLookUpEditPriemerPPU.Properties.DataSource = [Enum].GetValues(GetType(enumKamPriemerPPU))
        BEnumGridLookUpEditPriemerPPU.ToolTip = "Vyberte požadovaný údaj zo zoznamu!"
    End Sub

End Class
End Namespace
