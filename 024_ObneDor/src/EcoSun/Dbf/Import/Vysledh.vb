' Exposes one table's columns as read-only typed properties over VfpDbf. Each getter passes a
' literal column name to an inherited reader on every call, and the class keeps no fields. Its
' members match Suvahah one for one: the same names, types and reader helpers. Keys, a name,
' twenty-four pocstav and obraty pairs, then settings and counters appear in that order. Code can
' therefore treat a record from either table the same way, as long as both classes change
' together.
Namespace EcoSun.Dbf.Import
Public Class Vysledh
    Inherits VfpDbf

#Region "Fields"
    ''' <summary>
    ''' cr and pc are both read through GetRowDecimal. Vysledp reads its pc with GetRowInteger
    ''' instead, though every version returns Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property cr As Decimal
        Get
            Return GetRowDecimal("cr")
        End Get
    End Property
    Public Overridable ReadOnly Property pc As Decimal
        Get
            Return GetRowDecimal("pc")
        End Get
    End Property
    Public Overridable ReadOnly Property nazovr As String
        Get
            Return GetRowString("nazovr")
        End Get
    End Property
    ''' <summary>
    ''' The amounts come in two runs of twelve pairs, suffixes 01 to 12 and 101 to 112, with pocstav
    ''' always before obraty. All forty-eight go through GetRowDecimal, keeping fractions intact.
    ''' </summary>
    Public Overridable ReadOnly Property pocstav01 As Decimal
        Get
            Return GetRowDecimal("pocstav01")
        End Get
    End Property
    ''' <summary>
    ''' Which column is read depends only on the literal; renaming the property leaves reading
    ''' unchanged, but editing the literal changes the column.
    ''' </summary>
    Public Overridable ReadOnly Property obraty01 As Decimal
        Get
            Return GetRowDecimal("obraty01")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav02 As Decimal
        Get
            Return GetRowDecimal("pocstav02")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty02 As Decimal
        Get
            Return GetRowDecimal("obraty02")
        End Get
    End Property
    ''' <summary>
    ''' Single-digit suffixes carry a leading zero. A name built for position 3 must be "pocstav"
    ''' plus "03"; "pocstav3" matches no property here.
    ''' </summary>
    Public Overridable ReadOnly Property pocstav03 As Decimal
        Get
            Return GetRowDecimal("pocstav03")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty03 As Decimal
        Get
            Return GetRowDecimal("obraty03")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav04 As Decimal
        Get
            Return GetRowDecimal("pocstav04")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty04 As Decimal
        Get
            Return GetRowDecimal("obraty04")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav05 As Decimal
        Get
            Return GetRowDecimal("pocstav05")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty05 As Decimal
        Get
            Return GetRowDecimal("obraty05")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav06 As Decimal
        Get
            Return GetRowDecimal("pocstav06")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty06 As Decimal
        Get
            Return GetRowDecimal("obraty06")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav07 As Decimal
        Get
            Return GetRowDecimal("pocstav07")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty07 As Decimal
        Get
            Return GetRowDecimal("obraty07")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav08 As Decimal
        Get
            Return GetRowDecimal("pocstav08")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty08 As Decimal
        Get
            Return GetRowDecimal("obraty08")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav09 As Decimal
        Get
            Return GetRowDecimal("pocstav09")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty09 As Decimal
        Get
            Return GetRowDecimal("obraty09")
        End Get
    End Property
    ''' <summary>
    ''' Suffix 10 is the first without padding; 10 through 12 finish the first run.
    ''' </summary>
    Public Overridable ReadOnly Property pocstav10 As Decimal
        Get
            Return GetRowDecimal("pocstav10")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty10 As Decimal
        Get
            Return GetRowDecimal("obraty10")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav11 As Decimal
        Get
            Return GetRowDecimal("pocstav11")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty11 As Decimal
        Get
            Return GetRowDecimal("obraty11")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav12 As Decimal
        Get
            Return GetRowDecimal("pocstav12")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty12 As Decimal
        Get
            Return GetRowDecimal("obraty12")
        End Get
    End Property
    ''' <summary>
    ''' The second run starts at 101 rather than 13. Position m maps to suffix 100 plus m, so m = 12
    ''' gives pocstav112 and obraty112, the last pair.
    ''' </summary>
    Public Overridable ReadOnly Property pocstav101 As Decimal
        Get
            Return GetRowDecimal("pocstav101")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty101 As Decimal
        Get
            Return GetRowDecimal("obraty101")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav102 As Decimal
        Get
            Return GetRowDecimal("pocstav102")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty102 As Decimal
        Get
            Return GetRowDecimal("obraty102")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav103 As Decimal
        Get
            Return GetRowDecimal("pocstav103")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty103 As Decimal
        Get
            Return GetRowDecimal("obraty103")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav104 As Decimal
        Get
            Return GetRowDecimal("pocstav104")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty104 As Decimal
        Get
            Return GetRowDecimal("obraty104")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav105 As Decimal
        Get
            Return GetRowDecimal("pocstav105")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty105 As Decimal
        Get
            Return GetRowDecimal("obraty105")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav106 As Decimal
        Get
            Return GetRowDecimal("pocstav106")
        End Get
    End Property
    ''' <summary>
    ''' No default is supplied here; any value for an empty or absent column comes from
    ''' GetRowDecimal.
    ''' </summary>
    Public Overridable ReadOnly Property obraty106 As Decimal
        Get
            Return GetRowDecimal("obraty106")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav107 As Decimal
        Get
            Return GetRowDecimal("pocstav107")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty107 As Decimal
        Get
            Return GetRowDecimal("obraty107")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav108 As Decimal
        Get
            Return GetRowDecimal("pocstav108")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty108 As Decimal
        Get
            Return GetRowDecimal("obraty108")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav109 As Decimal
        Get
            Return GetRowDecimal("pocstav109")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty109 As Decimal
        Get
            Return GetRowDecimal("obraty109")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav110 As Decimal
        Get
            Return GetRowDecimal("pocstav110")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty110 As Decimal
        Get
            Return GetRowDecimal("obraty110")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav111 As Decimal
        Get
            Return GetRowDecimal("pocstav111")
        End Get
    End Property
    Public Overridable ReadOnly Property obraty111 As Decimal
        Get
            Return GetRowDecimal("obraty111")
        End Get
    End Property
    Public Overridable ReadOnly Property pocstav112 As Decimal
        Get
            Return GetRowDecimal("pocstav112")
        End Get
    End Property
    ''' <summary>
    ''' This is the final amount property. There is no suffix 113, and adding one needs both a
    ''' getter and a matching column.
    ''' </summary>
    Public Overridable ReadOnly Property obraty112 As Decimal
        Get
            Return GetRowDecimal("obraty112")
        End Get
    End Property
    ''' <summary>
    ''' minrok and minrokex are further Decimal columns outside the numbered runs, read the same way
    ''' as the amounts.
    ''' </summary>
    Public Overridable ReadOnly Property minrok As Decimal
        Get
            Return GetRowDecimal("minrok")
        End Get
    End Property
    Public Overridable ReadOnly Property minrokex As Decimal
        Get
            Return GetRowDecimal("minrokex")
        End Get
    End Property
    ''' <summary>
    ''' pompc is read through GetRowInteger, unlike pc above, yet still returned as Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property pompc As Decimal
        Get
            Return GetRowInteger("pompc")
        End Get
    End Property
    Public Overridable ReadOnly Property znak As String
        Get
            Return GetRowString("znak")
        End Get
    End Property
    ''' <summary>
    ''' Despite its name, this property is Boolean and comes from GetRowBoolean.
    ''' </summary>
    Public Overridable ReadOnly Property text As Boolean
        Get
            Return GetRowBoolean("text")
        End Get
    End Property
    Public Overridable ReadOnly Property oznr As String
        Get
            Return GetRowString("oznr")
        End Get
    End Property
    ''' <summary>
    ''' perc is the only property after pompc read by GetRowDecimal; the strings zaok and cast
    ''' follow it.
    ''' </summary>
    Public Overridable ReadOnly Property perc As Decimal
        Get
            Return GetRowDecimal("perc")
        End Get
    End Property
    Public Overridable ReadOnly Property zaok As String
        Get
            Return GetRowString("zaok")
        End Get
    End Property
    Public Overridable ReadOnly Property cast As String
        Get
            Return GetRowString("cast")
        End Get
    End Property
    ''' <summary>
    ''' pocdef_s, pocdef_u, pocsum_s and pocsum_u are integer-read counters exposed as Decimal.
    ''' Convert explicitly when an Integer is needed.
    ''' </summary>
    Public Overridable ReadOnly Property pocdef_s As Decimal
        Get
            Return GetRowInteger("pocdef_s")
        End Get
    End Property
    Public Overridable ReadOnly Property pocdef_u As Decimal
        Get
            Return GetRowInteger("pocdef_u")
        End Get
    End Property
    Public Overridable ReadOnly Property pocsum_s As Decimal
        Get
            Return GetRowInteger("pocsum_s")
        End Get
    End Property
    ''' <summary>
    ''' pocsum_u is the last column. The class is identical to Suvahah, so an edit here normally
    ''' calls for the same edit there.
    ''' </summary>
    Public Overridable ReadOnly Property pocsum_u As Decimal
        Get
            Return GetRowInteger("pocsum_u")
        End Get
    End Property
#End Region

End Class
End Namespace
