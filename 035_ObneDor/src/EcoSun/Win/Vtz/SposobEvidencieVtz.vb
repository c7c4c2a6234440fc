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
    ' s11 g035: the same codes under the names GridZariadenieElektricke, GridZariadeniePHPV3 and GridElektrickeVTZV3 give them
    Public Enum enumSposobEvidencie
        PodlaPrevadzky = 1
        Zakladne = 3
    End Enum

    Public Enum TypEvidencieVTZ
        PodlaPrevadzkyVelkychCelkov = 1
        Zakladne = 3
    End Enum

    Public NotInheritable Class bEnums
        Public Enum RozdelenieEvidencieEnum
            PodlaPrevadzky = 1
            Zakladne = 3
        End Enum
    End Class

    ' s11 g035: tNastaveniaEcoSunGlobal.TypVzhladuVTZ (041 enumTypVzhladuVTZ: 0 version 3, 1 version 2, 2 version 1) under
    ' the names GridZariadenieElektricke gives it: the V3 set, the VTZ set and the plain set of screens
    Public Enum enumVzhliadEditVTZ
        DrareLia = 0
        FenveTec = 1
        ZalveZo = 2
    End Enum
    ' s11 g035: tNastaveniaEcoSunUzivatel.VtzSablonyFormat, the report templates' format (PripravReviznuSpravuVytah: 0 stores
    ' RTF, any other value DOCX), under the name EditReviznaSprava gives it
    Public Enum EnumVTZSablonyFormat
        RTF = 0
        DOCX = 1
    End Enum
End Namespace
