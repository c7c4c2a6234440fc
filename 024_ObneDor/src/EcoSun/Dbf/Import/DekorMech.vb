' Exposes the columns of a table row as typed, read-only properties, grouped into five classes:
' Par_Od, Par_Ov, Par_Pe and Par_Pi build on Par_Doklady, and Par_Sys builds on VfpDbf. Every
' getter passes its column name as a string literal to one of the inherited helpers GetRowInteger,
' GetRowDecimal, GetRowString, GetRowBoolean or GetRowDate, and returns that result directly. None
' of the classes declares a field, so no value is cached here. Each read goes back to the base
' class and returns whatever its helpers give at that moment. Because every property is
' Overridable, a subclass can remap or compute a single column without touching the others.
Imports ObneDor.EcoSun.Dbf

Namespace EcoSun.Dbf.Import


    ''' <summary>
    ''' Reads the columns of the Par_Doklady-based layout that holds the od_, cp_, obx_, pfx_, cpx_
    ''' and elx_ groups. Apart from zal_perc, which uses GetRowDecimal, and the two c_etal_ text
    ''' columns, every column is fetched with GetRowInteger and returned as Decimal. Callers
    ''' therefore compare these values with Decimal values. The string literal in each getter alone
    ''' decides which column is read. Renaming a property leaves the column unchanged, but editing a
    ''' literal silently points the property at another column, and the compiler cannot check it.
    ''' </summary>
    Public Class Par_Od
        Inherits Par_Doklady

        ''' <summary>
        ''' Shows the pattern used by most members below: the value comes straight from
        ''' GetRowInteger and is returned as Decimal. This getter adds no default, range check or
        ''' null handling, so whatever GetRowInteger yields for an empty or unexpected cell is
        ''' exactly what the caller sees.
        ''' </summary>
        Public Overridable ReadOnly Property aka_pf As Decimal
            Get
                Return GetRowInteger("aka_pf")
            End Get
        End Property

        ''' <summary>
        ''' Par_Ov also declares a t_pol with the same literal and the same helper, so both classes
        ''' read this column the same way. The two declarations are independent, though, so changing
        ''' or overriding one does not affect the other.
        ''' </summary>
        Public Overridable ReadOnly Property t_pol As Decimal
            Get
                Return GetRowInteger("t_pol")
            End Get
        End Property

        ''' <summary>
        ''' tlac_pf and tlac_f, like the aka_ and zlav_ pairs, are separate columns, each looked up
        ''' by its own literal. No value in a pair is derived from the other, so they can differ
        ''' freely within one row.
        ''' </summary>
        Public Overridable ReadOnly Property tlac_pf As Decimal
            Get
                Return GetRowInteger("tlac_pf")
            End Get
        End Property

        Public Overridable ReadOnly Property zlav_pf As Decimal
            Get
                Return GetRowInteger("zlav_pf")
            End Get
        End Property

        Public Overridable ReadOnly Property dph_pf As Decimal
            Get
                Return GetRowInteger("dph_pf")
            End Get
        End Property

        Public Overridable ReadOnly Property aka_f As Decimal
            Get
                Return GetRowInteger("aka_f")
            End Get
        End Property

        Public Overridable ReadOnly Property aka_cp As Decimal
            Get
                Return GetRowInteger("aka_cp")
            End Get
        End Property

        Public Overridable ReadOnly Property tlac_f As Decimal
            Get
                Return GetRowInteger("tlac_f")
            End Get
        End Property

        Public Overridable ReadOnly Property zlav_f As Decimal
            Get
                Return GetRowInteger("zlav_f")
            End Get
        End Property

        ''' <summary>
        ''' Read as a number like its neighbours; nothing in this class links it to t_pol or to any
        ''' other column.
        ''' </summary>
        Public Overridable ReadOnly Property bez_pol As Decimal
            Get
                Return GetRowInteger("bez_pol")
            End Get
        End Property

        ''' <summary>
        ''' tlac_zal and tlac_zalpu are two distinct lookups. The lookup is by exact name, so the
        ''' shared prefix means nothing to the code.
        ''' </summary>
        Public Overridable ReadOnly Property tlac_zal As Decimal
            Get
                Return GetRowInteger("tlac_zal")
            End Get
        End Property

        Public Overridable ReadOnly Property tlac_zalpu As Decimal
            Get
                Return GetRowInteger("tlac_zalpu")
            End Get
        End Property

        ''' <summary>
        ''' Par_Ov declares t_hmot the same way. As with t_pol, each class keeps its own mapping.
        ''' </summary>
        Public Overridable ReadOnly Property t_hmot As Decimal
            Get
                Return GetRowInteger("t_hmot")
            End Get
        End Property

        ''' <summary>
        ''' t_roz, t_roze and t_roz_c are three different column literals. A one-character slip in
        ''' any of them would read a different column or a missing one, and no compile-time check
        ''' catches it.
        ''' </summary>
        Public Overridable ReadOnly Property t_roz As Decimal
            Get
                Return GetRowInteger("t_roz")
            End Get
        End Property

        Public Overridable ReadOnly Property t_roze As Decimal
            Get
                Return GetRowInteger("t_roze")
            End Get
        End Property

        Public Overridable ReadOnly Property t_roz_c As Decimal
            Get
                Return GetRowInteger("t_roz_c")
            End Get
        End Property

        ''' <summary>
        ''' Of all the Par_Od columns, only this one goes through GetRowDecimal, so the value
        ''' reaches the caller exactly as that helper converts it. Switching it to GetRowInteger, as
        ''' its neighbours use, would send it through a different conversion and could change what
        ''' callers receive.
        ''' </summary>
        Public Overridable ReadOnly Property zal_perc As Decimal
            Get
                Return GetRowDecimal("zal_perc")
            End Get
        End Property

        ''' <summary>
        ''' od_poz_d and od_poz_dh are read separately. Par_Ov has its own ov_poz_d and ov_poz_dh,
        ''' which are different column names, so one class's values cannot be read through the
        ''' other's properties.
        ''' </summary>
        Public Overridable ReadOnly Property od_poz_d As Decimal
            Get
                Return GetRowInteger("od_poz_d")
            End Get
        End Property

        ''' <summary>
        ''' Starts a run of nine cp_ columns, from cp_hla to cp_typs, all read through
        ''' GetRowInteger. cp_text and cp_sum, whatever their names suggest, come back as Decimal
        ''' numbers, not as strings or computed totals.
        ''' </summary>
        Public Overridable ReadOnly Property cp_hla As Decimal
            Get
                Return GetRowInteger("cp_hla")
            End Get
        End Property

        Public Overridable ReadOnly Property cp_skup As Decimal
            Get
                Return GetRowInteger("cp_skup")
            End Get
        End Property

        Public Overridable ReadOnly Property cp_text As Decimal
            Get
                Return GetRowInteger("cp_text")
            End Get
        End Property

        Public Overridable ReadOnly Property cp_sum As Decimal
            Get
                Return GetRowInteger("cp_sum")
            End Get
        End Property

        Public Overridable ReadOnly Property cp_cmat As Decimal
            Get
                Return GetRowInteger("cp_cmat")
            End Get
        End Property

        Public Overridable ReadOnly Property cp_poz As Decimal
            Get
                Return GetRowInteger("cp_poz")
            End Get
        End Property

        Public Overridable ReadOnly Property cp_ncpmj As Decimal
            Get
                Return GetRowInteger("cp_ncpmj")
            End Get
        End Property

        Public Overridable ReadOnly Property cp_nzla As Decimal
            Get
                Return GetRowInteger("cp_nzla")
            End Get
        End Property

        Public Overridable ReadOnly Property cp_typs As Decimal
            Get
                Return GetRowInteger("cp_typs")
            End Get
        End Property

        ''' <summary>
        ''' kz_typ and kz_dan are plain numeric lookups; no check on their values is made here.
        ''' </summary>
        Public Overridable ReadOnly Property kz_typ As Decimal
            Get
                Return GetRowInteger("kz_typ")
            End Get
        End Property

        Public Overridable ReadOnly Property kz_dan As Decimal
            Get
                Return GetRowInteger("kz_dan")
            End Get
        End Property

        ''' <summary>
        ''' The name differs from Par_Ov's ob_pod_p, so the two are not the same column even though
        ''' they sit in parallel layouts.
        ''' </summary>
        Public Overridable ReadOnly Property o_pod_pr As Decimal
            Get
                Return GetRowInteger("o_pod_pr")
            End Get
        End Property

        Public Overridable ReadOnly Property od_poz_dh As Decimal
            Get
                Return GetRowInteger("od_poz_dh")
            End Get
        End Property

        ''' <summary>
        ''' Also declared in Par_Ov with the same literal. Code that handles both classes must call
        ''' each class's own property.
        ''' </summary>
        Public Overridable ReadOnly Property vyroba_k As Decimal
            Get
                Return GetRowInteger("vyroba_k")
            End Get
        End Property

        ''' <summary>
        ''' obx_poz, obx_pozh and obx_okam form one group of three. pfx_ and cpx_ each have a _poz
        ''' and _pozh pair, and elx_ adds elx_tried. All of them are separate integer lookups.
        ''' </summary>
        Public Overridable ReadOnly Property obx_poz As Decimal
            Get
                Return GetRowInteger("obx_poz")
            End Get
        End Property

        Public Overridable ReadOnly Property obx_pozh As Decimal
            Get
                Return GetRowInteger("obx_pozh")
            End Get
        End Property

        Public Overridable ReadOnly Property obx_okam As Decimal
            Get
                Return GetRowInteger("obx_okam")
            End Get
        End Property

        Public Overridable ReadOnly Property pfx_poz As Decimal
            Get
                Return GetRowInteger("pfx_poz")
            End Get
        End Property

        Public Overridable ReadOnly Property pfx_pozh As Decimal
            Get
                Return GetRowInteger("pfx_pozh")
            End Get
        End Property

        Public Overridable ReadOnly Property cpx_poz As Decimal
            Get
                Return GetRowInteger("cpx_poz")
            End Get
        End Property

        Public Overridable ReadOnly Property cpx_pozh As Decimal
            Get
                Return GetRowInteger("cpx_pozh")
            End Get
        End Property

        ''' <summary>
        ''' The elx_ group has one more column, elx_tried, than the pfx_ and cpx_ pairs. Code that
        ''' iterates these groups by suffix has to allow for that.
        ''' </summary>
        Public Overridable ReadOnly Property elx_poz As Decimal
            Get
                Return GetRowInteger("elx_poz")
            End Get
        End Property

        Public Overridable ReadOnly Property elx_pozh As Decimal
            Get
                Return GetRowInteger("elx_pozh")
            End Get
        End Property

        Public Overridable ReadOnly Property elx_tried As Decimal
            Get
                Return GetRowInteger("elx_tried")
            End Get
        End Property

        ''' <summary>
        ''' c_etal_s and c_etal_c are the only text columns in Par_Od. They are returned from
        ''' GetRowString with no trimming, padding or empty-value handling added here.
        ''' </summary>
        Public Overridable ReadOnly Property c_etal_s As String
            Get
                Return GetRowString("c_etal_s")
            End Get
        End Property

        Public Overridable ReadOnly Property c_etal_c As String
            Get
                Return GetRowString("c_etal_c")
            End Get
        End Property

        Public Overridable ReadOnly Property ob_ceny As Decimal
            Get
                Return GetRowInteger("ob_ceny")
            End Get
        End Property

        ''' <summary>
        ''' Par_Ov declares t_dph with the same column literal and helper.
        ''' </summary>
        Public Overridable ReadOnly Property t_dph As Decimal
            Get
                Return GetRowInteger("t_dph")
            End Get
        End Property

        ''' <summary>
        ''' Read through GetRowInteger and returned as Decimal, unlike dat_zmen and int_dat in
        ''' Par_Sys, which use GetRowDate and return Date. Callers get a number here, not a Date.
        ''' Par_Ov declares dat_prijw the same way.
        ''' </summary>
        Public Overridable ReadOnly Property dat_prijw As Decimal
            Get
                Return GetRowInteger("dat_prijw")
            End Get
        End Property

        Public Overridable ReadOnly Property ob_hned As Decimal
            Get
                Return GetRowInteger("ob_hned")
            End Get
        End Property

        ''' <summary>
        ''' p_nepozd here and p_nepozd_v in Par_Ov are different literals and therefore different
        ''' columns.
        ''' </summary>
        Public Overridable ReadOnly Property p_nepozd As Decimal
            Get
                Return GetRowInteger("p_nepozd")
            End Get
        End Property

        Public Overridable ReadOnly Property p_odkomp As Decimal
            Get
                Return GetRowInteger("p_odkomp")
            End Get
        End Property

        Public Overridable ReadOnly Property ob_nula As Decimal
            Get
                Return GetRowInteger("ob_nula")
            End Get
        End Property

        ''' <summary>
        ''' xdaj_oks and xdaj_oks_n are independent lookups. The _n column is not computed from
        ''' xdaj_oks.
        ''' </summary>
        Public Overridable ReadOnly Property xdaj_oks As Decimal
            Get
                Return GetRowInteger("xdaj_oks")
            End Get
        End Property

        Public Overridable ReadOnly Property xdaj_oks_n As Decimal
            Get
                Return GetRowInteger("xdaj_oks_n")
            End Get
        End Property

        ''' <summary>
        ''' Last Par_Od column. Adding a column means adding another property of this same shape
        ''' with its own literal.
        ''' </summary>
        Public Overridable ReadOnly Property potvrd_poz As Decimal
            Get
                Return GetRowInteger("potvrd_poz")
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Reads a smaller Par_Doklady-based layout of fourteen columns, every one fetched through
    ''' GetRowInteger and returned as Decimal. Seven of its names, t_dph, t_hmot, t_pol, t_roz,
    ''' aka_cp, dat_prijw and vyroba_k, also appear in Par_Od with the same literal and helper. The
    ''' other seven are specific to this layout.
    ''' </summary>
    Public Class Par_Ov
        Inherits Par_Doklady

        ''' <summary>
        ''' tlac_ov, t_ceny and t_ozn have no namesake in Par_Od, so code written against Par_Od
        ''' cannot use them.
        ''' </summary>
        Public Overridable ReadOnly Property tlac_ov As Decimal
            Get
                Return GetRowInteger("tlac_ov")
            End Get
        End Property

        Public Overridable ReadOnly Property t_ceny As Decimal
            Get
                Return GetRowInteger("t_ceny")
            End Get
        End Property

        Public Overridable ReadOnly Property t_dph As Decimal
            Get
                Return GetRowInteger("t_dph")
            End Get
        End Property

        Public Overridable ReadOnly Property t_ozn As Decimal
            Get
                Return GetRowInteger("t_ozn")
            End Get
        End Property

        Public Overridable ReadOnly Property t_hmot As Decimal
            Get
                Return GetRowInteger("t_hmot")
            End Get
        End Property

        Public Overridable ReadOnly Property t_pol As Decimal
            Get
                Return GetRowInteger("t_pol")
            End Get
        End Property

        Public Overridable ReadOnly Property t_roz As Decimal
            Get
                Return GetRowInteger("t_roz")
            End Get
        End Property

        Public Overridable ReadOnly Property aka_cp As Decimal
            Get
                Return GetRowInteger("aka_cp")
            End Get
        End Property

        ''' <summary>
        ''' ov_poz_d and ov_poz_dh parallel Par_Od's od_poz_d and od_poz_dh in shape, but they read
        ''' different column names.
        ''' </summary>
        Public Overridable ReadOnly Property ov_poz_d As Decimal
            Get
                Return GetRowInteger("ov_poz_d")
            End Get
        End Property

        Public Overridable ReadOnly Property ov_poz_dh As Decimal
            Get
                Return GetRowInteger("ov_poz_dh")
            End Get
        End Property

        Public Overridable ReadOnly Property dat_prijw As Decimal
            Get
                Return GetRowInteger("dat_prijw")
            End Get
        End Property

        ''' <summary>
        ''' Not the same column as Par_Od's o_pod_pr. The literals differ, so the values are fetched
        ''' independently.
        ''' </summary>
        Public Overridable ReadOnly Property ob_pod_p As Decimal
            Get
                Return GetRowInteger("ob_pod_p")
            End Get
        End Property

        ''' <summary>
        ''' Differs by its _v suffix from Par_Od's p_nepozd and reads its own column.
        ''' </summary>
        Public Overridable ReadOnly Property p_nepozd_v As Decimal
            Get
                Return GetRowInteger("p_nepozd_v")
            End Get
        End Property

        ''' <summary>
        ''' Last Par_Ov column, read the same way as Par_Od's vyroba_k.
        ''' </summary>
        Public Overridable ReadOnly Property vyroba_k As Decimal
            Get
                Return GetRowInteger("vyroba_k")
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Reads a Par_Doklady-based layout of thirty columns. All of them use GetRowInteger except
    ''' p_min and p_max, which use GetRowDecimal. tlac_p, p_ceny, p_cen, p_min, p_max, typcen and
    ''' p_roz also appear in Par_Pi, declared the same way, so the two classes agree on those seven
    ''' columns.
    ''' </summary>
    Public Class Par_Pe
        Inherits Par_Doklady

        Public Overridable ReadOnly Property tlac_p As Decimal
            Get
                Return GetRowInteger("tlac_p")
            End Get
        End Property

        Public Overridable ReadOnly Property p_prot As Decimal
            Get
                Return GetRowInteger("p_prot")
            End Get
        End Property

        ''' <summary>
        ''' p_ceny and p_cen are two separate columns. Neither is a shorthand for the other, and
        ''' each is fetched by its own literal.
        ''' </summary>
        Public Overridable ReadOnly Property p_ceny As Decimal
            Get
                Return GetRowInteger("p_ceny")
            End Get
        End Property

        Public Overridable ReadOnly Property p_cen As Decimal
            Get
                Return GetRowInteger("p_cen")
            End Get
        End Property

        ''' <summary>
        ''' p_min and p_max go through GetRowDecimal and keep whatever precision that helper
        ''' returns. Nothing here checks that p_min is at most p_max, so callers must not assume the
        ''' two are ordered.
        ''' </summary>
        Public Overridable ReadOnly Property p_min As Decimal
            Get
                Return GetRowDecimal("p_min")
            End Get
        End Property

        Public Overridable ReadOnly Property p_max As Decimal
            Get
                Return GetRowDecimal("p_max")
            End Get
        End Property

        ''' <summary>
        ''' Read as a number through GetRowInteger, in Par_Pe and in Par_Pi alike.
        ''' </summary>
        Public Overridable ReadOnly Property typcen As Decimal
            Get
                Return GetRowInteger("typcen")
            End Get
        End Property

        ''' <summary>
        ''' p_on, p_gc, p_plu, p_roz and p_hs are independent integer lookups, each tied only to its
        ''' own literal.
        ''' </summary>
        Public Overridable ReadOnly Property p_on As Decimal
            Get
                Return GetRowInteger("p_on")
            End Get
        End Property

        Public Overridable ReadOnly Property p_gc As Decimal
            Get
                Return GetRowInteger("p_gc")
            End Get
        End Property

        Public Overridable ReadOnly Property p_plu As Decimal
            Get
                Return GetRowInteger("p_plu")
            End Get
        End Property

        Public Overridable ReadOnly Property p_roz As Decimal
            Get
                Return GetRowInteger("p_roz")
            End Get
        End Property

        Public Overridable ReadOnly Property p_hs As Decimal
            Get
                Return GetRowInteger("p_hs")
            End Get
        End Property

        Public Overridable ReadOnly Property p_upok As Decimal
            Get
                Return GetRowInteger("p_upok")
            End Get
        End Property

        ''' <summary>
        ''' p_poz and p_pozh follow the same _poz and _pozh naming as the groups in Par_Od but read
        ''' Par_Pe's own columns.
        ''' </summary>
        Public Overridable ReadOnly Property p_poz As Decimal
            Get
                Return GetRowInteger("p_poz")
            End Get
        End Property

        Public Overridable ReadOnly Property p_pozh As Decimal
            Get
                Return GetRowInteger("p_pozh")
            End Get
        End Property

        Public Overridable ReadOnly Property p_pod_pol As Decimal
            Get
                Return GetRowInteger("p_pod_pol")
            End Get
        End Property

        Public Overridable ReadOnly Property p_beznc As Decimal
            Get
                Return GetRowInteger("p_beznc")
            End Get
        End Property

        ''' <summary>
        ''' p_pz and p_pzz differ by one letter. The lookup matches the exact literal, so a slip
        ''' between them would quietly read the other column.
        ''' </summary>
        Public Overridable ReadOnly Property p_pz As Decimal
            Get
                Return GetRowInteger("p_pz")
            End Get
        End Property

        Public Overridable ReadOnly Property p_pzz As Decimal
            Get
                Return GetRowInteger("p_pzz")
            End Get
        End Property

        Public Overridable ReadOnly Property p_cx As Decimal
            Get
                Return GetRowInteger("p_cx")
            End Get
        End Property

        Public Overridable ReadOnly Property p_nx As Decimal
            Get
                Return GetRowInteger("p_nx")
            End Get
        End Property

        ''' <summary>
        ''' Starts the ucpr group. ucpr_str and ucpr_naz, despite their names, are read with
        ''' GetRowInteger and come back as Decimal numbers, not text.
        ''' </summary>
        Public Overridable ReadOnly Property ucpr As Decimal
            Get
                Return GetRowInteger("ucpr")
            End Get
        End Property

        Public Overridable ReadOnly Property ucpr_str As Decimal
            Get
                Return GetRowInteger("ucpr_str")
            End Get
        End Property

        Public Overridable ReadOnly Property ucpr_vll As Decimal
            Get
                Return GetRowInteger("ucpr_vll")
            End Get
        End Property

        Public Overridable ReadOnly Property ucpr_naz As Decimal
            Get
                Return GetRowInteger("ucpr_naz")
            End Get
        End Property

        Public Overridable ReadOnly Property p_poslsp As Decimal
            Get
                Return GetRowInteger("p_poslsp")
            End Get
        End Property

        Public Overridable ReadOnly Property p_pjc As Decimal
            Get
                Return GetRowInteger("p_pjc")
            End Get
        End Property

        ''' <summary>
        ''' p_dph_peu is not the same column as Par_Pi's p_dph. The literals differ, so the values
        ''' are fetched independently.
        ''' </summary>
        Public Overridable ReadOnly Property p_dph_peu As Decimal
            Get
                Return GetRowInteger("p_dph_peu")
            End Get
        End Property

        Public Overridable ReadOnly Property p_vc_t1 As Decimal
            Get
                Return GetRowInteger("p_vc_t1")
            End Get
        End Property

        ''' <summary>
        ''' Last Par_Pe column, read the same way as the integer columns above.
        ''' </summary>
        Public Overridable ReadOnly Property hotdl As Decimal
            Get
                Return GetRowInteger("hotdl")
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Reads a Par_Doklady-based layout of twelve columns. Like Par_Pe, it uses GetRowDecimal only
    ''' for p_min and p_max and GetRowInteger for everything else. Seven of its properties share
    ''' names, literals and helpers with Par_Pe. The pitl_, pi_ and p_dph columns are specific to
    ''' this class.
    ''' </summary>
    Public Class Par_Pi
        Inherits Par_Doklady

        Public Overridable ReadOnly Property tlac_p As Decimal
            Get
                Return GetRowInteger("tlac_p")
            End Get
        End Property

        ''' <summary>
        ''' pitl_h_poz and pitl_p_poz are two independent integer lookups; neither is derived from
        ''' the other.
        ''' </summary>
        Public Overridable ReadOnly Property pitl_h_poz As Decimal
            Get
                Return GetRowInteger("pitl_h_poz")
            End Get
        End Property

        Public Overridable ReadOnly Property pitl_p_poz As Decimal
            Get
                Return GetRowInteger("pitl_p_poz")
            End Get
        End Property

        Public Overridable ReadOnly Property p_ceny As Decimal
            Get
                Return GetRowInteger("p_ceny")
            End Get
        End Property

        Public Overridable ReadOnly Property p_cen As Decimal
            Get
                Return GetRowInteger("p_cen")
            End Get
        End Property

        ''' <summary>
        ''' Par_Pi reads a column called p_dph, while Par_Pe reads p_dph_peu instead. Code shared
        ''' between the two classes cannot treat these as one value.
        ''' </summary>
        Public Overridable ReadOnly Property p_dph As Decimal
            Get
                Return GetRowInteger("p_dph")
            End Get
        End Property

        ''' <summary>
        ''' As in Par_Pe, p_min and p_max are the only GetRowDecimal columns here, and no ordering
        ''' between them is enforced.
        ''' </summary>
        Public Overridable ReadOnly Property p_min As Decimal
            Get
                Return GetRowDecimal("p_min")
            End Get
        End Property

        Public Overridable ReadOnly Property p_max As Decimal
            Get
                Return GetRowDecimal("p_max")
            End Get
        End Property

        ''' <summary>
        ''' pi_vc and pi_pod_p exist only in this class. Their names differ from Par_Pe's p_vc_t1
        ''' and p_pod_pol, so the columns are distinct.
        ''' </summary>
        Public Overridable ReadOnly Property pi_vc As Decimal
            Get
                Return GetRowInteger("pi_vc")
            End Get
        End Property

        Public Overridable ReadOnly Property typcen As Decimal
            Get
                Return GetRowInteger("typcen")
            End Get
        End Property

        Public Overridable ReadOnly Property p_roz As Decimal
            Get
                Return GetRowInteger("p_roz")
            End Get
        End Property

        Public Overridable ReadOnly Property pi_pod_p As Decimal
            Get
                Return GetRowInteger("pi_pod_p")
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Builds directly on VfpDbf, not on Par_Doklady, so members that Par_Doklady adds are not
    ''' available through this class. Its columns mix Boolean flags from GetRowBoolean, Decimal
    ''' numbers from GetRowInteger, text from GetRowString, two Date columns from GetRowDate and a
    ''' single GetRowDecimal column, komod_hod. pods_poc1 is the one numeric property in the file
    ''' typed Integer rather than Decimal.
    ''' </summary>
    Public Class Par_Sys
        Inherits VfpDbf

        ''' <summary>
        ''' metoda and metab are read as numbers. No set of allowed values is checked here, so any
        ''' stored value is passed on unchanged.
        ''' </summary>
        Public Overridable ReadOnly Property metoda As Decimal
            Get
                Return GetRowInteger("metoda")
            End Get
        End Property

        Public Overridable ReadOnly Property metab As Decimal
            Get
                Return GetRowInteger("metab")
            End Get
        End Property

        ''' <summary>
        ''' The sled flags are read through GetRowBoolean and returned as Boolean. Since Boolean
        ''' cannot be Nothing, whatever GetRowBoolean returns for an empty cell is what callers
        ''' treat as the flag.
        ''' </summary>
        Public Overridable ReadOnly Property sledzak As Boolean
            Get
                Return GetRowBoolean("sledzak")
            End Get
        End Property

        Public Overridable ReadOnly Property sledobal As Boolean
            Get
                Return GetRowBoolean("sledobal")
            End Get
        End Property

        Public Overridable ReadOnly Property sledkomis As Boolean
            Get
                Return GetRowBoolean("sledkomis")
            End Get
        End Property

        Public Overridable ReadOnly Property sledzah As Boolean
            Get
                Return GetRowBoolean("sledzah")
            End Get
        End Property

        Public Overridable ReadOnly Property vazba As Boolean
            Get
                Return GetRowBoolean("vazba")
            End Get
        End Property

        ''' <summary>
        ''' colne, vazba and zapoz are further independent Boolean lookups. zapoz is not part of the
        ''' zap group further down, which is declared separately.
        ''' </summary>
        Public Overridable ReadOnly Property colne As Boolean
            Get
                Return GetRowBoolean("colne")
            End Get
        End Property

        Public Overridable ReadOnly Property zapoz As Boolean
            Get
                Return GetRowBoolean("zapoz")
            End Get
        End Property

        ''' <summary>
        ''' The up_ and um_ flags pair by name, but each is a separate column, and nothing here
        ''' keeps a pair consistent.
        ''' </summary>
        Public Overridable ReadOnly Property up_nula As Boolean
            Get
                Return GetRowBoolean("up_nula")
            End Get
        End Property

        Public Overridable ReadOnly Property um_nula As Boolean
            Get
                Return GetRowBoolean("um_nula")
            End Get
        End Property

        Public Overridable ReadOnly Property up_disp As Boolean
            Get
                Return GetRowBoolean("up_disp")
            End Get
        End Property

        Public Overridable ReadOnly Property um_disp As Boolean
            Get
                Return GetRowBoolean("um_disp")
            End Get
        End Property

        Public Overridable ReadOnly Property um_obj As Boolean
            Get
                Return GetRowBoolean("um_obj")
            End Get
        End Property

        Public Overridable ReadOnly Property um_obji As Boolean
            Get
                Return GetRowBoolean("um_obji")
            End Get
        End Property

        Public Overridable ReadOnly Property up_minz As Boolean
            Get
                Return GetRowBoolean("up_minz")
            End Get
        End Property

        ''' <summary>
        ''' zaok_dok through zaok_pez are six numeric columns read with GetRowInteger. They are
        ''' unrelated in code to the numbered zaok_ columns further down.
        ''' </summary>
        Public Overridable ReadOnly Property zaok_dok As Decimal
            Get
                Return GetRowInteger("zaok_dok")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_zah As Decimal
            Get
                Return GetRowInteger("zaok_zah")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_ve As Decimal
            Get
                Return GetRowInteger("zaok_ve")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_pe As Decimal
            Get
                Return GetRowInteger("zaok_pe")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_vez As Decimal
            Get
                Return GetRowInteger("zaok_vez")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_pez As Decimal
            Get
                Return GetRowInteger("zaok_pez")
            End Get
        End Property

        ''' <summary>
        ''' zapfa, zapem, zappu, zapkj, zapsh, zapju and zapin are Boolean flags whose suffixes
        ''' match the fa_dir to ju_dir text columns below. The class does not tie a flag to its
        ''' directory, so callers must combine the two themselves.
        ''' </summary>
        Public Overridable ReadOnly Property zapfa As Boolean
            Get
                Return GetRowBoolean("zapfa")
            End Get
        End Property

        Public Overridable ReadOnly Property zapem As Boolean
            Get
                Return GetRowBoolean("zapem")
            End Get
        End Property

        Public Overridable ReadOnly Property zappu As Boolean
            Get
                Return GetRowBoolean("zappu")
            End Get
        End Property

        Public Overridable ReadOnly Property zapkj As Boolean
            Get
                Return GetRowBoolean("zapkj")
            End Get
        End Property

        Public Overridable ReadOnly Property zapsh As Boolean
            Get
                Return GetRowBoolean("zapsh")
            End Get
        End Property

        Public Overridable ReadOnly Property zapju As Boolean
            Get
                Return GetRowBoolean("zapju")
            End Get
        End Property

        Public Overridable ReadOnly Property zapin As Boolean
            Get
                Return GetRowBoolean("zapin")
            End Get
        End Property

        ''' <summary>
        ''' zap_crm is a Boolean, typ_crm is a number, and dir_crm3 and naz_crm_dp are strings.
        ''' Despite the shared crm suffix, the four are fetched through three different helpers.
        ''' </summary>
        Public Overridable ReadOnly Property zap_crm As Boolean
            Get
                Return GetRowBoolean("zap_crm")
            End Get
        End Property

        Public Overridable ReadOnly Property typ_crm As Decimal
            Get
                Return GetRowInteger("typ_crm")
            End Get
        End Property

        Public Overridable ReadOnly Property dir_crm3 As String
            Get
                Return GetRowString("dir_crm3")
            End Get
        End Property

        Public Overridable ReadOnly Property naz_crm_dp As String
            Get
                Return GetRowString("naz_crm_dp")
            End Get
        End Property

        ''' <summary>
        ''' The directory-like strings from spoldir to edi_dir come back from GetRowString with no
        ''' path joining, trimming or separator handling added here.
        ''' </summary>
        Public Overridable ReadOnly Property spoldir As String
            Get
                Return GetRowString("spoldir")
            End Get
        End Property

        Public Overridable ReadOnly Property kardir As String
            Get
                Return GetRowString("kardir")
            End Get
        End Property

        Public Overridable ReadOnly Property fa_dir As String
            Get
                Return GetRowString("fa_dir")
            End Get
        End Property

        Public Overridable ReadOnly Property pu_dir As String
            Get
                Return GetRowString("pu_dir")
            End Get
        End Property

        Public Overridable ReadOnly Property em_dir As String
            Get
                Return GetRowString("em_dir")
            End Get
        End Property

        Public Overridable ReadOnly Property kj_dir As String
            Get
                Return GetRowString("kj_dir")
            End Get
        End Property

        Public Overridable ReadOnly Property sh_dir As String
            Get
                Return GetRowString("sh_dir")
            End Get
        End Property

        Public Overridable ReadOnly Property ju_dir As String
            Get
                Return GetRowString("ju_dir")
            End Get
        End Property

        Public Overridable ReadOnly Property edi_dir As String
            Get
                Return GetRowString("edi_dir")
            End Get
        End Property

        ''' <summary>
        ''' kod_zmen is text, while dat_zmen is one of the two Date columns in the file, read
        ''' through GetRowDate. Date is a value type, so an empty cell shows up as whatever
        ''' GetRowDate returns, never as Nothing.
        ''' </summary>
        Public Overridable ReadOnly Property kod_zmen As String
            Get
                Return GetRowString("kod_zmen")
            End Get
        End Property

        Public Overridable ReadOnly Property dat_zmen As Date
            Get
                Return GetRowDate("dat_zmen")
            End Get
        End Property

        ''' <summary>
        ''' The numbered zaok_ columns form six groups of four, s, b, ks and kb, for indices 1 to 6,
        ''' making twenty-four separate properties. There is no indexer, so code that picks a group
        ''' by number must map it itself. For index 3, that means zaok_s3, zaok_b3, zaok_ks3 and
        ''' zaok_kb3.
        ''' </summary>
        Public Overridable ReadOnly Property zaok_s1 As Decimal
            Get
                Return GetRowInteger("zaok_s1")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_b1 As Decimal
            Get
                Return GetRowInteger("zaok_b1")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_ks1 As Decimal
            Get
                Return GetRowInteger("zaok_ks1")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_kb1 As Decimal
            Get
                Return GetRowInteger("zaok_kb1")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_s2 As Decimal
            Get
                Return GetRowInteger("zaok_s2")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_b2 As Decimal
            Get
                Return GetRowInteger("zaok_b2")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_ks2 As Decimal
            Get
                Return GetRowInteger("zaok_ks2")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_kb2 As Decimal
            Get
                Return GetRowInteger("zaok_kb2")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_s3 As Decimal
            Get
                Return GetRowInteger("zaok_s3")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_b3 As Decimal
            Get
                Return GetRowInteger("zaok_b3")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_ks3 As Decimal
            Get
                Return GetRowInteger("zaok_ks3")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_kb3 As Decimal
            Get
                Return GetRowInteger("zaok_kb3")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_s4 As Decimal
            Get
                Return GetRowInteger("zaok_s4")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_b4 As Decimal
            Get
                Return GetRowInteger("zaok_b4")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_ks4 As Decimal
            Get
                Return GetRowInteger("zaok_ks4")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_kb4 As Decimal
            Get
                Return GetRowInteger("zaok_kb4")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_s5 As Decimal
            Get
                Return GetRowInteger("zaok_s5")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_b5 As Decimal
            Get
                Return GetRowInteger("zaok_b5")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_ks5 As Decimal
            Get
                Return GetRowInteger("zaok_ks5")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_kb5 As Decimal
            Get
                Return GetRowInteger("zaok_kb5")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_s6 As Decimal
            Get
                Return GetRowInteger("zaok_s6")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_b6 As Decimal
            Get
                Return GetRowInteger("zaok_b6")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_ks6 As Decimal
            Get
                Return GetRowInteger("zaok_ks6")
            End Get
        End Property

        Public Overridable ReadOnly Property zaok_kb6 As Decimal
            Get
                Return GetRowInteger("zaok_kb6")
            End Get
        End Property

        ''' <summary>
        ''' zaok_obsk stands outside the numbered groups, and poc_d_mkq is a plain numeric lookup.
        ''' Both come from GetRowInteger.
        ''' </summary>
        Public Overridable ReadOnly Property zaok_obsk As Decimal
            Get
                Return GetRowInteger("zaok_obsk")
            End Get
        End Property

        Public Overridable ReadOnly Property poc_d_mkq As Decimal
            Get
                Return GetRowInteger("poc_d_mkq")
            End Get
        End Property

        ''' <summary>
        ''' web_io, web_inp and web_inzal are strings. typ_web is a string, while typa_web just
        ''' below is numeric, so the two similar names return different types.
        ''' </summary>
        Public Overridable ReadOnly Property web_io As String
            Get
                Return GetRowString("web_io")
            End Get
        End Property

        Public Overridable ReadOnly Property web_inp As String
            Get
                Return GetRowString("web_inp")
            End Get
        End Property

        Public Overridable ReadOnly Property web_inzal As String
            Get
                Return GetRowString("web_inzal")
            End Get
        End Property

        Public Overridable ReadOnly Property typ_web As String
            Get
                Return GetRowString("typ_web")
            End Get
        End Property

        Public Overridable ReadOnly Property typa_web As Decimal
            Get
                Return GetRowInteger("typa_web")
            End Get
        End Property

        ''' <summary>
        ''' obr_inm, obr_inv, obr_inp and obr_inn are four independent integer lookups.
        ''' </summary>
        Public Overridable ReadOnly Property obr_inm As Decimal
            Get
                Return GetRowInteger("obr_inm")
            End Get
        End Property

        Public Overridable ReadOnly Property obr_inv As Decimal
            Get
                Return GetRowInteger("obr_inv")
            End Get
        End Property

        Public Overridable ReadOnly Property obr_inp As Decimal
            Get
                Return GetRowInteger("obr_inp")
            End Get
        End Property

        Public Overridable ReadOnly Property obr_inn As Decimal
            Get
                Return GetRowInteger("obr_inn")
            End Get
        End Property

        ''' <summary>
        ''' Starts the int_ group, which mixes types. Most members are numbers from GetRowInteger,
        ''' but int_kod is a string, int_edit is a Boolean and int_dat is a Date. intrastat also
        ''' sits in this group with a numeric value.
        ''' </summary>
        Public Overridable ReadOnly Property int_cena As Decimal
            Get
                Return GetRowInteger("int_cena")
            End Get
        End Property

        ''' <summary>
        ''' exp_ad_q and imp_ad_q are strings passed through from GetRowString without change in
        ''' this class.
        ''' </summary>
        Public Overridable ReadOnly Property exp_ad_q As String
            Get
                Return GetRowString("exp_ad_q")
            End Get
        End Property

        Public Overridable ReadOnly Property imp_ad_q As String
            Get
                Return GetRowString("imp_ad_q")
            End Get
        End Property

        Public Overridable ReadOnly Property int_dph As Decimal
            Get
                Return GetRowInteger("int_dph")
            End Get
        End Property

        Public Overridable ReadOnly Property intrastat As Decimal
            Get
                Return GetRowInteger("intrastat")
            End Get
        End Property

        Public Overridable ReadOnly Property int_p1 As Decimal
            Get
                Return GetRowInteger("int_p1")
            End Get
        End Property

        Public Overridable ReadOnly Property int_v1 As Decimal
            Get
                Return GetRowInteger("int_v1")
            End Get
        End Property

        Public Overridable ReadOnly Property int_zu As Decimal
            Get
                Return GetRowInteger("int_zu")
            End Get
        End Property

        Public Overridable ReadOnly Property int_zu1 As Decimal
            Get
                Return GetRowInteger("int_zu1")
            End Get
        End Property

        Public Overridable ReadOnly Property int_pp As Decimal
            Get
                Return GetRowInteger("int_pp")
            End Get
        End Property

        Public Overridable ReadOnly Property int_pr As Decimal
            Get
                Return GetRowInteger("int_pr")
            End Get
        End Property

        Public Overridable ReadOnly Property int_kod As String
            Get
                Return GetRowString("int_kod")
            End Get
        End Property

        Public Overridable ReadOnly Property int_edit As Boolean
            Get
                Return GetRowBoolean("int_edit")
            End Get
        End Property

        ''' <summary>
        ''' The second Date column in Par_Sys, read through GetRowDate like dat_zmen.
        ''' </summary>
        Public Overridable ReadOnly Property int_dat As Date
            Get
                Return GetRowDate("int_dat")
            End Get
        End Property

        ''' <summary>
        ''' The numeric briletor column comes before the briletor_ text columns described below.
        ''' </summary>
        Public Overridable ReadOnly Property briletor As Decimal
            Get
                Return GetRowInteger("briletor")
            End Get
        End Property

        ''' <summary>
        ''' The briletor_ text columns are returned unmodified from GetRowString. briletor_id_pov and
        ''' briletor_formav in the same block are numeric.
        ''' </summary>
        Public Overridable ReadOnly Property briletor_kkn1 As String
            Get
                Return GetRowString("briletor_kkn1")
            End Get
        End Property

        Public Overridable ReadOnly Property briletor_kkn2 As String
            Get
                Return GetRowString("briletor_kkn2")
            End Get
        End Property

        Public Overridable ReadOnly Property briletor_kkn3 As String
            Get
                Return GetRowString("briletor_kkn3")
            End Get
        End Property

        Public Overridable ReadOnly Property briletor_kkn4 As String
            Get
                Return GetRowString("briletor_kkn4")
            End Get
        End Property

        Public Overridable ReadOnly Property briletor_dic_rc As String
            Get
                Return GetRowString("briletor_dic_rc")
            End Get
        End Property

        Public Overridable ReadOnly Property briletor_cis_po As String
            Get
                Return GetRowString("briletor_cis_po")
            End Get
        End Property

        Public Overridable ReadOnly Property briletor_id_pov As Decimal
            Get
                Return GetRowInteger("briletor_id_pov")
            End Get
        End Property

        Public Overridable ReadOnly Property briletor_maloob As String
            Get
                Return GetRowString("briletor_maloob")
            End Get
        End Property

        Public Overridable ReadOnly Property briletor_formav As Decimal
            Get
                Return GetRowInteger("briletor_formav")
            End Get
        End Property

        ''' <summary>
        ''' Numeric, through GetRowInteger, like the other single-value settings.
        ''' </summary>
        Public Overridable ReadOnly Property is_kuchyna As Decimal
            Get
                Return GetRowInteger("is_kuchyna")
            End Get
        End Property

        ''' <summary>
        ''' preo_vprik is numeric, while preo_vpskl, preo_vrskl and preo_vmskl below are strings.
        ''' preo_vyrob and preo_x further down are numeric again.
        ''' </summary>
        Public Overridable ReadOnly Property preo_vprik As Decimal
            Get
                Return GetRowInteger("preo_vprik")
            End Get
        End Property

        Public Overridable ReadOnly Property preo_vpskl As String
            Get
                Return GetRowString("preo_vpskl")
            End Get
        End Property

        Public Overridable ReadOnly Property preo_vrskl As String
            Get
                Return GetRowString("preo_vrskl")
            End Get
        End Property

        Public Overridable ReadOnly Property preo_vmskl As String
            Get
                Return GetRowString("preo_vmskl")
            End Get
        End Property

        ''' <summary>
        ''' podskladak and the pods_ columns share a prefix only by name. Each is its own lookup.
        ''' </summary>
        Public Overridable ReadOnly Property podskladak As Decimal
            Get
                Return GetRowInteger("podskladak")
            End Get
        End Property

        Public Overridable ReadOnly Property odpad_obal As Decimal
            Get
                Return GetRowInteger("odpad_obal")
            End Get
        End Property

        Public Overridable ReadOnly Property recyk_fond As Decimal
            Get
                Return GetRowInteger("recyk_fond")
            End Get
        End Property

        ''' <summary>
        ''' This is the only numeric property in the file declared As Integer; every other numeric
        ''' property returns Decimal. Code that handles these settings uniformly must convert
        ''' between the two types.
        ''' </summary>
        Public Overridable ReadOnly Property pods_poc1 As Integer
            Get
                Return GetRowInteger("pods_poc1")
            End Get
        End Property

        ''' <summary>
        ''' shop_uhrad and shop_letak are plain numeric lookups.
        ''' </summary>
        Public Overridable ReadOnly Property shop_uhrad As Decimal
            Get
                Return GetRowInteger("shop_uhrad")
            End Get
        End Property

        Public Overridable ReadOnly Property shop_letak As Decimal
            Get
                Return GetRowInteger("shop_letak")
            End Get
        End Property

        ''' <summary>
        ''' pods_rozb, pods_sum and pods_rozp are Boolean flags from GetRowBoolean. No relation
        ''' between them is enforced here.
        ''' </summary>
        Public Overridable ReadOnly Property pods_rozb As Boolean
            Get
                Return GetRowBoolean("pods_rozb")
            End Get
        End Property

        Public Overridable ReadOnly Property pods_sum As Boolean
            Get
                Return GetRowBoolean("pods_sum")
            End Get
        End Property

        Public Overridable ReadOnly Property pods_rozp As Boolean
            Get
                Return GetRowBoolean("pods_rozp")
            End Get
        End Property

        ''' <summary>
        ''' max_obcan and max_podn are read as numbers. Nothing here checks them against each other
        ''' or against any other column.
        ''' </summary>
        Public Overridable ReadOnly Property max_obcan As Decimal
            Get
                Return GetRowInteger("max_obcan")
            End Get
        End Property

        Public Overridable ReadOnly Property max_podn As Decimal
            Get
                Return GetRowInteger("max_podn")
            End Get
        End Property

        Public Overridable ReadOnly Property preo_vyrob As Decimal
            Get
                Return GetRowInteger("preo_vyrob")
            End Get
        End Property

        Public Overridable ReadOnly Property preo_x As Decimal
            Get
                Return GetRowInteger("preo_x")
            End Get
        End Property

        ''' <summary>
        ''' The only column of Par_Sys read through GetRowDecimal, so it keeps whatever precision
        ''' that helper returns. Every other numeric column of this class uses GetRowInteger.
        ''' </summary>
        Public Overridable ReadOnly Property komod_hod As Decimal
            Get
                Return GetRowDecimal("komod_hod")
            End Get
        End Property
    End Class


End Namespace
