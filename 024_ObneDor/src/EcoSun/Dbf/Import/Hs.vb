' Maps five columns onto read-only properties over VfpDbf. Four are text reads and dat_zmen is a
' date read, each re-read on every access.
Imports ObneDor.EcoSun.CsvToDbf

' Mapovanie súboru HS.DBF
Namespace EcoSun.Dbf.Import

Public Class Hs
    Inherits VfpDbf

    Public Overridable ReadOnly Property hs As String
        Get
            Return GetRowString("hs")
        End Get
    End Property

    Public Overridable ReadOnly Property nazov As String
        Get
            Return GetRowString("nazov")
        End Get
    End Property

    Public Overridable ReadOnly Property hs_ucto As String
        Get
            Return GetRowString("hs_ucto")
        End Get
    End Property

    ''' <summary>
    ''' dat_zmen comes from GetRowDate as a Date, with no conversion or check in this class.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property
End Class
End Namespace
