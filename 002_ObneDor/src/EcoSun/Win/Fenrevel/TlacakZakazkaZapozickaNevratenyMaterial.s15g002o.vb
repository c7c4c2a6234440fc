Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' s15g002o: the unreturned-material prints of the loans panel (uPanelGridZakazkaStavZapoziciek nodes 266-268). Its
    ''' sibling TlacakZakazkaStavZapoziciek already prints nodes 261-266 by oTlacakTree.ParentIndex; this is that print.
    ''' </summary>
    Public Class TlacakZakazkaZapozickaNevratenyMaterial
        Inherits TlacakZakazkaStavZapoziciek

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
            MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        End Sub
    End Class
End Namespace
