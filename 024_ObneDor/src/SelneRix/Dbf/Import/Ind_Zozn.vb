' Exposes one record as read-only properties. Text columns are read through GetRowString, dates
' through GetRowDate, and the numeric columns, including typ_cz, platn_cz and priori_cz, through
' GetRowDecimal, all inherited from VfpDbf. Nothing is stored or derived in the class, so each
' read goes back to the base helper.
Imports System.Data.OleDb

Namespace EcoSun.Dbf.Import

Public Class Ind_Zozn
    Inherits VfpDbf

    Public Overridable ReadOnly Property sklad_cz() As String
        Get
            Return GetRowString("sklad_cz")
        End Get
    End Property

    ''' <summary>
    ''' nume_cz is returned as a Decimal, so a stored 7 comes back as 7D and keeps any fractional
    ''' digits the column holds.
    ''' </summary>
    Public Overridable ReadOnly Property nume_cz() As Decimal
        Get
            Return GetRowDecimal("nume_cz")
        End Get
    End Property

    Public Overridable ReadOnly Property z_r1_cz() As String
        Get
            Return GetRowString("z_r1_cz")
        End Get
    End Property

    Public Overridable ReadOnly Property firma_cz() As String
        Get
            Return GetRowString("firma_cz")
        End Get
    End Property

    Public Overridable ReadOnly Property ucet_cz() As String
        Get
            Return GetRowString("ucet_cz")
        End Get
    End Property

    Public Overridable ReadOnly Property hs_ic() As String
        Get
            Return GetRowString("hs_ic")
        End Get
    End Property

    Public Overridable ReadOnly Property id_c_cz() As String
        Get
            Return GetRowString("id_c_cz")
        End Get
    End Property

    Public Overridable ReadOnly Property popis_cz() As String
        Get
            Return GetRowString("popis_cz")
        End Get
    End Property

    ''' <summary>
    ''' dat_sta, datum_ocz and datum_pcz keep the Date type from GetRowDate rather than being
    ''' converted to text.
    ''' </summary>
    Public Overridable ReadOnly Property dat_sta() As Date
        Get
            Return GetRowDate("dat_sta")
        End Get
    End Property

    Public Overridable ReadOnly Property datum_ocz() As Date
        Get
            Return GetRowDate("datum_ocz")
        End Get
    End Property

    Public Overridable ReadOnly Property datum_pcz() As Date
        Get
            Return GetRowDate("datum_pcz")
        End Get
    End Property

    ''' <summary>
    ''' typ_cz, platn_cz and priori_cz are numeric despite their names, so comparing them with text
    ''' needs an explicit conversion.
    ''' </summary>
    Public Overridable ReadOnly Property typ_cz() As Decimal
        Get
            Return GetRowDecimal("typ_cz")
        End Get
    End Property

    Public Overridable ReadOnly Property platn_cz() As Decimal
        Get
            Return GetRowDecimal("platn_cz")
        End Get
    End Property

    Public Overridable ReadOnly Property priori_cz() As Decimal
        Get
            Return GetRowDecimal("priori_cz")
        End Get
    End Property

    Public Overridable ReadOnly Property x_cz() As String
        Get
            Return GetRowString("x_cz")
        End Get
    End Property

    ''' <summary>
    ''' mena_2 to mena_6 are five separate text columns whose literals differ only in the trailing
    ''' digit.
    ''' </summary>
    Public Overridable ReadOnly Property mena_2() As String
        Get
            Return GetRowString("mena_2")
        End Get
    End Property

    Public Overridable ReadOnly Property mena_3() As String
        Get
            Return GetRowString("mena_3")
        End Get
    End Property

    Public Overridable ReadOnly Property mena_4() As String
        Get
            Return GetRowString("mena_4")
        End Get
    End Property

    Public Overridable ReadOnly Property mena_5() As String
        Get
            Return GetRowString("mena_5")
        End Get
    End Property

    Public Overridable ReadOnly Property mena_6() As String
        Get
            Return GetRowString("mena_6")
        End Get
    End Property

    ''' <summary>
    ''' zob_cenu is returned as a Decimal without rounding.
    ''' </summary>
    Public Overridable ReadOnly Property zob_cenu() As Decimal
        Get
            Return GetRowDecimal("zob_cenu")
        End Get
    End Property

    ''' <summary>
    ''' ind_zaz and ind_zaz2 are separate columns; ind_zaz also appears in Ind_Cen, where it is read
    ''' the same way, as text.
    ''' </summary>
    Public Overridable ReadOnly Property ind_zaz() As String
        Get
            Return GetRowString("ind_zaz")
        End Get
    End Property

    Public Overridable ReadOnly Property ind_zaz2() As String
        Get
            Return GetRowString("ind_zaz2")
        End Get
    End Property

End Class
End Namespace
