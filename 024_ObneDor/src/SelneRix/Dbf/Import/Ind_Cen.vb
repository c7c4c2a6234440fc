' Maps a wide record of decimal, date and text columns to read-only properties, each getter
' looking up its column by literal name through GetRowDecimal, GetRowDate or GetRowString
' inherited from VfpDbf. The column names follow a numbered pattern: for each index from 1 to 6
' there are four decimals (cena_pN, cena_pNd, cens_pN, cens_pNd), one decimal prirN and one date
' dat_zmcN, alongside unnumbered cena_n, cens_n, cena_n_z and dat_zmc0. No values are computed or
' cached here; each property returns what the base helper yields at the moment it is read.
Imports System.Data.OleDb

Namespace EcoSun.Dbf.Import

''' <summary>
''' Every accessor is Overridable and ReadOnly, so derived classes may change how a column is read,
''' but nothing in this class writes back to the record.
''' </summary>
Public Class Ind_Cen
    Inherits VfpDbf

    ''' <summary>
    ''' The text columns at the top of the class (sklad through kod_zmen) are all returned unchanged
    ''' from GetRowString.
    ''' </summary>
    Public Overridable ReadOnly Property sklad() As String
        Get
            Return GetRowString("sklad")
        End Get
    End Property

    Public Overridable ReadOnly Property z_r1() As String
        Get
            Return GetRowString("z_r1")
        End Get
    End Property

    Public Overridable ReadOnly Property zr1_cz() As String
        Get
            Return GetRowString("zr1_cz")
        End Get
    End Property

    Public Overridable ReadOnly Property ind_zaz() As String
        Get
            Return GetRowString("ind_zaz")
        End Get
    End Property

    Public Overridable ReadOnly Property firma() As String
        Get
            Return GetRowString("firma")
        End Get
    End Property

    ''' <summary>
    ''' z_cmat and cmat are two separate columns, each with its own literal, and they are read
    ''' independently of each other.
    ''' </summary>
    Public Overridable ReadOnly Property z_cmat() As String
        Get
            Return GetRowString("z_cmat")
        End Get
    End Property

    Public Overridable ReadOnly Property cmat() As String
        Get
            Return GetRowString("cmat")
        End Get
    End Property

    Public Overridable ReadOnly Property typ() As String
        Get
            Return GetRowString("typ")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_zmen() As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property

    ''' <summary>
    ''' Unlike its neighbours, this property omits the empty parentheses; in Visual Basic that makes
    ''' no difference to callers.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property

    ''' <summary>
    ''' The decimal getters pass the Decimal from GetRowDecimal straight through without rounding,
    ''' so any scale the source column has reaches the caller unchanged.
    ''' </summary>
    Public Overridable ReadOnly Property cena_n() As Decimal
        Get
            Return GetRowDecimal("cena_n")
        End Get
    End Property

    Public Overridable ReadOnly Property cens_n() As Decimal
        Get
            Return GetRowDecimal("cens_n")
        End Get
    End Property

    ''' <summary>
    ''' For each index N the four values cena_pN, cena_pNd, cens_pN and cens_pNd sit next to each
    ''' other; the same ordering is repeated for indexes 2 to 6 below.
    ''' </summary>
    Public Overridable ReadOnly Property cena_p1() As Decimal
        Get
            Return GetRowDecimal("cena_p1")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_p1d() As Decimal
        Get
            Return GetRowDecimal("cena_p1d")
        End Get
    End Property

    Public Overridable ReadOnly Property cens_p1() As Decimal
        Get
            Return GetRowDecimal("cens_p1")
        End Get
    End Property

    Public Overridable ReadOnly Property cens_p1d() As Decimal
        Get
            Return GetRowDecimal("cens_p1d")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_p2() As Decimal
        Get
            Return GetRowDecimal("cena_p2")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_p2d() As Decimal
        Get
            Return GetRowDecimal("cena_p2d")
        End Get
    End Property

    Public Overridable ReadOnly Property cens_p2() As Decimal
        Get
            Return GetRowDecimal("cens_p2")
        End Get
    End Property

    Public Overridable ReadOnly Property cens_p2d() As Decimal
        Get
            Return GetRowDecimal("cens_p2d")
        End Get
    End Property


    ''' <summary>
    ''' The index-3 group differs from the index-2 group only in the digit inside each literal, so
    ''' an incorrect digit would silently read another group's column.
    ''' </summary>
    Public Overridable ReadOnly Property cena_p3() As Decimal
        Get
            Return GetRowDecimal("cena_p3")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_p3d() As Decimal
        Get
            Return GetRowDecimal("cena_p3d")
        End Get
    End Property

    Public Overridable ReadOnly Property cens_p3() As Decimal
        Get
            Return GetRowDecimal("cens_p3")
        End Get
    End Property

    Public Overridable ReadOnly Property cens_p3d() As Decimal
        Get
            Return GetRowDecimal("cens_p3d")
        End Get
    End Property

    ''' <summary>
    ''' prir1 to prir3 are grouped here, while prir4 to prir6 are placed after their own price
    ''' groups further down; the placement in the class has no effect on the lookup.
    ''' </summary>
    Public Overridable ReadOnly Property prir1() As Decimal
        Get
            Return GetRowDecimal("prir1")
        End Get
    End Property

    Public Overridable ReadOnly Property prir2() As Decimal
        Get
            Return GetRowDecimal("prir2")
        End Get
    End Property

    Public Overridable ReadOnly Property prir3() As Decimal
        Get
            Return GetRowDecimal("prir3")
        End Get
    End Property

    ''' <summary>
    ''' dat_zmc0 has no matching cena_p0 group; it is read just like dat_zmc1 to dat_zmc6 through
    ''' GetRowDate.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmc0() As Date
        Get
            Return GetRowDate("dat_zmc0")
        End Get
    End Property

    Public Overridable ReadOnly Property dat_zmc1() As Date
        Get
            Return GetRowDate("dat_zmc1")
        End Get
    End Property

    Public Overridable ReadOnly Property dat_zmc2() As Date
        Get
            Return GetRowDate("dat_zmc2")
        End Get
    End Property

    Public Overridable ReadOnly Property dat_zmc3() As Date
        Get
            Return GetRowDate("dat_zmc3")
        End Get
    End Property

    ''' <summary>
    ''' prva and druha are standalone decimal columns that are separate from the numbered price
    ''' groups.
    ''' </summary>
    Public Overridable ReadOnly Property prva() As Decimal
        Get
            Return GetRowDecimal("prva")
        End Get
    End Property

    Public Overridable ReadOnly Property druha() As Decimal
        Get
            Return GetRowDecimal("druha")
        End Get
    End Property

    ''' <summary>
    ''' typ_cien and btyp_cien are read as raw text, so any code comparing them must match the
    ''' stored padding and case exactly.
    ''' </summary>
    Public Overridable ReadOnly Property typ_cien() As String
        Get
            Return GetRowString("typ_cien")
        End Get
    End Property

    Public Overridable ReadOnly Property btyp_cien() As String
        Get
            Return GetRowString("btyp_cien")
        End Get
    End Property

    ''' <summary>
    ''' stvrta, piata and siesta each open the block for index 4, 5 and 6, and each block is
    ''' followed by its four price values, its prirN and, for 4 and 5, its dat_zmcN.
    ''' </summary>
    Public Overridable ReadOnly Property stvrta() As Decimal
        Get
            Return GetRowDecimal("stvrta")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_p4() As Decimal
        Get
            Return GetRowDecimal("cena_p4")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_p4d() As Decimal
        Get
            Return GetRowDecimal("cena_p4d")
        End Get
    End Property


    Public Overridable ReadOnly Property cens_p4() As Decimal
        Get
            Return GetRowDecimal("cens_p4")
        End Get
    End Property

    Public Overridable ReadOnly Property cens_p4d() As Decimal
        Get
            Return GetRowDecimal("cens_p4d")
        End Get
    End Property

    Public Overridable ReadOnly Property prir4() As Decimal
        Get
            Return GetRowDecimal("prir4")
        End Get
    End Property

    ''' <summary>
    ''' dat_zmc4 follows prir4 here, while for index 6 the date comes after cena_n_z; only the
    ''' literal decides which column is read.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmc4() As Date
        Get
            Return GetRowDate("dat_zmc4")
        End Get
    End Property

    Public Overridable ReadOnly Property piata() As Decimal
        Get
            Return GetRowDecimal("piata")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_p5() As Decimal
        Get
            Return GetRowDecimal("cena_p5")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_p5d() As Decimal
        Get
            Return GetRowDecimal("cena_p5d")
        End Get
    End Property


    Public Overridable ReadOnly Property cens_p5() As Decimal
        Get
            Return GetRowDecimal("cens_p5")
        End Get
    End Property

    Public Overridable ReadOnly Property cens_p5d() As Decimal
        Get
            Return GetRowDecimal("cens_p5d")
        End Get
    End Property

    Public Overridable ReadOnly Property prir5() As Decimal
        Get
            Return GetRowDecimal("prir5")
        End Get
    End Property

    Public Overridable ReadOnly Property dat_zmc5() As Date
        Get
            Return GetRowDate("dat_zmc5")
        End Get
    End Property


    ''' <summary>
    ''' The index-6 block has the same shape as blocks 4 and 5: a leading decimal, four price values
    ''' and prir6.
    ''' </summary>
    Public Overridable ReadOnly Property siesta() As Decimal
        Get
            Return GetRowDecimal("siesta")
        End Get
    End Property


    Public Overridable ReadOnly Property cena_p6() As Decimal
        Get
            Return GetRowDecimal("cena_p6")
        End Get
    End Property


    Public Overridable ReadOnly Property cena_p6d() As Decimal
        Get
            Return GetRowDecimal("cena_p6d")
        End Get
    End Property


    Public Overridable ReadOnly Property cens_p6() As Decimal
        Get
            Return GetRowDecimal("cens_p6")
        End Get
    End Property


    Public Overridable ReadOnly Property cens_p6d() As Decimal
        Get
            Return GetRowDecimal("cens_p6d")
        End Get
    End Property


    Public Overridable ReadOnly Property prir6() As Decimal
        Get
            Return GetRowDecimal("prir6")
        End Get
    End Property


    ''' <summary>
    ''' cena_n_z is read as a Decimal alongside cena_n and cens_n, but it is declared after the
    ''' index-6 group.
    ''' </summary>
    Public Overridable ReadOnly Property cena_n_z() As Decimal
        Get
            Return GetRowDecimal("cena_n_z")
        End Get
    End Property


    ''' <summary>
    ''' dat_zmc6 closes the dated series that runs from dat_zmc0 to dat_zmc6; each member is an
    ''' independent GetRowDate lookup.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmc6() As Date
        Get
            Return GetRowDate("dat_zmc6")
        End Get
    End Property

End Class
End Namespace
