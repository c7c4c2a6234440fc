Imports ObneDor.EcoSun.Win
Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Tlačiareň výstupov z FV - form pre parametre
''' </summary>
Partial Public Class TlacakFVparametre
    Inherits TlacakBaseFenrevel
    Implements iTlacDokladu

    ''' <summary>
    ''' Parameterless constructor for the designer; it leaves TypParametrov unset and skips
    ''' Inicializacia and the visibility setup.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Order matters: the base gets the print parameters first, InitializeComponent then creates
    ''' the layout items, and only after that can they be initialized and hidden.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)

        ' This call is required by the Windows Form Designer.
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()

        ' Set before Inicializacia and NastavViditelnostPrvkov, so anything they read from
        ' TypParametrov already sees the invoicing group.
        Me.TypParametrov = eGroupNastavenieTlace.Vlastne

        Inicializacia()
        NastavViditelnostPrvkov()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' No combination of these options is rejected, so this form never blocks printing.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub NastavViditelnostPrvkov()

        ' Never keeps the item hidden at run time and in layout customization alike; it is the
        ' only item this form hides.
        BLayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

    End Sub

End Class
End Namespace
