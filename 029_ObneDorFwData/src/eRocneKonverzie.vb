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
    <Global.System.ComponentModel.Browsable(False)> Rok2020 = 3
    <Global.System.ComponentModel.Browsable(False)> PAM = 4
    Nie = NadRocne
    okno = AjRocneAjNadrocne
    <Global.System.ComponentModel.Browsable(False)> Ciselniky = 5
    RocneKonverzie = LenRocne
    <Global.System.ComponentModel.Browsable(False)> UplneZmazanieDat = 6
    <Global.System.ComponentModel.Browsable(False)> VýchodzieNastavenieFirmyEcosun = 7
    <Global.System.ComponentModel.Browsable(False)> Aktualizuj = 8
    <Global.System.ComponentModel.Browsable(False)> Nemoze = 9
    TRUE_ = LenRocne
    FALSE_ = NadRocne
    <Global.System.ComponentModel.Browsable(False)> eRocneOdDoTriggerEuro = 10
    eNie = NadRocne
End Enum
