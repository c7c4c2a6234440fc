Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data


Public Class TlacakEcoSunZGridu
    Inherits TlacakEcoSunZGriduBase


    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' BRadioGroup1 exists only after InitializeComponent, so the base reference must be set
        ' after it.
        BRadioGroupBase = BRadioGroup1


        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        BRadioGroupBase = BRadioGroup1

    End Sub

End Class
