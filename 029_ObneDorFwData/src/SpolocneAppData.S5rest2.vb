' Written from the callers (041 tUkolovyListokValidator reads SpolocneAppDataEcoSun.Synerex): an installation flag the
' code reads as the other customer flags (Norlazo, Rallevik …); it stays False where no .dat file names it.
Partial Public Class SpolocneAppData

    ''' <summary> True ak sa pripojujem na databázu Synerex </summary>
    Public Synerex As Boolean

End Class
