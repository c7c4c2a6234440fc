' Extends the Objednavky row view with more columns, each a read-only property that hands its
' field name to an inherited getter and returns the result. Because it inherits Objednavky, an
' Objd instance also answers for every column declared there, and through it for
' KategorideDokladov. Two columns, linka and vs_cobj, are declared both here and in Objednavky.
' Both versions read the same field, so callers get the same value whichever one binds.
Namespace EcoSun.Dbf.Import

''' <summary>
''' The class adds columns only, with no methods or state, so every property keeps the base-class
''' shape: ReadOnly, Overridable, one getter call with a literal field name.
''' </summary>
Public Class Objd
    Inherits Objednavky
    ''' <summary>
    ''' Redeclares Objednavky.linka without Overrides or Shadows, which Visual Basic treats as
    ''' shadowing by name. Code holding an Objednavky reference calls the base getter, and code
    ''' holding an Objd reference calls this one. Both pass "linka", so the value is the same either
    ''' way; changing only one of them would make the result depend on the reference type.
    ''' </summary>
    Public Overridable ReadOnly Property linka As String
        Get
            Return GetRowString("linka")
        End Get
    End Property
    ''' <summary>
    ''' Like the other Decimal properties here that use GetRowInteger, the integral value is
    ''' converted to Decimal on return. Its type therefore matches the GetRowDecimal columns such as
    ''' suma_zal.
    ''' </summary>
    Public Overridable ReadOnly Property por_ci As Decimal
        Get
            Return GetRowInteger("por_ci")
        End Get
    End Property
    ''' <summary>
    ''' Same case as linka: this hides the base vs_cobj by name rather than overriding it, and reads
    ''' the same field string.
    ''' </summary>
    Public Overridable ReadOnly Property vs_cobj As String
        Get
            Return GetRowString("vs_cobj")
        End Get
    End Property
    ''' <summary>
    ''' datum_r is a date column that Objednavky does not declare. It goes through GetRowDate like
    ''' the datum_* columns there.
    ''' </summary>
    Public Overridable ReadOnly Property datum_r As Date
        Get
            Return GetRowDate("datum_r")
        End Get
    End Property
    Public Overridable ReadOnly Property cis_ex As String
        Get
            Return GetRowString("cis_ex")
        End Get
    End Property
    Public Overridable ReadOnly Property kont_c As Decimal
        Get
            Return GetRowInteger("kont_c")
        End Get
    End Property
    Public Overridable ReadOnly Property poc_ball As Decimal
        Get
            Return GetRowInteger("poc_ball")
        End Get
    End Property
    Public Overridable ReadOnly Property pnz_kxy As String
        Get
            Return GetRowString("pnz_kxy")
        End Get
    End Property
    ''' <summary>
    ''' suma_zal, suma_zalz and zal_perc are the first GetRowDecimal reads in this class. The class
    ''' does no arithmetic on them, so any relation between the two sums and zal_perc must be worked
    ''' out by callers.
    ''' </summary>
    Public Overridable ReadOnly Property suma_zal As Decimal
        Get
            Return GetRowDecimal("suma_zal")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_zalz As Decimal
        Get
            Return GetRowDecimal("suma_zalz")
        End Get
    End Property
    Public Overridable ReadOnly Property zal_perc As Decimal
        Get
            Return GetRowDecimal("zal_perc")
        End Get
    End Property
    Public Overridable ReadOnly Property vybavene_v As String
        Get
            Return GetRowString("vybavene_v")
        End Get
    End Property
    Public Overridable ReadOnly Property stav_ov As String
        Get
            Return GetRowString("stav_ov")
        End Get
    End Property
    Public Overridable ReadOnly Property text1 As String
        Get
            Return GetRowString("text1")
        End Get
    End Property
    Public Overridable ReadOnly Property text2 As String
        Get
            Return GetRowString("text2")
        End Get
    End Property
    Public Overridable ReadOnly Property terminod As String
        Get
            Return GetRowString("terminod")
        End Get
    End Property
    Public Overridable ReadOnly Property sposobdo As String
        Get
            Return GetRowString("sposobdo")
        End Get
    End Property
    Public Overridable ReadOnly Property dispozic As String
        Get
            Return GetRowString("dispozic")
        End Get
    End Property
    Public Overridable ReadOnly Property file_xml1 As String
        Get
            Return GetRowString("file_xml1")
        End Get
    End Property
    ''' <summary>
    ''' chcem_mail is exposed as a Decimal from the integer getter, not as a Boolean, so callers
    ''' compare it with a number. pri_n_akc and co_sklad, by contrast, come through GetRowBoolean.
    ''' </summary>
    Public Overridable ReadOnly Property chcem_mail As Decimal
        Get
            Return GetRowInteger("chcem_mail")
        End Get
    End Property
    Public Overridable ReadOnly Property ppis_sklad As String
        Get
            Return GetRowString("ppis_sklad")
        End Get
    End Property
    Public Overridable ReadOnly Property je_zalhov As Decimal
        Get
            Return GetRowInteger("je_zalhov")
        End Get
    End Property
    Public Overridable ReadOnly Property cdok_ov As Decimal
        Get
            Return GetRowInteger("cdok_ov")
        End Get
    End Property
    Public Overridable ReadOnly Property stav_objb As Decimal
        Get
            Return GetRowInteger("stav_objb")
        End Get
    End Property
    Public Overridable ReadOnly Property stav_objx As String
        Get
            Return GetRowString("stav_objx")
        End Get
    End Property
    Public Overridable ReadOnly Property c_storno As String
        Get
            Return GetRowString("c_storno")
        End Get
    End Property
    Public Overridable ReadOnly Property cisdok_bll As String
        Get
            Return GetRowString("cisdok_bll")
        End Get
    End Property
    Public Overridable ReadOnly Property p_zl_zapo As Decimal
        Get
            Return GetRowDecimal("p_zl_zapo")
        End Get
    End Property
    ''' <summary>
    ''' Read through GetRowBoolean into a Boolean, which is a value type. Through this property a
    ''' caller always sees True or False and cannot tell a blank field apart from False.
    ''' </summary>
    Public Overridable ReadOnly Property pri_n_akc As Boolean
        Get
            Return GetRowBoolean("pri_n_akc")
        End Get
    End Property
    Public Overridable ReadOnly Property dopl_cobj As String
        Get
            Return GetRowString("dopl_cobj")
        End Get
    End Property
    Public Overridable ReadOnly Property co_zfa As String
        Get
            Return GetRowString("co_zfa")
        End Get
    End Property
    Public Overridable ReadOnly Property co_sklad As Boolean
        Get
            Return GetRowBoolean("co_sklad")
        End Get
    End Property
    Public Overridable ReadOnly Property d_pos_sel As String
        Get
            Return GetRowString("d_pos_sel")
        End Get
    End Property
    Public Overridable ReadOnly Property d_spr_sel As String
        Get
            Return GetRowString("d_spr_sel")
        End Get
    End Property
    Public Overridable ReadOnly Property expiry1 As String
        Get
            Return GetRowString("expiry1")
        End Get
    End Property
    Public Overridable ReadOnly Property posl_xml As String
        Get
            Return GetRowString("posl_xml")
        End Get
    End Property
    Public Overridable ReadOnly Property cvp As Decimal
        Get
            Return GetRowInteger("cvp")
        End Get
    End Property
    ''' <summary>
    ''' terminal is the last column Objd adds. A new column means another property of this same
    ''' shape, with the field name spelled exactly as in the table.
    ''' </summary>
    Public Overridable ReadOnly Property terminal As Decimal
        Get
            Return GetRowInteger("terminal")
        End Get
    End Property
End Class

End Namespace
