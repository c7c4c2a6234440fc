''' <summary>
''' The conversion requested for the next start (SpolocneAppData.VyziadanaKonverzia): none, a normal one
''' (1, as the main window's conversion commands set it), or a hard one (2: Konverzie skips schema and
''' conversions while the lock is taken); the start clears a hard request once data are initialised.
''' </summary>
Public Enum eKonverzne
    Ziadna = 0
    Konverzia = 1
    TvrdaKonverzia = 2
End Enum
