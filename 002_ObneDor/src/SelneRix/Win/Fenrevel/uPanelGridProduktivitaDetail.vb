Namespace SelneRix.Win.Fenrevel
''' <summary>
''' Adds nothing to uPanelGrid; all behaviour comes from the base panel.
''' </summary>
Public Class uPanelGridProduktivitaDetail


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
End Namespace
