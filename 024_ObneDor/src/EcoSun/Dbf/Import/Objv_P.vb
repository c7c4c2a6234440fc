' Adds six columns to the Objednavky_P row view as read-only properties over the inherited
' getters.
Namespace EcoSun.Dbf.Import

Public Class Objv_P
    Inherits Objednavky_P

    Public Overridable ReadOnly Property katcis As String
        Get
            Return GetRowString("katcis")
        End Get
    End Property
    Public Overridable ReadOnly Property zaznam_od As String
        Get
            Return GetRowString("zaznam_od")
        End Get
    End Property
    Public Overridable ReadOnly Property zaz_hovy1 As String
        Get
            Return GetRowString("zaz_hovy1")
        End Get
    End Property
    ''' <summary>
    ''' clo and dprir are plain decimal reads; neither is derived from a price column.
    ''' </summary>
    Public Overridable ReadOnly Property clo As Decimal
        Get
            Return GetRowDecimal("clo")
        End Get
    End Property
    Public Overridable ReadOnly Property dprir As Decimal
        Get
            Return GetRowDecimal("dprir")
        End Get
    End Property
    ''' <summary>
    ''' Declared without Overrides, so it hides Objednavky_P.rozv_dat by name. Both read the same
    ''' field.
    ''' </summary>
    Public Overridable ReadOnly Property rozv_dat As Date
        Get
            Return GetRowDate("rozv_dat")
        End Get
    End Property
End Class

End Namespace
