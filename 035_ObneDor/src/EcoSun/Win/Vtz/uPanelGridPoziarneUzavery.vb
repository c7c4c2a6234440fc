Namespace EcoSun.Win.Vtz
Public Class uPanelGridPoziarneUzavery

    Public Sub New()
        MyBase.New()

        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        ' The argument is ignored, so visibility always follows VtzModulyPoziarneUzavery.
        MyBase.NastavViditelnostZalozky("VtzModulyPoziarneUzavery")
    End Sub

End Class
End Namespace
