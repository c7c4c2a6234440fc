Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' Names of the stock card grid's columns (members of XpoEcoSunStav and tKatalog) that uPanelGridKarta swaps for their
    ''' period columns; read as text ($"{eKatalog.StavObd}" gives "StavObd"). In no part of the first commit.
    ''' </summary>
    Public Enum eKatalog
        StavObd
        A_Hodnota
        B_Hodnota
        Trzba
        Marza
        VydajSklad
        PrijemSklad
        VydajSkladMJ
        PrijemSkladMJ
        RozdielAB_
        PocHodnSklad
        PocHodnSkladB
        CenaPriem
        CenaPriemBezON
    End Enum
End Namespace
