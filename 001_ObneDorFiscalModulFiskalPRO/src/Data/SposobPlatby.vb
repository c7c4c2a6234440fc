' Enumerates payment methods with fixed numeric values 0 to 5, each tagged with a Slovak
' descriptive text through DescriptionAttribute.
Imports System.ComponentModel

Namespace Data
    Public Enum SposobPlatby
        <Description("Hotovosť")>
        Hotovost = 0
        <Description("Karta")>
        Karta = 1
        <Description("Gastro lístok")>
        GastroListok = 2
        <Description("Poukážka")>
        Poukazka = 3
        <Description("Kupón")>
        Kupon = 4
        <Description("QR kód")>
        QR = 5
    End Enum
End Namespace
