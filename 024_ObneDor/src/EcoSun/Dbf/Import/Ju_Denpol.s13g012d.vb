' Exposes the columns of one allocation row as typed read-only properties. Each property passes
' its column name to the VfpDbf helper for its type, and the class keeps no state of its own.
' Every name except zaz_den also appears in Ju_Dennik and is read with the same helper there, so
' shared columns have the same types in both classes. This table has no date column.
Namespace EcoSun.Dbf.Import
    ''' <summary>
    ''' g012d: an allocation line of a JU money-journal entry (ju_denpol.dbf); the columns 038's JU VFP import (FixedAssetVfpImport) reads, in the manner of Ju_Soc_fond.
    ''' </summary>
    Public Class Ju_Denpol
        Inherits VfpDbf

        Public Overridable ReadOnly Property poznamka() As String
            Get
                Return GetRowString("poznamka")
            End Get
        End Property
        ''' <summary>
        ''' As in Ju_Dennik, the literal passed to the helper is the column name that is looked up,
        ''' and it must match the table exactly. Renaming the property does not change which column
        ''' is read.
        ''' </summary>
        Public Overridable ReadOnly Property cbu() As String
            Get
                Return GetRowString("cbu")
            End Get
        End Property
        Public Overridable ReadOnly Property cfa() As String
            Get
                Return GetRowString("cfa")
            End Get
        End Property
        Public Overridable ReadOnly Property druhpoh() As String
            Get
                Return GetRowString("druhpoh")
            End Get
        End Property
        Public Overridable ReadOnly Property hs() As String
            Get
                Return GetRowString("hs")
            End Get
        End Property
        Public Overridable ReadOnly Property mena() As String
            Get
                Return GetRowString("mena")
            End Get
        End Property
        ''' <summary>
        ''' poloz and porc are read as Decimal here, just as in Ju_Dennik, so values from the two
        ''' tables compare without conversion.
        ''' </summary>
        Public Overridable ReadOnly Property poloz() As Decimal
            Get
                Return GetRowDecimal("poloz")
            End Get
        End Property
        Public Overridable ReadOnly Property porc() As Decimal
            Get
                Return GetRowDecimal("porc")
            End Get
        End Property
        ''' <summary>
        ''' This is the only column read through GetRowBoolean. It is a Boolean, the same type as
        ''' the priebezna column of Ju_Dennik.
        ''' </summary>
        Public Overridable ReadOnly Property priebezna() As Boolean
            Get
                Return GetRowBoolean("priebezna")
            End Get
        End Property
        Public Overridable ReadOnly Property prijem() As Decimal
            Get
                Return GetRowDecimal("prijem")
            End Get
        End Property
        ''' <summary>
        ''' These s_ members repeat the run of Decimal columns in Ju_Dennik, from s_014 to s_032,
        ''' with the same names and the same helper. Adding a column to one run does not add it to
        ''' the other.
        ''' </summary>
        Public Overridable ReadOnly Property s_014() As Decimal
            Get
                Return GetRowDecimal("s_014")
            End Get
        End Property
        Public Overridable ReadOnly Property s_015() As Decimal
            Get
                Return GetRowDecimal("s_015")
            End Get
        End Property
        Public Overridable ReadOnly Property s_016() As Decimal
            Get
                Return GetRowDecimal("s_016")
            End Get
        End Property
        Public Overridable ReadOnly Property s_018() As Decimal
            Get
                Return GetRowDecimal("s_018")
            End Get
        End Property
        Public Overridable ReadOnly Property s_019() As Decimal
            Get
                Return GetRowDecimal("s_019")
            End Get
        End Property
        Public Overridable ReadOnly Property s_020() As Decimal
            Get
                Return GetRowDecimal("s_020")
            End Get
        End Property
        Public Overridable ReadOnly Property s_021() As Decimal
            Get
                Return GetRowDecimal("s_021")
            End Get
        End Property
        Public Overridable ReadOnly Property s_022() As Decimal
            Get
                Return GetRowDecimal("s_022")
            End Get
        End Property
        Public Overridable ReadOnly Property s_023() As Decimal
            Get
                Return GetRowDecimal("s_023")
            End Get
        End Property
        Public Overridable ReadOnly Property s_024() As Decimal
            Get
                Return GetRowDecimal("s_024")
            End Get
        End Property
        Public Overridable ReadOnly Property s_025() As Decimal
            Get
                Return GetRowDecimal("s_025")
            End Get
        End Property
        Public Overridable ReadOnly Property s_026() As Decimal
            Get
                Return GetRowDecimal("s_026")
            End Get
        End Property
        Public Overridable ReadOnly Property s_027() As Decimal
            Get
                Return GetRowDecimal("s_027")
            End Get
        End Property
        Public Overridable ReadOnly Property s_028() As Decimal
            Get
                Return GetRowDecimal("s_028")
            End Get
        End Property
        Public Overridable ReadOnly Property s_029() As Decimal
            Get
                Return GetRowDecimal("s_029")
            End Get
        End Property
        Public Overridable ReadOnly Property s_030() As Decimal
            Get
                Return GetRowDecimal("s_030")
            End Get
        End Property
        Public Overridable ReadOnly Property s_031() As Decimal
            Get
                Return GetRowDecimal("s_031")
            End Get
        End Property
        Public Overridable ReadOnly Property s_032() As Decimal
            Get
                Return GetRowDecimal("s_032")
            End Get
        End Property
        ''' <summary>
        ''' This table reads vydaj, but no prijemz or vydajz column and none of the celkom, dph or
        ''' zaklad columns of Ju_Dennik.
        ''' </summary>
        Public Overridable ReadOnly Property vydaj() As Decimal
            Get
                Return GetRowDecimal("vydaj")
            End Get
        End Property
        Public Overridable ReadOnly Property zak() As String
            Get
                Return GetRowString("zak")
            End Get
        End Property
        ''' <summary>
        ''' zaz_den and zaznam are both read as text. This class does not link them to a Ju_Dennik
        ''' row; any matching between the two tables has to be done by the caller.
        ''' </summary>
        Public Overridable ReadOnly Property zaz_den() As String
            Get
                Return GetRowString("zaz_den")
            End Get
        End Property
        ''' <summary>
        ''' Like every other member, zaznam is Overridable and ReadOnly, and nothing in the class
        ''' writes back to the table.
        ''' </summary>
        Public Overridable ReadOnly Property zaznam() As String
            Get
                Return GetRowString("zaznam")
            End Get
        End Property
    End Class
End Namespace
