' Exposes one row of a movement-style table through VfpDbf. The amounts ciastka, suma and pero,
' and their e-suffixed companions ciastkae and sumae, are read with GetRowDecimal. The identifiers
' evci and cisdok come from GetRowInteger and are returned as Decimal. The two dates use
' GetRowDate, idos is the only flag, and every other column is a string. Nothing is stored between
' calls, so each property reflects what the base class currently holds.
Namespace EcoSun.Dbf.Import
Partial Public Class Pohyby
    Inherits VfpDbf

    ''' <summary>
    ''' Read as an integer and exposed as Decimal, so comparisons with other Decimal columns such as
    ''' Pokladna.cisdok need no conversion.
    ''' </summary>
    Public Overridable ReadOnly Property evci As Decimal
        Get
            Return GetRowInteger("evci")
        End Get
    End Property

    Public Overridable ReadOnly Property dpoh As String
        Get
            Return GetRowString("dpoh")
        End Get
    End Property

    Public Overridable ReadOnly Property sposob As String
        Get
            Return GetRowString("sposob")
        End Get
    End Property

    Public Overridable ReadOnly Property druh As String
        Get
            Return GetRowString("druh")
        End Get
    End Property

    Public Overridable ReadOnly Property cisdok As Decimal
        Get
            Return GetRowInteger("cisdok")
        End Get
    End Property

    ''' <summary>
    ''' Read with GetRowDecimal, so fractional amounts reach the caller. ciastkae, near the end of
    ''' the class, is a separate column read the same way.
    ''' </summary>
    Public Overridable ReadOnly Property ciastka As Decimal
        Get
            Return GetRowDecimal("ciastka")
        End Get
    End Property

    Public Overridable ReadOnly Property datum As DateTime
        Get
            Return GetRowDate("datum")
        End Get
    End Property

    Public Overridable ReadOnly Property uct As String
        Get
            Return GetRowString("uct")
        End Get
    End Property

    Public Overridable ReadOnly Property pozn As String
        Get
            Return GetRowString("pozn")
        End Get
    End Property

    ''' <summary>
    ''' md and dl each have a typ companion, typmd and typdl, and an hs companion, hsmd and hsdl.
    ''' All six are strings returned as stored.
    ''' </summary>
    Public Overridable ReadOnly Property md As String
        Get
            Return GetRowString("md")
        End Get
    End Property

    Public Overridable ReadOnly Property typmd As String
        Get
            Return GetRowString("typmd")
        End Get
    End Property

    Public Overridable ReadOnly Property dl As String
        Get
            Return GetRowString("dl")
        End Get
    End Property

    Public Overridable ReadOnly Property typdl As String
        Get
            Return GetRowString("typdl")
        End Get
    End Property

    Public Overridable ReadOnly Property hsmd As String
        Get
            Return GetRowString("hsmd")
        End Get
    End Property

    Public Overridable ReadOnly Property hsdl As String
        Get
            Return GetRowString("hsdl")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property dat_zmen As DateTime
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property cas_zmen As String
        Get
            Return GetRowString("cas_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property ver_zmen As String
        Get
            Return GetRowString("ver_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property suma As Decimal
        Get
            Return GetRowDecimal("suma")
        End Get
    End Property

    ''' <summary>
    ''' Two string columns sharing the obdo_poh stem and differing only in the last letter. Neither
    ''' is converted to a number or date here.
    ''' </summary>
    Public Overridable ReadOnly Property obdo_pohm As String
        Get
            Return GetRowString("obdo_pohm")
        End Get
    End Property

    Public Overridable ReadOnly Property obdo_pohr As String
        Get
            Return GetRowString("obdo_pohr")
        End Get
    End Property

    Public Overridable ReadOnly Property ver_dopoh As String
        Get
            Return GetRowString("ver_dopoh")
        End Get
    End Property

    Public Overridable ReadOnly Property pero As Decimal
        Get
            Return GetRowDecimal("pero")
        End Get
    End Property

    Public Overridable ReadOnly Property odcel As String
        Get
            Return GetRowString("odcel")
        End Get
    End Property

    Public Overridable ReadOnly Property zaznam As String
        Get
            Return GetRowString("zaznam")
        End Get
    End Property

    ''' <summary>
    ''' The only Boolean in this class. z_dosu, next, is a separate string column.
    ''' </summary>
    Public Overridable ReadOnly Property idos As Boolean
        Get
            Return GetRowBoolean("idos")
        End Get
    End Property

    Public Overridable ReadOnly Property z_dosu As String
        Get
            Return GetRowString("z_dosu")
        End Get
    End Property

    Public Overridable ReadOnly Property ciastkae As Decimal
        Get
            Return GetRowDecimal("ciastkae")
        End Get
    End Property

    ''' <summary>
    ''' sumae pairs with suma, and ciastkae with ciastka. Both e-suffixed columns are read through
    ''' the same decimal getter as their counterparts.
    ''' </summary>
    Public Overridable ReadOnly Property sumae As Decimal
        Get
            Return GetRowDecimal("sumae")
        End Get
    End Property

End Class
End Namespace
