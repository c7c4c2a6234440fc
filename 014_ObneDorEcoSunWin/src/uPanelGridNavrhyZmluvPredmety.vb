Public Class uPanelGridNavrhyZmluvPredmety
    Inherits Fw.Win.uPanelGrid

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
