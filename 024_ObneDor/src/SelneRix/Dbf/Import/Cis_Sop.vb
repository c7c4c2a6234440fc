' Provides read-only access to one record's five columns. skupod, popis, z and kod_zmen are
' fetched as text through GetRowString, and dat_zmen is fetched as a Date through the inherited
' GetRowDate.
Imports System.Data.OleDb

Namespace EcoSun.Dbf.Import

Public Class Cis_Sop
    Inherits VfpDbf

    Public Overridable ReadOnly Property skupod As String
        Get
            Return GetRowString("skupod")
        End Get
    End Property

    Public Overridable ReadOnly Property popis As String
        Get
            Return GetRowString("popis")
        End Get
    End Property

    Public Overridable ReadOnly Property z As String
        Get
            Return GetRowString("z")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property

    ''' <summary>
    ''' dat_zmen keeps its Date type here, matching the same column in Cis_Poh, Cis_Pred and
    ''' Ind_Cen.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property

End Class
End Namespace
