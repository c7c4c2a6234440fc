' Maps the columns shared by the Objd and Objv row views to read-only properties. Each property
' passes its field name to a getter reached through KategorideDokladov and returns the typed
' result. Subclasses inherit every column here and add their own; where one redeclares a column,
' as Objd does for linka and vs_cobj, the new property hides this one by name instead of
' overriding it. Numeric columns are all typed Decimal but come from either GetRowDecimal or
' GetRowInteger, so the declared type alone does not show which getter is used.
Namespace EcoSun.Dbf.Import

''' <summary>
''' The class holds no state and is only a list of column mappings on top of KategorideDokladov.
''' Adding a field means adding a property whose quoted string matches the table's field name
''' exactly.
''' </summary>
Public Class Objednavky
    Inherits KategorideDokladov

    ''' <summary>
    ''' z is a one-letter field name used as it stands; the string must match the table column
    ''' exactly.
    ''' </summary>
    Public Overridable ReadOnly Property z As String
        Get
            Return GetRowString("z")
        End Get
    End Property
    ''' <summary>
    ''' Typed Decimal but read through GetRowInteger, so the integer is converted to Decimal on
    ''' return. Objednavky_P reads a column of the same name the same way, so values from the two
    ''' classes compare as Decimal without further conversion.
    ''' </summary>
    Public Overridable ReadOnly Property cisobj As Decimal
        Get
            Return GetRowInteger("cisobj")
        End Get
    End Property
    Public Overridable ReadOnly Property typ As String
        Get
            Return GetRowString("typ")
        End Get
    End Property
    Public Overridable ReadOnly Property typfa As String
        Get
            Return GetRowString("typfa")
        End Get
    End Property
    Public Overridable ReadOnly Property cenpo As String
        Get
            Return GetRowString("cenpo")
        End Get
    End Property
    Public Overridable ReadOnly Property cisdok1 As Decimal
        Get
            Return GetRowInteger("cisdok1")
        End Get
    End Property
    Public Overridable ReadOnly Property hs As String
        Get
            Return GetRowString("hs")
        End Get
    End Property
    ''' <summary>
    ''' Objd declares its own linka and vs_cobj, which shadow these two. Keep the field strings
    ''' identical in both classes, or the value will depend on the static type of the reference
    ''' used.
    ''' </summary>
    Public Overridable ReadOnly Property linka As String
        Get
            Return GetRowString("linka")
        End Get
    End Property
    Public Overridable ReadOnly Property vs_cobj As String
        Get
            Return GetRowString("vs_cobj")
        End Get
    End Property
    Public Overridable ReadOnly Property dokucet As String
        Get
            Return GetRowString("dokucet")
        End Get
    End Property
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
    Public Overridable ReadOnly Property org_jed As String
        Get
            Return GetRowString("org_jed")
        End Get
    End Property
    Public Overridable ReadOnly Property p_ico As String
        Get
            Return GetRowString("p_ico")
        End Get
    End Property
    ''' <summary>
    ''' The five datum_* columns all go through GetRowDate and are exposed as Date. Date is a value
    ''' type, so they are never Nothing here, and whatever the base getter returns for an empty
    ''' field is what callers see.
    ''' </summary>
    Public Overridable ReadOnly Property datum_v As Date
        Get
            Return GetRowDate("datum_v")
        End Get
    End Property
    Public Overridable ReadOnly Property datum_p As Date
        Get
            Return GetRowDate("datum_p")
        End Get
    End Property
    Public Overridable ReadOnly Property datum_f As Date
        Get
            Return GetRowDate("datum_f")
        End Get
    End Property
    Public Overridable ReadOnly Property datum_s As Date
        Get
            Return GetRowDate("datum_s")
        End Get
    End Property
    Public Overridable ReadOnly Property datum_e As Date
        Get
            Return GetRowDate("datum_e")
        End Get
    End Property
    Public Overridable ReadOnly Property druh_dph As String
        Get
            Return GetRowString("druh_dph")
        End Get
    End Property
    Public Overridable ReadOnly Property cas As String
        Get
            Return GetRowString("cas")
        End Get
    End Property
    Public Overridable ReadOnly Property kod_oz As String
        Get
            Return GetRowString("kod_oz")
        End Get
    End Property
    ''' <summary>
    ''' perc_oz is the first GetRowDecimal column. From here on, the sums and rates use the decimal
    ''' getter, while pf, poc_meny and the other counts further down use GetRowInteger.
    ''' </summary>
    Public Overridable ReadOnly Property perc_oz As Decimal
        Get
            Return GetRowDecimal("perc_oz")
        End Get
    End Property
    ''' <summary>
    ''' The suma_*, sc_* and dobr_* columns are each read on their own. The class computes no
    ''' totals, so any sum built from several of them has to be formed by the caller, and the base
    ''' getter decides what a blank numeric field yields.
    ''' </summary>
    Public Overridable ReadOnly Property suma_bez0 As Decimal
        Get
            Return GetRowDecimal("suma_bez0")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_bezm As Decimal
        Get
            Return GetRowDecimal("suma_bezm")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_b24 As Decimal
        Get
            Return GetRowDecimal("suma_b24")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_b25 As Decimal
        Get
            Return GetRowDecimal("suma_b25")
        End Get
    End Property
    Public Overridable ReadOnly Property sc_dphm As Decimal
        Get
            Return GetRowDecimal("sc_dphm")
        End Get
    End Property
    Public Overridable ReadOnly Property sc_dm24 As Decimal
        Get
            Return GetRowDecimal("sc_dm24")
        End Get
    End Property
    Public Overridable ReadOnly Property sc_dm25 As Decimal
        Get
            Return GetRowDecimal("sc_dm25")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_dphm As Decimal
        Get
            Return GetRowDecimal("suma_dphm")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_d24 As Decimal
        Get
            Return GetRowDecimal("suma_d24")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_d25 As Decimal
        Get
            Return GetRowDecimal("suma_d25")
        End Get
    End Property
    ''' <summary>
    ''' mcz_r1 is the only String inside the block of decimal sums. It separates the unsuffixed
    ''' columns above from the v-suffixed ones below.
    ''' </summary>
    Public Overridable ReadOnly Property mcz_r1 As String
        Get
            Return GetRowString("mcz_r1")
        End Get
    End Property
    ''' <summary>
    ''' suma_bezv, suma_b24v, sc_dphv, sc_d24v, suma_dphv and suma_d24v repeat part of the
    ''' unsuffixed set above with a trailing v. They are six separate GetRowDecimal reads, and none
    ''' is derived from its unsuffixed partner.
    ''' </summary>
    Public Overridable ReadOnly Property suma_bezv As Decimal
        Get
            Return GetRowDecimal("suma_bezv")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_b24v As Decimal
        Get
            Return GetRowDecimal("suma_b24v")
        End Get
    End Property
    Public Overridable ReadOnly Property sc_dphv As Decimal
        Get
            Return GetRowDecimal("sc_dphv")
        End Get
    End Property
    Public Overridable ReadOnly Property sc_d24v As Decimal
        Get
            Return GetRowDecimal("sc_d24v")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_dphv As Decimal
        Get
            Return GetRowDecimal("suma_dphv")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_d24v As Decimal
        Get
            Return GetRowDecimal("suma_d24v")
        End Get
    End Property

    ''' <summary>
    ''' suma_dphs stands alone after the v group and has no 24, 25 or v counterpart in this class.
    ''' </summary>
    Public Overridable ReadOnly Property suma_dphs As Decimal
        Get
            Return GetRowDecimal("suma_dphs")
        End Get
    End Property

    ''' <summary>
    ''' dobr_zakl0, dobr_zaklm, dobr_dphm, dobr_zaklv and dobr_dphv follow the same 0/m/v suffix
    ''' pattern as the suma_* block. They are five independent decimal reads with no derived value.
    ''' </summary>
    Public Overridable ReadOnly Property dobr_zakl0 As Decimal
        Get
            Return GetRowDecimal("dobr_zakl0")
        End Get
    End Property
    Public Overridable ReadOnly Property dobr_zaklm As Decimal
        Get
            Return GetRowDecimal("dobr_zaklm")
        End Get
    End Property
    Public Overridable ReadOnly Property dobr_dphm As Decimal
        Get
            Return GetRowDecimal("dobr_dphm")
        End Get
    End Property
    Public Overridable ReadOnly Property dobr_zaklv As Decimal
        Get
            Return GetRowDecimal("dobr_zaklv")
        End Get
    End Property
    Public Overridable ReadOnly Property dobr_dphv As Decimal
        Get
            Return GetRowDecimal("dobr_dphv")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_zah As Decimal
        Get
            Return GetRowDecimal("suma_zah")
        End Get
    End Property
    ''' <summary>
    ''' From vybavene on, most columns are Strings. Only archiv, skk_je and rucna_vy in this class
    ''' go through GetRowBoolean; every other column is returned as String, Decimal or Date,
    ''' whatever it holds.
    ''' </summary>
    Public Overridable ReadOnly Property vybavene As String
        Get
            Return GetRowString("vybavene")
        End Get
    End Property
    Public Overridable ReadOnly Property storno As String
        Get
            Return GetRowString("storno")
        End Get
    End Property
    Public Overridable ReadOnly Property oznaco As String
        Get
            Return GetRowString("oznaco")
        End Get
    End Property
    Public Overridable ReadOnly Property czak As String
        Get
            Return GetRowString("czak")
        End Get
    End Property
    Public Overridable ReadOnly Property stav As String
        Get
            Return GetRowString("stav")
        End Get
    End Property
    Public Overridable ReadOnly Property zaz_hov As String
        Get
            Return GetRowString("zaz_hov")
        End Get
    End Property
    Public Overridable ReadOnly Property for_uh As String
        Get
            Return GetRowString("for_uh")
        End Get
    End Property
    Public Overridable ReadOnly Property bu As String
        Get
            Return GetRowString("bu")
        End Get
    End Property
    Public Overridable ReadOnly Property ucis As String
        Get
            Return GetRowString("ucis")
        End Get
    End Property
    Public Overridable ReadOnly Property prev_fa As String
        Get
            Return GetRowString("prev_fa")
        End Get
    End Property
    Public Overridable ReadOnly Property prev_uh As String
        Get
            Return GetRowString("prev_uh")
        End Get
    End Property
    ''' <summary>
    ''' pf, poc_meny, zah_menp, txt_pozx1, txt_pozx2, tlac_s and f7 all read through GetRowInteger
    ''' and are converted to Decimal. Their type therefore matches the GetRowDecimal columns beside
    ''' them.
    ''' </summary>
    Public Overridable ReadOnly Property pf As Decimal
        Get
            Return GetRowInteger("pf")
        End Get
    End Property
    Public Overridable ReadOnly Property mena As String
        Get
            Return GetRowString("mena")
        End Get
    End Property
    ''' <summary>
    ''' kurz is a decimal read and poc_meny an integer read. The class never combines them, so any
    ''' amount a caller derives from both is computed outside this class.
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
    ''' <summary>
    ''' kolko and zkolko are independent decimal reads paired by name. Neither is computed from the
    ''' other.
    ''' </summary>
    Public Overridable ReadOnly Property kolko As Decimal
        Get
            Return GetRowDecimal("kolko")
        End Get
    End Property
    Public Overridable ReadOnly Property zkolko As Decimal
        Get
            Return GetRowDecimal("zkolko")
        End Get
    End Property
    Public Overridable ReadOnly Property uhrad As String
        Get
            Return GetRowString("uhrad")
        End Get
    End Property
    Public Overridable ReadOnly Property uhradd As String
        Get
            Return GetRowString("uhradd")
        End Get
    End Property
    Public Overridable ReadOnly Property obdobie As String
        Get
            Return GetRowString("obdobie")
        End Get
    End Property
    ''' <summary>
    ''' archiv is one of three Boolean columns here, with skk_je and rucna_vy. Each comes from
    ''' GetRowBoolean into a value-type Boolean, so a caller always gets True or False.
    ''' </summary>
    Public Overridable ReadOnly Property archiv As Boolean
        Get
            Return GetRowBoolean("archiv")
        End Get
    End Property
    ''' <summary>
    ''' dat_zmen and kod_zmen are declared with the same field names and getters in Obal_O,
    ''' Objednavky_P and Par_Doklady as well. Each class declares them separately.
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
    Public Overridable ReadOnly Property cis_kz As String
        Get
            Return GetRowString("cis_kz")
        End Get
    End Property
    Public Overridable ReadOnly Property zah_menp As Decimal
        Get
            Return GetRowInteger("zah_menp")
        End Get
    End Property
    Public Overridable ReadOnly Property txt_pozx1 As Decimal
        Get
            Return GetRowInteger("txt_pozx1")
        End Get
    End Property
    Public Overridable ReadOnly Property txt_pozx2 As Decimal
        Get
            Return GetRowInteger("txt_pozx2")
        End Get
    End Property
    Public Overridable ReadOnly Property doprava As String
        Get
            Return GetRowString("doprava")
        End Get
    End Property
    Public Overridable ReadOnly Property zle_plati As String
        Get
            Return GetRowString("zle_plati")
        End Get
    End Property
    Public Overridable ReadOnly Property skk_je As Boolean
        Get
            Return GetRowBoolean("skk_je")
        End Get
    End Property

    Public Overridable ReadOnly Property in_icdph As String
        Get
            Return GetRowString("in_icdph")
        End Get
    End Property
    Public Overridable ReadOnly Property oznacro As String
        Get
            Return GetRowString("oznacro")
        End Get
    End Property
    Public Overridable ReadOnly Property regcis As String
        Get
            Return GetRowString("regcis")
        End Get
    End Property
    Public Overridable ReadOnly Property tlac_s As Decimal
        Get
            Return GetRowInteger("tlac_s")
        End Get
    End Property
    ''' <summary>
    ''' f7 is a field name used as it stands, read through the integer getter like tlac_s above.
    ''' </summary>
    Public Overridable ReadOnly Property f7 As Decimal
        Get
            Return GetRowInteger("f7")
        End Get
    End Property
    ''' <summary>
    ''' rucna_vy closes the column list. Objd and Objv extend it by inheritance rather than by
    ''' editing this class.
    ''' </summary>
    Public Overridable ReadOnly Property rucna_vy As Boolean
        Get
            Return GetRowBoolean("rucna_vy")
        End Get
    End Property


End Class

End Namespace
