' Presents one table's row data from VfpDbf as read-only typed properties, one Overridable getter
' per column. Text columns go through GetRowString, the pstav_ and zavkr_skk amounts through
' GetRowDecimal, zah_mena and homeban through GetRowBoolean, two dates through GetRowDate, and
' cislo through the integer helper widened to Decimal. Nothing is cached or derived, so each
' property read calls the base helper again.
Imports System
Imports System.Data.OleDb

Namespace EcoSun.Dbf.Import
    Public Class Ju_Partab
        Inherits VfpDbf

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overridable ReadOnly Property agenda() As String
            Get
                Return GetRowString("agenda")
            End Get
        End Property
        ''' <summary>
        ''' cislo is widened from the integer helper to Decimal, so callers get an integral value
        ''' typed as Decimal. Ju_Ine_PZ_E reads a cislo column as a String instead.
        ''' </summary>
        Public Overridable ReadOnly Property cislo() As Decimal
            Get
                Return CType(GetRowInteger("cislo"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property nazov() As String
            Get
                Return GetRowString("nazov")
            End Get
        End Property
        ''' <summary>
        ''' zah_mena is a Boolean read separately from kod_meny. This class does not tie the two
        ''' together, so callers decide which of pstav_skk or pstav_zah applies.
        ''' </summary>
        Public Overridable ReadOnly Property zah_mena() As Boolean
            Get
                Return GetRowBoolean("zah_mena")
            End Get
        End Property
        Public Overridable ReadOnly Property kod_meny() As String
            Get
                Return GetRowString("kod_meny")
            End Get
        End Property
        Public Overridable ReadOnly Property pstav_skk() As Decimal
            Get
                Return GetRowDecimal("pstav_skk")
            End Get
        End Property
        Public Overridable ReadOnly Property pstav_zah() As Decimal
            Get
                Return GetRowDecimal("pstav_zah")
            End Get
        End Property
        Public Overridable ReadOnly Property cbu() As String
            Get
                Return GetRowString("cbu")
            End Get
        End Property
        Public Overridable ReadOnly Property kbu() As String
            Get
                Return GetRowString("kbu")
            End Get
        End Property
        Public Overridable ReadOnly Property homeban() As Boolean
            Get
                Return GetRowBoolean("homeban")
            End Get
        End Property
        Public Overridable ReadOnly Property homeadr() As String
            Get
                Return GetRowString("homeadr")
            End Get
        End Property
        ''' <summary>
        ''' The change date and change time are separate columns: dat_zmen is a DateTime and
        ''' cas_zmen is a String. Ordering changes within one day therefore means combining both in
        ''' the caller.
        ''' </summary>
        Public Overridable ReadOnly Property dat_zmen() As DateTime
            Get
                Return GetRowDate("dat_zmen")
            End Get
        End Property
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
        ''' <summary>
        ''' kod_meny_p and pstav_skkp sit beside kod_meny and pstav_skk as independent columns.
        ''' Nothing here copies or reconciles one pair with the other.
        ''' </summary>
        Public Overridable ReadOnly Property kod_meny_p() As String
            Get
                Return GetRowString("kod_meny_p")
            End Get
        End Property
        Public Overridable ReadOnly Property pstav_skkp() As Decimal
            Get
                Return GetRowDecimal("pstav_skkp")
            End Get
        End Property
        Public Overridable ReadOnly Property zavkr_skk() As Decimal
            Get
                Return GetRowDecimal("zavkr_skk")
            End Get
        End Property
        ''' <summary>
        ''' zavkr_skk and zavkr_dat are returned as an amount and a date with no check between them.
        ''' </summary>
        Public Overridable ReadOnly Property zavkr_dat() As DateTime
            Get
                Return GetRowDate("zavkr_dat")
            End Get
        End Property

    End Class
End Namespace
