' Exposes one table record as read-only properties, each getter looking up a column by its literal
' name through the GetRowString, GetRowInteger, GetRowDate or GetRowDecimal helpers inherited from
' VfpDbf. Every property is declared As String, so Visual Basic's implicit conversion turns the
' non-text readings into text on return. The class keeps no fields of its own, so each value comes
' from the inherited helpers at the moment it is read.
Imports System.Data.OleDb

Namespace EcoSun.Dbf.Import

''' <summary>
''' Adding a column means adding another ReadOnly property whose string literal matches the column
''' name exactly; the property name plays no part in the lookup.
''' </summary>
Public Class C_sklepo
    Inherits VfpDbf

    Public Overridable ReadOnly Property id_sklep As String
        Get
            Return GetRowString("id_sklep")
        End Get
    End Property

    Public Overridable ReadOnly Property ean_sklep As String
        Get
            Return GetRowString("ean_sklep")
        End Get
    End Property

    Public Overridable ReadOnly Property naz_sklep As String
        Get
            Return GetRowString("naz_sklep")
        End Get
    End Property

    Public Overridable ReadOnly Property cis_sklep As String
        Get
            Return GetRowString("cis_sklep")
        End Get
    End Property

    Public Overridable ReadOnly Property regal_skl As String
        Get
            Return GetRowString("regal_skl")
        End Get
    End Property

    Public Overridable ReadOnly Property buda_skl As String
        Get
            Return GetRowString("buda_skl")
        End Get
    End Property

    ''' <summary>
    ''' surx_skl, sury_skl and surz_skl read integer columns and return the number as its digit
    ''' text, so a stored 12 comes back as "12" and -3 as "-3".
    ''' </summary>
    Public Overridable ReadOnly Property surx_skl As String
        Get
            Return GetRowInteger("surx_skl")
        End Get
    End Property

    Public Overridable ReadOnly Property sury_skl As String
        Get
            Return GetRowInteger("sury_skl")
        End Get
    End Property

    Public Overridable ReadOnly Property surz_skl As String
        Get
            Return GetRowInteger("surz_skl")
        End Get
    End Property

    ''' <summary>
    ''' The date from GetRowDate is converted to a culture-dependent string, so code that needs a
    ''' Date must parse it back under the same culture.
    ''' </summary>
    Public Overridable ReadOnly Property datum_skl As String
        Get
            Return GetRowDate("datum_skl")
        End Get
    End Property

    Public Overridable ReadOnly Property sprav_skl As String
        Get
            Return GetRowString("sprav_skl")
        End Get
    End Property

    ''' <summary>
    ''' porw_skl follows the same integer-to-text path as the surx_skl group.
    ''' </summary>
    Public Overridable ReadOnly Property porw_skl As String
        Get
            Return GetRowInteger("porw_skl")
        End Get
    End Property

    Public Overridable ReadOnly Property rega_skl As String
        Get
            Return GetRowString("rega_skl")
        End Get
    End Property

    Public Overridable ReadOnly Property sklad As String
        Get
            Return GetRowString("sklad")
        End Get
    End Property

    ''' <summary>
    ''' okstav is read as a decimal and handed back as text, so 1.5 appears with the current
    ''' culture's separator, for example "1,5" where the separator is a comma.
    ''' </summary>
    Public Overridable ReadOnly Property okstav As String
        Get
            Return GetRowDecimal("okstav")
        End Get
    End Property

    Public Overridable ReadOnly Property polic_skl As String
        Get
            Return GetRowString("polic_skl")
        End Get
    End Property

End Class
End Namespace
