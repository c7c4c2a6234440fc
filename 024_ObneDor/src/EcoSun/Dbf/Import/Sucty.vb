' Reads one record of its source table through the inherited row field. s_ucet, nazov, typ and
' kod_zmen come back as right-trimmed text, or Nothing when absent. dat_zmen is a date that
' becomes Date.MinValue when absent, unconvertible or 1 January 1900.
Namespace EcoSun.Dbf.Import

Public Class Sucty
    Inherits VfpDbf

    Public Overridable ReadOnly Property s_ucet() As String
        Get
            Return GetRowString("s_ucet")
        End Get
    End Property


    Public Overridable ReadOnly Property nazov() As String
        Get
            Return GetRowString("nazov")
        End Get
    End Property


    Public Overridable ReadOnly Property typ() As String
        Get
            Return GetRowString("typ")
        End Get
    End Property


    Public Overridable ReadOnly Property dat_zmen() As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property


    Public Overridable ReadOnly Property kod_zmen() As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property

End Class
End Namespace
