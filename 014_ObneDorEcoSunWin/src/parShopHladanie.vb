Imports ObneDor.EcoSun.Data

Public Class parShopHladanie

    Dim AktualneNastavenia As String

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        'Toto volanie je vyžadované Windows Form dizajnérom.
        InitializeComponent()

        'Pridáva akékoľvek inicializácia po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' Writes the chosen options back to the user's shop settings; always returns True, so this
    ''' page never blocks confirmation.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        'Nastavenia pre hladanie v ponuke
        NastaveniaShopUzivatel.Hladanie = bNastavenieVyhladavaniaShop.Nastavenia


        Return True
    End Function

    Private Sub parOasis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the control from the saved search options before the global marking and per-user
        ' display are applied.
        bNastavenieVyhladavaniaShop.Inicializacia(NastaveniaShopUzivatel.Hladanie, GetType(tNastaveniaShopUzivatel.eAkoHladat))
        OznacGlobalnePrvky(BLayoutControl1)
        NastavZobrazeniePrvku(bNastavenieVyhladavaniaShop.bCheckedListBoxControlHladanie, eNastavenieParamPrvku.Pouzivatel)
    End Sub
End Class
