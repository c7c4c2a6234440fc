' Persistent detail line of an accounting-closure definition row. It belongs to one
' tUctZavDefiniciaRiadok through the "UZDefiniciaRiadok-UZDetaily" association. It carries an
' account string, a tHS reference, a line-number range, a function, a summing mode, a sign rule, a
' percentage and a target column. The parent row owns these details as an aggregated collection,
' and its SumarnyRiadok alias inspects their DoCislaRiadku values.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nomenklatura)>
<NazovTabulky("Detail definície účt.závierky", "Detaily definície účt.závierky")>
Public Class tUctZavDefiniciaDetail
    Inherits XpoEcoSun

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Not stored: a new or freshly loaded object starts with False, and a value set in memory is
    ''' lost when the object is reloaded.
    ''' </summary>
    <NonPersistent>
    Public Pouzity As Boolean = False

    Private _Riadok As tUctZavDefiniciaRiadok
    Private _ucet As String
    Private _hS As tHS
    Private _popis As String
    Private _odCislaRiadku As Decimal
    Private _doCislaRiadku As Decimal
    Private _Funkcia As eFunkcia
    Private _SposobNapoctu As eUctZavNapocet
    Private _Uplatnit As eUplatnitPodlaZnamienka
    Private _percento As Decimal
    Private _stlpec As eUctZavStlpec

    ''' <summary>
    ''' Setting this reference also adds the detail to the new row's Detaily collection and removes
    ''' it from the old one, because XPO keeps both ends of an association in step.
    ''' </summary>
    <Association("UZDefiniciaRiadok-UZDetaily")>
    Public Property Riadok() As tUctZavDefiniciaRiadok
        Get
            Return _Riadok
        End Get
        Set(ByVal value As tUctZavDefiniciaRiadok)
            SetPropertyValue(Of tUctZavDefiniciaRiadok)("Riadok", _Riadok, value)
        End Set
    End Property

    ''' <summary>
    ''' The account is limited to 10 characters.
    ''' </summary>
    <Size(10)>
    <DXDisplayName(GetType(tUctZavDefiniciaDetail), "EcoSunDataRes", "Ucet", "Účet")>
    Public Property Ucet() As String
        Get
            Return _ucet
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Ucet", _ucet, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as a reference to a tHS record, not as a copy of its values.
    ''' </summary>
    <DXDisplayName(GetType(tUctZavDefiniciaDetail), "EcoSunDataRes", "HS", "HS")>
    Public Property HS() As tHS
        Get
            Return _hS
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue(Of tHS)("HS", _hS, value)
        End Set
    End Property

    ''' <summary>
    ''' The description is limited to 60 characters, and it also serves as the LogString.
    ''' </summary>
    <Size(60)>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Popis", _popis, value)
        End Set
    End Property

    <DXDisplayName(GetType(tUctZavDefiniciaDetail), "EcoSunDataRes", "OdCislaRiadku", "Od č.riadku")>
    Public Property OdCislaRiadku() As Decimal
        Get
            Return _odCislaRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("OdCislaRiadku", _odCislaRiadku, value)
        End Set
    End Property

    ''' <summary>
    ''' Any detail with DoCislaRiadku greater than 0 makes the owning row's SumarnyRiadok True. A
    ''' value of 0, which is the Decimal default, does not count.
    ''' </summary>
    <DXDisplayName(GetType(tUctZavDefiniciaDetail), "EcoSunDataRes", "DoCislaRiadku", "Do č.riadku")>
    Public Property DoCislaRiadku() As Decimal
        Get
            Return _doCislaRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DoCislaRiadku", _doCislaRiadku, value)
        End Set
    End Property

    <DXDisplayName(GetType(tUctZavDefiniciaDetail), "EcoSunDataRes", "Funkcia", "Funkcia")>
    Public Property Funkcia() As eFunkcia
        Get
            Return _Funkcia
        End Get
        Set(ByVal value As eFunkcia)
            SetPropertyValue(Of eFunkcia)("Funkcia", _Funkcia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tUctZavDefiniciaDetail), "EcoSunDataRes", "SposobNapoctu", "Spôsob nápočtu")>
    Public Property SposobNapoctu() As eUctZavNapocet
        Get
            Return _SposobNapoctu
        End Get
        Set(ByVal value As eUctZavNapocet)
            SetPropertyValue(Of eUctZavNapocet)("SposobNapoctu", _SposobNapoctu, value)
        End Set
    End Property

    <DXDisplayName(GetType(tUctZavDefiniciaDetail), "EcoSunDataRes", "Uplatnit", "Uplatniť")>
    Public Property Uplatnit() As eUplatnitPodlaZnamienka
        Get
            Return _Uplatnit
        End Get
        Set(ByVal value As eUplatnitPodlaZnamienka)
            SetPropertyValue(Of eUplatnitPodlaZnamienka)("Uplatnit", _Uplatnit, value)
        End Set
    End Property

    ''' <summary>
    ''' Kept as Decimal, so fractional percentages are stored exactly. The code places no range
    ''' check on the value.
    ''' </summary>
    <DXDisplayName(GetType(tUctZavDefiniciaDetail), "EcoSunDataRes", "Percento", "Percento")>
    Public Property Percento() As Decimal
        Get
            Return _percento
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Percento", _percento, value)
        End Set
    End Property

    <DXDisplayName(GetType(tUctZavDefiniciaDetail), "EcoSunDataRes", "Stlpec", "Stĺpec")>
    Public Property Stlpec() As eUctZavStlpec
        Get
            Return _stlpec
        End Get
        Set(ByVal value As eUctZavStlpec)
            SetPropertyValue(Of eUctZavStlpec)("Stlpec", _stlpec, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Popis
        End Get
    End Property

End Class
