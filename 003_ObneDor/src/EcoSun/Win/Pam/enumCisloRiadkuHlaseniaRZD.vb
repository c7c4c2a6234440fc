' Gives each named row or count slot a distinct integer from 0 through 28. Values follow
' declaration order, with one exception: riadok_1a.
Namespace EcoSun.Win.Pam
Public Enum enumCisloRiadkuHlaseniaRZD
    riadok_0 = 0
    riadok_1 = 1
    ''' <summary>
    ''' riadok_1a is declared beside riadok_1 but holds 28, so sorting or iterating by value puts it
    ''' last, after SumaPrispRekreacia (27).
    ''' </summary>
    riadok_1a = 28
    riadok_2 = 2
    riadok_3 = 3
    riadok_4 = 4
    riadok_5 = 5
    riadok_6 = 6
    riadok_7 = 7
    riadok_8 = 8
    riadok_9 = 9
    riadok_10 = 10
    riadok_11 = 11
    riadok_12 = 12
    riadok_13 = 13
    riadok_A = 14
    riadok_B = 15
    riadok_C = 16
    riadok_D = 17
    riadok_E = 18
    riadok_F = 19
    PocetStran_IV = 20
    PocetZames_IV = 21
    PocetStran_V = 22
    PocetZames_V = 23
    PocetZamesUroky = 24
    SumaBonusUroky = 25
    PocetZamesRekreacia = 26
    SumaPrispRekreacia = 27
End Enum

End Namespace
