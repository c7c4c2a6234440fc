Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakIhlickovaTlacFenrevel
        ' s17g002pd: shows the grid-record choice (as 002's TlacakKatalog does for its own item)
        Private Sub ZapniViditelnostMoznostiVyberuZGridu()
            Call {BLayoutControlItemVyberZGridu}.SetVisibility(True, True)
        End Sub
    End Class
End Namespace
