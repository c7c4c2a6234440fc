' Maps a table's columns onto read-only properties that each pass their own name to the matching
' VfpDbf helper. Unlike Pol and Pol_Vp, its integer columns cisdok, cisdok1, dph and akacena are
' typed Integer and return GetRowInteger's value directly, with no CInt and no widening to
' Decimal. Prices and kusy use GetRowDecimal, and three columns are dates. The class keeps no
' state, so every property read calls a helper anew.
Namespace EcoSun.Dbf.Import
Public Class Precen
    Inherits VfpDbf

    Public Sub New()
    End Sub

    Public Overridable ReadOnly Property z() As String
        Get
            Return GetRowString("z")
        End Get
    End Property

    ''' <summary>
    ''' Returns an Integer, so a value from here compared with Pol.cisdok (a Decimal) is widened
    ''' implicitly, and 105 equals 105D.
    ''' </summary>
    Public Overridable ReadOnly Property cisdok() As Integer
        Get
            Return GetRowInteger("cisdok")
        End Get
    End Property

    Public Overridable ReadOnly Property cisdok1() As Integer
        Get
            Return GetRowInteger("cisdok1")
        End Get
    End Property

    ''' <summary>
    ''' datum_pr, dat_zmc and zm_dat are Date value types. If GetRowDate yields Nothing, each
    ''' becomes the default Date, never Nothing.
    ''' </summary>
    Public Overridable ReadOnly Property datum_pr() As Date
        Get
            Return GetRowDate("datum_pr")
        End Get
    End Property

    Public Overridable ReadOnly Property tpoh() As String
        Get
            Return GetRowString("tpoh")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_hpr() As String
        Get
            Return GetRowString("zaz_hpr")
        End Get
    End Property

    Public Overridable ReadOnly Property zn_odd() As String
        Get
            Return GetRowString("zn_odd")
        End Get
    End Property

    Public Overridable ReadOnly Property cmat() As String
        Get
            Return GetRowString("cmat")
        End Get
    End Property

    Public Overridable ReadOnly Property nazov() As String
        Get
            Return GetRowString("nazov")
        End Get
    End Property

    Public Overridable ReadOnly Property sklad() As String
        Get
            Return GetRowString("sklad")
        End Get
    End Property

    Public Overridable ReadOnly Property dph() As Integer
        Get
            Return GetRowInteger("dph")
        End Get
    End Property

    Public Overridable ReadOnly Property cenaskl() As Decimal
        Get
            Return GetRowDecimal("cenaskl")
        End Get
    End Property

    ''' <summary>
    ''' akacena is an Integer column returned as is, unlike the decimal price columns around it.
    ''' </summary>
    Public Overridable ReadOnly Property akacena() As Integer
        Get
            Return GetRowInteger("akacena")
        End Get
    End Property

    Public Overridable ReadOnly Property kusy() As Decimal
        Get
            Return GetRowDecimal("kusy")
        End Get
    End Property

    ''' <summary>
    ''' cena_p, cena_pd, cens_p, cens_pd and later cena_n are separate decimal reads. Nothing here
    ''' derives one from another.
    ''' </summary>
    Public Overridable ReadOnly Property cena_p() As Decimal
        Get
            Return GetRowDecimal("cena_p")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_pd() As Decimal
        Get
            Return GetRowDecimal("cena_pd")
        End Get
    End Property

    Public Overridable ReadOnly Property cens_p() As Decimal
        Get
            Return GetRowDecimal("cens_p")
        End Get
    End Property

    Public Overridable ReadOnly Property cens_pd() As Decimal
        Get
            Return GetRowDecimal("cens_pd")
        End Get
    End Property

    Public Overridable ReadOnly Property dat_zmc() As Date
        Get
            Return GetRowDate("dat_zmc")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_n() As Decimal
        Get
            Return GetRowDecimal("cena_n")
        End Get
    End Property

    Public Overridable ReadOnly Property z_cmat() As String
        Get
            Return GetRowString("z_cmat")
        End Get
    End Property

    Public Overridable ReadOnly Property zm_kod() As String
        Get
            Return GetRowString("zm_kod")
        End Get
    End Property

    Public Overridable ReadOnly Property zm_meno() As String
        Get
            Return GetRowString("zm_meno")
        End Get
    End Property

    Public Overridable ReadOnly Property zm_dat() As Date
        Get
            Return GetRowDate("zm_dat")
        End Get
    End Property

    ''' <summary>
    ''' zm_cas is text, kept apart from the Date zm_dat. Any combination of the two into one value
    ''' happens outside this class.
    ''' </summary>
    Public Overridable ReadOnly Property zm_cas() As String
        Get
            Return GetRowString("zm_cas")
        End Get
    End Property

    Public Overridable ReadOnly Property zm_pozn() As String
        Get
            Return GetRowString("zm_pozn")
        End Get
    End Property
End Class
End Namespace
