Imports DevExpress.XtraEditors.Popup
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Partial Public Class TlacakPracZmluvy
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

#Region ":Konstruktor triedy TlacakPracZmluvy"

    ''' <summary>
    ''' This is the designer's constructor. It neither sets TypTlacenia nor creates
    ''' oSnapHelperEcosun, so an instance built this way has neither assigned here.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je vyžadované Návrhárom.
        InitializeComponent()

        ' Pridať všetky inicializácie do InitializeComponent()

    End Sub
    ''' <summary>
    ''' The base constructor gets the print parameters, tree item and application before
    ''' InitializeComponent builds the controls. oSnapHelperEcosun is created last, once the
    ''' controls and TypTlacenia exist, and gets Me with eIDTlacitka.Tlacit as its only button id.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        ' Toto volanie je vyžadované Návrhárom.
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()

        ' This runs after InitializeComponent, so any value set during component setup is replaced
        ' with eTypTlaceniaTlacak.Zmluva. Only this constructor sets it.
        TypTlacenia = eTypTlaceniaTlacak.Zmluva

        ' Pridať všetky inicializácie do InitializeComponent()
        oSnapHelperEcosun = New SnapHelperEcoSunZmluvy(Me, {eIDTlacitka.Tlacit})
    End Sub
#End Region

    ''' <summary>
    ''' This field initializer runs once per instance, in either constructor, right after MyBase.New
    ''' returns and before InitializeComponent.
    ''' </summary>
    Dim lInitPAM As New InicializaciaPam

End Class
End Namespace
