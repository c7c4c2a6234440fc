' Exposes one table's columns as typed, read-only properties. Each getter passes its own name as
' the column name to a helper inherited from VfpDbf and returns the result. Nothing is cached or
' written, so every read calls the helper again.
Namespace EcoSun.Dbf.Import
Public Class Karty1
    Inherits VfpDbf

    Public Sub New()
    End Sub

    Public Overridable ReadOnly Property cmat() As String
        Get
            Return GetRowString("cmat")
        End Get
    End Property

    Public Overridable ReadOnly Property z_cmat() As String
        Get
            Return GetRowString("z_cmat")
        End Get
    End Property

    Public Overridable ReadOnly Property pocstav() As Decimal
        Get
            Return GetRowDecimal("pocstav")
        End Get
    End Property

    Public Overridable ReadOnly Property ident() As String
        Get
            Return GetRowString("ident")
        End Get
    End Property

    Public Overridable ReadOnly Property datum() As Date
        Get
            Return GetRowDate("datum")
        End Get
    End Property

    Public Overridable ReadOnly Property z_cmatp() As String
        Get
            Return GetRowString("z_cmatp")
        End Get
    End Property

    Public Overridable ReadOnly Property z() As String
        Get
            Return GetRowString("z")
        End Get
    End Property

    ''' <summary>
    ''' kusy and kusy_p are read through the integer helper and then widened to Decimal, so they
    ''' never carry a fraction. pocstav keeps whatever fraction GetRowDecimal returns. A stored 7
    ''' reads back as 7D.
    ''' </summary>
    Public Overridable ReadOnly Property kusy() As Decimal
        Get
            Return CInt(GetRowInteger("kusy"))
        End Get
    End Property

    Public Overridable ReadOnly Property kusy_p() As Decimal
        Get
            Return CInt(GetRowInteger("kusy_p"))
        End Get
    End Property
End Class
End Namespace
