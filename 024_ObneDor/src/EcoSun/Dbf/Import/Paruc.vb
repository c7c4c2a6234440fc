' Maps a wide settings table onto VfpDbf as read-only properties, using only three getters:
' GetRowString, GetRowBoolean and GetRowInteger. No column here goes through GetRowDecimal or
' GetRowDate, so every Decimal property carries an integer read, and date-like columns such as
' dokdatum stay strings. Each property call goes back to the base class without caching, and
' results follow whatever data it holds at the time. Several columns come in fixed groups: five
' string columns each followed by a zap-prefixed flag, a run of ten zau_ integer columns, and a
' run of krat_ columns that mixes strings and integers. spoldir also appears under the same name
' in Parem.
Namespace EcoSun.Dbf.Import
Partial Public Class Paruc
    Inherits VfpDbf

    ''' <summary>
    ''' The first of many Boolean columns. Each one goes straight through GetRowBoolean, with no
    ''' default or fallback added in this class.
    ''' </summary>
    Public Overridable ReadOnly Property swpredkont As Boolean
        Get
            Return GetRowBoolean("swpredkont")
        End Get
    End Property

    ''' <summary>
    ''' Four account-like string columns in a row. They are returned as stored, and nothing trims
    ''' them or checks their format here.
    ''' </summary>
    Public Overridable ReadOnly Property ziskucet As String
        Get
            Return GetRowString("ziskucet")
        End Get
    End Property

    Public Overridable ReadOnly Property suvzucet As String
        Get
            Return GetRowString("suvzucet")
        End Get
    End Property

    Public Overridable ReadOnly Property suvkucet As String
        Get
            Return GetRowString("suvkucet")
        End Get
    End Property

    Public Overridable ReadOnly Property vschucet As String
        Get
            Return GetRowString("vschucet")
        End Get
    End Property

    Public Overridable ReadOnly Property otvpevuc As String
        Get
            Return GetRowString("otvpevuc")
        End Get
    End Property

    ''' <summary>
    ''' Read as an integer and exposed as Decimal. wdav_pb, at the end of the class, uses the same
    ''' getter and type.
    ''' </summary>
    Public Overridable ReadOnly Property wdav As Decimal
        Get
            Return GetRowInteger("wdav")
        End Get
    End Property

    ''' <summary>
    ''' This column has the same name and getter as Parem.spoldir. A change to the literal in one
    ''' class does not affect the other.
    ''' </summary>
    Public Overridable ReadOnly Property spoldir As String
        Get
            Return GetRowString("spoldir")
        End Get
    End Property

    Public Overridable ReadOnly Property sledzak As Boolean
        Get
            Return GetRowBoolean("sledzak")
        End Get
    End Property

    Public Overridable ReadOnly Property sledzak_ap As Boolean
        Get
            Return GetRowBoolean("sledzak_ap")
        End Get
    End Property

    Public Overridable ReadOnly Property sledzak_ps As Boolean
        Get
            Return GetRowBoolean("sledzak_ps")
        End Get
    End Property

    Public Overridable ReadOnly Property psaldopol As Boolean
        Get
            Return GetRowBoolean("psaldopol")
        End Get
    End Property

    ''' <summary>
    ''' Read as a string rather than a date. Any parsing of this column is left to the caller.
    ''' </summary>
    Public Overridable ReadOnly Property dokdatum As String
        Get
            Return GetRowString("dokdatum")
        End Get
    End Property

    Public Overridable ReadOnly Property zahrmena As Boolean
        Get
            Return GetRowBoolean("zahrmena")
        End Get
    End Property

    ''' <summary>
    ''' mena is a string here. vlastna and kon_mena are separate string columns, and only konsolcm,
    ''' a flag, sits between them.
    ''' </summary>
    Public Overridable ReadOnly Property mena As String
        Get
            Return GetRowString("mena")
        End Get
    End Property

    Public Overridable ReadOnly Property vlastna As String
        Get
            Return GetRowString("vlastna")
        End Get
    End Property

    Public Overridable ReadOnly Property konsolcm As Boolean
        Get
            Return GetRowBoolean("konsolcm")
        End Get
    End Property

    Public Overridable ReadOnly Property kon_mena As String
        Get
            Return GetRowString("kon_mena")
        End Get
    End Property

    ''' <summary>
    ''' uctkat1 and uctkat2 are flags. Each has two string companions with _n and _s suffixes, read
    ''' further down with the same string getter.
    ''' </summary>
    Public Overridable ReadOnly Property uctkat1 As Boolean
        Get
            Return GetRowBoolean("uctkat1")
        End Get
    End Property

    Public Overridable ReadOnly Property uctkat2 As Boolean
        Get
            Return GetRowBoolean("uctkat2")
        End Get
    End Property

    Public Overridable ReadOnly Property uctkat1_n As String
        Get
            Return GetRowString("uctkat1_n")
        End Get
    End Property

    Public Overridable ReadOnly Property uctkat1_s As String
        Get
            Return GetRowString("uctkat1_s")
        End Get
    End Property

    Public Overridable ReadOnly Property uctkat2_n As String
        Get
            Return GetRowString("uctkat2_n")
        End Get
    End Property

    Public Overridable ReadOnly Property uctkat2_s As String
        Get
            Return GetRowString("uctkat2_s")
        End Get
    End Property

    Public Overridable ReadOnly Property sdirzal As String
        Get
            Return GetRowString("sdirzal")
        End Get
    End Property

    Public Overridable ReadOnly Property sdkod_zmen As String
        Get
            Return GetRowString("sdkod_zmen")
        End Get
    End Property

    ''' <summary>
    ''' fakt opens the first of five string-and-flag pairs: fakt/zapf, mtz/zapm, em/zape, cesty/zapc
    ''' and pam/zapp. In each pair the string comes first and the zap flag second.
    ''' </summary>
    Public Overridable ReadOnly Property fakt As String
        Get
            Return GetRowString("fakt")
        End Get
    End Property

    Public Overridable ReadOnly Property zapf As Boolean
        Get
            Return GetRowBoolean("zapf")
        End Get
    End Property

    Public Overridable ReadOnly Property mtz As String
        Get
            Return GetRowString("mtz")
        End Get
    End Property

    Public Overridable ReadOnly Property zapm As Boolean
        Get
            Return GetRowBoolean("zapm")
        End Get
    End Property

    Public Overridable ReadOnly Property em As String
        Get
            Return GetRowString("em")
        End Get
    End Property

    Public Overridable ReadOnly Property zape As Boolean
        Get
            Return GetRowBoolean("zape")
        End Get
    End Property

    Public Overridable ReadOnly Property cesty As String
        Get
            Return GetRowString("cesty")
        End Get
    End Property

    Public Overridable ReadOnly Property zapc As Boolean
        Get
            Return GetRowBoolean("zapc")
        End Get
    End Property

    Public Overridable ReadOnly Property pam As String
        Get
            Return GetRowString("pam")
        End Get
    End Property

    Public Overridable ReadOnly Property zapp As Boolean
        Get
            Return GetRowBoolean("zapp")
        End Get
    End Property

    Public Overridable ReadOnly Property zobrtext As Boolean
        Get
            Return GetRowBoolean("zobrtext")
        End Get
    End Property

    Public Overridable ReadOnly Property iny_jazyk As Boolean
        Get
            Return GetRowBoolean("iny_jazyk")
        End Get
    End Property

    ''' <summary>
    ''' A string column read after the iny_jazyk flag. Nothing here ties the two together.
    ''' </summary>
    Public Overridable ReadOnly Property kod_jazyk As String
        Get
            Return GetRowString("kod_jazyk")
        End Get
    End Property

    ''' <summary>
    ''' First of ten zau_ columns, from zau_kondat to zau_kon_00. All are read through GetRowInteger
    ''' and returned as Decimal; the later zau_unidok is the only zau_ column read as a Boolean.
    ''' </summary>
    Public Overridable ReadOnly Property zau_kondat As Decimal
        Get
            Return GetRowInteger("zau_kondat")
        End Get
    End Property

    Public Overridable ReadOnly Property zau_konobd As Decimal
        Get
            Return GetRowInteger("zau_konobd")
        End Get
    End Property

    Public Overridable ReadOnly Property zau_dokdat As Decimal
        Get
            Return GetRowInteger("zau_dokdat")
        End Get
    End Property

    Public Overridable ReadOnly Property zau_salbez As Decimal
        Get
            Return GetRowInteger("zau_salbez")
        End Get
    End Property

    Public Overridable ReadOnly Property zau_salkbu As Decimal
        Get
            Return GetRowInteger("zau_salkbu")
        End Get
    End Property

    Public Overridable ReadOnly Property zau_gensal As Decimal
        Get
            Return GetRowInteger("zau_gensal")
        End Get
    End Property

    Public Overridable ReadOnly Property zau_zm_cis As Decimal
        Get
            Return GetRowInteger("zau_zm_cis")
        End Get
    End Property

    Public Overridable ReadOnly Property zau_genzhk As Decimal
        Get
            Return GetRowInteger("zau_genzhk")
        End Get
    End Property

    Public Overridable ReadOnly Property zau_genuct As Decimal
        Get
            Return GetRowInteger("zau_genuct")
        End Get
    End Property

    Public Overridable ReadOnly Property zau_kon_00 As Decimal
        Get
            Return GetRowInteger("zau_kon_00")
        End Get
    End Property

    ''' <summary>
    ''' A flag followed by an integer count column, pevpau_poc.
    ''' </summary>
    Public Overridable ReadOnly Property pevpau_ano As Boolean
        Get
            Return GetRowBoolean("pevpau_ano")
        End Get
    End Property

    Public Overridable ReadOnly Property pevpau_poc As Decimal
        Get
            Return GetRowInteger("pevpau_poc")
        End Get
    End Property

    Public Overridable ReadOnly Property povinne_hs As Decimal
        Get
            Return GetRowInteger("povinne_hs")
        End Get
    End Property

    ''' <summary>
    ''' ignore_del is read as an integer, not a Boolean, so callers get a numeric value and must
    ''' compare it as a number.
    ''' </summary>
    Public Overridable ReadOnly Property ignore_del As Decimal
        Get
            Return GetRowInteger("ignore_del")
        End Get
    End Property

    Public Overridable ReadOnly Property definujobd As Boolean
        Get
            Return GetRowBoolean("definujobd")
        End Get
    End Property

    Public Overridable ReadOnly Property identopico As Boolean
        Get
            Return GetRowBoolean("identopico")
        End Get
    End Property

    Public Overridable ReadOnly Property zau_unidok As Boolean
        Get
            Return GetRowBoolean("zau_unidok")
        End Get
    End Property

    Public Overridable ReadOnly Property dopdav_cis As Decimal
        Get
            Return GetRowInteger("dopdav_cis")
        End Get
    End Property

    ''' <summary>
    ''' Returned as the raw stored string. Nothing in this class checks or resolves it.
    ''' </summary>
    Public Overridable ReadOnly Property exeacrobat As String
        Get
            Return GetRowString("exeacrobat")
        End Get
    End Property

    Public Overridable ReadOnly Property zaok_vys As Decimal
        Get
            Return GetRowInteger("zaok_vys")
        End Get
    End Property

    ''' <summary>
    ''' Read through GetRowInteger, like every numeric column in this class.
    ''' </summary>
    Public Overridable ReadOnly Property perc_dph As Decimal
        Get
            Return GetRowInteger("perc_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property ulohy As Boolean
        Get
            Return GetRowBoolean("ulohy")
        End Get
    End Property

    Public Overridable ReadOnly Property ako_dphuhr As Decimal
        Get
            Return GetRowInteger("ako_dphuhr")
        End Get
    End Property

    Public Overridable ReadOnly Property rozpisdph As Decimal
        Get
            Return GetRowInteger("rozpisdph")
        End Get
    End Property

    Public Overridable ReadOnly Property autocomp As Boolean
        Get
            Return GetRowBoolean("autocomp")
        End Get
    End Property

    Public Overridable ReadOnly Property autocnie As Boolean
        Get
            Return GetRowBoolean("autocnie")
        End Get
    End Property

    Public Overridable ReadOnly Property haluz As String
        Get
            Return GetRowString("haluz")
        End Get
    End Property

    Public Overridable ReadOnly Property wdav_pb As Decimal
        Get
            Return GetRowInteger("wdav_pb")
        End Get
    End Property

    ''' <summary>
    ''' nie_diakr is an integer column, not a flag, even though the nearby autocomp and autocnie use
    ''' GetRowBoolean.
    ''' </summary>
    Public Overridable ReadOnly Property nie_diakr As Decimal
        Get
            Return GetRowInteger("nie_diakr")
        End Get
    End Property

    Public Overridable ReadOnly Property sal_tuzzah As Decimal
        Get
            Return GetRowInteger("sal_tuzzah")
        End Get
    End Property

    Public Overridable ReadOnly Property priebucet As String
        Get
            Return GetRowString("priebucet")
        End Get
    End Property

    Public Overridable ReadOnly Property dopdav_pol As Decimal
        Get
            Return GetRowInteger("dopdav_pol")
        End Get
    End Property

    Public Overridable ReadOnly Property preo_x As Decimal
        Get
            Return GetRowInteger("preo_x")
        End Get
    End Property

    ''' <summary>
    ''' The whole column comes back as one string. Nothing here parses or checks its contents.
    ''' </summary>
    Public Overridable ReadOnly Property xml_paruc As String
        Get
            Return GetRowString("xml_paruc")
        End Get
    End Property

    ''' <summary>
    ''' Start of the krat_ group. krat_ako, krat_dokl, krat_mddl, krat_ucan, krat_dph and krat_zakl
    ''' are integer reads returned as Decimal, while krat_druhd, krat_anal and krat_ucet are
    ''' strings.
    ''' </summary>
    Public Overridable ReadOnly Property krat_ako As Decimal
        Get
            Return GetRowInteger("krat_ako")
        End Get
    End Property

    Public Overridable ReadOnly Property krat_dokl As Decimal
        Get
            Return GetRowInteger("krat_dokl")
        End Get
    End Property

    Public Overridable ReadOnly Property krat_mddl As Decimal
        Get
            Return GetRowInteger("krat_mddl")
        End Get
    End Property

    Public Overridable ReadOnly Property krat_druhd As String
        Get
            Return GetRowString("krat_druhd")
        End Get
    End Property

    Public Overridable ReadOnly Property krat_ucan As Decimal
        Get
            Return GetRowInteger("krat_ucan")
        End Get
    End Property

    Public Overridable ReadOnly Property krat_anal As String
        Get
            Return GetRowString("krat_anal")
        End Get
    End Property

    Public Overridable ReadOnly Property krat_ucet As String
        Get
            Return GetRowString("krat_ucet")
        End Get
    End Property

    Public Overridable ReadOnly Property krat_dph As Decimal
        Get
            Return GetRowInteger("krat_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property krat_zakl As Decimal
        Get
            Return GetRowInteger("krat_zakl")
        End Get
    End Property

End Class
End Namespace
