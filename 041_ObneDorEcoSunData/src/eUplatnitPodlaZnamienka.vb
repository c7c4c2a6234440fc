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
End Enum
