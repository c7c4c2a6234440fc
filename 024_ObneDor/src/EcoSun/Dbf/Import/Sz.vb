' Presents one row of a wide table as read-only properties. Every getter forwards a column literal
' to one of five accessors inherited from VfpDbf: string, integer, decimal, date or boolean. The
' class keeps no state, so each access fetches afresh from whatever row the base class currently
' exposes. Many Decimal properties come from an integer read converted with CDec, while others
' read decimals directly, so the property type alone does not show which accessor is used. Columns
' come in numbered or prefixed families that are mapped one by one, with no loops or shared
' lookup.
Namespace EcoSun.Dbf.Import
Public Class Sz
    Inherits VfpDbf

    ''' <summary>
    ''' Empty constructor. VB implicitly runs the base parameterless constructor, and columns are
    ''' read only when properties are accessed.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Every property here has the same name as its literal. A column rename needs only the string
    ''' changed, and the property can keep its name for existing callers. All members are
    ''' Overridable, so a derived class can redirect one column without affecting the rest.
    ''' </summary>
    Public Overridable ReadOnly Property z As String
        Get
            Return GetRowString("z")
        End Get
    End Property
    ''' <summary>
    ''' A Decimal built from GetRowInteger via CDec. The integer accessor reads the column and CDec
    ''' only changes the result's type; for example, a result of 12 becomes 12D. Fields that must
    ''' keep decimal places in this class use GetRowDecimal instead.
    ''' </summary>
    Public Overridable ReadOnly Property df As Decimal
        Get
            Return CDec(GetRowInteger("df"))
        End Get
    End Property
    ''' <summary>
    ''' typ and org_jed are string reads returned exactly as GetRowString gives them.
    ''' </summary>
    Public Overridable ReadOnly Property typ As String
        Get
            Return GetRowString("typ")
        End Get
    End Property
    Public Overridable ReadOnly Property org_jed As String
        Get
            Return GetRowString("org_jed")
        End Get
    End Property
    ''' <summary>
    ''' cisdok and cisdok1 are two separate columns read the same way. Neither is derived from the
    ''' other here.
    ''' </summary>
    Public Overridable ReadOnly Property cisdok As Decimal
        Get
            Return CDec(GetRowInteger("cisdok"))
        End Get
    End Property
    Public Overridable ReadOnly Property cisdok1 As Decimal
        Get
            Return CDec(GetRowInteger("cisdok1"))
        End Get
    End Property
    ''' <summary>
    ''' hs, hs_opr and opr_zaz are plain strings. hs_dat below them is a separate date column and is
    ''' not parsed from hs.
    ''' </summary>
    Public Overridable ReadOnly Property hs As String
        Get
            Return GetRowString("hs")
        End Get
    End Property
    Public Overridable ReadOnly Property hs_opr As String
        Get
            Return GetRowString("hs_opr")
        End Get
    End Property
    Public Overridable ReadOnly Property opr_zaz As String
        Get
            Return GetRowString("opr_zaz")
        End Get
    End Property
    ''' <summary>
    ''' Date columns return a non-nullable Date from GetRowDate. Any representation of an empty date
    ''' comes from that accessor.
    ''' </summary>
    Public Overridable ReadOnly Property hs_dat As Date
        Get
            Return GetRowDate("hs_dat")
        End Get
    End Property
    ''' <summary>
    ''' z_r1, ucet and firma form one group. The pr_ and vy_ prefixed versions further down read
    ''' their own columns, so changing one group leaves the others untouched.
    ''' </summary>
    Public Overridable ReadOnly Property z_r1 As String
        Get
            Return GetRowString("z_r1")
        End Get
    End Property
    Public Overridable ReadOnly Property ucet As String
        Get
            Return GetRowString("ucet")
        End Get
    End Property
    Public Overridable ReadOnly Property firma As String
        Get
            Return GetRowString("firma")
        End Get
    End Property
    Public Overridable ReadOnly Property telefon_z As String
        Get
            Return GetRowString("telefon_z")
        End Get
    End Property
    Public Overridable ReadOnly Property s_zaz As String
        Get
            Return GetRowString("s_zaz")
        End Get
    End Property
    ''' <summary>
    ''' vyr_aut, vyr_typc and vyr_vyro are three independent string columns sharing a prefix.
    ''' Nothing combines them here.
    ''' </summary>
    Public Overridable ReadOnly Property vyr_aut As String
        Get
            Return GetRowString("vyr_aut")
        End Get
    End Property
    Public Overridable ReadOnly Property vyr_typc As String
        Get
            Return GetRowString("vyr_typc")
        End Get
    End Property
    Public Overridable ReadOnly Property vyr_vyro As String
        Get
            Return GetRowString("vyr_vyro")
        End Get
    End Property
    Public Overridable ReadOnly Property czak As String
        Get
            Return GetRowString("czak")
        End Get
    End Property
    ''' <summary>
    ''' datum, datum_pr and datum_uk are three independent date columns. cas_trv between them is an
    ''' integer read widened to Decimal and is not computed from those dates in this class.
    ''' </summary>
    Public Overridable ReadOnly Property datum As Date
        Get
            Return GetRowDate("datum")
        End Get
    End Property
    Public Overridable ReadOnly Property datum_pr As Date
        Get
            Return GetRowDate("datum_pr")
        End Get
    End Property
    Public Overridable ReadOnly Property cas_trv As Decimal
        Get
            Return CDec(GetRowInteger("cas_trv"))
        End Get
    End Property
    Public Overridable ReadOnly Property datum_uk As Date
        Get
            Return GetRowDate("datum_uk")
        End Get
    End Property
    ''' <summary>
    ''' suma_predp, suma_zaloh, suma_fas and suma_fasb use GetRowDecimal, so they return the decimal
    ''' accessor's result without an integer step.
    ''' </summary>
    Public Overridable ReadOnly Property suma_predp As Decimal
        Get
            Return GetRowDecimal("suma_predp")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_zaloh As Decimal
        Get
            Return GetRowDecimal("suma_zaloh")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_fas As Decimal
        Get
            Return GetRowDecimal("suma_fas")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_fasb As Decimal
        Get
            Return GetRowDecimal("suma_fasb")
        End Get
    End Property
    ''' <summary>
    ''' Unlike the suma_ columns just above, suma_dok is read through GetRowInteger and converted
    ''' with CDec. Its value therefore follows the integer accessor's handling, not the decimal one
    ''' its neighbours use.
    ''' </summary>
    Public Overridable ReadOnly Property suma_dok As Decimal
        Get
            Return CDec(GetRowInteger("suma_dok"))
        End Get
    End Property
    Public Overridable ReadOnly Property ak_dl_fa As String
        Get
            Return GetRowString("ak_dl_fa")
        End Get
    End Property
    ''' <summary>
    ''' dat_predaj is a date read. zaz_sz and zaz_hpr below are plain strings.
    ''' </summary>
    Public Overridable ReadOnly Property dat_predaj As Date
        Get
            Return GetRowDate("dat_predaj")
        End Get
    End Property
    Public Overridable ReadOnly Property zaz_sz As String
        Get
            Return GetRowString("zaz_sz")
        End Get
    End Property
    Public Overridable ReadOnly Property zaz_hpr As String
        Get
            Return GetRowString("zaz_hpr")
        End Get
    End Property
    ''' <summary>
    ''' kat_opr, spos_opr and zaru_opr are integer reads widened to Decimal, while kod_oprav beside
    ''' them is a string and dat_zaruo a date.
    ''' </summary>
    Public Overridable ReadOnly Property kat_opr As Decimal
        Get
            Return CDec(GetRowInteger("kat_opr"))
        End Get
    End Property
    Public Overridable ReadOnly Property spos_opr As Decimal
        Get
            Return CDec(GetRowInteger("spos_opr"))
        End Get
    End Property
    Public Overridable ReadOnly Property zaru_opr As Decimal
        Get
            Return CDec(GetRowInteger("zaru_opr"))
        End Get
    End Property
    Public Overridable ReadOnly Property kod_oprav As String
        Get
            Return GetRowString("kod_oprav")
        End Get
    End Property
    Public Overridable ReadOnly Property dat_zaruo As Date
        Get
            Return GetRowDate("dat_zaruo")
        End Get
    End Property
    ''' <summary>
    ''' zaru_popi and zar_popis are distinct columns with distinct literals. Merging the two
    ''' properties would drop one column from the mapping.
    ''' </summary>
    Public Overridable ReadOnly Property zaru_popi As String
        Get
            Return GetRowString("zaru_popi")
        End Get
    End Property
    Public Overridable ReadOnly Property zar_popis As String
        Get
            Return GetRowString("zar_popis")
        End Get
    End Property
    Public Overridable ReadOnly Property zar_typ As String
        Get
            Return GetRowString("zar_typ")
        End Get
    End Property
    Public Overridable ReadOnly Property zar_vyrc As String
        Get
            Return GetRowString("zar_vyrc")
        End Get
    End Property
    ''' <summary>
    ''' Among the prep_ pairs, z1/z2 and d1/d2 are strings, while km1/km2 are integer reads
    ''' converted to Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property prep_z1 As String
        Get
            Return GetRowString("prep_z1")
        End Get
    End Property
    Public Overridable ReadOnly Property prep_z2 As String
        Get
            Return GetRowString("prep_z2")
        End Get
    End Property
    Public Overridable ReadOnly Property prep_d1 As String
        Get
            Return GetRowString("prep_d1")
        End Get
    End Property
    Public Overridable ReadOnly Property prep_d2 As String
        Get
            Return GetRowString("prep_d2")
        End Get
    End Property
    Public Overridable ReadOnly Property prep_km1 As Decimal
        Get
            Return CDec(GetRowInteger("prep_km1"))
        End Get
    End Property
    Public Overridable ReadOnly Property prep_km2 As Decimal
        Get
            Return CDec(GetRowInteger("prep_km2"))
        End Get
    End Property
    ''' <summary>
    ''' karta_1c through karta_4c are four string columns. The digit comes before the trailing
    ''' letter in each literal, and the literals must keep that order to match.
    ''' </summary>
    Public Overridable ReadOnly Property karta_1c As String
        Get
            Return GetRowString("karta_1c")
        End Get
    End Property
    Public Overridable ReadOnly Property karta_2c As String
        Get
            Return GetRowString("karta_2c")
        End Get
    End Property
    Public Overridable ReadOnly Property karta_3c As String
        Get
            Return GetRowString("karta_3c")
        End Get
    End Property
    Public Overridable ReadOnly Property karta_4c As String
        Get
            Return GetRowString("karta_4c")
        End Get
    End Property
    ''' <summary>
    ''' hodny_v1 to hodny_v5 and hodny_km all use GetRowDecimal, unlike the prep_km values above,
    ''' which pass through the integer accessor.
    ''' </summary>
    Public Overridable ReadOnly Property hodny_v1 As Decimal
        Get
            Return GetRowDecimal("hodny_v1")
        End Get
    End Property
    Public Overridable ReadOnly Property hodny_v2 As Decimal
        Get
            Return GetRowDecimal("hodny_v2")
        End Get
    End Property
    Public Overridable ReadOnly Property hodny_v3 As Decimal
        Get
            Return GetRowDecimal("hodny_v3")
        End Get
    End Property
    Public Overridable ReadOnly Property hodny_v4 As Decimal
        Get
            Return GetRowDecimal("hodny_v4")
        End Get
    End Property
    Public Overridable ReadOnly Property hodny_v5 As Decimal
        Get
            Return GetRowDecimal("hodny_v5")
        End Get
    End Property
    Public Overridable ReadOnly Property hodny_km As Decimal
        Get
            Return GetRowDecimal("hodny_km")
        End Get
    End Property
    ''' <summary>
    ''' dat_mont is a date read. The v_shop_ columns after it mix three accessors: string for z1,
    ''' date for da, and integer-to-Decimal for cb.
    ''' </summary>
    Public Overridable ReadOnly Property dat_mont As Date
        Get
            Return GetRowDate("dat_mont")
        End Get
    End Property
    Public Overridable ReadOnly Property v_shop_z1 As String
        Get
            Return GetRowString("v_shop_z1")
        End Get
    End Property
    Public Overridable ReadOnly Property v_shop_da As Date
        Get
            Return GetRowDate("v_shop_da")
        End Get
    End Property
    Public Overridable ReadOnly Property v_shop_cb As Decimal
        Get
            Return CDec(GetRowInteger("v_shop_cb"))
        End Get
    End Property
    ''' <summary>
    ''' stav_serv uses the integer-then-CDec path, like the other integral-looking numeric columns
    ''' here.
    ''' </summary>
    Public Overridable ReadOnly Property stav_serv As Decimal
        Get
            Return CDec(GetRowInteger("stav_serv"))
        End Get
    End Property
    ''' <summary>
    ''' The pr_ and vy_ prefixed columns repeat the z_r1, ucet and firma pattern. Each is read
    ''' independently of the unprefixed group and of the other prefix.
    ''' </summary>
    Public Overridable ReadOnly Property pr_z_r1 As String
        Get
            Return GetRowString("pr_z_r1")
        End Get
    End Property
    Public Overridable ReadOnly Property pr_ucet As String
        Get
            Return GetRowString("pr_ucet")
        End Get
    End Property
    Public Overridable ReadOnly Property pr_firma As String
        Get
            Return GetRowString("pr_firma")
        End Get
    End Property
    Public Overridable ReadOnly Property vy_z_r1 As String
        Get
            Return GetRowString("vy_z_r1")
        End Get
    End Property
    Public Overridable ReadOnly Property vy_ucet As String
        Get
            Return GetRowString("vy_ucet")
        End Get
    End Property
    Public Overridable ReadOnly Property vy_firma As String
        Get
            Return GetRowString("vy_firma")
        End Get
    End Property
    ''' <summary>
    ''' s_suhlas, obdobie, s_zaznam and a_pol are string reads with no parsing here, even where a
    ''' value might hold a period or a code.
    ''' </summary>
    Public Overridable ReadOnly Property s_suhlas As String
        Get
            Return GetRowString("s_suhlas")
        End Get
    End Property
    Public Overridable ReadOnly Property obdobie As String
        Get
            Return GetRowString("obdobie")
        End Get
    End Property
    Public Overridable ReadOnly Property s_zaznam As String
        Get
            Return GetRowString("s_zaznam")
        End Get
    End Property
    Public Overridable ReadOnly Property a_pol As String
        Get
            Return GetRowString("a_pol")
        End Get
    End Property
    ''' <summary>
    ''' datum_kos, datum_ods and datum_suh are three separate date columns, each fetched on its own
    ''' access.
    ''' </summary>
    Public Overridable ReadOnly Property datum_kos As Date
        Get
            Return GetRowDate("datum_kos")
        End Get
    End Property
    Public Overridable ReadOnly Property datum_ods As Date
        Get
            Return GetRowDate("datum_ods")
        End Get
    End Property
    Public Overridable ReadOnly Property datum_suh As Date
        Get
            Return GetRowDate("datum_suh")
        End Get
    End Property
    ''' <summary>
    ''' kolko_s and zkolko_f use GetRowDecimal. cislo_fa, which follows, is an integer read
    ''' converted to Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property kolko_s As Decimal
        Get
            Return GetRowDecimal("kolko_s")
        End Get
    End Property
    Public Overridable ReadOnly Property zkolko_f As Decimal
        Get
            Return GetRowDecimal("zkolko_f")
        End Get
    End Property
    Public Overridable ReadOnly Property cislo_fa As Decimal
        Get
            Return CDec(GetRowInteger("cislo_fa"))
        End Get
    End Property
    ''' <summary>
    ''' Read via GetRowBoolean. As a value type, Boolean has no separate missing state in this
    ''' property.
    ''' </summary>
    Public Overridable ReadOnly Property archiv As Boolean
        Get
            Return GetRowBoolean("archiv")
        End Get
    End Property
    ''' <summary>
    ''' dat_zmen and kod_zmen also appear in Sklady under the same literals and types. Each class
    ''' reads them from the row its own instance exposes.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property
    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property
    ''' <summary>
    ''' tlac_s is an integer read widened to Decimal. zamok, exportd and exportc after it are
    ''' strings.
    ''' </summary>
    Public Overridable ReadOnly Property tlac_s As Decimal
        Get
            Return CDec(GetRowInteger("tlac_s"))
        End Get
    End Property
    Public Overridable ReadOnly Property zamok As String
        Get
            Return GetRowString("zamok")
        End Get
    End Property
    Public Overridable ReadOnly Property exportd As String
        Get
            Return GetRowString("exportd")
        End Get
    End Property
    Public Overridable ReadOnly Property exportc As String
        Get
            Return GetRowString("exportc")
        End Get
    End Property
    ''' <summary>
    ''' sz_ukonc, sz_probl, ssw_in and ssw_out are string reads returned verbatim from GetRowString.
    ''' </summary>
    Public Overridable ReadOnly Property sz_ukonc As String
        Get
            Return GetRowString("sz_ukonc")
        End Get
    End Property
    Public Overridable ReadOnly Property sz_probl As String
        Get
            Return GetRowString("sz_probl")
        End Get
    End Property
    Public Overridable ReadOnly Property ssw_in As String
        Get
            Return GetRowString("ssw_in")
        End Get
    End Property
    Public Overridable ReadOnly Property ssw_out As String
        Get
            Return GetRowString("ssw_out")
        End Get
    End Property
    ''' <summary>
    ''' The literal is spelled exactly as the property name. Changing only one of the two spellings
    ''' either breaks callers or reads a different column.
    ''' </summary>
    Public Overridable ReadOnly Property scis_oparv As String
        Get
            Return GetRowString("scis_oparv")
        End Get
    End Property
    Public Overridable ReadOnly Property skod_oprav As String
        Get
            Return GetRowString("skod_oprav")
        End Get
    End Property
    ''' <summary>
    ''' txt_pozx1, txt_pozx2, dm_k1, dm_k2, dm_bcd1 and dm_bcd2 are all integer reads converted to
    ''' Decimal with CDec. s_nadpis between them is a string.
    ''' </summary>
    Public Overridable ReadOnly Property txt_pozx1 As Decimal
        Get
            Return CDec(GetRowInteger("txt_pozx1"))
        End Get
    End Property
    Public Overridable ReadOnly Property txt_pozx2 As Decimal
        Get
            Return CDec(GetRowInteger("txt_pozx2"))
        End Get
    End Property
    Public Overridable ReadOnly Property s_nadpis As String
        Get
            Return GetRowString("s_nadpis")
        End Get
    End Property
    Public Overridable ReadOnly Property dm_k1 As Decimal
        Get
            Return CDec(GetRowInteger("dm_k1"))
        End Get
    End Property
    Public Overridable ReadOnly Property dm_k2 As Decimal
        Get
            Return CDec(GetRowInteger("dm_k2"))
        End Get
    End Property
    Public Overridable ReadOnly Property dm_bcd1 As Decimal
        Get
            Return CDec(GetRowInteger("dm_bcd1"))
        End Get
    End Property
    Public Overridable ReadOnly Property dm_bcd2 As Decimal
        Get
            Return CDec(GetRowInteger("dm_bcd2"))
        End Get
    End Property
    Public Overridable ReadOnly Property s_inex As String
        Get
            Return GetRowString("s_inex")
        End Get
    End Property
    ''' <summary>
    ''' The start_, volno_ and jazda_ columns are strings read verbatim. No time or number parsing
    ''' happens in this class.
    ''' </summary>
    Public Overridable ReadOnly Property start_s As String
        Get
            Return GetRowString("start_s")
        End Get
    End Property
    Public Overridable ReadOnly Property start_t As String
        Get
            Return GetRowString("start_t")
        End Get
    End Property
    Public Overridable ReadOnly Property volno_s As String
        Get
            Return GetRowString("volno_s")
        End Get
    End Property
    Public Overridable ReadOnly Property volno_t As String
        Get
            Return GetRowString("volno_t")
        End Get
    End Property
    Public Overridable ReadOnly Property jazda_pb As String
        Get
            Return GetRowString("jazda_pb")
        End Get
    End Property
    Public Overridable ReadOnly Property jazda_dy As String
        Get
            Return GetRowString("jazda_dy")
        End Get
    End Property
    ''' <summary>
    ''' vol_kr_d is a date and vol_kr_km a decimal read. The prpad_v values that follow go through
    ''' the integer accessor instead.
    ''' </summary>
    Public Overridable ReadOnly Property vol_kr_d As Date
        Get
            Return GetRowDate("vol_kr_d")
        End Get
    End Property
    Public Overridable ReadOnly Property vol_kr_km As Decimal
        Get
            Return GetRowDecimal("vol_kr_km")
        End Get
    End Property
    Public Overridable ReadOnly Property prpad_v1 As Decimal
        Get
            Return CDec(GetRowInteger("prpad_v1"))
        End Get
    End Property
    Public Overridable ReadOnly Property prpad_v2 As Decimal
        Get
            Return CDec(GetRowInteger("prpad_v2"))
        End Get
    End Property
    Public Overridable ReadOnly Property prpad_v3 As Decimal
        Get
            Return CDec(GetRowInteger("prpad_v3"))
        End Get
    End Property
    ''' <summary>
    ''' rok_o_mot comes through GetRowInteger and CDec, while poc_n_km below reads via
    ''' GetRowDecimal. Both return Decimal, but different accessors interpret the two columns.
    ''' </summary>
    Public Overridable ReadOnly Property rok_o_mot As Decimal
        Get
            Return CDec(GetRowInteger("rok_o_mot"))
        End Get
    End Property
    Public Overridable ReadOnly Property rozsah_o As String
        Get
            Return GetRowString("rozsah_o")
        End Get
    End Property
    Public Overridable ReadOnly Property poc_n_km As Decimal
        Get
            Return GetRowDecimal("poc_n_km")
        End Get
    End Property
    ''' <summary>
    ''' palivo_n, motor_oil, nemrzka, typ_pp1 and dat_kod are string reads. dat_kod is not converted
    ''' to a Date despite its prefix.
    ''' </summary>
    Public Overridable ReadOnly Property palivo_n As String
        Get
            Return GetRowString("palivo_n")
        End Get
    End Property
    Public Overridable ReadOnly Property motor_oil As String
        Get
            Return GetRowString("motor_oil")
        End Get
    End Property
    Public Overridable ReadOnly Property nemrzka As String
        Get
            Return GetRowString("nemrzka")
        End Get
    End Property
    Public Overridable ReadOnly Property typ_pp1 As String
        Get
            Return GetRowString("typ_pp1")
        End Get
    End Property
    Public Overridable ReadOnly Property dat_kod As String
        Get
            Return GetRowString("dat_kod")
        End Get
    End Property
    ''' <summary>
    ''' ser_cisl1 and cislo_xq1 are string columns, so any numeric-looking content stays text here.
    ''' </summary>
    Public Overridable ReadOnly Property ser_cisl1 As String
        Get
            Return GetRowString("ser_cisl1")
        End Get
    End Property
    Public Overridable ReadOnly Property cislo_xq1 As String
        Get
            Return GetRowString("cislo_xq1")
        End Get
    End Property
    ''' <summary>
    ''' The cs_ group and the closing typ_axq return GetRowString's result without trimming or
    ''' conversion in this class.
    ''' </summary>
    Public Overridable ReadOnly Property cs_sklad As String
        Get
            Return GetRowString("cs_sklad")
        End Get
    End Property
    Public Overridable ReadOnly Property cs_cmat As String
        Get
            Return GetRowString("cs_cmat")
        End Get
    End Property
    Public Overridable ReadOnly Property cs_nazov As String
        Get
            Return GetRowString("cs_nazov")
        End Get
    End Property
    Public Overridable ReadOnly Property cs_z_cmat As String
        Get
            Return GetRowString("cs_z_cmat")
        End Get
    End Property
    Public Overridable ReadOnly Property typ_axq As String
        Get
            Return GetRowString("typ_axq")
        End Get
    End Property

End Class
End Namespace
