' Exposes a table's columns as read-only properties over VfpDbf, reading each column by name on
' every call; the class stores nothing. All columns are strings except one Boolean and the
' DateTime change date.
Namespace EcoSun.Dbf.Import
Public Class Priubyt
    Inherits VfpDbf

#Region "Fields"
    Public Overridable ReadOnly Property sposob As String
        Get
            Return GetRowString("sposob")
        End Get
    End Property
    Public Overridable ReadOnly Property nazov As String
        Get
            Return GetRowString("nazov")
        End Get
    End Property
    ''' <summary>
    ''' znakv is read through GetRowBoolean, so how a stored logical value maps to True or False is
    ''' decided by the base class.
    ''' </summary>
    Public Overridable ReadOnly Property znakv As Boolean
        Get
            Return GetRowBoolean("znakv")
        End Get
    End Property
    Public Overridable ReadOnly Property poh_hod As String
        Get
            Return GetRowString("poh_hod")
        End Get
    End Property
    Public Overridable ReadOnly Property pucet As String
        Get
            Return GetRowString("pucet")
        End Get
    End Property
    Public Overridable ReadOnly Property ptyp As String
        Get
            Return GetRowString("ptyp")
        End Get
    End Property
    Public Overridable ReadOnly Property znaku As String
        Get
            Return GetRowString("znaku")
        End Get
    End Property
    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property
    ''' <summary>
    ''' dat_zmen is typed, while cas_zmen stays text for the caller to combine if needed.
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
