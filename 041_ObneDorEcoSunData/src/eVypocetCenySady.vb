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
End Enum
