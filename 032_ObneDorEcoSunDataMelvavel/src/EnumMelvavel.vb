''' <summary>
''' Defines the enumerations used by the MELVAVEL data classes. A member without an explicit value
''' takes the previous member's value plus one, or 0 if it is the first member.
''' </summary>
Public Enum EnumTypOsobyInfo
    Nic
    Kstenec
    Konfirmovanec
    Zenich
    Nevesta
    Zomrely
    Pozostaly
    Otec
    Matka
    KrstnyRodic1
    KrstnyRodic2
    KrstnyRodic3
    Svedok1
    Svedok2
    Vystupujuci
    Vstupujuci
    Plataniaci
    Prihlasený
    Odhlasený

End Enum

''' <summary>
''' Cirkevný_poplatok, Zbierka and Milodar take 0, 1 and 2, and Iné is pinned at 4, so no member
''' here has the value 3.
''' </summary>
Public Enum EnumTypPlatby
    Cirkevný_poplatok
    Zbierka
    Milodar
    Iné = 4
End Enum

''' <summary>
''' Krst to Pohreb carry the same numbers, 0 to 3, as the first four members of EnumTypKazualie,
''' while Iné at -1 sits outside that range.
''' </summary>
Public Enum EnumTypPlanKazualie
    Iné = -1
    Krst = 0
    Konfirmácia = 1
    Sobáš = 2
    Pohreb = 3
End Enum

Public Enum EnumStavOsoby
    Slobodný_á
    Ženatý_Vydatá
    Rozvedený_á
    Vdovec_á
    Zosnulý_á
    Bez_stavu
End Enum

Public Enum EnumNarodeny
    Manželský
    Nemanželský
End Enum

Public Enum EnumTypFililaky
    MatkoCirkev = 0
    DceroCirkev = 1
End Enum

Public Enum EnumTypAdresyInfo
    TrvaluPobyt = 0
    PrechdnyPobyt = 1
End Enum

Public Enum EnumPochovanieDo
    Do_zeme = 0
    Kremácia
End Enum

Public Enum EnumTypKazualie
    Krst
    Konfirmácia
    Sobáš
    Pohreb
    Prihlásenie
    Odhlásenie
    Vstup
    Výstup
    PlatbaCP
    Zbierka
End Enum
Public Enum EnumTypPohrebu
    Cirkevný
    Štátny
    Civilný
    Vojenský
    Iný
End Enum

Public Enum EnumDomKrstu
    Chram = 0
    Doma = 1
    Nemocnica = 2
    Ine = 3
End Enum

Public Enum EnumDomSobasu
    Chram = 0
    Doma = 1
    Nemocnica = 2
    Ine = 3
End Enum

Public Enum EnumDomPohrebu
    Chram = 0
    Dom_smútku = 1
    Vo_dvore = 2
    Ine = 3
End Enum
