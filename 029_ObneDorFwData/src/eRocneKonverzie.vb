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
End Enum
