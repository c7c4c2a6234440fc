' Adds more columns to the Objednavky row view, each a read-only property returning what the
' inherited getter yields for its field name. Through Objednavky it also exposes every column
' declared there. Unlike Objd, it redeclares none of the base columns, so no inherited property is
' hidden here.
Namespace EcoSun.Dbf.Import

Public Class Objv
    Inherits Objednavky

    Public Overridable ReadOnly Property vs As String
        Get
            Return GetRowString("vs")
        End Get
    End Property
    ''' <summary>
    ''' cisdok2 is read through GetRowInteger like cisdok1 in Objednavky and is returned as Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property cisdok2 As Decimal
        Get
            Return GetRowInteger("cisdok2")
        End Get
    End Property
    Public Overridable ReadOnly Property iv_meno As String
        Get
            Return GetRowString("iv_meno")
        End Get
    End Property
    Public Overridable ReadOnly Property dat_edi As Date
        Get
            Return GetRowDate("dat_edi")
        End Get
    End Property
    Public Overridable ReadOnly Property ucet1 As String
        Get
            Return GetRowString("ucet1")
        End Get
    End Property
    Public Overridable ReadOnly Property kbu1 As String
        Get
            Return GetRowString("kbu1")
        End Get
    End Property
    Public Overridable ReadOnly Property iban1 As String
        Get
            Return GetRowString("iban1")
        End Get
    End Property
    Public Overridable ReadOnly Property i_swift As String
        Get
            Return GetRowString("i_swift")
        End Get
    End Property
    ''' <summary>
    ''' poslane and zposlane are independent GetRowDecimal reads, paired by name as kolko and zkolko
    ''' are in Objednavky.
    ''' </summary>
    Public Overridable ReadOnly Property poslane As Decimal
        Get
            Return GetRowDecimal("poslane")
        End Get
    End Property
    Public Overridable ReadOnly Property zposlane As Decimal
        Get
            Return GetRowDecimal("zposlane")
        End Get
    End Property
    Public Overridable ReadOnly Property datum_o As Date
        Get
            Return GetRowDate("datum_o")
        End Get
    End Property
    Public Overridable ReadOnly Property osoba_k As String
        Get
            Return GetRowString("osoba_k")
        End Get
    End Property
End Class

End Namespace
