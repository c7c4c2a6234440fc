' Written from its callers (041 SpolocneAppDataEcoSun.NastavDaty reads fibra.dat and abse.dat into them,
' 041 AplikaciaDataEcosun and 014/044 read them; Esox is read by AplikaciaDataEcosun.DajTextEsox; Synerex, Zalsaria,
' BangJoo by 041's order, document and TorteVan code): the
' customer flags that the framework's list lacks, in its form.
Partial Public Class SpolocneAppData

    ''' <summary>
    ''' True ak sa pripojujem na databázu Fibra.
    ''' </summary>
    Public Fibra As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Abse.
    ''' </summary>
    Public Abse As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Esox.
    ''' </summary>
    Public Esox As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Synerex.
    ''' </summary>
    Public Synerex As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Zalsaria.
    ''' </summary>
    Public Zalsaria As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu BangJoo.
    ''' </summary>
    Public BangJoo As Boolean

End Class
