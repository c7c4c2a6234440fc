' Exposes three text columns of a record as read-only properties, each read by its exact column
' name through the inherited GetRowString.
Imports System.Data.OleDb

Namespace EcoSun.Dbf.Import

Public Class Doprava
    Inherits VfpDbf

    Public Overridable ReadOnly Property z As String
        Get
            Return GetRowString("z")
        End Get
    End Property

    Public Overridable ReadOnly Property znak As String
        Get
            Return GetRowString("znak")
        End Get
    End Property

    Public Overridable ReadOnly Property s_doprav As String
        Get
            Return GetRowString("s_doprav")
        End Get
    End Property

End Class
End Namespace
