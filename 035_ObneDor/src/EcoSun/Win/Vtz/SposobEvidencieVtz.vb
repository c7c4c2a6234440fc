' n035: the codes of tNastaveniaEcoSunGlobal.SposobEvidencie (a plain Integer) under the names the device and inspection
' lists of this module give them (GridZariadeniePlynove, GridZariadenieTlakove, GridPrehliadkaVTZ). The values are the
' ones 014's sister lists test (GridElektrickeUTZ, GridDopravneUTZ: 1 = kept by operation, 3 = the basic records).

Namespace EcoSun.Win.Vtz
    Public Enum ESposobEvidencie
        Podla_Prevadzky = 1
        Zakladna = 3
    End Enum

    Public Enum SposobEvidencieOBJ
        DefinovanaPodlaPrevadzky = 1
        ZakladnaEvidencia = 3
    End Enum

    Public Enum SposobEvidencieEcosun
        PodlaPrevadzky = 1
    End Enum
End Namespace
