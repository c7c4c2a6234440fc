' Exposes a table's columns as read-only typed properties over VfpDbf, with each getter reading
' its column by name on every call and no state in the class. Its members match Suvahap exactly:
' the keys pc, cr and crs, four bounds, text, change stamps, seven Decimal amounts, a Boolean and
' a counter. Code can handle records of either table alike while both classes stay in step.
Namespace EcoSun.Dbf.Import
Public Class Vysledp
    Inherits VfpDbf

#Region "Fields"
    ''' <summary>
    ''' pc and crs are read with GetRowInteger but returned as Decimal; cr uses GetRowDecimal, so
    ''' only cr keeps a fractional part.
    ''' </summary>
    Public Overridable ReadOnly Property pc As Decimal
        Get
            Return GetRowInteger("pc")
        End Get
    End Property
    Public Overridable ReadOnly Property cr As Decimal
        Get
            Return GetRowDecimal("cr")
        End Get
    End Property
    Public Overridable ReadOnly Property crs As Decimal
        Get
            Return GetRowInteger("crs")
        End Get
    End Property
    Public Overridable ReadOnly Property ucet As String
        Get
            Return GetRowString("ucet")
        End Get
    End Property
    Public Overridable ReadOnly Property hs As String
        Get
            Return GetRowString("hs")
        End Get
    End Property
    ''' <summary>
    ''' The bounds odcr, docr, odpc and dopc all come from GetRowInteger as Decimal values. Nothing
    ''' here checks how they relate to each other.
    ''' </summary>
    Public Overridable ReadOnly Property odcr As Decimal
        Get
            Return GetRowInteger("odcr")
        End Get
    End Property
    Public Overridable ReadOnly Property docr As Decimal
        Get
            Return GetRowInteger("docr")
        End Get
    End Property
    Public Overridable ReadOnly Property odpc As Decimal
        Get
            Return GetRowInteger("odpc")
        End Get
    End Property
    Public Overridable ReadOnly Property dopc As Decimal
        Get
            Return GetRowInteger("dopc")
        End Get
    End Property
    Public Overridable ReadOnly Property fcia As String
        Get
            Return GetRowString("fcia")
        End Get
    End Property
    Public Overridable ReadOnly Property hodn As String
        Get
            Return GetRowString("hodn")
        End Get
    End Property
    Public Overridable ReadOnly Property nazov As String
        Get
            Return GetRowString("nazov")
        End Get
    End Property
    ''' <summary>
    ''' The date arrives typed, but cas_zmen stays text, and kod_zmen follows them. Order is
    ''' irrelevant because each getter reads by name.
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
    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property
    ''' <summary>
    ''' ciastka through minciasex are seven GetRowDecimal amounts, so fractions pass through, unlike
    ''' the integer-read bounds.
    ''' </summary>
    Public Overridable ReadOnly Property ciastka As Decimal
        Get
            Return GetRowDecimal("ciastka")
        End Get
    End Property
    Public Overridable ReadOnly Property cias_md As Decimal
        Get
            Return GetRowDecimal("cias_md")
        End Get
    End Property
    Public Overridable ReadOnly Property cias_dl As Decimal
        Get
            Return GetRowDecimal("cias_dl")
        End Get
    End Property
    Public Overridable ReadOnly Property mincias As Decimal
        Get
            Return GetRowDecimal("mincias")
        End Get
    End Property
    Public Overridable ReadOnly Property mcias_md As Decimal
        Get
            Return GetRowDecimal("mcias_md")
        End Get
    End Property
    Public Overridable ReadOnly Property mcias_dl As Decimal
        Get
            Return GetRowDecimal("mcias_dl")
        End Get
    End Property
    Public Overridable ReadOnly Property minciasex As Decimal
        Get
            Return GetRowDecimal("minciasex")
        End Get
    End Property
    Public Overridable ReadOnly Property stlpec As String
        Get
            Return GetRowString("stlpec")
        End Get
    End Property
    Public Overridable ReadOnly Property aktpas As String
        Get
            Return GetRowString("aktpas")
        End Get
    End Property
    ''' <summary>
    ''' analyt is the single Boolean in the class, mapped by GetRowBoolean.
    ''' </summary>
    Public Overridable ReadOnly Property analyt As Boolean
        Get
            Return GetRowBoolean("analyt")
        End Get
    End Property
    Public Overridable ReadOnly Property typ As String
        Get
            Return GetRowString("typ")
        End Get
    End Property
    ''' <summary>
    ''' pocsum_p closes the class as an integer-read Decimal counter, the same as in Suvahap.
    ''' </summary>
    Public Overridable ReadOnly Property pocsum_p As Decimal
        Get
            Return GetRowInteger("pocsum_p")
        End Get
    End Property

#End Region

End Class
End Namespace
