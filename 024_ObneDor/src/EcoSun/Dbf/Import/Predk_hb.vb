' Maps the columns of a table to read-only typed properties over VfpDbf, with one getter per
' column and no state held in the class. It shares many column names with Predkont. It also has
' kod_ban and sumuj, which Predkont lacks, and it reads banka as a String where Predkont reads it
' as Decimal.
Namespace EcoSun.Dbf.Import
Public Class Predk_hb
    Inherits VfpDbf

#Region "Fields"
    Public Overridable ReadOnly Property pk As String
        Get
            Return GetRowString("pk")
        End Get
    End Property
    Public Overridable ReadOnly Property kod_ban As String
        Get
            Return GetRowString("kod_ban")
        End Get
    End Property
    Public Overridable ReadOnly Property nazpkhb As String
        Get
            Return GetRowString("nazpkhb")
        End Get
    End Property
    Public Overridable ReadOnly Property vs As String
        Get
            Return GetRowString("vs")
        End Get
    End Property
    Public Overridable ReadOnly Property ss As String
        Get
            Return GetRowString("ss")
        End Get
    End Property
    Public Overridable ReadOnly Property ks As String
        Get
            Return GetRowString("ks")
        End Get
    End Property
    Public Overridable ReadOnly Property banka As String
        Get
            Return GetRowString("banka")
        End Get
    End Property
    Public Overridable ReadOnly Property vlbucet As String
        Get
            Return GetRowString("vlbucet")
        End Get
    End Property
    Public Overridable ReadOnly Property protiu As String
        Get
            Return GetRowString("protiu")
        End Get
    End Property
    Public Overridable ReadOnly Property protikbu As String
        Get
            Return GetRowString("protikbu")
        End Get
    End Property
    ''' <summary>
    ''' sumuj is the only Boolean here; how the stored column becomes True or False is left to
    ''' GetRowBoolean.
    ''' </summary>
    Public Overridable ReadOnly Property sumuj As Boolean
        Get
            Return GetRowBoolean("sumuj")
        End Get
    End Property
    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property
    ''' <summary>
    ''' The change date comes typed through GetRowDate, while cas_zmen stays raw text, so code that
    ''' needs both must combine them itself.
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
