' Exposes the columns of one table as typed, read-only properties built on VfpDbf. Each getter
' passes its column name as a string literal to one of the base class's GetRow readers and hands
' back the result without storing it. Nothing is cached or checked in this class, so every read
' goes back to the base class, and the value depends on what that class holds at the time of the
' call. Renaming a property does not change the column it reads; only the string literal picks the
' column.
Namespace EcoSun.Dbf.Import
Partial Public Class Odpskupd
    Inherits VfpDbf

    ''' <summary>
    ''' This value comes from GetRowInteger but is returned as Decimal. doba_odp and zrychrovno
    ''' follow the same pattern, while the six rs_ and zs_ amount columns below use GetRowDecimal.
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

    Public Overridable ReadOnly Property rs_rok1 As Decimal
        Get
            Return GetRowDecimal("rs_rok1")
        End Get
    End Property

    Public Overridable ReadOnly Property rs_rokd As Decimal
        Get
            Return GetRowDecimal("rs_rokd")
        End Get
    End Property

    Public Overridable ReadOnly Property rs_zvys As Decimal
        Get
            Return GetRowDecimal("rs_zvys")
        End Get
    End Property

    Public Overridable ReadOnly Property zs_rok1 As Decimal
        Get
            Return GetRowDecimal("zs_rok1")
        End Get
    End Property

    Public Overridable ReadOnly Property zs_rokd As Decimal
        Get
            Return GetRowDecimal("zs_rokd")
        End Get
    End Property

    Public Overridable ReadOnly Property zs_zvys As Decimal
        Get
            Return GetRowDecimal("zs_zvys")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property

    ''' <summary>
    ''' The change date is a DateTime, while cas_zmen, the next column, is a separate string. A
    ''' caller needs both columns to rebuild a full change timestamp, because nothing here joins
    ''' them.
    ''' </summary>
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
