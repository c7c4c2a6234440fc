''' <summary>
''' Values follow position 0 to 2; CenaNaKarte is the zero default.
''' </summary>
Public Enum eVypocetCenySady
    <ComponentModel.Description("Cena na karte")>
    CenaNaKarte
    <ComponentModel.Description("Ceny budú uvedené na komponentoch")>
    CenyNaKomponentoch
    <ComponentModel.Description("Cena vypočítaná z komponentov")>
    CenaZKomponent
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> podlaCenySady = 10
    <System.ComponentModel.Browsable(False)> podlaHodnoty = 11
    <System.ComponentModel.Browsable(False)> uplatnit = 12
End Enum
