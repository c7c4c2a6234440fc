' Reads one record's columns as read-only properties: three text columns through GetRowString and
' one flag through GetRowBoolean, both inherited from VfpDbf.
Imports System.Data.OleDb

Namespace EcoSun.Dbf.Import
Public Class col_sadz
    Inherits VfpDbf


    Public Overridable ReadOnly Property p_cols As String
        Get
            Return GetRowString("p_cols")
        End Get
    End Property

    Public Overridable ReadOnly Property popis As String
        Get
            Return GetRowString("popis")
        End Get
    End Property

    Public Overridable ReadOnly Property popism As String
        Get
            Return GetRowString("popism")
        End Get
    End Property

    ''' <summary>
    ''' p_komod is the only non-text column and is returned as a Boolean without conversion.
    ''' </summary>
    Public Overridable ReadOnly Property p_komod As Boolean
        Get
            Return GetRowBoolean("p_komod")
        End Get
    End Property

End Class
End Namespace
