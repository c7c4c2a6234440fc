' Presents one record of its source table as typed properties read live from the inherited row
' field, so one instance can be pointed at successive rows by reassigning row. Whole-number
' columns go through GetRowInteger and are widened to Decimal, and amounts keep their fractions
' through GetRowDecimal. Flags come from CBool. Dates follow GetRowDate's rule of turning absent,
' unconvertible or 1 January 1900 values into Date.MinValue.
Namespace EcoSun.Dbf.Import

Public Class Obdph
    Inherits VfpDbf

    ''' <summary>
    ''' mes_dph and rok_dph are both integer reads: a cell of 2.5 would become 2, and an absent
    ''' column gives 0, which cannot be told apart from a stored zero.
    ''' </summary>
    Public Overridable ReadOnly Property mes_dph() As Decimal
        Get
            Return GetRowInteger("mes_dph")
        End Get
    End Property


    Public Overridable ReadOnly Property rok_dph() As Decimal
        Get
            Return GetRowInteger("rok_dph")
        End Get
    End Property


    Public Overridable ReadOnly Property typ_platcu() As String
        Get
            Return GetRowString("typ_platcu")
        End Get
    End Property


    ''' <summary>
    ''' CBool read: an absent column gives False, and any nonzero numeric cell gives True.
    ''' </summary>
    Public Overridable ReadOnly Property sub_arch() As Boolean
        Get
            Return GetRowBoolean("sub_arch")
        End Get
    End Property


    Public Overridable ReadOnly Property poc_arch() As Decimal
        Get
            Return GetRowInteger("poc_arch")
        End Get
    End Property


    ''' <summary>
    ''' sub_prac, sub_uzav and su_data follow the same boolean rule and are read independently, so
    ''' nothing here stops two of them being True at once.
    ''' </summary>
    Public Overridable ReadOnly Property sub_prac() As Boolean
        Get
            Return GetRowBoolean("sub_prac")
        End Get
    End Property


    Public Overridable ReadOnly Property sub_uzav() As Boolean
        Get
            Return GetRowBoolean("sub_uzav")
        End Get
    End Property


    Public Overridable ReadOnly Property su_data() As Boolean
        Get
            Return GetRowBoolean("su_data")
        End Get
    End Property


    ''' <summary>
    ''' Five date columns follow, datum_od to datum_vy. Each yields Date.MinValue for a missing,
    ''' unconvertible or 1900-01-01 value, so a range check using them must allow for that value.
    ''' </summary>
    Public Overridable ReadOnly Property datum_od() As Date
        Get
            Return GetRowDate("datum_od")
        End Get
    End Property


    Public Overridable ReadOnly Property datum_po() As Date
        Get
            Return GetRowDate("datum_po")
        End Get
    End Property


    Public Overridable ReadOnly Property datum_do() As Date
        Get
            Return GetRowDate("datum_do")
        End Get
    End Property


    Public Overridable ReadOnly Property datum_tl() As Date
        Get
            Return GetRowDate("datum_tl")
        End Get
    End Property


    Public Overridable ReadOnly Property datum_vy() As Date
        Get
            Return GetRowDate("datum_vy")
        End Get
    End Property


    Public Overridable ReadOnly Property nazov() As String
        Get
            Return GetRowString("nazov")
        End Get
    End Property


    Public Overridable ReadOnly Property report_frx() As String
        Get
            Return GetRowString("report_frx")
        End Get
    End Property


    Public Overridable ReadOnly Property report_pdf() As String
        Get
            Return GetRowString("report_pdf")
        End Get
    End Property


    Public Overridable ReadOnly Property algoritmus() As String
        Get
            Return GetRowString("algoritmus")
        End Get
    End Property


    Public Overridable ReadOnly Property koef_zap() As Boolean
        Get
            Return GetRowBoolean("koef_zap")
        End Get
    End Property


    ''' <summary>
    ''' Decimal read that keeps fractions, e.g. 0.85 stays 0.85; an absent column gives 0.
    ''' </summary>
    Public Overridable ReadOnly Property koef_akt() As Decimal
        Get
            Return GetRowDecimal("koef_akt")
        End Get
    End Property


    Public Overridable ReadOnly Property uziv_cis() As String
        Get
            Return GetRowString("uziv_cis")
        End Get
    End Property


    Public Overridable ReadOnly Property prog_ver() As String
        Get
            Return GetRowString("prog_ver")
        End Get
    End Property


    Public Overridable ReadOnly Property rev_napo() As Decimal
        Get
            Return GetRowDecimal("rev_napo")
        End Get
    End Property


    ''' <summary>
    ''' kon_suma, suma_dp, suma_no and suma_ku are read independently; nothing here checks that they
    ''' add up.
    ''' </summary>
    Public Overridable ReadOnly Property kon_suma() As Decimal
        Get
            Return GetRowDecimal("kon_suma")
        End Get
    End Property


    Public Overridable ReadOnly Property suma_dp() As Decimal
        Get
            Return GetRowDecimal("suma_dp")
        End Get
    End Property


    Public Overridable ReadOnly Property suma_no() As Decimal
        Get
            Return GetRowDecimal("suma_no")
        End Get
    End Property


    Public Overridable ReadOnly Property suma_ku() As Decimal
        Get
            Return GetRowDecimal("suma_ku")
        End Get
    End Property


    Public Overridable ReadOnly Property nezaradoas() As Boolean
        Get
            Return GetRowBoolean("nezaradoas")
        End Get
    End Property


    Public Overridable ReadOnly Property dat_zmen() As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property


    ''' <summary>
    ''' cas_zmen is read as trimmed text, not as a time, and is kept apart from the Date in
    ''' dat_zmen.
    ''' </summary>
    Public Overridable ReadOnly Property cas_zmen() As String
        Get
            Return GetRowString("cas_zmen")
        End Get
    End Property


    Public Overridable ReadOnly Property kod_zmen() As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property


    Public Overridable ReadOnly Property ver_zmen() As String
        Get
            Return GetRowString("ver_zmen")
        End Get
    End Property

End Class
End Namespace
