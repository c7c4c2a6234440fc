' Adds hidden alias properties to five partial classes. Each getter returns, and each setter
' assigns, another property of the same object, so an alias stores nothing of its own and reading
' either name gives the same value. NonPersistent keeps XPO from mapping the aliases to columns,
' and Browsable(False) hides them from property grids and designers. Every class aliases the
' movement code and its name. The base class and the VE and VI sums also alias issue type and
' revenue, while the PE and PI sums alias receipt type and customs code.
Imports System.ComponentModel
Imports DevExpress.Xpo

' s17 g002pb: the Slovak names the print window TlacakRekapitulacia (002) reads, writes and filters by ("TypVydaja = ?").
' Each is the property of this class whose backing field carries that name (_typPohybuKod -> MovementCode, _typVydaja ->
' IssueType, _trzba -> Revenue, _vydaj_mj -> IssueQuantity, _typPrijmu -> ReceiptType, _hs -> CustomsCode): one value,
' two names.
Namespace Global.ObneDor.EcoSun.Data.Fenrevel
Partial Public Class tRekapitulaciaPohyb

    ''' <summary>
    ''' Reads and writes MovementCode directly, so setting either name changes the one value.
    ''' </summary>
    <NonPersistent(), Browsable(False)>
    Public Property TypPohybuKod() As String
        Get
            Return MovementCode
        End Get
        Set(ByVal value As String)
            MovementCode = value
        End Set
    End Property

    ''' <summary>
    ''' MovementCodeName passes through both ways, like the code itself.
    ''' </summary>
    <NonPersistent(), Browsable(False)>
    Public Property TypPohybuKodNazov() As String
        Get
            Return MovementCodeName
        End Get
        Set(ByVal value As String)
            MovementCodeName = value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same MovementType enum as IssueType, so the value passes with no conversion.
    ''' </summary>
    <NonPersistent(), Browsable(False)>
    Public Property TypVydaja() As MovementType
        Get
            Return IssueType
        End Get
        Set(ByVal value As MovementType)
            IssueType = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal like Revenue, and the alias does no rounding or scaling.
    ''' </summary>
    <NonPersistent(), Browsable(False)>
    Public Property Trzba() As Decimal
        Get
            Return Revenue
        End Get
        Set(ByVal value As Decimal)
            Revenue = value
        End Set
    End Property

    ''' <summary>
    ''' Only the base class aliases IssueQuantity, and none of the four sum classes below has
    ''' Vydaj_mj.
    ''' </summary>
    <NonPersistent(), Browsable(False)>
    Public Property Vydaj_mj() As Decimal
        Get
            Return IssueQuantity
        End Get
        Set(ByVal value As Decimal)
            IssueQuantity = value
        End Set
    End Property

End Class

Partial Public Class tRekapitulaciaPohybSumarPE

    ''' <summary>
    ''' The PE sum has the movement-code pair and, in place of issue type and revenue, TypPrijmu and
    ''' HS.
    ''' </summary>
    <NonPersistent(), Browsable(False)>
    Public Property TypPohybuKod() As String
        Get
            Return MovementCode
        End Get
        Set(ByVal value As String)
            MovementCode = value
        End Set
    End Property

    <NonPersistent(), Browsable(False)>
    Public Property TypPohybuKodNazov() As String
        Get
            Return MovementCodeName
        End Get
        Set(ByVal value As String)
            MovementCodeName = value
        End Set
    End Property

    <NonPersistent(), Browsable(False)>
    Public Property TypPrijmu() As MovementType
        Get
            Return ReceiptType
        End Get
        Set(ByVal value As MovementType)
            ReceiptType = value
        End Set
    End Property

    ''' <summary>
    ''' HS returns CustomsCode as it is, and the alias adds no formatting.
    ''' </summary>
    <NonPersistent(), Browsable(False)>
    Public Property HS() As String
        Get
            Return CustomsCode
        End Get
        Set(ByVal value As String)
            CustomsCode = value
        End Set
    End Property

End Class

Partial Public Class tRekapitulaciaPohybSumarPI

    ''' <summary>
    ''' The PI sum carries the same four aliases as the PE sum, over its own properties.
    ''' </summary>
    <NonPersistent(), Browsable(False)>
    Public Property TypPohybuKod() As String
        Get
            Return MovementCode
        End Get
        Set(ByVal value As String)
            MovementCode = value
        End Set
    End Property

    <NonPersistent(), Browsable(False)>
    Public Property TypPohybuKodNazov() As String
        Get
            Return MovementCodeName
        End Get
        Set(ByVal value As String)
            MovementCodeName = value
        End Set
    End Property

    ''' <summary>
    ''' The receipt type uses the same MovementType enum that the issue classes use for TypVydaja.
    ''' </summary>
    <NonPersistent(), Browsable(False)>
    Public Property TypPrijmu() As MovementType
        Get
            Return ReceiptType
        End Get
        Set(ByVal value As MovementType)
            ReceiptType = value
        End Set
    End Property

    <NonPersistent(), Browsable(False)>
    Public Property HS() As String
        Get
            Return CustomsCode
        End Get
        Set(ByVal value As String)
            CustomsCode = value
        End Set
    End Property

End Class

Partial Public Class tRekapitulaciaPohybSumarVE

    ''' <summary>
    ''' The VE sum has the base class's aliases except Vydaj_mj.
    ''' </summary>
    <NonPersistent(), Browsable(False)>
    Public Property TypPohybuKod() As String
        Get
            Return MovementCode
        End Get
        Set(ByVal value As String)
            MovementCode = value
        End Set
    End Property

    <NonPersistent(), Browsable(False)>
    Public Property TypPohybuKodNazov() As String
        Get
            Return MovementCodeName
        End Get
        Set(ByVal value As String)
            MovementCodeName = value
        End Set
    End Property

    <NonPersistent(), Browsable(False)>
    Public Property TypVydaja() As MovementType
        Get
            Return IssueType
        End Get
        Set(ByVal value As MovementType)
            IssueType = value
        End Set
    End Property

    <NonPersistent(), Browsable(False)>
    Public Property Trzba() As Decimal
        Get
            Return Revenue
        End Get
        Set(ByVal value As Decimal)
            Revenue = value
        End Set
    End Property

End Class

Partial Public Class tRekapitulaciaPohybSumarVI

    ''' <summary>
    ''' The VI sum has the same four aliases as the VE sum.
    ''' </summary>
    <NonPersistent(), Browsable(False)>
    Public Property TypPohybuKod() As String
        Get
            Return MovementCode
        End Get
        Set(ByVal value As String)
            MovementCode = value
        End Set
    End Property

    <NonPersistent(), Browsable(False)>
    Public Property TypPohybuKodNazov() As String
        Get
            Return MovementCodeName
        End Get
        Set(ByVal value As String)
            MovementCodeName = value
        End Set
    End Property

    <NonPersistent(), Browsable(False)>
    Public Property TypVydaja() As MovementType
        Get
            Return IssueType
        End Get
        Set(ByVal value As MovementType)
            IssueType = value
        End Set
    End Property

    ''' <summary>
    ''' Revenue passes through unchanged, as in the base class and the VE sum.
    ''' </summary>
    <NonPersistent(), Browsable(False)>
    Public Property Trzba() As Decimal
        Get
            Return Revenue
        End Get
        Set(ByVal value As Decimal)
            Revenue = value
        End Set
    End Property

End Class

End Namespace
