''' <summary>
''' Who wrote the first records of a new data environment (SpolocneAppData.ZapisovalNoveho): nobody yet,
''' or the user editing a new user record (tUzivatel saves its extras only then).
''' </summary>
Public Enum eZapisovalNoveho
    nenastavene = 0
    betakosan_uzivatel = 1
End Enum
