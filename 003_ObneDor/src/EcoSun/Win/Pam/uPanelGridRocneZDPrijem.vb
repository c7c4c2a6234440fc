Namespace EcoSun.Win.Pam
''' <summary>
''' Adds nothing to the base grid panel beyond designer initialisation.
''' </summary>
Public Class uPanelGridRocneZDPrijem

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
End Namespace
