' Presents one table record as read-only properties. Every column except dat_zmen is returned as a
' String through GetRowString, and dat_zmen is returned as a Date through GetRowDate, both helpers
' being inherited from VfpDbf. The class holds no state, so any code that changes which record is
' read, or how it is read, lives in the base class.
Imports System.Data.OleDb

Namespace EcoSun.Dbf.Import

''' <summary>
''' The class adds only column accessors; construction, loading and record handling come from
''' VfpDbf.
''' </summary>
Public Class Cis_Pred
    Inherits VfpDbf

    Public Overridable ReadOnly Property cispred As String
        Get
            Return GetRowString("cispred")
        End Get
    End Property

    Public Overridable ReadOnly Property popis As String
        Get
            Return GetRowString("popis")
        End Get
    End Property

    Public Overridable ReadOnly Property typ_fp As String
        Get
            Return GetRowString("typ_fp")
        End Get
    End Property

    Public Overridable ReadOnly Property druhp As String
        Get
            Return GetRowString("druhp")
        End Get
    End Property

    Public Overridable ReadOnly Property tmx As String
        Get
            Return GetRowString("tmx")
        End Get
    End Property

    Public Overridable ReadOnly Property tpoh1 As String
        Get
            Return GetRowString("tpoh1")
        End Get
    End Property

    ''' <summary>
    ''' ucet_p1 to ucet_p3 and hs_p1 to hs_p3 form three numbered pairs read as plain text; a fourth
    ''' pair would need both properties added with literals that match the column names exactly.
    ''' </summary>
    Public Overridable ReadOnly Property ucet_p1 As String
        Get
            Return GetRowString("ucet_p1")
        End Get
    End Property

    Public Overridable ReadOnly Property hs_p1 As String
        Get
            Return GetRowString("hs_p1")
        End Get
    End Property

    Public Overridable ReadOnly Property ucet_p2 As String
        Get
            Return GetRowString("ucet_p2")
        End Get
    End Property

    Public Overridable ReadOnly Property hs_p2 As String
        Get
            Return GetRowString("hs_p2")
        End Get
    End Property

    Public Overridable ReadOnly Property ucet_p3 As String
        Get
            Return GetRowString("ucet_p3")
        End Get
    End Property

    Public Overridable ReadOnly Property hs_p3 As String
        Get
            Return GetRowString("hs_p3")
        End Get
    End Property

    ''' <summary>
    ''' druhk and the ucet_k1 and ucet_k2 pair are read as text in the same way as the numbered
    ''' p-columns above.
    ''' </summary>
    Public Overridable ReadOnly Property druhk As String
        Get
            Return GetRowString("druhk")
        End Get
    End Property

    Public Overridable ReadOnly Property ucet_k1 As String
        Get
            Return GetRowString("ucet_k1")
        End Get
    End Property

    Public Overridable ReadOnly Property ucet_k2 As String
        Get
            Return GetRowString("ucet_k2")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property

    ''' <summary>
    ''' This is the only non-text column in the class, and it stays a Date rather than being
    ''' converted.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property

End Class
End Namespace
