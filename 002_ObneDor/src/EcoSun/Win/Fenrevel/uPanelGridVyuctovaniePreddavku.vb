Namespace EcoSun.Win.Fenrevel
Partial Class uPanelGridVyuctovaniePreddavku

    ''' <summary>
    ''' Only creates the designer component container; nothing else is set up here.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

End Class
End Namespace
