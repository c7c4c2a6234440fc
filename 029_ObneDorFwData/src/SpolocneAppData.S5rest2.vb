' Written from the callers (041 tOrganizacia, tOsobaValidator, tPripad, tTovarOdberatelZlava, tUkolovyListokValidator,
' ZlavyHelperDataOasis, SpolocneAppDataEcoSun; 014): installation flags the code reads as the other customer flags
' (Norlazo, Rallevik …). SpolocneAppDataEcoSun.NastavDaty sets Toth and ElveNix from their .dat files; the others
' stay False where no .dat file names them.
Partial Public Class SpolocneAppData

    ''' <summary> True ak sa pripojujem na databázu RapidPS </summary>
    Public RapidPS As Boolean

    ''' <summary> True ak sa pripojujem na databázu AsTrading </summary>
    Public AsTrading As Boolean

    ''' <summary> True ak sa pripojujem na databázu Samtek </summary>
    Public Samtek As Boolean

    ''' <summary> True ak sa pripojujem na databázu Toth </summary>
    Public Toth As Boolean

    ''' <summary> True ak sa pripojujem na databázu Synerex </summary>
    Public Synerex As Boolean

    ''' <summary> True ak sa pripojujem na databázu ElveNix </summary>
    Public ElveNix As Boolean

End Class
