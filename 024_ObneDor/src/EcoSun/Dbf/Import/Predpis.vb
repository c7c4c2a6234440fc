' Exposes a table's columns as read-only properties, each forwarding its own name to the VfpDbf
' helper for its type. Besides cmat, sklad and z_cmat, it reads a parallel set with a 1 suffix
' plus skladx and skladc. It then reads six numbered triples of text columns, pracov_n, porccope_n
' and z_zaznam_n for n from 1 to 6. Numeric columns are decimal except porc, which goes through
' the integer path. The class holds no state, so values are fetched on every access.
Namespace EcoSun.Dbf.Import
''' <summary>
''' Each getter is Overridable, so a derived class can swap in values for single columns while the
''' rest still read through VfpDbf.
''' </summary>
Public Class Predpis
    Inherits VfpDbf

    Public Sub New()
    End Sub

    ''' <summary>
    ''' z_cmat1, sklad1 and cmat1 are read independently of z_cmat, sklad and cmat. Nothing here
    ''' keeps the two sets in step.
    ''' </summary>
    Public Overridable ReadOnly Property z_cmat1() As String
        Get
            Return GetRowString("z_cmat1")
        End Get
    End Property

    Public Overridable ReadOnly Property sklad1() As String
        Get
            Return GetRowString("sklad1")
        End Get
    End Property

    Public Overridable ReadOnly Property cmat1() As String
        Get
            Return GetRowString("cmat1")
        End Get
    End Property

    Public Overridable ReadOnly Property skladx() As String
        Get
            Return GetRowString("skladx")
        End Get
    End Property

    Public Overridable ReadOnly Property skladc() As String
        Get
            Return GetRowString("skladc")
        End Get
    End Property

    Public Overridable ReadOnly Property styp() As String
        Get
            Return GetRowString("styp")
        End Get
    End Property

    Public Overridable ReadOnly Property z_cmat() As String
        Get
            Return GetRowString("z_cmat")
        End Get
    End Property

    Public Overridable ReadOnly Property sklad() As String
        Get
            Return GetRowString("sklad")
        End Get
    End Property

    Public Overridable ReadOnly Property cmat() As String
        Get
            Return GetRowString("cmat")
        End Get
    End Property

    Public Overridable ReadOnly Property nazov() As String
        Get
            Return GetRowString("nazov")
        End Get
    End Property

    Public Overridable ReadOnly Property mj() As String
        Get
            Return GetRowString("mj")
        End Get
    End Property

    ''' <summary>
    ''' kusy keeps fractions through GetRowDecimal, the same as Pol.kusy and unlike Karty1.kusy.
    ''' </summary>
    Public Overridable ReadOnly Property kusy() As Decimal
        Get
            Return GetRowDecimal("kusy")
        End Get
    End Property

    Public Overridable ReadOnly Property nahrady() As String
        Get
            Return GetRowString("nahrady")
        End Get
    End Property

    Public Overridable ReadOnly Property minus() As String
        Get
            Return GetRowString("minus")
        End Get
    End Property

    ''' <summary>
    ''' cenaz is returned as text, while cenas and cenan are Decimal. A numeric use of cenaz
    ''' requires the caller to parse it.
    ''' </summary>
    Public Overridable ReadOnly Property cenaz() As String
        Get
            Return GetRowString("cenaz")
        End Get
    End Property

    Public Overridable ReadOnly Property cenas() As Decimal
        Get
            Return GetRowDecimal("cenas")
        End Get
    End Property

    Public Overridable ReadOnly Property pocet_mj() As Decimal
        Get
            Return GetRowDecimal("pocet_mj")
        End Get
    End Property

    ''' <summary>
    ''' strata, cistahm and okamst are plain decimal reads. No totals or ratios are computed from
    ''' them in this class.
    ''' </summary>
    Public Overridable ReadOnly Property strata() As Decimal
        Get
            Return GetRowDecimal("strata")
        End Get
    End Property

    Public Overridable ReadOnly Property cistahm() As Decimal
        Get
            Return GetRowDecimal("cistahm")
        End Get
    End Property

    Public Overridable ReadOnly Property okamst() As Decimal
        Get
            Return GetRowDecimal("okamst")
        End Get
    End Property

    ''' <summary>
    ''' porc goes through GetRowInteger and CInt before widening. A stored 10 reads as 10D, and an
    ''' Int32 overflow would throw.
    ''' </summary>
    Public Overridable ReadOnly Property porc() As Decimal
        Get
            Return CInt(GetRowInteger("porc"))
        End Get
    End Property

    Public Overridable ReadOnly Property celok() As String
        Get
            Return GetRowString("celok")
        End Get
    End Property

    ''' <summary>
    ''' The six pracov_n/porccope_n/z_zaznam_n triples have no indexer or loop. Code that walks them
    ''' must name all eighteen properties explicitly.
    ''' </summary>
    Public Overridable ReadOnly Property pracov_1() As String
        Get
            Return GetRowString("pracov_1")
        End Get
    End Property

    Public Overridable ReadOnly Property porccope_1() As String
        Get
            Return GetRowString("porccope_1")
        End Get
    End Property

    Public Overridable ReadOnly Property z_zaznam_1() As String
        Get
            Return GetRowString("z_zaznam_1")
        End Get
    End Property

    Public Overridable ReadOnly Property pracov_2() As String
        Get
            Return GetRowString("pracov_2")
        End Get
    End Property

    Public Overridable ReadOnly Property porccope_2() As String
        Get
            Return GetRowString("porccope_2")
        End Get
    End Property

    Public Overridable ReadOnly Property z_zaznam_2() As String
        Get
            Return GetRowString("z_zaznam_2")
        End Get
    End Property

    Public Overridable ReadOnly Property pracov_3() As String
        Get
            Return GetRowString("pracov_3")
        End Get
    End Property

    Public Overridable ReadOnly Property porccope_3() As String
        Get
            Return GetRowString("porccope_3")
        End Get
    End Property

    Public Overridable ReadOnly Property z_zaznam_3() As String
        Get
            Return GetRowString("z_zaznam_3")
        End Get
    End Property

    Public Overridable ReadOnly Property pracov_4() As String
        Get
            Return GetRowString("pracov_4")
        End Get
    End Property

    Public Overridable ReadOnly Property porccope_4() As String
        Get
            Return GetRowString("porccope_4")
        End Get
    End Property

    Public Overridable ReadOnly Property z_zaznam_4() As String
        Get
            Return GetRowString("z_zaznam_4")
        End Get
    End Property

    Public Overridable ReadOnly Property pracov_5() As String
        Get
            Return GetRowString("pracov_5")
        End Get
    End Property

    Public Overridable ReadOnly Property porccope_5() As String
        Get
            Return GetRowString("porccope_5")
        End Get
    End Property

    Public Overridable ReadOnly Property z_zaznam_5() As String
        Get
            Return GetRowString("z_zaznam_5")
        End Get
    End Property

    Public Overridable ReadOnly Property pracov_6() As String
        Get
            Return GetRowString("pracov_6")
        End Get
    End Property

    Public Overridable ReadOnly Property porccope_6() As String
        Get
            Return GetRowString("porccope_6")
        End Get
    End Property

    Public Overridable ReadOnly Property z_zaznam_6() As String
        Get
            Return GetRowString("z_zaznam_6")
        End Get
    End Property

    ''' <summary>
    ''' cenan is decimal, matching cenas rather than the text cenaz.
    ''' </summary>
    Public Overridable ReadOnly Property cenan() As Decimal
        Get
            Return GetRowDecimal("cenan")
        End Get
    End Property

    Public Overridable ReadOnly Property kategoria() As String
        Get
            Return GetRowString("kategoria")
        End Get
    End Property

    Public Overridable ReadOnly Property vezba_zx() As String
        Get
            Return GetRowString("vezba_zx")
        End Get
    End Property

    Public Overridable ReadOnly Property je_z_oper() As String
        Get
            Return GetRowString("je_z_oper")
        End Get
    End Property

    ''' <summary>
    ''' per_rez is the final decimal column. Pol's per_rezk is a separate column with its own name.
    ''' </summary>
    Public Overridable ReadOnly Property per_rez() As Decimal
        Get
            Return GetRowDecimal("per_rez")
        End Get
    End Property
End Class
End Namespace
