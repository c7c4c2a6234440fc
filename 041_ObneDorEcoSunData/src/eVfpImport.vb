''' <summary>
''' Import kinds numbered from 1. No member holds 8, and Z, O and A take 11–13.
''' </summary>
Public Enum eVfpImport
    Dodod = 1
    SkupinaPartnerov
    OrganizacnaJednotka
    HS
    UcetSyntetika
    UcetAnalytika
    DruhUctDokladu
    zakazky = 9
    ju_pohyby = 10
    ' r5c: ImportZOasisu (014) names
    Z = 11
    O = 12
    A = 13
End Enum
