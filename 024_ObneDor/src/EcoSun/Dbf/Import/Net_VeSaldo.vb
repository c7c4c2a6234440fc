' Presents the columns of one table as read-only typed properties, each getter handing its column
' name to a VfpDbf helper on every access; no value is cached or settable here.
Namespace EcoSun.Dbf.Import
Public Class Net_VeSaldo
    Inherits VfpDbf

    ''' <summary>
    ''' cisdok1 is the only integer column in this class. It is fetched with GetRowInteger and
    ''' converted to Decimal without loss, so 12 stays 12.
    ''' </summary>
    Public Overridable ReadOnly Property cisdok1 As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("cisdok1")
            Return value
        End Get
    End Property
    Public Overridable ReadOnly Property firma As String
        Get
            Return Me.GetRowString("firma")
        End Get
    End Property
    ''' <summary>
    ''' datum and datum_s are read independently through GetRowDate, and nothing here relates or
    ''' orders them.
    ''' </summary>
    Public Overridable ReadOnly Property datum As Date
        Get
            Return Me.GetRowDate("datum")
        End Get
    End Property
    Public Overridable ReadOnly Property datum_s As Date
        Get
            Return Me.GetRowDate("datum_s")
        End Get
    End Property
    ''' <summary>
    ''' The Decimal columns go straight through GetRowDecimal with no rounding or conversion in this
    ''' class, so any scaling comes from the base helper or the data itself.
    ''' </summary>
    Public Overridable ReadOnly Property suma_bez0 As Decimal
        Get
            Return Me.GetRowDecimal("suma_bez0")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_bezm As Decimal
        Get
            Return Me.GetRowDecimal("suma_bezm")
        End Get
    End Property
    Public Overridable ReadOnly Property sc_dphm As Decimal
        Get
            Return Me.GetRowDecimal("sc_dphm")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_bezv As Decimal
        Get
            Return Me.GetRowDecimal("suma_bezv")
        End Get
    End Property
    Public Overridable ReadOnly Property kolko As Decimal
        Get
            Return Me.GetRowDecimal("kolko")
        End Get
    End Property
    Public Overridable ReadOnly Property sc_dphv As Decimal
        Get
            Return Me.GetRowDecimal("sc_dphv")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_dphs As Decimal
        Get
            Return Me.GetRowDecimal("suma_dphs")
        End Get
    End Property
    Public Overridable ReadOnly Property mena As String
        Get
            Return Me.GetRowString("mena")
        End Get
    End Property
    Public Overridable ReadOnly Property typ As String
        Get
            Return Me.GetRowString("typ")
        End Get
    End Property

End Class
End Namespace
