''' <summary>
''' Print panel that prints nothing itself: the EcoSun constructor sets the print type to Ziaden,
''' and button setup calls SchovajTlacitko with False after the base setup.
''' </summary>
Public Class TlacakBaseEmpty

#Region "Controls components"


#End Region

#Region "Konstruktory"
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        TypTlacenia = eTypTlaceniaTlacak.Ziaden
    End Sub
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
    End Sub
#End Region
    Public Overrides Sub ZmenTlacitka()
        MyBase.ZmenTlacitka()
        SchovajTlacitko(False)
    End Sub
End Class
