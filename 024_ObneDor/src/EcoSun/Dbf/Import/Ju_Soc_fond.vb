' Presents one table's row data from VfpDbf as read-only typed properties, one Overridable getter
' per column. prijem and vydaj come from the integer helper widened to Decimal, dat_zmen from
' GetRowDate, and every other column, datum included, from GetRowString. The class adds no fields
' and computes no totals.
Imports System
Imports System.Data.OleDb

Namespace EcoSun.Dbf.Import
    Public Class Ju_Soc_fond
        Inherits VfpDbf

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overridable ReadOnly Property porc_sf() As String
            Get
                Return GetRowString("porc_sf")
            End Get
        End Property
        ''' <summary>
        ''' datum is read through GetRowString, unlike the DateTime datum of Ju_Ine_PZ_E. It reaches
        ''' callers as a String, and any parsing into a date is theirs.
        ''' </summary>
        Public Overridable ReadOnly Property datum() As String
            Get
                Return GetRowString("datum")
            End Get
        End Property
        Public Overridable ReadOnly Property poznamka() As String
            Get
                Return GetRowString("poznamka")
            End Get
        End Property
        ''' <summary>
        ''' prijem and vydaj come through the integer helper and CType, so both are integral values
        ''' typed as Decimal. No balance between them is formed here.
        ''' </summary>
        Public Overridable ReadOnly Property prijem() As Decimal
            Get
                Return CType(GetRowInteger("prijem"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property vydaj() As Decimal
            Get
                Return CType(GetRowInteger("vydaj"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property zaznam() As String
            Get
                Return GetRowString("zaznam")
            End Get
        End Property
        Public Overridable ReadOnly Property zaz_den() As String
            Get
                Return GetRowString("zaz_den")
            End Get
        End Property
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

    End Class
End Namespace
