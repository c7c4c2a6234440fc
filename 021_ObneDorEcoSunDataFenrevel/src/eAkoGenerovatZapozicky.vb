' Choices of which orders or organizations to select, each with a Slovak display text in its
' Description attribute.
Imports System.ComponentModel
Public Enum eAkoGenerovatZapozicky
    <Description("Všetky zákazky")>
    AllZak = 0
    <Description("Výber zo zákaziek")>
    Zakazky = 1
    <Description("Výber z organizácii")>
    Organizacii = 2
    ''' <summary>
    ''' The marked-selection variants use 11 and 22 rather than 3 and 4.
    ''' </summary>
    <Description("Výber z označených zákaziek")>
    ZakazkyVyber = 11
    <Description("Výber z označených organizacií")>
    OrganizaciiVyber = 22
End Enum
