' Exposes one row of a cash-book-style table through VfpDbf as read-only properties, using the
' string, integer, decimal, date and Boolean getters. Integer reads such as pokladna, cisdok,
' poloz, dph_perc, poc_meny and v_dph_z are returned as Decimal. Amounts such as kcs_mdz, prijem,
' zaklad, kurz and the krat_ figures go through GetRowDecimal. Several columns share names with
' Poklpar (pokladna, ucet, hs, pucet, phs, typ_proti, ucet_dph, hs_dph, typ_dph, mena), but predk
' is a string here and a Boolean there. Every property reads again on each call, and nothing is
' cached.
Namespace EcoSun.Dbf.Import
Partial Public Class Pokladna
    Inherits VfpDbf

    ''' <summary>
    ''' Integer column returned as Decimal. Poklpar has a column with the same name and getter, so
    ''' values from the two classes compare as the same type.
    ''' </summary>
    Public Overridable ReadOnly Property pokladna As Decimal
        Get
            Return GetRowInteger("pokladna")
        End Get
    End Property

    Public Overridable ReadOnly Property druh As String
        Get
            Return GetRowString("druh")
        End Get
    End Property

    Public Overridable ReadOnly Property cisdok As Decimal
        Get
            Return GetRowInteger("cisdok")
        End Get
    End Property

    Public Overridable ReadOnly Property poloz As Decimal
        Get
            Return GetRowInteger("poloz")
        End Get
    End Property

    Public Overridable ReadOnly Property datum As DateTime
        Get
            Return GetRowDate("datum")
        End Get
    End Property

    Public Overridable ReadOnly Property oznac As String
        Get
            Return GetRowString("oznac")
        End Get
    End Property

    ''' <summary>
    ''' kcs_mdz and kcs_dlz are decimal amounts. Their i-suffixed counterparts, kcs_mdzi and
    ''' kcs_dlzi, along with menai, are separate columns further down read with the same getters.
    ''' </summary>
    Public Overridable ReadOnly Property kcs_mdz As Decimal
        Get
            Return GetRowDecimal("kcs_mdz")
        End Get
    End Property

    Public Overridable ReadOnly Property kcs_dlz As Decimal
        Get
            Return GetRowDecimal("kcs_dlz")
        End Get
    End Property

    Public Overridable ReadOnly Property mena As String
        Get
            Return GetRowString("mena")
        End Get
    End Property

    Public Overridable ReadOnly Property zdroj As String
        Get
            Return GetRowString("zdroj")
        End Get
    End Property

    Public Overridable ReadOnly Property uid As String
        Get
            Return GetRowString("uid")
        End Get
    End Property

    Public Overridable ReadOnly Property poznamka As String
        Get
            Return GetRowString("poznamka")
        End Get
    End Property

    Public Overridable ReadOnly Property osoba As String
        Get
            Return GetRowString("osoba")
        End Get
    End Property

    ''' <summary>
    ''' prijem, vydaj, zaklad and dph_ciast are four independent decimal reads. Nothing here checks
    ''' that they add up to one another.
    ''' </summary>
    Public Overridable ReadOnly Property prijem As Decimal
        Get
            Return GetRowDecimal("prijem")
        End Get
    End Property

    Public Overridable ReadOnly Property vydaj As Decimal
        Get
            Return GetRowDecimal("vydaj")
        End Get
    End Property

    Public Overridable ReadOnly Property zaklad As Decimal
        Get
            Return GetRowDecimal("zaklad")
        End Get
    End Property

    Public Overridable ReadOnly Property dph_ciast As Decimal
        Get
            Return GetRowDecimal("dph_ciast")
        End Get
    End Property

    ''' <summary>
    ''' Read through GetRowInteger, unlike krat_perc, which uses GetRowDecimal. The two
    ''' percentage-named columns therefore come from different getters.
    ''' </summary>
    Public Overridable ReadOnly Property dph_perc As Decimal
        Get
            Return GetRowInteger("dph_perc")
        End Get
    End Property

    Public Overridable ReadOnly Property ucet_dph As String
        Get
            Return GetRowString("ucet_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property hs_dph As String
        Get
            Return GetRowString("hs_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property typ_dph As String
        Get
            Return GetRowString("typ_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property ucet As String
        Get
            Return GetRowString("ucet")
        End Get
    End Property

    Public Overridable ReadOnly Property pucet As String
        Get
            Return GetRowString("pucet")
        End Get
    End Property

    Public Overridable ReadOnly Property phs As String
        Get
            Return GetRowString("phs")
        End Get
    End Property

    Public Overridable ReadOnly Property dan As String
        Get
            Return GetRowString("dan")
        End Get
    End Property

    ''' <summary>
    ''' zauc is a string, while zauc_kr, read next, is a DateTime. The two columns share a stem but
    ''' not a type.
    ''' </summary>
    Public Overridable ReadOnly Property zauc As String
        Get
            Return GetRowString("zauc")
        End Get
    End Property

    Public Overridable ReadOnly Property zauc_kr As DateTime
        Get
            Return GetRowDate("zauc_kr")
        End Get
    End Property

    Public Overridable ReadOnly Property dphf As String
        Get
            Return GetRowString("dphf")
        End Get
    End Property

    Public Overridable ReadOnly Property typ_pokl As String
        Get
            Return GetRowString("typ_pokl")
        End Get
    End Property

    Public Overridable ReadOnly Property typ_proti As String
        Get
            Return GetRowString("typ_proti")
        End Get
    End Property

    Public Overridable ReadOnly Property pv As String
        Get
            Return GetRowString("pv")
        End Get
    End Property

    Public Overridable ReadOnly Property dat_zmen As DateTime
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property cas_zmen As String
        Get
            Return GetRowString("cas_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property fyz_os As String
        Get
            Return GetRowString("fyz_os")
        End Get
    End Property

    Public Overridable ReadOnly Property znak_dph As String
        Get
            Return GetRowString("znak_dph")
        End Get
    End Property

    ''' <summary>
    ''' Read as a string here, although Poklpar.predk reads a column of the same name through
    ''' GetRowBoolean. Code that moves values between the two classes has to convert between the
    ''' types.
    ''' </summary>
    Public Overridable ReadOnly Property predk As String
        Get
            Return GetRowString("predk")
        End Get
    End Property

    Public Overridable ReadOnly Property zauct As String
        Get
            Return GetRowString("zauct")
        End Get
    End Property

    Public Overridable ReadOnly Property koduh As String
        Get
            Return GetRowString("koduh")
        End Get
    End Property

    Public Overridable ReadOnly Property zaznam As String
        Get
            Return GetRowString("zaznam")
        End Get
    End Property

    ''' <summary>
    ''' Companion to kcs_mdz, kept in its own column and read with the same decimal getter.
    ''' </summary>
    Public Overridable ReadOnly Property kcs_mdzi As Decimal
        Get
            Return GetRowDecimal("kcs_mdzi")
        End Get
    End Property

    Public Overridable ReadOnly Property kcs_dlzi As Decimal
        Get
            Return GetRowDecimal("kcs_dlzi")
        End Get
    End Property

    Public Overridable ReadOnly Property menai As String
        Get
            Return GetRowString("menai")
        End Get
    End Property

    Public Overridable ReadOnly Property kbu As String
        Get
            Return GetRowString("kbu")
        End Get
    End Property

    Public Overridable ReadOnly Property cbu As String
        Get
            Return GetRowString("cbu")
        End Get
    End Property

    Public Overridable ReadOnly Property cfa As String
        Get
            Return GetRowString("cfa")
        End Get
    End Property

    ''' <summary>
    ''' dsp is one of four DateTime columns in this class, together with datum, zauc_kr and
    ''' dat_zmen.
    ''' </summary>
    Public Overridable ReadOnly Property dsp As DateTime
        Get
            Return GetRowDate("dsp")
        End Get
    End Property

    Public Overridable ReadOnly Property hs As String
        Get
            Return GetRowString("hs")
        End Get
    End Property

    Public Overridable ReadOnly Property zak As String
        Get
            Return GetRowString("zak")
        End Get
    End Property

    ''' <summary>
    ''' kurz is a decimal read, while poc_meny, next, is an integer read returned as Decimal. Any
    ''' calculation that combines them is left to the caller.
    ''' </summary>
    Public Overridable ReadOnly Property kurz As Decimal
        Get
            Return GetRowDecimal("kurz")
        End Get
    End Property

    Public Overridable ReadOnly Property poc_meny As Decimal
        Get
            Return GetRowInteger("poc_meny")
        End Get
    End Property

    Public Overridable ReadOnly Property zapuh As String
        Get
            Return GetRowString("zapuh")
        End Get
    End Property

    ''' <summary>
    ''' Integer read exposed as Decimal. It sits between the string columns zapuh and zaz_den.
    ''' </summary>
    Public Overridable ReadOnly Property v_dph_z As Decimal
        Get
            Return GetRowInteger("v_dph_z")
        End Get
    End Property

    ''' <summary>
    ''' Start of five zaz_ string columns, zaz_den through zaz_dok, each returned as stored.
    ''' </summary>
    Public Overridable ReadOnly Property zaz_den As String
        Get
            Return GetRowString("zaz_den")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_hpr As String
        Get
            Return GetRowString("zaz_hpr")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_dph As String
        Get
            Return GetRowString("zaz_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_uhr As String
        Get
            Return GetRowString("zaz_uhr")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_dok As String
        Get
            Return GetRowString("zaz_dok")
        End Get
    End Property

    Public Overridable ReadOnly Property ids_uhr As String
        Get
            Return GetRowString("ids_uhr")
        End Get
    End Property

    Public Overridable ReadOnly Property tz As String
        Get
            Return GetRowString("tz")
        End Get
    End Property

    ''' <summary>
    ''' dphpredf is the first of only three Boolean columns in this class. krat_je and krat_rucne
    ''' are the other two.
    ''' </summary>
    Public Overridable ReadOnly Property dphpredf As Boolean
        Get
            Return GetRowBoolean("dphpredf")
        End Get
    End Property

    Public Overridable ReadOnly Property regcis As String
        Get
            Return GetRowString("regcis")
        End Get
    End Property

    Public Overridable ReadOnly Property u_kat_1 As String
        Get
            Return GetRowString("u_kat_1")
        End Get
    End Property

    Public Overridable ReadOnly Property u_kat_2 As String
        Get
            Return GetRowString("u_kat_2")
        End Get
    End Property

    ''' <summary>
    ''' kri_cias and kri_kurz are decimal reads, kept apart from ciastka-style and kurz columns.
    ''' </summary>
    Public Overridable ReadOnly Property kri_cias As Decimal
        Get
            Return GetRowDecimal("kri_cias")
        End Get
    End Property

    Public Overridable ReadOnly Property kri_kurz As Decimal
        Get
            Return GetRowDecimal("kri_kurz")
        End Get
    End Property

    Public Overridable ReadOnly Property dph_kvykaz As String
        Get
            Return GetRowString("dph_kvykaz")
        End Get
    End Property

    Public Overridable ReadOnly Property dph_cop As String
        Get
            Return GetRowString("dph_cop")
        End Get
    End Property

    Public Overridable ReadOnly Property krat_je As Boolean
        Get
            Return GetRowBoolean("krat_je")
        End Get
    End Property

    Public Overridable ReadOnly Property krat_rucne As Boolean
        Get
            Return GetRowBoolean("krat_rucne")
        End Get
    End Property

    ''' <summary>
    ''' krat_perc, krat_dphm and krat_dphv use GetRowDecimal, in contrast to the integer-read krat_
    ''' columns in Paruc.
    ''' </summary>
    Public Overridable ReadOnly Property krat_perc As Decimal
        Get
            Return GetRowDecimal("krat_perc")
        End Get
    End Property

    Public Overridable ReadOnly Property krat_dphm As Decimal
        Get
            Return GetRowDecimal("krat_dphm")
        End Get
    End Property

    Public Overridable ReadOnly Property krat_dphv As Decimal
        Get
            Return GetRowDecimal("krat_dphv")
        End Get
    End Property

End Class
End Namespace
