' Exposes a table's columns as read-only properties that pass their own names to VfpDbf helpers.
' porcis is integer-backed but returned as Decimal. mnozstvo, percento and hodnota keep fractions,
' and the rest are text.
Namespace EcoSun.Dbf.Import
Public Class Predpisn
    Inherits VfpDbf

    Public Sub New()
    End Sub

    ''' <summary>
    ''' porcis goes through CInt before widening, so a stored 3 reads as 3D and a fractional value
    ''' can never appear here.
    ''' </summary>
    Public Overridable ReadOnly Property porcis() As Decimal
        Get
            Return CInt(GetRowInteger("porcis"))
        End Get
    End Property

    Public Overridable ReadOnly Property cope() As String
        Get
            Return GetRowString("cope")
        End Get
    End Property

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

    Public Overridable ReadOnly Property sklad() As String
        Get
            Return GetRowString("sklad")
        End Get
    End Property

    Public Overridable ReadOnly Property mnozstvo() As Decimal
        Get
            Return GetRowDecimal("mnozstvo")
        End Get
    End Property

    ''' <summary>
    ''' percento is read as a raw Decimal. No scaling or relation to hodnota is applied in this
    ''' class.
    ''' </summary>
    Public Overridable ReadOnly Property percento() As Decimal
        Get
            Return GetRowDecimal("percento")
        End Get
    End Property

    Public Overridable ReadOnly Property hodnota() As Decimal
        Get
            Return GetRowDecimal("hodnota")
        End Get
    End Property

    Public Overridable ReadOnly Property poznamkax() As String
        Get
            Return GetRowString("poznamkax")
        End Get
    End Property

    Public Overridable ReadOnly Property nazov1() As String
        Get
            Return GetRowString("nazov1")
        End Get
    End Property

    Public Overridable ReadOnly Property z_zaznam() As String
        Get
            Return GetRowString("z_zaznam")
        End Get
    End Property

    Public Overridable ReadOnly Property z_zazhpr() As String
        Get
            Return GetRowString("z_zazhpr")
        End Get
    End Property
End Class
End Namespace
