' Price origins stored as numbers. Price levels 1 to 8 use tens, and the S variant sits one above
' (Cena_3 = 30, Cena_3S = 31). Other sources use 100, 200, 300 and 900.
Imports System.ComponentModel

Public Enum ePovodCeny
    <Description("Nedefinovaný")> Nedefinovaný = 0
    ''' <summary>
    ''' Below 100, value \ 10 is the level and value Mod 10 is 1 for S: 61 gives level 6, S.
    ''' </summary>
    <Description("Cena 1")> Cena_1 = 10
    <Description("Cena 1S")> Cena_1S = 11
    <Description("Cena 2")> Cena_2 = 20
    <Description("Cena 2S")> Cena_2S = 21
    <Description("Cena 3")> Cena_3 = 30
    <Description("Cena 3S")> Cena_3S = 31
    <Description("Cena 4")> Cena_4 = 40
    <Description("Cena 4S")> Cena_4S = 41
    <Description("Cena 5")> Cena_5 = 50
    <Description("Cena 5S")> Cena_5S = 51
    <Description("Cena 6")> Cena_6 = 60
    <Description("Cena 6S")> Cena_6S = 61
    <Description("Cena 7")> Cena_7 = 70
    <Description("Cena 7S")> Cena_7S = 71
    <Description("Cena 8")> Cena_8 = 80
    <Description("Cena 8S")> Cena_8S = 81

    <Description("Nákupná")> Nákupná = 100
    <Description("Skladová")> Skladová = 200
    <Description("Individ.cenník")> Ind_Cenník = 300
    <Description("Manuálne zadaná")> Manuálne_zadaná = 900
End Enum
