Partial Public Class uPanelGridDistZoznam

    ''' <summary>
    ''' Adds nothing beyond the designer setup; behaviour comes from uPanelGrid.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
