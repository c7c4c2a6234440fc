Namespace EcoSun.Win.Vtz
Public Class uPanelGridCisDefSkolenia
    ''' <summary>
    ''' A plain grid with no custom group headings or tab override.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
End Namespace
