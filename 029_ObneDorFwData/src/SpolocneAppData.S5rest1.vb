' Written from the callers (041 SpolocneAppDataEcoSun.NastavDaty): installation flags the code reads as the other
' customer flags (Welnedor, Zaldera ...), those no other file declares. SpolocneAppDataEcoSun.NastavDaty sets each
' when its .dat file is present; otherwise it stays False.
Partial Public Class SpolocneAppData

    ''' <summary> True ak je prítomný súbor schvalovanie.dat </summary>
    Public SchvalOptimidoc As Boolean

    ''' <summary> True ak je prítomný súbor seko.dat </summary>
    Public Seko As Boolean

    ''' <summary> True ak je prítomný súbor ivim.dat </summary>
    Public Ivim As Boolean

    ''' <summary> True ak je prítomný súbor lubica.dat </summary>
    Public Lubica As Boolean

    ''' <summary> True ak je prítomný súbor hydros.dat </summary>
    Public Hydros As Boolean

    ''' <summary> True ak je prítomný súbor mac2.dat </summary>
    Public Mac2 As Boolean

    ''' <summary> True ak je prítomný súbor Cora.dat </summary>
    Public CoraJalnonix As Boolean

    ''' <summary> True ak je prítomný súbor enko.dat </summary>
    Public Enko As Boolean

End Class
