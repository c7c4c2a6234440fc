' Adds read-only column properties on top of VfpDokladExterny, each a getter that passes a fixed
' column name to one of the inherited typed accessors, so values come from the row the base
' currently holds. Four properties are declared Shadows, which hides same-named members from the
' base chain instead of overriding them. The value a caller sees for those four therefore depends
' on the static type of the reference it uses. One property, obsNak, reads a column whose name
' differs from the property's own.
Namespace EcoSun.Dbf.Import
Public Class Pe
    Inherits VfpDokladExterny

    Overridable ReadOnly Property vs_dl As String
        Get
            Return GetRowString("vs_dl")
        End Get
    End Property
    ''' <summary>
    ''' vs and vs_dl are distinct String columns, both returned as GetRowString gives them.
    ''' </summary>
    Overridable ReadOnly Property vs As String
        Get
            Return GetRowString("vs")
        End Get
    End Property
    Overridable ReadOnly Property koef As String
        Get
            Return GetRowString("koef")
        End Get
    End Property
    ''' <summary>
    ''' koef is read as String while koefsuma is read as Decimal, so any arithmetic combining them
    ''' must convert koef first; no conversion is done here.
    ''' </summary>
    Overridable ReadOnly Property koefsuma As Decimal
        Get
            Return GetRowDecimal("koefsuma")
        End Get
    End Property
    Overridable ReadOnly Property uzaver As Decimal
        Get
            Return GetRowInteger("uzaver")
        End Get
    End Property
    ''' <summary>
    ''' Shadows hides any member of this name from the base chain. Code holding a Pe through a
    ''' VfpDokladExterny reference reaches the base member, and only a Pe-typed reference reaches
    ''' this getter. Overridable still lets classes derived from Pe override this new member.
    ''' </summary>
    Overridable Shadows ReadOnly Property suma_jcd0 As Decimal
        Get
            Return GetRowDecimal("suma_jcd0")
        End Get
    End Property
    Overridable Shadows ReadOnly Property suma_jcdm As Decimal
        Get
            Return GetRowDecimal("suma_jcdm")
        End Get
    End Property
    Overridable Shadows ReadOnly Property suma_jcdv As Decimal
        Get
            Return GetRowDecimal("suma_jcdv")
        End Get
    End Property
    ''' <summary>
    ''' Read through the integer accessor and typed Decimal, as are uzaver, mes_dph15, rok_dph15,
    ''' cisobj and on_x_p; every other number in this class uses GetRowDecimal.
    ''' </summary>
    Overridable ReadOnly Property pdph15_n1 As Decimal
        Get
            Return GetRowInteger("pdph15_n1")
        End Get
    End Property
    Overridable ReadOnly Property vyk_bez0 As Decimal
        Get
            Return GetRowDecimal("vyk_bez0")
        End Get
    End Property
    Overridable ReadOnly Property vyk_bezm As Decimal
        Get
            Return GetRowDecimal("vyk_bezm")
        End Get
    End Property
    Overridable ReadOnly Property vyk_dphm As Decimal
        Get
            Return GetRowDecimal("vyk_dphm")
        End Get
    End Property
    Overridable ReadOnly Property vyk_bezv As Decimal
        Get
            Return GetRowDecimal("vyk_bezv")
        End Get
    End Property
    Overridable ReadOnly Property vyk_dphv As Decimal
        Get
            Return GetRowDecimal("vyk_dphv")
        End Get
    End Property
    Overridable ReadOnly Property mes_dph15 As Decimal
        Get
            Return GetRowInteger("mes_dph15")
        End Get
    End Property
    Overridable ReadOnly Property rok_dph15 As Decimal
        Get
            Return GetRowInteger("rok_dph15")
        End Get
    End Property
    Overridable ReadOnly Property daj_zakl0 As Decimal
        Get
            Return GetRowDecimal("daj_zakl0")
        End Get
    End Property
    Overridable ReadOnly Property daj_zaklm As Decimal
        Get
            Return GetRowDecimal("daj_zaklm")
        End Get
    End Property
    Overridable ReadOnly Property daj_dphm As Decimal
        Get
            Return GetRowDecimal("daj_dphm")
        End Get
    End Property
    Overridable ReadOnly Property daj_zaklv As Decimal
        Get
            Return GetRowDecimal("daj_zaklv")
        End Get
    End Property
    Overridable ReadOnly Property daj_dphv As Decimal
        Get
            Return GetRowDecimal("daj_dphv")
        End Get
    End Property
    ''' <summary>
    ''' Column on is bound to a property named obsNak, since On is a Visual Basic keyword and would
    ''' need brackets to be used as an identifier. Searching for the column name finds only this
    ''' literal, and on_x_p is a separate field.
    ''' </summary>
    Overridable ReadOnly Property obsNak As Decimal
        Get
            Return GetRowDecimal("on")
        End Get
    End Property
    Overridable ReadOnly Property sum_num2 As Decimal
        Get
            Return GetRowDecimal("sum_num2")
        End Get
    End Property
    Overridable ReadOnly Property sum_b0_p As Decimal
        Get
            Return GetRowDecimal("sum_b0_p")
        End Get
    End Property
    Overridable ReadOnly Property sum_bm_p As Decimal
        Get
            Return GetRowDecimal("sum_bm_p")
        End Get
    End Property
    Overridable ReadOnly Property sc_m_p As Decimal
        Get
            Return GetRowDecimal("sc_m_p")
        End Get
    End Property
    Overridable ReadOnly Property sum_bv_p As Decimal
        Get
            Return GetRowDecimal("sum_bv_p")
        End Get
    End Property
    Overridable ReadOnly Property sc_v_p As Decimal
        Get
            Return GetRowDecimal("sc_v_p")
        End Get
    End Property
    ''' <summary>
    ''' cisobj also hides a base member by name and reads its column through GetRowInteger, so a
    ''' base-typed reference and a Pe-typed reference may go through different getters for the same
    ''' name.
    ''' </summary>
    Overridable Shadows ReadOnly Property cisobj As Decimal
        Get
            Return GetRowInteger("cisobj")
        End Get
    End Property
    Overridable ReadOnly Property prev_pok As String
        Get
            Return GetRowString("prev_pok")
        End Get
    End Property
    Overridable ReadOnly Property vyb_jcd As String
        Get
            Return GetRowString("vyb_jcd")
        End Get
    End Property
    Overridable ReadOnly Property dcz As String
        Get
            Return GetRowString("dcz")
        End Get
    End Property
    Overridable ReadOnly Property kolkodph As Decimal
        Get
            Return GetRowDecimal("kolkodph")
        End Get
    End Property
    ''' <summary>
    ''' Boolean columns here, including ok131, par69, skk_je, krat_je and krat_rucne, rely entirely
    ''' on GetRowBoolean for null or blank fields.
    ''' </summary>
    Overridable ReadOnly Property ok131 As Boolean
        Get
            Return GetRowBoolean("ok131")
        End Get
    End Property
    Overridable ReadOnly Property uz_je_c As String
        Get
            Return GetRowString("uz_je_c")
        End Get
    End Property
    Overridable ReadOnly Property dokvi_15 As String
        Get
            Return GetRowString("dokvi_15")
        End Get
    End Property
    Overridable ReadOnly Property int_pov As String
        Get
            Return GetRowString("int_pov")
        End Get
    End Property
    Overridable ReadOnly Property int_kurz As Decimal
        Get
            Return GetRowDecimal("int_kurz")
        End Get
    End Property
    Overridable ReadOnly Property on_x_p As Decimal
        Get
            Return GetRowInteger("on_x_p")
        End Get
    End Property
    Overridable ReadOnly Property par69 As Boolean
        Get
            Return GetRowBoolean("par69")
        End Get
    End Property
    Overridable ReadOnly Property stav_objx As String
        Get
            Return GetRowString("stav_objx")
        End Get
    End Property
    Overridable ReadOnly Property zaz_juw As String
        Get
            Return GetRowString("zaz_juw")
        End Get
    End Property
    Overridable ReadOnly Property suma_f8 As Decimal
        Get
            Return GetRowDecimal("suma_f8")
        End Get
    End Property
    Overridable ReadOnly Property mcz_r1 As String
        Get
            Return GetRowString("mcz_r1")
        End Get
    End Property
    Overridable ReadOnly Property prev_az As String
        Get
            Return GetRowString("prev_az")
        End Get
    End Property
    Overridable ReadOnly Property skk_je As Boolean
        Get
            Return GetRowBoolean("skk_je")
        End Get
    End Property
    Overridable ReadOnly Property krat_je As Boolean
        Get
            Return GetRowBoolean("krat_je")
        End Get
    End Property
    ''' <summary>
    ''' krat_perc, krat_dphv and krat_dphm are independent Decimal reads. This class does not derive
    ''' one from another, so any relation between them must be computed by the caller.
    ''' </summary>
    Overridable ReadOnly Property krat_perc As Decimal
        Get
            Return GetRowDecimal("krat_perc")
        End Get
    End Property
    Overridable ReadOnly Property krat_rucne As Boolean
        Get
            Return GetRowBoolean("krat_rucne")
        End Get
    End Property
    Overridable ReadOnly Property krat_dphv As Decimal
        Get
            Return GetRowDecimal("krat_dphv")
        End Get
    End Property
    Overridable ReadOnly Property krat_dphm As Decimal
        Get
            Return GetRowDecimal("krat_dphm")
        End Get
    End Property
End Class
End Namespace
