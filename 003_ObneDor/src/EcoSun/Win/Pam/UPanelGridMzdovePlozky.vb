Namespace EcoSun.Win.Pam
''' <summary>
''' Wage item grid; adds nothing beyond the inherited uPanelGrid.
''' </summary>
Public Class uPanelGridMzdovePlozky
    Inherits ObneDor.Fw.Win.uPanelGrid

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
End Namespace
