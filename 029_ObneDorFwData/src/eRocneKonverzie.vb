''' <summary>
''' Plain values, not flags: AjRocneAjNadrocne is 2, not NadRocne Or LenRocne.
''' </summary>
Public Enum eRocneKonverzie
    NadRocne = 0
    LenRocne = 1
    AjRocneAjNadrocne = 2
    ' Names part 036 passes: after an installation changed the version, and internal plus user conversions (both levels).
    OtvorenieAplikacieZmenaVersiePoInstalacii = 2
    eInterneAUzivatelske = 2
    ' Names other files of the program use: yes (only yearly), no (only above-year), a window's default (both); the rest are runs of their own that Konverzie treats as both levels.
    Ano = LenRocne
    Rok2020 = 3
    PAM = 4
    Nie = NadRocne
    okno = AjRocneAjNadrocne
    Ciselniky = 5
    RocneKonverzie = LenRocne
    UplneZmazanieDat = 6
    VýchodzieNastavenieFirmyEcosun = 7
    Aktualizuj = 8
    Nemoze = 9
    TRUE_ = LenRocne
    FALSE_ = NadRocne
    eRocneOdDoTriggerEuro = 10
    eNie = NadRocne
End Enum
