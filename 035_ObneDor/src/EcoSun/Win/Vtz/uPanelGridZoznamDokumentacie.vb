' Grid panel that adds nothing beyond the base uPanelGrid and its designer setup.
Namespace EcoSun.Win.Vtz
Public Class uPanelGridZoznamDokumentacie
    Inherits ObneDor.Fw.Win.uPanelGrid

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
