Namespace EcoSun.Win.Fenrevel

    ''' <summary>
    ''' s16g002u, from its caller (EditVE.PolozkyLenNaPrezeranieSezam compares tTypPohybu.Kod with it): issue movement-type
    ''' codes of the other data version. Each member's number is the code in the program's list (DatoveFunkcieEcosun.9);
    ''' "issues for the tax department" has no code in this version's list, so it matches no Kod (as
    ''' eTypPohybuVydajStandardny.Dobropis in 041).
    ''' </summary>
    Public Enum DokladVeTyp
        VydaniaPreDaneOddelenie = -1
    End Enum

End Namespace
