' Written from their one caller (014 parOasisZakaznickaUprava.vb shows the Velux/Lanreno and DRABEVIK settings pages
' when these are set): two more customer flags that the framework's list lacks, in its form. Nothing sets them yet
' (SpolocneAppDataEcoSun.NastavDaty reads no .dat file for them), so the two pages stay hidden.
Partial Public Class SpolocneAppData

    ''' <summary>
    ''' True ak sa pripojujem na databázu Velux.
    ''' </summary>
    Public Velux As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu DRABEVIK.
    ''' </summary>
    Public DRABEVIK As Boolean

End Class
