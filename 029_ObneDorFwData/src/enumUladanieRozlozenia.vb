''' <summary>
''' Ukladať is 0, so an unset field saves without asking.
''' </summary>
Public Enum enumUladanieRozlozenia
    <System.ComponentModel.Description("Ukladať automaticky")>
    <DescriptionEN("Save automatically")>
    Ukladať = 0
    <System.ComponentModel.Description("Ukladať s otázkou")>
    <DescriptionEN("Save with asking")>
    Ukladať_s_otázkou = 1
    <DescriptionEN("Don't save")>
    Neukladať = 2
    ' Names the layout managers of 036 use: save on close (always), ask first, only when saved from the menu.
    UkladatNaZavretie = 0
    VzdyUlozit = 0
    UkladatNaSpytanie = 1
    ZobrazovatDotazaOpytaj = 1
    UkladatNaMnozstveKrokov = 2
    NezobrazovatDotaznik = 2

End Enum
