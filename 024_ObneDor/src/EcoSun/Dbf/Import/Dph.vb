' Maps one row onto read-only, overridable properties over VfpDbf, each forwarding its literal
' column name to the accessor for the column's kind. The sum_, sc_ and krat_ numeric columns and
' kurzdp go through GetRowDecimal and keep fractions. Counters and period fields go through an
' Integer local and are widened, so they are always whole. Dates use GetRowDate and flags use
' GetRowBoolean. Nothing is cached, so each get re-reads the base class's current row.
Imports ObneDor.EcoSun.CsvToDbf

' Mapovanie súboru DPH.DBF
Namespace EcoSun.Dbf.Import

Public Class Dph
    Inherits VfpDbf

    ''' <summary>
    ''' zaznam is a separate column from zaz_dph further down; both are plain text reads.
    ''' </summary>
    Public Overridable ReadOnly Property zaznam As String
        Get
            Return GetRowString("zaznam")
        End Get
    End Property

    Public Overridable ReadOnly Property id_aplik As String
        Get
            Return GetRowString("id_aplik")
        End Get
    End Property

    Public Overridable ReadOnly Property id_modul As String
        Get
            Return GetRowString("id_modul")
        End Get
    End Property

    Public Overridable ReadOnly Property druh_dph As String
        Get
            Return GetRowString("druh_dph")
        End Get
    End Property

    ''' <summary>
    ''' dph_oso is read into an Integer and widened, so a stored 20 is returned as 20D and never
    ''' carries decimals.
    ''' </summary>
    Public Overridable ReadOnly Property dph_oso As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("dph_oso")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property dod_dok As String
        Get
            Return GetRowString("dod_dok")
        End Get
    End Property

    Public Overridable ReadOnly Property pov_dok As String
        Get
            Return GetRowString("pov_dok")
        End Get
    End Property

    ''' <summary>
    ''' datum, datum_u and dat_uct are three independent GetRowDate reads; their relative order is
    ''' not checked here.
    ''' </summary>
    Public Overridable ReadOnly Property datum As Date
        Get
            Return GetRowDate("datum")
        End Get
    End Property

    Public Overridable ReadOnly Property datum_u As Date
        Get
            Return GetRowDate("datum_u")
        End Get
    End Property

    Public Overridable ReadOnly Property dat_uct As Date
        Get
            Return GetRowDate("dat_uct")
        End Get
    End Property

    Public Overridable ReadOnly Property ddu As String
        Get
            Return GetRowString("ddu")
        End Get
    End Property

    ''' <summary>
    ''' cdok, like cisdok1, cisdok1p and gd_cdok further down, uses the Integer path, so it is
    ''' limited to the Integer range before widening.
    ''' </summary>
    Public Overridable ReadOnly Property cdok As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("cdok")
            Return xVal
        End Get
    End Property

    ''' <summary>
    ''' The jcd_ trio mixes accessor kinds: jcd_druh is text, jcd_cis is a whole number and jcd_dat
    ''' is a date.
    ''' </summary>
    Public Overridable ReadOnly Property jcd_druh As String
        Get
            Return GetRowString("jcd_druh")
        End Get
    End Property

    Public Overridable ReadOnly Property jcd_cis As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("jcd_cis")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property jcd_dat As Date
        Get
            Return GetRowDate("jcd_dat")
        End Get
    End Property

    ''' <summary>
    ''' The sum_b, sc_ and sum_d columns all read through GetRowDecimal, so a stored 100.25 comes
    ''' back as 100.25D. Nothing in the class sums or cross-checks them.
    ''' </summary>
    Public Overridable ReadOnly Property sum_bez0 As Decimal
        Get
            Return GetRowDecimal("sum_bez0")
        End Get
    End Property

    Public Overridable ReadOnly Property sum_bezm As Decimal
        Get
            Return GetRowDecimal("sum_bezm")
        End Get
    End Property

    ''' <summary>
    ''' sum_b24 and sum_b25 differ only by the digits in their literals. Changing one digit would
    ''' read a different column, with no compile-time error, since the key is a plain string.
    ''' </summary>
    Public Overridable ReadOnly Property sum_b24 As Decimal
        Get
            Return GetRowDecimal("sum_b24")
        End Get
    End Property

    Public Overridable ReadOnly Property sum_b25 As Decimal
        Get
            Return GetRowDecimal("sum_b25")
        End Get
    End Property

    Public Overridable ReadOnly Property sum_bezv As Decimal
        Get
            Return GetRowDecimal("sum_bezv")
        End Get
    End Property

    Public Overridable ReadOnly Property sum_b24v As Decimal
        Get
            Return GetRowDecimal("sum_b24v")
        End Get
    End Property

    ''' <summary>
    ''' sc_dphm, sc_dm24, sc_dm25, sc_dphv and sc_d24v are five separate Decimal reads; none is
    ''' derived from the sum_ columns.
    ''' </summary>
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

    Public Overridable ReadOnly Property sum_dph0 As Decimal
        Get
            Return GetRowDecimal("sum_dph0")
        End Get
    End Property

    Public Overridable ReadOnly Property sum_dphm As Decimal
        Get
            Return GetRowDecimal("sum_dphm")
        End Get
    End Property

    Public Overridable ReadOnly Property sum_d24 As Decimal
        Get
            Return GetRowDecimal("sum_d24")
        End Get
    End Property

    Public Overridable ReadOnly Property sum_d25 As Decimal
        Get
            Return GetRowDecimal("sum_d25")
        End Get
    End Property

    Public Overridable ReadOnly Property sum_dphv As Decimal
        Get
            Return GetRowDecimal("sum_dphv")
        End Get
    End Property

    Public Overridable ReadOnly Property sum_d24v As Decimal
        Get
            Return GetRowDecimal("sum_d24v")
        End Get
    End Property

    ''' <summary>
    ''' The columns ending in 1, from sum_bez01 through sum_dphv1, are their own fields rather than
    ''' copies of the unsuffixed ones. Each has its own GetRowDecimal call.
    ''' </summary>
    Public Overridable ReadOnly Property sum_bez01 As Decimal
        Get
            Return GetRowDecimal("sum_bez01")
        End Get
    End Property

    Public Overridable ReadOnly Property sum_bezm1 As Decimal
        Get
            Return GetRowDecimal("sum_bezm1")
        End Get
    End Property

    Public Overridable ReadOnly Property sum_bezv1 As Decimal
        Get
            Return GetRowDecimal("sum_bezv1")
        End Get
    End Property

    Public Overridable ReadOnly Property sc_dphm1 As Decimal
        Get
            Return GetRowDecimal("sc_dphm1")
        End Get
    End Property

    Public Overridable ReadOnly Property sc_dphv1 As Decimal
        Get
            Return GetRowDecimal("sc_dphv1")
        End Get
    End Property

    Public Overridable ReadOnly Property sum_dph01 As Decimal
        Get
            Return GetRowDecimal("sum_dph01")
        End Get
    End Property

    Public Overridable ReadOnly Property sum_dphm1 As Decimal
        Get
            Return GetRowDecimal("sum_dphm1")
        End Get
    End Property

    Public Overridable ReadOnly Property sum_dphv1 As Decimal
        Get
            Return GetRowDecimal("sum_dphv1")
        End Get
    End Property

    ''' <summary>
    ''' The uce_, uc_ and ucd_ columns are returned as text. No numeric conversion happens in these
    ''' getters, and the stored string reaches callers as the base class supplies it.
    ''' </summary>
    Public Overridable ReadOnly Property uce_bez0 As String
        Get
            Return GetRowString("uce_bez0")
        End Get
    End Property

    Public Overridable ReadOnly Property uce_bezm As String
        Get
            Return GetRowString("uce_bezm")
        End Get
    End Property

    Public Overridable ReadOnly Property uce_bezv As String
        Get
            Return GetRowString("uce_bezv")
        End Get
    End Property

    Public Overridable ReadOnly Property uc_dphm As String
        Get
            Return GetRowString("uc_dphm")
        End Get
    End Property

    Public Overridable ReadOnly Property uc_dphv As String
        Get
            Return GetRowString("uc_dphv")
        End Get
    End Property

    Public Overridable ReadOnly Property ucd_dphm As String
        Get
            Return GetRowString("ucd_dphm")
        End Get
    End Property

    Public Overridable ReadOnly Property ucd_dphv As String
        Get
            Return GetRowString("ucd_dphv")
        End Get
    End Property

    Public Overridable ReadOnly Property uce_dph0 As String
        Get
            Return GetRowString("uce_dph0")
        End Get
    End Property

    Public Overridable ReadOnly Property uce_dphm As String
        Get
            Return GetRowString("uce_dphm")
        End Get
    End Property

    Public Overridable ReadOnly Property uce_dphv As String
        Get
            Return GetRowString("uce_dphv")
        End Get
    End Property

    ''' <summary>
    ''' mes_dph and rok_dph share the Integer-then-Decimal path; a stored 3 comes back as 3D, never
    ''' with a fractional part.
    ''' </summary>
    Public Overridable ReadOnly Property mes_dph As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("mes_dph")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property rok_dph As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("rok_dph")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property spv As String
        Get
            Return GetRowString("spv")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_hpr As String
        Get
            Return GetRowString("zaz_hpr")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_hov As String
        Get
            Return GetRowString("zaz_hov")
        End Get
    End Property

    ''' <summary>
    ''' cisdok1 and cisdok1p are separate whole-number columns; the p suffix selects a different
    ''' field, not a derived value.
    ''' </summary>
    Public Overridable ReadOnly Property cisdok1 As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("cisdok1")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property cisdok1p As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("cisdok1p")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property ako_o As String
        Get
            Return GetRowString("ako_o")
        End Get
    End Property

    Public Overridable ReadOnly Property regcis As String
        Get
            Return GetRowString("regcis")
        End Get
    End Property

    Public Overridable ReadOnly Property puc_dph As String
        Get
            Return GetRowString("puc_dph")
        End Get
    End Property

    ''' <summary>
    ''' riadok is a text read, so sorting its values as strings orders 10 before 9, and numeric
    ''' order requires conversion by the caller.
    ''' </summary>
    Public Overridable ReadOnly Property riadok As String
        Get
            Return GetRowString("riadok")
        End Get
    End Property

    Public Overridable ReadOnly Property zauc_dph As String
        Get
            Return GetRowString("zauc_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property id_dav As String
        Get
            Return GetRowString("id_dav")
        End Get
    End Property

    ''' <summary>
    ''' The gd_ group again mixes kinds: gd_dd is text, gd_cdok is a whole number and gd_datum is a
    ''' date.
    ''' </summary>
    Public Overridable ReadOnly Property gd_dd As String
        Get
            Return GetRowString("gd_dd")
        End Get
    End Property

    Public Overridable ReadOnly Property gd_cdok As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("gd_cdok")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property gd_datum As Date
        Get
            Return GetRowDate("gd_datum")
        End Get
    End Property

    ''' <summary>
    ''' kurzdp keeps its fraction through GetRowDecimal, so a stored 1.2345 is returned as 1.2345D.
    ''' Routed through the Integer local, it could not carry the fraction.
    ''' </summary>
    Public Overridable ReadOnly Property kurzdp As Decimal
        Get
            Return GetRowDecimal("kurzdp")
        End Get
    End Property

    ''' <summary>
    ''' somdruhy is whole-number only; a stored 4 returns 4D.
    ''' </summary>
    Public Overridable ReadOnly Property somdruhy As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("somdruhy")
            Return xVal
        End Get
    End Property

    ''' <summary>
    ''' gen_pu, dobrop, nie_dph, krat_je and krat_rucne are the class's logical columns, each read
    ''' independently through GetRowBoolean.
    ''' </summary>
    Public Overridable ReadOnly Property gen_pu As Boolean
        Get
            Return GetRowBoolean("gen_pu")
        End Get
    End Property

    Public Overridable ReadOnly Property dobrop As Boolean
        Get
            Return GetRowBoolean("dobrop")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_dph As String
        Get
            Return GetRowString("zaz_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property nie_dph As Boolean
        Get
            Return GetRowBoolean("nie_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property firma As String
        Get
            Return GetRowString("firma")
        End Get
    End Property

    Public Overridable ReadOnly Property poznamka As String
        Get
            Return GetRowString("poznamka")
        End Get
    End Property

    ''' <summary>
    ''' line_datum is read through GetRowString, not GetRowDate, so callers receive text and any
    ''' date parsing happens outside this class.
    ''' </summary>
    Public Overridable ReadOnly Property line_datum As String
        Get
            Return GetRowString("line_datum")
        End Get
    End Property

    Public Overridable ReadOnly Property line_id As String
        Get
            Return GetRowString("line_id")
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

    ''' <summary>
    ''' The krat_ columns combine two flags, krat_je and krat_rucne, four Decimal columns and two
    ''' text columns. The class computes none of them from the others.
    ''' </summary>
    Public Overridable ReadOnly Property krat_je As Boolean
        Get
            Return GetRowBoolean("krat_je")
        End Get
    End Property

    Public Overridable ReadOnly Property krat_perc As Decimal
        Get
            Return GetRowDecimal("krat_perc")
        End Get
    End Property

    Public Overridable ReadOnly Property krat_rucne As Boolean
        Get
            Return GetRowBoolean("krat_rucne")
        End Get
    End Property

    Public Overridable ReadOnly Property krat_dphv As Decimal
        Get
            Return GetRowDecimal("krat_dphv")
        End Get
    End Property

    Public Overridable ReadOnly Property krat_d24v As Decimal
        Get
            Return GetRowDecimal("krat_d24v")
        End Get
    End Property

    Public Overridable ReadOnly Property krat_dphm As Decimal
        Get
            Return GetRowDecimal("krat_dphm")
        End Get
    End Property

    Public Overridable ReadOnly Property krat_ucet As String
        Get
            Return GetRowString("krat_ucet")
        End Get
    End Property

    ''' <summary>
    ''' krat_gener is the last mapped column; adding one means a new property whose literal and
    ''' accessor match the field's name and kind.
    ''' </summary>
    Public Overridable ReadOnly Property krat_gener As String
        Get
            Return GetRowString("krat_gener")
        End Get
    End Property


End Class
End Namespace
