' Reads one record of a settings table through typed, read-only properties, each a single getter
' that hands a fixed column name to a row accessor inherited through Par_Doklady. No values are
' kept in this class. Every read goes back to the accessor, so results follow whichever row the
' inherited code currently exposes. The accessor used fixes the conversion: most numeric columns
' pass through GetRowInteger yet are typed Decimal, four go through GetRowDecimal, seven come back
' as String and two as Boolean. Getters are independent of each other and can be read in any
' order.
Namespace EcoSun.Dbf.Import
''' <summary>
''' Par_Ve declares no fields, constructor or methods, only properties, so any setup needed before a
''' property can be read has to happen through Par_Doklady or the classes above it.
''' </summary>
Public Class Par_Ve
    Inherits Par_Doklady

    ''' <summary>
    ''' The quoted literal, not the property name, picks the column. Renaming f_za leaves the column
    ''' unchanged, while editing the literal reads another field. A literal that names no column in
    ''' the table is handled however the inherited accessor handles unknown names.
    ''' </summary>
    Overridable ReadOnly Property f_za As Decimal
        Get
            ' GetRowInteger's result is returned from a Decimal property, so Visual Basic converts
            ' it to Decimal on return. Changing either the declared type or the accessor changes
            ' what every caller receives, so the two must be kept in step with how the column is
            ' stored.
            Return GetRowInteger("f_za")
        End Get
    End Property
    Overridable ReadOnly Property d_za As Decimal
        Get
            Return GetRowInteger("d_za")
        End Get
    End Property
    Overridable ReadOnly Property f_vc As Decimal
        Get
            Return GetRowInteger("f_vc")
        End Get
    End Property
    Overridable ReadOnly Property d_vc As Decimal
        Get
            Return GetRowInteger("d_vc")
        End Get
    End Property
    Overridable ReadOnly Property z_vc1 As Decimal
        Get
            Return GetRowInteger("z_vc1")
        End Get
    End Property
    Overridable ReadOnly Property f_vc1 As Decimal
        Get
            Return GetRowInteger("f_vc1")
        End Get
    End Property
    Overridable ReadOnly Property d_vc1 As Decimal
        Get
            Return GetRowInteger("d_vc1")
        End Get
    End Property
    Overridable ReadOnly Property p_cen As Decimal
        Get
            Return GetRowInteger("p_cen")
        End Get
    End Property
    Overridable ReadOnly Property p_umz As Decimal
        Get
            Return GetRowInteger("p_umz")
        End Get
    End Property
    Overridable ReadOnly Property p_uoz As Decimal
        Get
            Return GetRowInteger("p_uoz")
        End Get
    End Property
    ''' <summary>
    ''' Read as String rather than as a number; any trimming or null handling is whatever
    ''' GetRowString applies, since this getter adds none.
    ''' </summary>
    Overridable ReadOnly Property p_kz As String
        Get
            Return GetRowString("p_kz")
        End Get
    End Property
    Overridable ReadOnly Property p_ean As Decimal
        Get
            Return GetRowInteger("p_ean")
        End Get
    End Property
    Overridable ReadOnly Property p_com As Decimal
        Get
            Return GetRowInteger("p_com")
        End Get
    End Property
    Overridable ReadOnly Property p_uiz As Decimal
        Get
            Return GetRowInteger("p_uiz")
        End Get
    End Property
    ''' <summary>
    ''' p_iperc goes through GetRowDecimal, unlike its integer-read neighbours, so its value is
    ''' produced by the decimal accessor rather than the integer one; swapping the accessor changes
    ''' the conversion for every caller.
    ''' </summary>
    Overridable ReadOnly Property p_iperc As Decimal
        Get
            Return GetRowDecimal("p_iperc")
        End Get
    End Property
    Overridable ReadOnly Property p_mperc As Decimal
        Get
            Return GetRowDecimal("p_mperc")
        End Get
    End Property
    Overridable ReadOnly Property p_cend As Decimal
        Get
            Return GetRowInteger("p_cend")
        End Get
    End Property
    Overridable ReadOnly Property aka_f As Decimal
        Get
            Return GetRowInteger("aka_f")
        End Get
    End Property
    Overridable ReadOnly Property aky_d As Decimal
        Get
            Return GetRowInteger("aky_d")
        End Get
    End Property
    Overridable ReadOnly Property aky_z As Decimal
        Get
            Return GetRowInteger("aky_z")
        End Get
    End Property
    Overridable ReadOnly Property ucpr As Decimal
        Get
            Return GetRowInteger("ucpr")
        End Get
    End Property
    ''' <summary>
    ''' Although its name ends in _str, this column is read through GetRowInteger and typed Decimal;
    ''' callers that want text must convert it themselves.
    ''' </summary>
    Overridable ReadOnly Property ucpr_str As Decimal
        Get
            Return GetRowInteger("ucpr_str")
        End Get
    End Property
    Overridable ReadOnly Property ucpr_naz As Decimal
        Get
            Return GetRowInteger("ucpr_naz")
        End Get
    End Property
    Overridable ReadOnly Property vratenka As Decimal
        Get
            Return GetRowInteger("vratenka")
        End Get
    End Property
    Overridable ReadOnly Property vrat_dph As Decimal
        Get
            Return GetRowInteger("vrat_dph")
        End Get
    End Property
    Overridable ReadOnly Property tlac_f As Decimal
        Get
            Return GetRowInteger("tlac_f")
        End Get
    End Property
    Overridable ReadOnly Property tlac_d As Decimal
        Get
            Return GetRowInteger("tlac_d")
        End Get
    End Property
    Overridable ReadOnly Property tlac_l As Decimal
        Get
            Return GetRowInteger("tlac_l")
        End Get
    End Property
    Overridable ReadOnly Property polozky As Decimal
        Get
            Return GetRowInteger("polozky")
        End Get
    End Property
    Overridable ReadOnly Property vrat_d As Decimal
        Get
            Return GetRowInteger("vrat_d")
        End Get
    End Property
    Overridable ReadOnly Property d_bez As Decimal
        Get
            Return GetRowInteger("d_bez")
        End Get
    End Property
    Overridable ReadOnly Property kumul As Decimal
        Get
            Return GetRowInteger("kumul")
        End Get
    End Property
    Overridable ReadOnly Property pocdni As Decimal
        Get
            Return GetRowInteger("pocdni")
        End Get
    End Property
    Overridable ReadOnly Property v_zlava As Decimal
        Get
            Return GetRowInteger("v_zlava")
        End Get
    End Property
    Overridable ReadOnly Property p_ipz As Decimal
        Get
            Return GetRowInteger("p_ipz")
        End Get
    End Property
    ''' <summary>
    ''' p_perci and p_percm differ from p_iperc and p_mperc only in letter order. If both fields
    ''' exist in the table, swapping two literals reads the other value without any error from this
    ''' code.
    ''' </summary>
    Overridable ReadOnly Property p_perci As Decimal
        Get
            Return GetRowDecimal("p_perci")
        End Get
    End Property
    Overridable ReadOnly Property p_percm As Decimal
        Get
            Return GetRowDecimal("p_percm")
        End Get
    End Property
    Overridable ReadOnly Property d_upok As Decimal
        Get
            Return GetRowInteger("d_upok")
        End Get
    End Property
    Overridable ReadOnly Property poz_f As Decimal
        Get
            Return GetRowInteger("poz_f")
        End Get
    End Property
    Overridable ReadOnly Property f_ean_c As Decimal
        Get
            Return GetRowInteger("f_ean_c")
        End Get
    End Property
    Overridable ReadOnly Property poz_op As Decimal
        Get
            Return GetRowInteger("poz_op")
        End Get
    End Property
    Overridable ReadOnly Property poz_dlop As Decimal
        Get
            Return GetRowInteger("poz_dlop")
        End Get
    End Property
    Overridable ReadOnly Property poz_dl As Decimal
        Get
            Return GetRowInteger("poz_dl")
        End Get
    End Property
    Overridable ReadOnly Property p_nes As Decimal
        Get
            Return GetRowInteger("p_nes")
        End Get
    End Property
    Overridable ReadOnly Property tl_hlav As Decimal
        Get
            Return GetRowInteger("tl_hlav")
        End Get
    End Property
    ''' <summary>
    ''' posuv and posuv1 are separate columns, each returned exactly as the string accessor gives
    ''' it.
    ''' </summary>
    Overridable ReadOnly Property posuv As String
        Get
            Return GetRowString("posuv")
        End Get
    End Property
    Overridable ReadOnly Property posuv1 As String
        Get
            Return GetRowString("posuv1")
        End Get
    End Property
    Overridable ReadOnly Property tl_ban As Decimal
        Get
            Return GetRowInteger("tl_ban")
        End Get
    End Property
    Overridable ReadOnly Property f_pod_pol As Decimal
        Get
            Return GetRowInteger("f_pod_pol")
        End Get
    End Property
    Overridable ReadOnly Property d_pod_pol As Decimal
        Get
            Return GetRowInteger("d_pod_pol")
        End Get
    End Property
    Overridable ReadOnly Property f_pod_pred As Decimal
        Get
            Return GetRowInteger("f_pod_pred")
        End Get
    End Property
    ''' <summary>
    ''' suma_ob and suma_obd are distinct columns whose names differ by one letter; each literal
    ''' must stay paired with its own property.
    ''' </summary>
    Overridable ReadOnly Property suma_ob As Decimal
        Get
            Return GetRowInteger("suma_ob")
        End Get
    End Property
    Overridable ReadOnly Property c_etal_s As String
        Get
            Return GetRowString("c_etal_s")
        End Get
    End Property
    Overridable ReadOnly Property c_etal_c As String
        Get
            Return GetRowString("c_etal_c")
        End Get
    End Property
    Overridable ReadOnly Property variant_l As Decimal
        Get
            Return GetRowInteger("variant_l")
        End Get
    End Property
    Overridable ReadOnly Property f_pokl As Decimal
        Get
            Return GetRowInteger("f_pokl")
        End Get
    End Property
    Overridable ReadOnly Property pasik_8 As Decimal
        Get
            Return GetRowInteger("pasik_8")
        End Get
    End Property
    Overridable ReadOnly Property font_9_8 As Decimal
        Get
            Return GetRowInteger("font_9_8")
        End Get
    End Property
    Overridable ReadOnly Property suma_obd As Decimal
        Get
            Return GetRowInteger("suma_obd")
        End Get
    End Property
    Overridable ReadOnly Property d_zlava As Decimal
        Get
            Return GetRowInteger("d_zlava")
        End Get
    End Property
    Overridable ReadOnly Property p_amn1 As Decimal
        Get
            Return GetRowInteger("p_amn1")
        End Get
    End Property
    Overridable ReadOnly Property p_amn2 As Decimal
        Get
            Return GetRowInteger("p_amn2")
        End Get
    End Property
    Overridable ReadOnly Property p_netlac As Decimal
        Get
            Return GetRowInteger("p_netlac")
        End Get
    End Property
    Overridable ReadOnly Property p_netlacdl As Decimal
        Get
            Return GetRowInteger("p_netlacdl")
        End Get
    End Property
    Overridable ReadOnly Property p_nepozd As Decimal
        Get
            Return GetRowInteger("p_nepozd")
        End Get
    End Property
    Overridable ReadOnly Property p_vekomp As Decimal
        Get
            Return GetRowInteger("p_vekomp")
        End Get
    End Property
    Overridable ReadOnly Property p_raziko As Decimal
        Get
            Return GetRowInteger("p_raziko")
        End Get
    End Property
    Overridable ReadOnly Property hotdl As Decimal
        Get
            Return GetRowInteger("hotdl")
        End Get
    End Property
    Overridable ReadOnly Property p_veine_c As Decimal
        Get
            Return GetRowInteger("p_veine_c")
        End Get
    End Property
    ''' <summary>
    ''' Boolean through GetRowBoolean; what a null or missing logical field yields is decided by
    ''' that accessor, not here.
    ''' </summary>
    Overridable ReadOnly Property sum_p_fa As Boolean
        Get
            Return GetRowBoolean("sum_p_fa")
        End Get
    End Property
    Overridable ReadOnly Property sum_p_dl As Boolean
        Get
            Return GetRowBoolean("sum_p_dl")
        End Get
    End Property
    ''' <summary>
    ''' text_i and text_y close the class as plain strings. A further column is added by another
    ''' getter of the same shape, using the accessor that matches the field's type.
    ''' </summary>
    Overridable ReadOnly Property text_i As String
        Get
            Return GetRowString("text_i")
        End Get
    End Property
    Overridable ReadOnly Property text_y As String
        Get
            Return GetRowString("text_y")
        End Get
    End Property
End Class
End Namespace
