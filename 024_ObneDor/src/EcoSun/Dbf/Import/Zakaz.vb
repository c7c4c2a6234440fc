' Exposes one record of its source table through properties that read the inherited row field on
' each access. Strings are right-trimmed, and dat_zac, dat_kon and dat_zmen go through GetRowDate.
' Columns such as pred_c_m and zlava keep fractions via GetRowDecimal, while columns such as
' cdok_ve_z are rounded by CInt before widening to Decimal. Columns the table lacks yield Nothing,
' 0 or Date.MinValue rather than an error.
Namespace EcoSun.Dbf.Import

Public Class Zakaz
    Inherits VfpDbf

    Public Overridable ReadOnly Property czak() As String
        Get
            Return GetRowString("czak")
        End Get
    End Property


    Public Overridable ReadOnly Property nazov() As String
        Get
            Return GetRowString("nazov")
        End Get
    End Property


    ''' <summary>
    ''' dat_zac and dat_kon both map absent, unconvertible or 1900-01-01 values to Date.MinValue. A
    ''' test such as dat_kon &gt;= dat_zac is therefore true whenever dat_kon is a real date and
    ''' dat_zac is not.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zac() As Date
        Get
            Return GetRowDate("dat_zac")
        End Get
    End Property


    Public Overridable ReadOnly Property dat_kon() As Date
        Get
            Return GetRowDate("dat_kon")
        End Get
    End Property


    Public Overridable ReadOnly Property zodpov() As String
        Get
            Return GetRowString("zodpov")
        End Get
    End Property


    Public Overridable ReadOnly Property popis() As String
        Get
            Return GetRowString("popis")
        End Get
    End Property


    Public Overridable ReadOnly Property dat_zmen() As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property


    ''' <summary>
    ''' pred_c_m, pred_c_v and pred_c_k are separate decimal reads; nothing here checks or sums
    ''' them.
    ''' </summary>
    Public Overridable ReadOnly Property pred_c_m() As Decimal
        Get
            Return GetRowDecimal("pred_c_m")
        End Get
    End Property


    Public Overridable ReadOnly Property pred_c_v() As Decimal
        Get
            Return GetRowDecimal("pred_c_v")
        End Get
    End Property


    Public Overridable ReadOnly Property pred_c_k() As Decimal
        Get
            Return GetRowDecimal("pred_c_k")
        End Get
    End Property


    ''' <summary>
    ''' Integer read: 4.5 becomes 4, and an absent column gives 0.
    ''' </summary>
    Public Overridable ReadOnly Property cdok_ve_z() As Decimal
        Get
            Return GetRowInteger("cdok_ve_z")
        End Get
    End Property


    Public Overridable ReadOnly Property cdok_pi_z() As Decimal
        Get
            Return GetRowInteger("cdok_pi_z")
        End Get
    End Property


    Public Overridable ReadOnly Property prid_doc1() As String
        Get
            Return GetRowString("prid_doc1")
        End Get
    End Property


    Public Overridable ReadOnly Property ucet_axy() As String
        Get
            Return GetRowString("ucet_axy")
        End Get
    End Property


    Public Overridable ReadOnly Property z_r1_axy() As String
        Get
            Return GetRowString("z_r1_axy")
        End Get
    End Property


    ''' <summary>
    ''' txt_pozx2 and stat_proj are also CInt reads widened to Decimal, so their values are always
    ''' whole numbers.
    ''' </summary>
    Public Overridable ReadOnly Property txt_pozx2() As Decimal
        Get
            Return GetRowInteger("txt_pozx2")
        End Get
    End Property


    ''' <summary>
    ''' cias_povol keeps fractions through GetRowDecimal, unlike the integer reads around it.
    ''' </summary>
    Public Overridable ReadOnly Property cias_povol() As Decimal
        Get
            Return GetRowDecimal("cias_povol")
        End Get
    End Property


    Public Overridable ReadOnly Property proj_name() As String
        Get
            Return GetRowString("proj_name")
        End Get
    End Property


    Public Overridable ReadOnly Property typ_proj() As String
        Get
            Return GetRowString("typ_proj")
        End Get
    End Property


    Public Overridable ReadOnly Property stat_proj() As Decimal
        Get
            Return GetRowInteger("stat_proj")
        End Get
    End Property


    Public Overridable ReadOnly Property miesto_zak() As String
        Get
            Return GetRowString("miesto_zak")
        End Get
    End Property


    Public Overridable ReadOnly Property cislo_obj() As String
        Get
            Return GetRowString("cislo_obj")
        End Get
    End Property


    ''' <summary>
    ''' zlava keeps fractions, e.g. 2.5 stays 2.5; an absent column gives 0, the same as a stored
    ''' zero.
    ''' </summary>
    Public Overridable ReadOnly Property zlava() As Decimal
        Get
            Return GetRowDecimal("zlava")
        End Get
    End Property


    Public Overridable ReadOnly Property kod_zmen() As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property

End Class
End Namespace
