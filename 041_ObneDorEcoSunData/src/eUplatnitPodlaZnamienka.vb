''' <summary>
''' Vždy is 0; 1 and -1 match the sign of the result they apply to.
''' </summary>
Public Enum eUplatnitPodlaZnamienka
    Vždy
    <ComponentModel.Description("Ak je výsledok kladný")>
    AkJeKladné = 1
    <ComponentModel.Description("Ak je výsledok záporný")>
    AkJeZáporné = -1
    <ComponentModel.Description("Nikdy")>
    Nikdy = -2
    ' g012d: names of 038's VFP import (ImportVfpPU, FixedAssetVfpImport)
    Aktiva = 2
    Pasiva = 3
    Ignorovat = 4
End Enum
