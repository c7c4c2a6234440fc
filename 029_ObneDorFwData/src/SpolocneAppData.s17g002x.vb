' s17 g002x: written from their callers (002's shop sale window EditShopPredaj.3 / .7 branch on them): two more customer
' flags in the list's form. Nothing sets them yet (SpolocneAppDataEcoSun.NastavDaty reads no .dat file for them), so the
' window keeps its general behaviour.
Partial Public Class SpolocneAppData

    ''' <summary>
    ''' True ak sa pripojujem na databázu Cyrarel.
    ''' </summary>
    Public Cyrarel As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu BonApp.
    ''' </summary>
    Public BonApp As Boolean

End Class
