' Written from its callers (tDokladFS.8 NapocitatSpotrebnuDan): transfer movement-type codes (tTypPohybu.Kod).
Public Enum eTypPohybuPresunovy
    PresunSkladuMedziRadamiTZ = -1 ' no transfer-between-series code in this version's list (DatoveFunkcieEcosun.9): matches no Kod
    PresunSkladuMedziRadamiTZNaslednyPrijem = -2 ' likewise none in this version's list: matches no Kod
End Enum
