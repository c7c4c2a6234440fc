Namespace EcoSun.Win.Pam
''' <summary>
''' Unlike uPanelGridDDS, this panel adds no toolbar buttons and needs no design-mode check.
''' </summary>
Public Class uPanelGridSOLLATRA

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
End Namespace
