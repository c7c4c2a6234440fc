' Maps one record of its source table onto read-only properties that pull each column from the
' inherited row field on every access. Text columns are right-trimmed. Numeric columns are split
' between GetRowInteger, which rounds to a whole number before widening to Decimal, and
' GetRowDecimal, which keeps fractions. dat_zmen is the only date. Any column the table lacks
' yields Nothing, 0 or Date.MinValue, so narrower tables can be read with the same class.
Namespace EcoSun.Dbf.Import

Public Class Prevadz
    Inherits VfpDbf

    ''' <summary>
    ''' The p_ text columns are right-trimmed: a cell holding only spaces becomes an empty string,
    ''' and an absent column gives Nothing.
    ''' </summary>
    Public Overridable ReadOnly Property p_firma() As String
        Get
            Return GetRowString("p_firma")
        End Get
    End Property


    Public Overridable ReadOnly Property p_ulica() As String
        Get
            Return GetRowString("p_ulica")
        End Get
    End Property


    Public Overridable ReadOnly Property p_mesto() As String
        Get
            Return GetRowString("p_mesto")
        End Get
    End Property


    Public Overridable ReadOnly Property p_mesto1() As String
        Get
            Return GetRowString("p_mesto1")
        End Get
    End Property


    Public Overridable ReadOnly Property p_stat() As String
        Get
            Return GetRowString("p_stat")
        End Get
    End Property


    Public Overridable ReadOnly Property p_ico() As String
        Get
            Return GetRowString("p_ico")
        End Get
    End Property


    Public Overridable ReadOnly Property p_osoba() As String
        Get
            Return GetRowString("p_osoba")
        End Get
    End Property


    Public Overridable ReadOnly Property p_telefon() As String
        Get
            Return GetRowString("p_telefon")
        End Get
    End Property


    Public Overridable ReadOnly Property p_fax() As String
        Get
            Return GetRowString("p_fax")
        End Get
    End Property


    Public Overridable ReadOnly Property p_mobil() As String
        Get
            Return GetRowString("p_mobil")
        End Get
    End Property


    ''' <summary>
    ''' The columns suffixed 2 are read independently of their unsuffixed counterparts; nothing here
    ''' falls back from one to the other when a value is empty.
    ''' </summary>
    Public Overridable ReadOnly Property p_osoba2() As String
        Get
            Return GetRowString("p_osoba2")
        End Get
    End Property


    Public Overridable ReadOnly Property p_telefon2() As String
        Get
            Return GetRowString("p_telefon2")
        End Get
    End Property


    Public Overridable ReadOnly Property p_fax2() As String
        Get
            Return GetRowString("p_fax2")
        End Get
    End Property


    Public Overridable ReadOnly Property p_mobil2() As String
        Get
            Return GetRowString("p_mobil2")
        End Get
    End Property


    Public Overridable ReadOnly Property p_mail2() As String
        Get
            Return GetRowString("p_mail2")
        End Get
    End Property


    Public Overridable ReadOnly Property p_udaj() As String
        Get
            Return GetRowString("p_udaj")
        End Get
    End Property


    Public Overridable ReadOnly Property p_web() As String
        Get
            Return GetRowString("p_web")
        End Get
    End Property


    Public Overridable ReadOnly Property p_mail() As String
        Get
            Return GetRowString("p_mail")
        End Get
    End Property


    Public Overridable ReadOnly Property p_ean() As String
        Get
            Return GetRowString("p_ean")
        End Get
    End Property


    ''' <summary>
    ''' Integer read widened to Decimal: 1.5 becomes 2, an absent column gives 0, and a value past
    ''' the Integer range raises OverflowException.
    ''' </summary>
    Public Overridable ReadOnly Property j_web_obch() As Decimal
        Get
            Return GetRowInteger("j_web_obch")
        End Get
    End Property


    ''' <summary>
    ''' poradie_z and linka_z keep fractions through GetRowDecimal, while rozvoz_z below is rounded
    ''' by CInt. A cell of 4.5 would stay 4.5 here but become 4 there.
    ''' </summary>
    Public Overridable ReadOnly Property poradie_z() As Decimal
        Get
            Return GetRowDecimal("poradie_z")
        End Get
    End Property


    Public Overridable ReadOnly Property linka_z() As Decimal
        Get
            Return GetRowDecimal("linka_z")
        End Get
    End Property


    Public Overridable ReadOnly Property rozvoz_z() As Decimal
        Get
            Return GetRowInteger("rozvoz_z")
        End Get
    End Property


    Public Overridable ReadOnly Property p_org_jed() As String
        Get
            Return GetRowString("p_org_jed")
        End Get
    End Property


    Public Overridable ReadOnly Property p_skupod() As String
        Get
            Return GetRowString("p_skupod")
        End Get
    End Property


    ''' <summary>
    ''' dhod_lud is rounded to a whole number, while dhod_m2 keeps its decimals: a cell of 12.5
    ''' gives 12 and 12.5 respectively.
    ''' </summary>
    Public Overridable ReadOnly Property dhod_lud() As Decimal
        Get
            Return GetRowInteger("dhod_lud")
        End Get
    End Property


    Public Overridable ReadOnly Property dhod_m2() As Decimal
        Get
            Return GetRowDecimal("dhod_m2")
        End Get
    End Property


    Public Overridable ReadOnly Property zamok() As String
        Get
            Return GetRowString("zamok")
        End Get
    End Property


    ''' <summary>
    ''' Date.MinValue stands for an absent, unconvertible or 1 January 1900 value.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmen() As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property


    Public Overridable ReadOnly Property kod_zmen() As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property


    Public Overridable ReadOnly Property hs() As String
        Get
            Return GetRowString("hs")
        End Get
    End Property


    ''' <summary>
    ''' isdef_prev and d_webcenup are integer reads; a stored 0 and an absent column both give 0.
    ''' </summary>
    Public Overridable ReadOnly Property isdef_prev() As Decimal
        Get
            Return GetRowInteger("isdef_prev")
        End Get
    End Property


    Public Overridable ReadOnly Property d_webcenup() As Decimal
        Get
            Return GetRowInteger("d_webcenup")
        End Get
    End Property


    ''' <summary>
    ''' Trimmed text, handled the same way as the z_r1 column in Kontakty.
    ''' </summary>
    Public Overridable ReadOnly Property z_r1() As String
        Get
            Return GetRowString("z_r1")
        End Get
    End Property

End Class
End Namespace
