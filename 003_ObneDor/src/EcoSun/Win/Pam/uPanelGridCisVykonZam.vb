Namespace EcoSun.Win.Pam
Public Class uPanelGridCisVykonZam
    ''' <summary>
    ''' InitializeComponent creates the components container that Dispose releases.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

End Class
End Namespace
