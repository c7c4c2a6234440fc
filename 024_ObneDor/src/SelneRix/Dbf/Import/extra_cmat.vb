' Exposes five columns of a record as read-only String properties, each fetched by its exact
' column name through the inherited GetRowString, with no state or conversion of its own.
Imports System.Data.OleDb

Namespace EcoSun.Dbf.Import

Public Class extra_cmat
    Inherits VfpDbf

    Public Overridable ReadOnly Property cmat_eck As String
        Get
            Return GetRowString("cmat_eck")
        End Get
    End Property

    Public Overridable ReadOnly Property rid As String
        Get
            Return GetRowString("rid")
        End Get
    End Property

    ''' <summary>
    ''' s_stamp is read as plain text, so any ordering or comparison on it is done by characters,
    ''' not as a date or number.
    ''' </summary>
    Public Overridable ReadOnly Property s_stamp As String
        Get
            Return GetRowString("s_stamp")
        End Get
    End Property

    Public Overridable ReadOnly Property z_cmat_eck As String
        Get
            Return GetRowString("z_cmat_eck")
        End Get
    End Property


    Public Overridable ReadOnly Property extra_eck As String
        Get
            Return GetRowString("extra_eck")
        End Get
    End Property

End Class
End Namespace
