' Maps a column set that matches Odpskupd, except that the six decimal amount columns carry a u
' prefix (urs_ and uzs_ where Odpskupd has rs_ and zs_). Every other column name and getter choice
' is the same in both classes. Each getter reads its column through VfpDbf on every access and
' keeps nothing between calls, so results follow whatever the base class is reading at that
' moment. Code that handles both tables can reuse the logic for the shared columns but must pick
' the right prefix for the amounts.
Namespace EcoSun.Dbf.Import
Partial Public Class Odpskupu
    Inherits VfpDbf

    ''' <summary>
    ''' This integer-read column is exposed as Decimal, the same as in Odpskupd, so values from the
    ''' two classes compare without conversion.
    ''' </summary>
    Public Overridable ReadOnly Property odpskup As Decimal
        Get
            Return GetRowInteger("odpskup")
        End Get
    End Property

    Public Overridable ReadOnly Property doba_odp As Decimal
        Get
            Return GetRowInteger("doba_odp")
        End Get
    End Property

    ''' <summary>
    ''' The first of six amount columns read with GetRowDecimal. If one of these literals is changed
    ''' to the unprefixed name, the class reads the column that belongs to the Odpskupd layout.
    ''' </summary>
    Public Overridable ReadOnly Property urs_rok1 As Decimal
        Get
            Return GetRowDecimal("urs_rok1")
        End Get
    End Property

    Public Overridable ReadOnly Property urs_rokd As Decimal
        Get
            Return GetRowDecimal("urs_rokd")
        End Get
    End Property

    Public Overridable ReadOnly Property urs_zvys As Decimal
        Get
            Return GetRowDecimal("urs_zvys")
        End Get
    End Property

    Public Overridable ReadOnly Property uzs_rok1 As Decimal
        Get
            Return GetRowDecimal("uzs_rok1")
        End Get
    End Property

    Public Overridable ReadOnly Property uzs_rokd As Decimal
        Get
            Return GetRowDecimal("uzs_rokd")
        End Get
    End Property

    Public Overridable ReadOnly Property uzs_zvys As Decimal
        Get
            Return GetRowDecimal("uzs_zvys")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property dat_zmen As DateTime
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property cas_zmen As String
        Get
            Return GetRowString("cas_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property kon_cena As Decimal
        Get
            Return GetRowDecimal("kon_cena")
        End Get
    End Property

    ''' <summary>
    ''' plat_od and dat_zmen are the only DateTime columns in this class, and both are read through
    ''' GetRowDate.
    ''' </summary>
    Public Overridable ReadOnly Property plat_od As DateTime
        Get
            Return GetRowDate("plat_od")
        End Get
    End Property

    Public Overridable ReadOnly Property zammk As String
        Get
            Return GetRowString("zammk")
        End Get
    End Property

    Public Overridable ReadOnly Property zrychrovno As Decimal
        Get
            Return GetRowInteger("zrychrovno")
        End Get
    End Property

End Class
End Namespace
