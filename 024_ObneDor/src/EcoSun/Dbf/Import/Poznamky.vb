' Exposes a small table's columns kluc, text, komu, vazbo, zapis and okraj as read-only
' properties. Each getter forwards its own name to an inherited VfpDbf helper, with no state of
' its own.
Namespace EcoSun.Dbf.Import
Public Class Poznamky
    Inherits VfpDbf

    Public Sub New()
    End Sub

    Public Overridable ReadOnly Property kluc() As String
        Get
            Return GetRowString("kluc")
        End Get
    End Property

    Public Overridable ReadOnly Property text() As String
        Get
            Return GetRowString("text")
        End Get
    End Property

    Public Overridable ReadOnly Property komu() As String
        Get
            Return GetRowString("komu")
        End Get
    End Property

    Public Overridable ReadOnly Property vazbo() As String
        Get
            Return GetRowString("vazbo")
        End Get
    End Property

    Public Overridable ReadOnly Property zapis() As String
        Get
            Return GetRowString("zapis")
        End Get
    End Property

    ''' <summary>
    ''' okraj is the only numeric column here. It is read through GetRowInteger and CInt and widened
    ''' to Decimal, so a stored 5 reads as 5D.
    ''' </summary>
    Public Overridable ReadOnly Property okraj() As Decimal
        Get
            Return CInt(GetRowInteger("okraj"))
        End Get
    End Property
End Class
End Namespace
