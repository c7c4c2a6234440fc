' Written from the callers (041 SpolocneAppDataEcoSun.NastavDaty; 014 reads DPMK and Fibra): installation flags
' the code reads as the other customer flags (Welnedor, Zaldera ...). SpolocneAppDataEcoSun.NastavDaty sets each
' when its .dat file is present; otherwise it stays False.
Partial Public Class SpolocneAppData

    ''' <summary> True ak je prítomný súbor dpmk.dat </summary>
    Public DPMK As Boolean

    ''' <summary> True ak je prítomný súbor fibra.dat </summary>
    Public Fibra As Boolean

    ''' <summary> True ak je prítomný súbor schvalovanie.dat </summary>
    Public SchvalOptimidoc As Boolean

    ''' <summary> True ak je prítomný súbor telnefen.dat </summary>
    Public TelneFen As Boolean

    ''' <summary> True ak je prítomný súbor reex.dat </summary>
    Public Reex As Boolean

    ''' <summary> True ak je prítomný súbor selrinix.dat </summary>
    Public SelriNix As Boolean

    ''' <summary> True ak je prítomný súbor seko.dat </summary>
    Public Seko As Boolean

    ''' <summary> True ak je prítomný súbor ivim.dat </summary>
    Public Ivim As Boolean

    ''' <summary> True ak je prítomný súbor feva.dat </summary>
    Public Feva As Boolean

    ''' <summary> True ak je prítomný súbor ousa.dat </summary>
    Public OUSA As Boolean

    ''' <summary> True ak je prítomný súbor lubica.dat </summary>
    Public Lubica As Boolean

    ''' <summary> True ak je prítomný súbor hydros.dat </summary>
    Public Hydros As Boolean

    ''' <summary> True ak je prítomný súbor mac2.dat </summary>
    Public Mac2 As Boolean

    ''' <summary> True ak je prítomný súbor elba.dat </summary>
    Public Elba As Boolean

    ''' <summary> True ak je prítomný súbor abse.dat </summary>
    Public Abse As Boolean

    ''' <summary> True ak je prítomný súbor marie.dat </summary>
    Public Marie As Boolean

    ''' <summary> True ak je prítomný súbor agria.dat </summary>
    Public Agria As Boolean

    ''' <summary> True ak je prítomný súbor Cora.dat </summary>
    Public CoraJalnonix As Boolean

    ''' <summary> True ak je prítomný súbor enko.dat </summary>
    Public Enko As Boolean

End Class
