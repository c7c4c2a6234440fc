Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
''' <summary>
''' Employment record grid with nothing beyond the base panel and designer setup.
''' </summary>
Public Class uPanelGridPracPomerNaHS
    Inherits uPanelGrid

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
End Namespace
