' Parameter panel for catalog and price-list printing that switches to its own print settings
' (Vlastne), accepts any input in Validator because that method returns True, and leaves display
' handling to the base class.
Namespace EcoSun.Win.Fenrevel
Public Class TlacakKatalogCennikParametre

#Region " Konstruktory "

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        TypParametrov = eGroupNastavenieTlace.Vlastne
    End Sub

#End Region

#Region " Zdedene metody "

    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
    End Sub

#End Region

End Class
End Namespace
