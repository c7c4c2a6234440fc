' Declares typed read-only views over several tables, all built on VfpDbf. Fenrevel_Uhra carries
' the full column set, and both derived row types inherit every getter from it, so a row of either
' is read through the same code. Obal_K stands apart with a shorter column list of its own. Each
' getter forwards a literal column name to the base-class GetRow helper matching its type on every
' access, so these classes keep no state beyond what VfpDbf holds.
Namespace EcoSun.Dbf.Import
''' <summary>
''' Ve_Uhra adds nothing to Fenrevel_Uhra. It exposes the same columns and differs only as a separate
''' type, which lets code tell the two tables apart by type.
''' </summary>
Public Class Ve_Uhra
    Inherits Fenrevel_Uhra

End Class

''' <summary>
''' Pe_Uhra has the same column set as Ve_Uhra. Any column added to Fenrevel_Uhra is therefore expected
''' in both tables.
''' </summary>
Public Class Pe_Uhra
    Inherits Fenrevel_Uhra

End Class

''' <summary>
''' Every member is Overridable, so Ve_Uhra or Pe_Uhra could replace a single column's getter.
''' Neither does, so renaming a column literal here changes what both derived types read.
''' </summary>
Public Class Fenrevel_Uhra
    Inherits VfpDbf

    Public Overridable ReadOnly Property z As String
        Get
            Return Me.GetRowString("z")
        End Get
    End Property
    ''' <summary>
    ''' Integer columns such as cisdok1 and cisdok1p come through GetRowInteger and are converted
    ''' into a Decimal local before returning. The conversion is exact, so a stored 1042 is returned
    ''' as 1042D.
    ''' </summary>
    Public Overridable ReadOnly Property cisdok1 As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("cisdok1")
            Return value
        End Get
    End Property
    Public Overridable ReadOnly Property cisdok1p As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("cisdok1p")
            Return value
        End Get
    End Property
    ''' <summary>
    ''' datum_u and datum_s are separate Date reads, and no ordering or relation between them is
    ''' checked here.
    ''' </summary>
    Public Overridable ReadOnly Property datum_u As Date
        Get
            Return Me.GetRowDate("datum_u")
        End Get
    End Property
    Public Overridable ReadOnly Property datum_s As Date
        Get
            Return Me.GetRowDate("datum_s")
        End Get
    End Property
    ''' <summary>
    ''' uhciast uses GetRowDecimal, unlike the integer-typed columns. The helper for each column is
    ''' fixed in its getter, so a change in the table's field type means changing the helper call
    ''' too.
    ''' </summary>
    Public Overridable ReadOnly Property uhciast As Decimal
        Get
            Return Me.GetRowDecimal("uhciast")
        End Get
    End Property
    ''' <summary>
    ''' From for_uh through prevod the columns are plain strings returned as the helper gives them,
    ''' with no trimming or parsing in this class.
    ''' </summary>
    Public Overridable ReadOnly Property for_uh As String
        Get
            Return Me.GetRowString("for_uh")
        End Get
    End Property
    Public Overridable ReadOnly Property cdok As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("cdok")
            Return value
        End Get
    End Property
    ''' <summary>
    ''' ddu and ddup, like cdok and cdokp, are pairs read from separate columns, and nothing here
    ''' keeps the two in step.
    ''' </summary>
    Public Overridable ReadOnly Property ddu As String
        Get
            Return Me.GetRowString("ddu")
        End Get
    End Property
    Public Overridable ReadOnly Property typuh As String
        Get
            Return Me.GetRowString("typuh")
        End Get
    End Property
    Public Overridable ReadOnly Property canuuh As String
        Get
            Return Me.GetRowString("canuuh")
        End Get
    End Property
    Public Overridable ReadOnly Property zaucuhr As String
        Get
            Return Me.GetRowString("zaucuhr")
        End Get
    End Property
    Public Overridable ReadOnly Property hsuh As String
        Get
            Return Me.GetRowString("hsuh")
        End Get
    End Property
    Public Overridable ReadOnly Property pokl As String
        Get
            Return Me.GetRowString("pokl")
        End Get
    End Property
    Public Overridable ReadOnly Property czak As String
        Get
            Return Me.GetRowString("czak")
        End Get
    End Property
    Public Overridable ReadOnly Property clo As String
        Get
            Return Me.GetRowString("clo")
        End Get
    End Property
    Public Overridable ReadOnly Property fyz_os As String
        Get
            Return Me.GetRowString("fyz_os")
        End Get
    End Property
    Public Overridable ReadOnly Property penale As String
        Get
            Return Me.GetRowString("penale")
        End Get
    End Property
    Public Overridable ReadOnly Property vyber As String
        Get
            Return Me.GetRowString("vyber")
        End Get
    End Property
    Public Overridable ReadOnly Property prevod As String
        Get
            Return Me.GetRowString("prevod")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_dphs As Decimal
        Get
            Return Me.GetRowDecimal("suma_dphs")
        End Get
    End Property
    Public Overridable ReadOnly Property ciastka As Decimal
        Get
            Return Me.GetRowDecimal("ciastka")
        End Get
    End Property
    Public Overridable ReadOnly Property mena As String
        Get
            Return Me.GetRowString("mena")
        End Get
    End Property
    ''' <summary>
    ''' Columns with and without a k prefix (mena/kmena, kurz/kkurz, poc_meny/kpoc_meny,
    ''' sum_zah/ksum_zah) are read independently; this class does not combine or convert between
    ''' them.
    ''' </summary>
    Public Overridable ReadOnly Property kmena As String
        Get
            Return Me.GetRowString("kmena")
        End Get
    End Property
    ''' <summary>
    ''' kurz and kkurz are direct Decimal reads, whereas poc_meny and kpoc_meny return Decimals
    ''' built from integer reads.
    ''' </summary>
    Public Overridable ReadOnly Property kurz As Decimal
        Get
            Return Me.GetRowDecimal("kurz")
        End Get
    End Property
    Public Overridable ReadOnly Property kkurz As Decimal
        Get
            Return Me.GetRowDecimal("kkurz")
        End Get
    End Property
    Public Overridable ReadOnly Property poc_meny As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("poc_meny")
            Return value
        End Get
    End Property
    Public Overridable ReadOnly Property kpoc_meny As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("kpoc_meny")
            Return value
        End Get
    End Property
    Public Overridable ReadOnly Property sum_zah As Decimal
        Get
            Return Me.GetRowDecimal("sum_zah")
        End Get
    End Property
    Public Overridable ReadOnly Property ksum_zah As Decimal
        Get
            Return Me.GetRowDecimal("ksum_zah")
        End Get
    End Property
    Public Overridable ReadOnly Property zaz_hpr As String
        Get
            Return Me.GetRowString("zaz_hpr")
        End Get
    End Property
    ''' <summary>
    ''' zaznam and zaznam1 are distinct columns read separately, and neither falls back to the
    ''' other.
    ''' </summary>
    Public Overridable ReadOnly Property zaznam As String
        Get
            Return Me.GetRowString("zaznam")
        End Get
    End Property
    Public Overridable ReadOnly Property zaznam1 As String
        Get
            Return Me.GetRowString("zaznam1")
        End Get
    End Property
    Public Overridable ReadOnly Property zaz_hov As String
        Get
            Return Me.GetRowString("zaz_hov")
        End Get
    End Property
    ''' <summary>
    ''' cdokp follows the integer-to-Decimal pattern of cdok but reads its own column.
    ''' </summary>
    Public Overridable ReadOnly Property cdokp As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("cdokp")
            Return value
        End Get
    End Property
    Public Overridable ReadOnly Property ddup As String
        Get
            Return Me.GetRowString("ddup")
        End Get
    End Property
    Public Overridable ReadOnly Property ucet_p As String
        Get
            Return Me.GetRowString("ucet_p")
        End Get
    End Property
    Public Overridable ReadOnly Property zaucuhrp As String
        Get
            Return Me.GetRowString("zaucuhrp")
        End Get
    End Property
    Public Overridable ReadOnly Property hsuhp As String
        Get
            Return Me.GetRowString("hsuhp")
        End Get
    End Property
    Public Overridable ReadOnly Property spoj_pri As String
        Get
            Return Me.GetRowString("spoj_pri")
        End Get
    End Property
    ''' <summary>
    ''' dat_zmen and kod_zmen also appear in Obal_K with the same names and helpers, but the two
    ''' classes share no code, so a change to one does not reach the other.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return Me.GetRowDate("dat_zmen")
        End Get
    End Property
    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return Me.GetRowString("kod_zmen")
        End Get
    End Property
    ''' <summary>
    ''' zaloha is declared Decimal yet read through GetRowInteger, like je_cudza below. Whatever
    ''' integer the helper returns is converted exactly, so 0 stays 0D and 1 becomes 1D.
    ''' </summary>
    Public Overridable ReadOnly Property zaloha As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("zaloha")
            Return value
        End Get
    End Property
    Public Overridable ReadOnly Property poznam As String
        Get
            Return Me.GetRowString("poznam")
        End Get
    End Property
    Public Overridable ReadOnly Property poznam1 As String
        Get
            Return Me.GetRowString("poznam1")
        End Get
    End Property
    Public Overridable ReadOnly Property hromadne As String
        Get
            Return Me.GetRowString("hromadne")
        End Get
    End Property
    Public Overridable ReadOnly Property prevod_s As String
        Get
            Return Me.GetRowString("prevod_s")
        End Get
    End Property
    Public Overridable ReadOnly Property zdroj As String
        Get
            Return Me.GetRowString("zdroj")
        End Get
    End Property
    Public Overridable ReadOnly Property je_cudza As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("je_cudza")
            Return value
        End Get
    End Property
    ''' <summary>
    ''' uid, exportd, exportc and id_dav are read as strings, with no format check in this class.
    ''' </summary>
    Public Overridable ReadOnly Property uid As String
        Get
            Return Me.GetRowString("uid")
        End Get
    End Property
    ''' <summary>
    ''' setik is read with GetRowBoolean rather than as a number or string.
    ''' </summary>
    Public Overridable ReadOnly Property setik As Boolean
        Get
            Return Me.GetRowBoolean("setik")
        End Get
    End Property
    Public Overridable ReadOnly Property exportd As String
        Get
            Return Me.GetRowString("exportd")
        End Get
    End Property
    Public Overridable ReadOnly Property exportc As String
        Get
            Return Me.GetRowString("exportc")
        End Get
    End Property
    Public Overridable ReadOnly Property id_dav As String
        Get
            Return Me.GetRowString("id_dav")
        End Get
    End Property
    ''' <summary>
    ''' suma_zahi goes through GetRowDecimal, while the neighbouring cisdok4 uses the integer route.
    ''' </summary>
    Public Overridable ReadOnly Property suma_zahi As Decimal
        Get
            Return Me.GetRowDecimal("suma_zahi")
        End Get
    End Property
    Public Overridable ReadOnly Property cisdok4 As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("cisdok4")
            Return value
        End Get
    End Property
    ''' <summary>
    ''' Three further Date columns (dat_prdfa, dat_prdfpa and udph15_dat) sit among the numeric
    ''' ones, and each is an independent GetRowDate call.
    ''' </summary>
    Public Overridable ReadOnly Property dat_prdfa As Date
        Get
            Return Me.GetRowDate("dat_prdfa")
        End Get
    End Property
    Public Overridable ReadOnly Property pdf_typ As String
        Get
            Return Me.GetRowString("pdf_typ")
        End Get
    End Property
    Public Overridable ReadOnly Property dat_prdfpa As Date
        Get
            Return Me.GetRowDate("dat_prdfpa")
        End Get
    End Property
    Public Overridable ReadOnly Property kurz_prd As Decimal
        Get
            Return Me.GetRowDecimal("kurz_prd")
        End Get
    End Property
    ''' <summary>
    ''' ktory_kurz is read as an integer and converted, unlike kurz_prd just above, which is a
    ''' direct Decimal read.
    ''' </summary>
    Public Overridable ReadOnly Property ktory_kurz As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("ktory_kurz")
            Return value
        End Get
    End Property
    Public Overridable ReadOnly Property vs_prdfa As String
        Get
            Return Me.GetRowString("vs_prdfa")
        End Get
    End Property
    Public Overridable ReadOnly Property vs_kv As String
        Get
            Return Me.GetRowString("vs_kv")
        End Get
    End Property
    ''' <summary>
    ''' The uh_ and vyk_ amount columns all come through GetRowDecimal, and no totals are computed
    ''' here, so any sum of them is left to callers.
    ''' </summary>
    Public Overridable ReadOnly Property uh_dphm As Decimal
        Get
            Return Me.GetRowDecimal("uh_dphm")
        End Get
    End Property
    Public Overridable ReadOnly Property uh_dphv As Decimal
        Get
            Return Me.GetRowDecimal("uh_dphv")
        End Get
    End Property
    Public Overridable ReadOnly Property uh_zak0 As Decimal
        Get
            Return Me.GetRowDecimal("uh_zak0")
        End Get
    End Property
    Public Overridable ReadOnly Property uh_zakm As Decimal
        Get
            Return Me.GetRowDecimal("uh_zakm")
        End Get
    End Property
    Public Overridable ReadOnly Property uh_zakv As Decimal
        Get
            Return Me.GetRowDecimal("uh_zakv")
        End Get
    End Property
    Public Overridable ReadOnly Property vyk_bez0 As Decimal
        Get
            Return Me.GetRowDecimal("vyk_bez0")
        End Get
    End Property
    Public Overridable ReadOnly Property vyk_bezm As Decimal
        Get
            Return Me.GetRowDecimal("vyk_bezm")
        End Get
    End Property
    Public Overridable ReadOnly Property vyk_dphm As Decimal
        Get
            Return Me.GetRowDecimal("vyk_dphm")
        End Get
    End Property
    Public Overridable ReadOnly Property vyk_bezv As Decimal
        Get
            Return Me.GetRowDecimal("vyk_bezv")
        End Get
    End Property
    Public Overridable ReadOnly Property vyk_dphv As Decimal
        Get
            Return Me.GetRowDecimal("vyk_dphv")
        End Get
    End Property
    Public Overridable ReadOnly Property zamok As String
        Get
            Return Me.GetRowString("zamok")
        End Get
    End Property
    ''' <summary>
    ''' uh_koef is a Decimal read, and no arithmetic with it happens in this class.
    ''' </summary>
    Public Overridable ReadOnly Property uh_koef As Decimal
        Get
            Return Me.GetRowDecimal("uh_koef")
        End Get
    End Property
    ''' <summary>
    ''' txt_pozx1, txt_pozx2, mes_dph15 and rok_dph15 use the integer route, so a stored 2 reads
    ''' back as 2D.
    ''' </summary>
    Public Overridable ReadOnly Property txt_pozx1 As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("txt_pozx1")
            Return value
        End Get
    End Property
    Public Overridable ReadOnly Property txt_pozx2 As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("txt_pozx2")
            Return value
        End Get
    End Property
    Public Overridable ReadOnly Property mes_dph15 As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("mes_dph15")
            Return value
        End Get
    End Property
    Public Overridable ReadOnly Property rok_dph15 As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("rok_dph15")
            Return value
        End Get
    End Property
    Public Overridable ReadOnly Property bola_skk As Boolean
        Get
            Return Me.GetRowBoolean("bola_skk")
        End Get
    End Property
    Public Overridable ReadOnly Property udph15_dat As Date
        Get
            Return Me.GetRowDate("udph15_dat")
        End Get
    End Property

End Class

''' <summary>
''' Obal_K has its own eight getters and does not inherit from Fenrevel_Uhra, so none of that
''' class's columns are available on it.
''' </summary>
Public Class Obal_K
    Inherits VfpDbf

    ''' <summary>
    ''' cmat, nazov and z_cmat are settable auto-properties on Dranodor, but here they are read-only
    ''' and come from the row helpers.
    ''' </summary>
    Public Overridable ReadOnly Property cmat As String
        Get
            Return Me.GetRowString("cmat")
        End Get
    End Property
    Public Overridable ReadOnly Property nazov As String
        Get
            Return Me.GetRowString("nazov")
        End Get
    End Property
    Public Overridable ReadOnly Property mj As String
        Get
            Return Me.GetRowString("mj")
        End Get
    End Property
    Public Overridable ReadOnly Property z_cmat As String
        Get
            Return Me.GetRowString("z_cmat")
        End Get
    End Property
    ''' <summary>
    ''' z_cmat1 is a separate column from z_cmat, and each getter reads only its own name.
    ''' </summary>
    Public Overridable ReadOnly Property z_cmat1 As String
        Get
            Return Me.GetRowString("z_cmat1")
        End Get
    End Property
    ''' <summary>
    ''' pocmj_mat is the only numeric column in Obal_K and is read as Decimal directly rather than
    ''' converted from an integer.
    ''' </summary>
    Public Overridable ReadOnly Property pocmj_mat As Decimal
        Get
            Return Me.GetRowDecimal("pocmj_mat")
        End Get
    End Property
    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return Me.GetRowString("kod_zmen")
        End Get
    End Property
    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return Me.GetRowDate("dat_zmen")
        End Get
    End Property

End Class
End Namespace
