' Maps a wide table's columns onto read-only properties, one per column, each named exactly like
' the column it reads. Each getter picks the VfpDbf helper that matches its type: GetRowString,
' GetRowDecimal, GetRowDate or GetRowBoolean. Integer columns go through GetRowInteger, are forced
' through CInt and are returned as Decimal. The class holds no fields and no state of its own, so
' each value comes straight from the inherited helpers at the moment it is read. Pol_Vp repeats
' this property set except for kusy_f, dat_vrat, dat_code, cis_prij and lot_cislo.
Namespace EcoSun.Dbf.Import
''' <summary>
''' Every property is Overridable, so a derived class can replace any single getter, for example to
''' return fixed test values, without touching the others.
''' </summary>
Public Class Pol
    Inherits VfpDbf

    ''' <summary>
    ''' Takes no arguments and only runs the implicit parameterless base constructor. It sets up no
    ''' column or row state of its own.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' String results can be Nothing if GetRowString returns it. The Decimal, Date and Boolean
    ''' properties below are value types, which turn Nothing into 0, the default Date or False.
    ''' </summary>
    Public Overridable ReadOnly Property tpoh() As String
        Get
            Return GetRowString("tpoh")
        End Get
    End Property

    ''' <summary>
    ''' CInt is an identity step on an Integer, so a stored 12 comes back as 12D. A value outside
    ''' the Int32 range would raise OverflowException before the widening to Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property df() As Decimal
        Get
            Return CInt(GetRowInteger("df"))
        End Get
    End Property

    Public Overridable ReadOnly Property cmat() As String
        Get
            Return GetRowString("cmat")
        End Get
    End Property

    Public Overridable ReadOnly Property nazov() As String
        Get
            Return GetRowString("nazov")
        End Get
    End Property

    Public Overridable ReadOnly Property sklad() As String
        Get
            Return GetRowString("sklad")
        End Get
    End Property

    ''' <summary>
    ''' All the cena_ columns in this class use GetRowDecimal, and no rounding happens here. A
    ''' stored 12.50 reaches the caller exactly as the helper produced it.
    ''' </summary>
    Public Overridable ReadOnly Property cena_bez() As Decimal
        Get
            Return GetRowDecimal("cena_bez")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_pred() As Decimal
        Get
            Return GetRowDecimal("cena_pred")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_uct() As Decimal
        Get
            Return GetRowDecimal("cena_uct")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_tn() As Decimal
        Get
            Return GetRowDecimal("cena_tn")
        End Get
    End Property

    ''' <summary>
    ''' nov_uct shares the Decimal return type with true decimal columns. Callers cannot tell from
    ''' the type alone that its value is always whole.
    ''' </summary>
    Public Overridable ReadOnly Property nov_uct() As Decimal
        Get
            Return CInt(GetRowInteger("nov_uct"))
        End Get
    End Property

    ''' <summary>
    ''' dph is returned as a whole-number Decimal here, but Precen types its dph as Integer. Moving
    ''' a value between the two classes needs a Decimal/Integer conversion.
    ''' </summary>
    Public Overridable ReadOnly Property dph() As Decimal
        Get
            Return CInt(GetRowInteger("dph"))
        End Get
    End Property

    Public Overridable ReadOnly Property cena_dph() As Decimal
        Get
            Return GetRowDecimal("cena_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property mj() As String
        Get
            Return GetRowString("mj")
        End Get
    End Property

    Public Overridable ReadOnly Property mj2() As String
        Get
            Return GetRowString("mj2")
        End Get
    End Property

    Public Overridable ReadOnly Property hmot_mj() As Decimal
        Get
            Return GetRowDecimal("hmot_mj")
        End Get
    End Property

    ''' <summary>
    ''' kusy, kusy_p and kusy_f keep fractions in this class, whereas Karty1 reads kusy and kusy_p
    ''' through the integer helper. A quantity of 2.5 survives here but cannot come out of Karty1.
    ''' </summary>
    Public Overridable ReadOnly Property kusy() As Decimal
        Get
            Return GetRowDecimal("kusy")
        End Get
    End Property

    Public Overridable ReadOnly Property kusy_p() As Decimal
        Get
            Return GetRowDecimal("kusy_p")
        End Get
    End Property

    ''' <summary>
    ''' kusy_f is one of the five columns this class reads that Pol_Vp does not declare.
    ''' </summary>
    Public Overridable ReadOnly Property kusy_f() As Decimal
        Get
            Return GetRowDecimal("kusy_f")
        End Get
    End Property

    Public Overridable ReadOnly Property vc() As String
        Get
            Return GetRowString("vc")
        End Get
    End Property

    ''' <summary>
    ''' isvc is a value-type Boolean, so if the helper yields Nothing it arrives as False. An absent
    ''' flag and a false flag look the same through this property.
    ''' </summary>
    Public Overridable ReadOnly Property isvc() As Boolean
        Get
            Return GetRowBoolean("isvc")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_mz() As String
        Get
            Return GetRowString("kod_mz")
        End Get
    End Property

    Public Overridable ReadOnly Property uplat_mz() As String
        Get
            Return GetRowString("uplat_mz")
        End Get
    End Property

    Public Overridable ReadOnly Property z_r1() As String
        Get
            Return GetRowString("z_r1")
        End Get
    End Property

    Public Overridable ReadOnly Property stornop() As String
        Get
            Return GetRowString("stornop")
        End Get
    End Property

    Public Overridable ReadOnly Property zmena() As String
        Get
            Return GetRowString("zmena")
        End Get
    End Property

    Public Overridable ReadOnly Property znacka() As String
        Get
            Return GetRowString("znacka")
        End Get
    End Property

    ''' <summary>
    ''' zaznam, zaznam1, zaznam2 and the later zaznam4 are independent string columns. Each one is
    ''' fetched by its own helper call, with no link between them in this class.
    ''' </summary>
    Public Overridable ReadOnly Property zaznam() As String
        Get
            Return GetRowString("zaznam")
        End Get
    End Property

    Public Overridable ReadOnly Property zaznam1() As String
        Get
            Return GetRowString("zaznam1")
        End Get
    End Property

    Public Overridable ReadOnly Property zaznam2() As String
        Get
            Return GetRowString("zaznam2")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_hpr() As String
        Get
            Return GetRowString("zaz_hpr")
        End Get
    End Property

    Public Overridable ReadOnly Property z_cmat() As String
        Get
            Return GetRowString("z_cmat")
        End Get
    End Property

    Public Overridable ReadOnly Property z_cm2() As String
        Get
            Return GetRowString("z_cm2")
        End Get
    End Property

    Public Overridable ReadOnly Property cm2() As String
        Get
            Return GetRowString("cm2")
        End Get
    End Property

    ''' <summary>
    ''' clo and dprir are plain decimal reads. Any arithmetic that combines them with the cena_
    ''' columns happens outside this class.
    ''' </summary>
    Public Overridable ReadOnly Property clo() As Decimal
        Get
            Return GetRowDecimal("clo")
        End Get
    End Property

    Public Overridable ReadOnly Property dprir() As Decimal
        Get
            Return GetRowDecimal("dprir")
        End Get
    End Property

    ''' <summary>
    ''' num1 and num2 come back as Decimal with their fractions intact. This is unlike obaln and
    ''' pocet_b, which are cut to whole numbers by CInt.
    ''' </summary>
    Public Overridable ReadOnly Property num1() As Decimal
        Get
            Return GetRowDecimal("num1")
        End Get
    End Property

    Public Overridable ReadOnly Property num2() As Decimal
        Get
            Return GetRowDecimal("num2")
        End Get
    End Property

    ''' <summary>
    ''' sdv is a decimal column, while its companions sdv_md and sdv_dl are read as text.
    ''' </summary>
    Public Overridable ReadOnly Property sdv() As Decimal
        Get
            Return GetRowDecimal("sdv")
        End Get
    End Property

    Public Overridable ReadOnly Property sdv_md() As String
        Get
            Return GetRowString("sdv_md")
        End Get
    End Property

    Public Overridable ReadOnly Property sdv_dl() As String
        Get
            Return GetRowString("sdv_dl")
        End Get
    End Property

    ''' <summary>
    ''' obaln goes through GetRowInteger and CInt, so a stored 3 reads as 3D. A non-integral
    ''' intermediate value would be rounded half to even, for example 2.5 to 2.
    ''' </summary>
    Public Overridable ReadOnly Property obaln() As Decimal
        Get
            Return CInt(GetRowInteger("obaln"))
        End Get
    End Property

    Public Overridable ReadOnly Property styp() As String
        Get
            Return GetRowString("styp")
        End Get
    End Property

    Public Overridable ReadOnly Property pocet_mj() As Decimal
        Get
            Return GetRowDecimal("pocet_mj")
        End Get
    End Property

    ''' <summary>
    ''' cisdok and cisdok1 are Decimal here but Integer in Precen. Comparing rows of the two classes
    ''' on these columns needs CDec or CInt first, for example 105D against 105.
    ''' </summary>
    Public Overridable ReadOnly Property cisdok() As Decimal
        Get
            Return CInt(GetRowInteger("cisdok"))
        End Get
    End Property

    Public Overridable ReadOnly Property cisdok1() As Decimal
        Get
            Return CInt(GetRowInteger("cisdok1"))
        End Get
    End Property

    ''' <summary>
    ''' If GetRowDate ever yields Nothing, VB substitutes the default Date value. An empty datum can
    ''' therefore never be detected with an Is Nothing test.
    ''' </summary>
    Public Overridable ReadOnly Property datum() As Date
        Get
            Return GetRowDate("datum")
        End Get
    End Property

    ''' <summary>
    ''' dat_vrat is a second Date column that Pol_Vp does not declare. It behaves like datum toward
    ''' empty values.
    ''' </summary>
    Public Overridable ReadOnly Property dat_vrat() As Date
        Get
            Return GetRowDate("dat_vrat")
        End Get
    End Property

    Public Overridable ReadOnly Property mena() As String
        Get
            Return GetRowString("mena")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_zah() As Decimal
        Get
            Return GetRowDecimal("cena_zah")
        End Get
    End Property

    Public Overridable ReadOnly Property obdobie() As String
        Get
            Return GetRowString("obdobie")
        End Get
    End Property

    Public Overridable ReadOnly Property cispred() As String
        Get
            Return GetRowString("cispred")
        End Get
    End Property

    ''' <summary>
    ''' The ucet_/hs_ columns come in pairs (p1, md, dl and later ax). Each half is read
    ''' independently, and nothing here keeps a pair consistent.
    ''' </summary>
    Public Overridable ReadOnly Property ucet_p1() As String
        Get
            Return GetRowString("ucet_p1")
        End Get
    End Property

    Public Overridable ReadOnly Property hs_p1() As String
        Get
            Return GetRowString("hs_p1")
        End Get
    End Property

    Public Overridable ReadOnly Property druhp() As String
        Get
            Return GetRowString("druhp")
        End Get
    End Property

    Public Overridable ReadOnly Property znackap() As String
        Get
            Return GetRowString("znackap")
        End Get
    End Property

    Public Overridable ReadOnly Property ucet_md() As String
        Get
            Return GetRowString("ucet_md")
        End Get
    End Property

    Public Overridable ReadOnly Property hs_md() As String
        Get
            Return GetRowString("hs_md")
        End Get
    End Property

    Public Overridable ReadOnly Property ucet_dl() As String
        Get
            Return GetRowString("ucet_dl")
        End Get
    End Property

    Public Overridable ReadOnly Property hs_dl() As String
        Get
            Return GetRowString("hs_dl")
        End Get
    End Property

    Public Overridable ReadOnly Property czak() As String
        Get
            Return GetRowString("czak")
        End Get
    End Property

    ''' <summary>
    ''' komis is another Boolean read, with the same False-for-Nothing behaviour as isvc.
    ''' </summary>
    Public Overridable ReadOnly Property komis() As Boolean
        Get
            Return GetRowBoolean("komis")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_zmen() As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_hovy1() As String
        Get
            Return GetRowString("zaz_hovy1")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_hov() As String
        Get
            Return GetRowString("zaz_hov")
        End Get
    End Property

    ''' <summary>
    ''' In the int_ group, int_pust is integer-backed, int_sk, int_hm and int_mj keep fractions, and
    ''' int_pov1 is text. The prefix says nothing about the type.
    ''' </summary>
    Public Overridable ReadOnly Property int_pust() As Decimal
        Get
            Return CInt(GetRowInteger("int_pust"))
        End Get
    End Property

    Public Overridable ReadOnly Property int_pov1() As String
        Get
            Return GetRowString("int_pov1")
        End Get
    End Property

    Public Overridable ReadOnly Property int_sk() As Decimal
        Get
            Return GetRowDecimal("int_sk")
        End Get
    End Property

    Public Overridable ReadOnly Property int_hm() As Decimal
        Get
            Return GetRowDecimal("int_hm")
        End Get
    End Property

    ''' <summary>
    ''' rozv_dat is read as a Date, so an empty column surfaces as the default Date rather than
    ''' Nothing.
    ''' </summary>
    Public Overridable ReadOnly Property rozv_dat() As Date
        Get
            Return GetRowDate("rozv_dat")
        End Get
    End Property

    Public Overridable ReadOnly Property zamok() As String
        Get
            Return GetRowString("zamok")
        End Get
    End Property

    Public Overridable ReadOnly Property je_ind_pc() As String
        Get
            Return GetRowString("je_ind_pc")
        End Get
    End Property

    Public Overridable ReadOnly Property kusy_rvp() As Decimal
        Get
            Return GetRowDecimal("kusy_rvp")
        End Get
    End Property

    Public Overridable ReadOnly Property dzaz_ballx() As String
        Get
            Return GetRowString("dzaz_ballx")
        End Get
    End Property

    ''' <summary>
    ''' dobropis goes through the integer path, so only whole numbers reach callers even though the
    ''' property is Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property dobropis() As Decimal
        Get
            Return CInt(GetRowInteger("dobropis"))
        End Get
    End Property

    Public Overridable ReadOnly Property c_o_fa() As String
        Get
            Return GetRowString("c_o_fa")
        End Get
    End Property

    ''' <summary>
    ''' nie_samo is the last Boolean column here, alongside isvc and komis.
    ''' </summary>
    Public Overridable ReadOnly Property nie_samo() As Boolean
        Get
            Return GetRowBoolean("nie_samo")
        End Get
    End Property

    Public Overridable ReadOnly Property int_mj() As Decimal
        Get
            Return GetRowDecimal("int_mj")
        End Get
    End Property

    ''' <summary>
    ''' pocet_b and pocmj_mat are whole-number Decimals. pocet_mj, declared earlier, keeps
    ''' fractions, so 1.5 is possible there but not here.
    ''' </summary>
    Public Overridable ReadOnly Property pocet_b() As Decimal
        Get
            Return CInt(GetRowInteger("pocet_b"))
        End Get
    End Property

    Public Overridable ReadOnly Property pocmj_mat() As Decimal
        Get
            Return CInt(GetRowInteger("pocmj_mat"))
        End Get
    End Property

    Public Overridable ReadOnly Property kategoria() As String
        Get
            Return GetRowString("kategoria")
        End Get
    End Property

    Public Overridable ReadOnly Property zaznam4() As String
        Get
            Return GetRowString("zaznam4")
        End Get
    End Property

    ''' <summary>
    ''' old_dph is read the same integer-backed way as dph, so both share one Decimal representation
    ''' of a whole value.
    ''' </summary>
    Public Overridable ReadOnly Property old_dph() As Decimal
        Get
            Return CInt(GetRowInteger("old_dph"))
        End Get
    End Property

    ''' <summary>
    ''' The mj2 price and quantity columns (cena_b_mj2 through cenx_z_mj2) all use GetRowDecimal,
    ''' with no conversion between them in this class.
    ''' </summary>
    Public Overridable ReadOnly Property cena_b_mj2() As Decimal
        Get
            Return GetRowDecimal("cena_b_mj2")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_z_mj2() As Decimal
        Get
            Return GetRowDecimal("cena_z_mj2")
        End Get
    End Property

    Public Overridable ReadOnly Property kusy_xmj2() As Decimal
        Get
            Return GetRowDecimal("kusy_xmj2")
        End Get
    End Property

    Public Overridable ReadOnly Property cenx_b_mj2() As Decimal
        Get
            Return GetRowDecimal("cenx_b_mj2")
        End Get
    End Property

    Public Overridable ReadOnly Property cenx_z_mj2() As Decimal
        Get
            Return GetRowDecimal("cenx_z_mj2")
        End Get
    End Property

    ''' <summary>
    ''' nvzorec_x and nvzorec_y come back as raw text. Nothing in this class parses or evaluates
    ''' them.
    ''' </summary>
    Public Overridable ReadOnly Property nvzorec_x() As String
        Get
            Return GetRowString("nvzorec_x")
        End Get
    End Property

    Public Overridable ReadOnly Property nvzorec_y() As String
        Get
            Return GetRowString("nvzorec_y")
        End Get
    End Property

    Public Overridable ReadOnly Property doln_x1() As String
        Get
            Return GetRowString("doln_x1")
        End Get
    End Property

    Public Overridable ReadOnly Property roz_0_dph() As String
        Get
            Return GetRowString("roz_0_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property spz_ax() As String
        Get
            Return GetRowString("spz_ax")
        End Get
    End Property

    Public Overridable ReadOnly Property ucet_ax() As String
        Get
            Return GetRowString("ucet_ax")
        End Get
    End Property

    Public Overridable ReadOnly Property hs_ax() As String
        Get
            Return GetRowString("hs_ax")
        End Get
    End Property

    Public Overridable ReadOnly Property z_r1_ax() As String
        Get
            Return GetRowString("z_r1_ax")
        End Get
    End Property

    ''' <summary>
    ''' dat_code is read as a string rather than through GetRowDate, so no date conversion happens
    ''' for it here.
    ''' </summary>
    Public Overridable ReadOnly Property dat_code() As String
        Get
            Return GetRowString("dat_code")
        End Get
    End Property

    ''' <summary>
    ''' cis_prij and lot_cislo, like dat_code, exist only on this class and not on Pol_Vp.
    ''' </summary>
    Public Overridable ReadOnly Property cis_prij() As String
        Get
            Return GetRowString("cis_prij")
        End Get
    End Property

    Public Overridable ReadOnly Property lot_cislo() As String
        Get
            Return GetRowString("lot_cislo")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_kalku() As Decimal
        Get
            Return GetRowDecimal("cena_kalku")
        End Get
    End Property

    ''' <summary>
    ''' cenaz_k is text, while cena_kalku next to it is Decimal. A numeric use of cenaz_k needs an
    ''' explicit parse by the caller.
    ''' </summary>
    Public Overridable ReadOnly Property cenaz_k() As String
        Get
            Return GetRowString("cenaz_k")
        End Get
    End Property

    Public Overridable ReadOnly Property per_rezk() As Decimal
        Get
            Return GetRowDecimal("per_rezk")
        End Get
    End Property

    ''' <summary>
    ''' por_cislow is the last integer-backed column. A stored 42 comes back as 42D.
    ''' </summary>
    Public Overridable ReadOnly Property por_cislow() As Decimal
        Get
            Return CInt(GetRowInteger("por_cislow"))
        End Get
    End Property

    ''' <summary>
    ''' zaz_sz is the final string column, read like the others with no trimming or post-processing
    ''' in this class.
    ''' </summary>
    Public Overridable ReadOnly Property zaz_sz() As String
        Get
            Return GetRowString("zaz_sz")
        End Get
    End Property
End Class
End Namespace
