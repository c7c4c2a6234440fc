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
    ' s17g002pd: the other version's issue forms 002's ExportToXmlBRILETOR writes as turnover kinds 2/3/4
    <System.ComponentModel.Browsable(False)> Kladna = 3
    <System.ComponentModel.Browsable(False)> Chybna = 4
    <System.ComponentModel.Browsable(False)> Nepouzitelny = 5
End Enum
