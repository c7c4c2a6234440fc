Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' Which settings page the item windows' search setup opens (EditPol.HladanieNastavenieOdkaz, passed to
    ''' AplikaciaWinEcoSun.OtvorNastavenia): the sales-search windows set 131, as EditPolVyrobnyPrikaz/EditPolPDFD/
    ''' EditPolVIZamena do beside the UzivatelOasis.HladanieOdbyt settings. In no part of the first commit.
    ''' </summary>
    Public Enum eHladanieOdkaz
        Odbyt = 131
    End Enum
End Namespace
