''' <summary>
''' Small code lists for description order, meal-item source, meal-invoice state and
''' monthly-overview field positions, plus calendar months numbered 1 to 12, so Január equals month
''' 1.
''' </summary>
Public Enum enumOpisPodla
    <ComponentModel.Description("Podľa zamestnanca")> Podľa_zamestnanca
    <ComponentModel.Description("Podľa druhu")> Podľa_druhu
End Enum

Public Enum enumObdobieMesiac
    Január = 1
    Február
    Marec
    Apríl
    Máj
    Jún
    Júl
    August
    September
    Október
    November
    December
End Enum

Public Enum enumPamZdrojStravovaniePolozka
    Rucne
    Import
End Enum

Public Enum enumPamStavStravovanieFaktura
    Rozpracovana
    Potvrdena
    Uzavreta
End Enum

''' <summary>
''' Declaration order is not numeric order: RocneZuctovanie is 2 and II_F is followed by 18. Yet the
''' values cover 0 to 32 with each number used exactly once.
''' </summary>
Public Enum enumMesPrehladPolia
    I_r0 = 0
    I_r1 = 1
    RocneZuctovanie = 2
    I_r2 = 3
    I_r3 = 4
    I_r4 = 5
    I_r5 = 6
    I_r6 = 7
    I_r7 = 8
    I_r8 = 9
    II_A = 10
    II_B = 11
    II_C = 12
    II_D = 13
    II_E = 14
    II_F = 15
    DoNasledMesiaca = 18
    DBvMesiaci = 19
    DBdoNaslMesiaca = 20
    PreplatokDanBonus = 16
    VratitBonus = 23
    ZPvMesiaci = 21
    ZPdoNaslMesiaca = 22
    PreplatokZamPremia = 17
    VratitPremiu = 24
    UrokyVMesiaci = 28
    UrokyDoNaslMesiaca = 27
    PreplatokDBUroky = 25
    VratitBonusNaUroky = 26
    I_r1aMesiacRok = 29
    I_r1a = 30
    I_r8Par40 = 31
    I_r1b = 32
End Enum
