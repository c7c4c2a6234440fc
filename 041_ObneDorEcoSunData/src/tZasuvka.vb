' Defines a persisted XPO record of one cash movement, with amounts in Prijem and Vydaj, a kind
' from eZasuvkaPohyb, dates, numbers and an optional link to a tDennaUzavierka document. Each
' setter goes through SetPropertyValue, so the session tracks the change and raises
' property-change notification. The constructor attaches a validator to every instance built with
' a session. DokladDennejUzavierkyExistuje is defined as a persistent alias, so it can be read on
' an object and also used in criteria and grid filters.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

<Aplikacia(eAplikaciaTyp.tZasuvka)>
<NazovTabulky("Zásuvka", "Zásuvky")>
Public Class tZasuvka
    Inherits XpoEcoSunObdobie

    Private _CisloDokladu As Integer
    Private _CisloUzavierky As Integer
    Private _dKP As String
    Private _stav As Char
    Private _Datum As Date
    Private _DatumUzatvorenia As Date
    Private _druhPohybu As eZasuvkaPohyb
    Private _prijem As Decimal
    Private _vydaj As Decimal
    Private _poznamka As String
    ''' <summary>
    ''' Holds the single-object side of the "DennaUzavierka-Zasuvka" association; XPO pairs it with
    ''' the member on tDennaUzavierka carrying the same association name.
    ''' </summary>
    Private _dokladDennejUzavierky As tDennaUzavierka

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' A new tZasuvkaValidator is created on every construction and given to
        ' ValidatorGlobal.PridajValidator; InitValidator then receives whatever validator that
        ' call returns.
        Dim Validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tZasuvkaValidator)
        InitValidator(Validator)
    End Sub


    <DXDisplayName(GetType(tZasuvka), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
    Public Property CisloDokladu As Integer
        Get
            Return _CisloDokladu
        End Get
        Set(value As Integer)
            ' The name string must match the property name exactly, because XPO uses it for change
            ' tracking and notification; a mismatch would report the wrong member.
            SetPropertyValue(Of Integer)("CisloDokladu", _CisloDokladu, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZasuvka), "EcoSunDataRes", "CisloUzavierky", "Číslo uzávierky")>
    Public Property CisloUzavierky As Integer
        Get
            Return _CisloUzavierky
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("CisloUzavierky", _CisloUzavierky, value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed makes XPO create a database index on this column, which speeds lookups and filtering
    ''' by DKP.
    ''' </summary>
    <Indexed, ShowInGrid()>
    <DXDisplayName(GetType(tZasuvka), "EcoSunDataRes", "DKP", "DKP")>
    Public Property DKP As String
        Get
            Return _dKP
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DKP", _dKP, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZasuvka), "EcoSunDataRes", "Stav", "Stav")>
    Public Property Stav As Char
        Get
            Return _stav
        End Get
        Set(value As Char)
            SetPropertyValue(Of Char)("Stav", _stav, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tZasuvka), "EcoSunDataRes", "Datum1", "Dátum")>
    Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("Datum", _Datum, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZasuvka), "EcoSunDataRes", "DatumUzatvorenia", "Dátum uzatvorenia")>
    Public Property DatumUzatvorenia As Date
        Get
            Return _DatumUzatvorenia
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumUzatvorenia", _DatumUzatvorenia, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tZasuvka), "EcoSunDataRes", "DruhPohybu1", "Druh Pohybu")>
    Public Property DruhPohybu As eZasuvkaPohyb
        Get
            Return _druhPohybu
        End Get
        Set(value As eZasuvkaPohyb)
            SetPropertyValue(Of eZasuvkaPohyb)("DruhPohybu", _druhPohybu, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tZasuvka), "EcoSunDataRes", "Prijem1", "Príjem")>
    Public Property Prijem As Decimal
        Get
            Return _prijem
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Prijem", _prijem, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tZasuvka), "EcoSunDataRes", "Vydaj1", "Výdaj")>
    Public Property Vydaj As Decimal
        Get
            Return _vydaj
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Vydaj", _vydaj, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(35) sets the database column length to 35 characters, so longer notes do not fit the
    ''' stored column.
    ''' </summary>
    <Size(35)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tZasuvka), "EcoSunDataRes", "Poznamka1", "Poznámka")>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Poznamka", _poznamka, value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed speeds finding all movements of one closing document, and the Association attribute
    ''' lets XPO keep both ends of the link consistent when either side changes.
    ''' </summary>
    <Indexed>
    <ClearReference>
    <Association("DennaUzavierka-Zasuvka")>
    <DXDisplayName(GetType(tZasuvka), "EcoSunDataRes", "DokladDennejUzavierky", "Doklad dennej uzávierky")>
    Public Property DokladDennejUzavierky As tDennaUzavierka
        Get
            Return _dokladDennejUzavierky
        End Get
        Set(value As tDennaUzavierka)
            SetPropertyValue(Of tDennaUzavierka)("DokladDennejUzavierky", _dokladDennejUzavierky, value)
        End Set
    End Property

    ''' <summary>
    ''' The alias is true exactly when a closing document is linked; in queries XPO turns the
    ''' expression into database criteria instead of loading the reference.
    ''' </summary>
    <PersistentAlias("not IsNull(DokladDennejUzavierky)")>
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tZasuvka), "EcoSunDataRes", "DokladDennejUzavierkyExistuje", "Existuje doklad dennej uzávierky")>
    Public ReadOnly Property DokladDennejUzavierkyExistuje As Boolean
        Get
            ' EvaluateAlias looks up the PersistentAlias by this name, so the string must stay
            ' equal to the property name.
            Return CType(EvaluateAlias("DokladDennejUzavierkyExistuje"), Boolean)
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Values are stored as integers, so existing numbers must never change; the first seven get 0
    ''' to 6 implicitly, in declaration order.
    ''' </summary>
    Public Enum eZasuvkaPohyb
        <Description("Nedefinovaný")> Nedefinovany
        <Description("Vklad")> Vklad
        <Description("Úvodný denný vklad")> VkladUvodny
        <Description("Výber")> Vyber
        <Description("Výber tržby")> VyberTrzba
        <Description("Výber tržby - bezhotovostné platby")> VyberTrzbaBezhotovost
        <Description("Tržba")> Trzba
        ' s17g002w: names of the other version 002's shop sale windows use; hidden, next free values
        <System.ComponentModel.Browsable(False)> VklademZPokladne = 7
        <System.ComponentModel.Browsable(False)> MalaPokladna = 8
        <System.ComponentModel.Browsable(False)> PrevodHotovosti = 9
        <System.ComponentModel.Browsable(False)> VyberNaLoteriu = 10
        <System.ComponentModel.Browsable(False)> VkladZLoterie = 11
        <System.ComponentModel.Browsable(False)> VyberNaVklady = 12

        <Description("Vklad za DU")> DUTrzba = 21
        <Description("Výber za DU - tržby")> DUVyberTrzba = 22
        ''' <summary>
        ''' Stored values come from the explicit numbers, not the declaration order, so 24 listed
        ''' before 23 changes nothing in the data.
        ''' </summary>
        <Description("Výber za DU - vklady (zostatok PZ)")> DUVyberVklady = 24
        <Description("Výber za DU - bezhotovostné platby")> DUVyberTrzbaBezhotovost = 23

        ''' <summary>
        ''' Correction kinds come in deposit and withdrawal pairs, 91 and 92 for data and 93 and 94
        ''' for the fiscal side, far from the other ranges.
        ''' </summary>
        <Description("Korekcia dát - vklad")> VkladKorekciaData = 91
        <Description("Korekcia dát - výber")> VyberKorekciaData = 92
        <Description("Korekcia fiškálu - vklad")> VkladKorekciaFiscal = 93
        <Description("Korekcia fiškálu - výber")> VyberKorekciaFiscal = 94
    End Enum
End Class
