' Maps eight columns onto read-only properties over VfpDbf, one accessor call per property, with
' the property name as the column key. Seven are text reads and one is a whole-number read, and
' each is re-read on every access.
Imports ObneDor.EcoSun.CsvToDbf

' Mapovanie súboru BUcty.DBF
Namespace EcoSun.Dbf.Import

Public Class Bucty
    Inherits VfpDbf

    ''' <summary>
    ''' Declared Decimal but sourced through an Integer local, so fractional digits cannot appear
    ''' and a value such as 3 is returned as 3D.
    ''' </summary>
    Public Overridable ReadOnly Property banka As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("banka")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property nazov As String
        Get
            Return GetRowString("nazov")
        End Get
    End Property

    Public Overridable ReadOnly Property cbu As String
        Get
            Return GetRowString("cbu")
        End Get
    End Property

    Public Overridable ReadOnly Property kbu As String
        Get
            Return GetRowString("kbu")
        End Get
    End Property

    Public Overridable ReadOnly Property ucet As String
        Get
            Return GetRowString("ucet")
        End Get
    End Property

    Public Overridable ReadOnly Property typ As String
        Get
            Return GetRowString("typ")
        End Get
    End Property

    Public Overridable ReadOnly Property hs As String
        Get
            Return GetRowString("hs")
        End Get
    End Property

    Public Overridable ReadOnly Property druh As String
        Get
            Return GetRowString("druh")
        End Get
    End Property

End Class
End Namespace
