' Maps five columns onto read-only properties over VfpDbf, reading each through the accessor for
' its kind on every get, with no caching.
Imports ObneDor.EcoSun.CsvToDbf

' Mapovanie súboru DRUHD.DBF
Namespace EcoSun.Dbf.Import

Public Class Druhd
    Inherits VfpDbf

    Public Overridable ReadOnly Property druh As String
        Get
            Return GetRowString("druh")
        End Get
    End Property

    Public Overridable ReadOnly Property nazov As String
        Get
            Return GetRowString("nazov")
        End Get
    End Property

    ''' <summary>
    ''' ako_cisdok goes through an Integer local and is widened, so a stored 2 returns 2D with no
    ''' fraction.
    ''' </summary>
    Public Overridable ReadOnly Property ako_cisdok As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("ako_cisdok")
            Return xVal
        End Get
    End Property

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
