Namespace KasoTaxIS
    ''' <summary>
    ''' Zoznam typov dokladov pre KasoTaxIS
    ''' </summary>
    Friend Enum eDokladTyp
        ''' <summary>
        ''' Paragon is 0, the default of an unset eDokladTyp.
        ''' </summary>
        Paragon
        ''' <summary>Denná uzávierka X ale i Z</summary>
        DennaUzavierka
        ''' <summary>Pokladničný špecifický doklad - len KasoTax IS</summary>
        Vklad
        ''' <summary>Pokladničný špecifický doklad - len KasoTax IS</summary>
        Vyber
        ''' <summary>Úhrada faktúry</summary>
        UhradaFa
    End Enum
End Namespace
