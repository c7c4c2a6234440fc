' Maps four text columns onto read-only, overridable properties over VfpDbf. Each get passes its
' literal column name to GetRowString and returns the result unchanged, so no trimming or
' conversion happens in this class.
Imports ObneDor.EcoSun.CsvToDbf

' Mapovanie súboru ICDPH.DBF
Namespace EcoSun.Dbf.Import

Public Class Icdph
    Inherits VfpDbf

    Public Overridable ReadOnly Property i_icdph As String
        Get
            Return GetRowString("i_icdph")
        End Get
    End Property

    Public Overridable ReadOnly Property z_r1 As String
        Get
            Return GetRowString("z_r1")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_s As String
        Get
            Return GetRowString("kod_s")
        End Get
    End Property

    Public Overridable ReadOnly Property h_icdph As String
        Get
            Return GetRowString("h_icdph")
        End Get
    End Property
End Class
End Namespace
