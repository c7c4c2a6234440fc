Imports System.ComponentModel

''' <summary>
''' Ziadne = 0 is declared last but is still the default value, since the numbers are explicit and
''' declaration order does not matter.
''' </summary>
Public Enum eBRILETOR
    <Description("Povolenie na predaj")>
    PovolenieNaPredaj = 1
    <Description("Oprávnenie na distribúciu")>
    OpravnenieNaDistribuciu = 2
    <Description("Žiadne")>
    Ziadne = 0
End Enum
