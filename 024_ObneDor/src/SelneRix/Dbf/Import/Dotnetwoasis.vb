' Reads five text columns of a record through the inherited GetRowString, with no conversion and
' no state of its own.
Imports System.Data.OleDb

Namespace EcoSun.Dbf.Import

Public Class Dotnetwoasis
    Inherits VfpDbf

    Public Overridable ReadOnly Property mesiac As String
        Get
            Return GetRowString("mesiac")
        End Get
    End Property

    ''' <summary>
    ''' rok and mesiac come back as text, so comparing them orders by characters rather than by
    ''' number: "10" sorts before "9".
    ''' </summary>
    Public Overridable ReadOnly Property rok As String
        Get
            Return GetRowString("rok")
        End Get
    End Property

    Public Overridable ReadOnly Property ico As String
        Get
            Return GetRowString("ico")
        End Get
    End Property

    Public Overridable ReadOnly Property firma As String
        Get
            Return GetRowString("firma")
        End Get
    End Property

    Public Overridable ReadOnly Property diskfirma As String
        Get
            Return GetRowString("diskfirma")
        End Get
    End Property

End Class
End Namespace
