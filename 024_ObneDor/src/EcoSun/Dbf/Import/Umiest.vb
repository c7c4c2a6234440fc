' Wraps a table of two string columns plus change stamps as read-only properties over VfpDbf; each
' getter reads its column by name on every call.
Namespace EcoSun.Dbf.Import
Public Class Umiest
    Inherits VfpDbf

#Region "Fields"
    Public Overridable ReadOnly Property znak_u As String
        Get
            Return GetRowString("znak_u")
        End Get
    End Property
    Public Overridable ReadOnly Property umiest As String
        Get
            Return GetRowString("umiest")
        End Get
    End Property
    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property
    ''' <summary>
    ''' Only the date is typed here; cas_zmen stays a string.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmen As DateTime
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property
    Public Overridable ReadOnly Property cas_zmen As String
        Get
            Return GetRowString("cas_zmen")
        End Get
    End Property
#End Region

End Class
End Namespace
