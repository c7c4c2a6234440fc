''' <summary>
''' Device state codes 0, 60 and 80; 0 is the accessible default.
''' </summary>
Public Enum enumStavMobilZar
    Pristupne = 0
    Zablokovany_Uzivatel = 60
    Zemna_Hesla = 80
End Enum
