' Defines a persistent Intrastat record stored through DevExpress XPO via the XpoEcoSun base
' class. Each property keeps a private backing field and writes through SetPropertyValue, so the
' owning session sees every change and marks the object modified before commit. The properties
' hold sort and item-order values, party identification and address, goods classification and
' origin, mass, quantity and amount, transaction, transport, region and delivery codes, and the
' source invoice, delivery note, customer, tax-point date, billed and acquisition figures. The
' nested IntrastatNapocet class carries most of the same values as plain fields, with no change
' tracking or persistence. Records can only be built with a UnitOfWorkEcoSun session.
Imports DevExpress.Xpo
Imports DevExpress.Utils.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations

''' <summary>
''' These custom attributes tag the class with the Intrastat application kind, a pair of table names
''' and TypTabulky's Ciselnik.Nie value. Any code that reads them from the class metadata depends on
''' these exact arguments.
''' </summary>
<Aplikacia(eAplikaciaTyp.Intrastat), NazovTabulky("Intrastat", "Intrastat"), TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tIntrastat
    Inherits XpoEcoSun

    ''' <summary>
    ''' CType on a reference type is a checked conversion. A Session that is not a UnitOfWorkEcoSun,
    ''' such as a plain Session or another UnitOfWork subclass, throws InvalidCastException before
    ''' the base constructor runs, so callers must create records inside that unit of work.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    Private _triedenie As String

    ''' <summary>
    ''' Has no Size attribute, so XPO gives its column the library's default string length. The same
    ''' holds for every string property below that lacks Size.
    ''' </summary>
    Public Property Triedenie() As String
        Get
            Return _triedenie
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue compares the old and new values, stores the new one into the
            ' backing field passed ByRef and raises the change notification under the given name.
            ' That name must match the property name exactly, or change tracking and bound editors
            ' miss the update.
            SetPropertyValue("Triedenie", _triedenie, value)
        End Set
    End Property

    Private _poradiePolozky As Integer

    ''' <summary>
    ''' An Integer, so a new object reads 0 here until assigned. Rows never given an order therefore
    ''' all tie at 0.
    ''' </summary>
    Public Property PoradiePolozky() As Integer
        Get
            Return _poradiePolozky
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("PoradiePolozky", _poradiePolozky, value)
        End Set
    End Property

    Private _prijatieodoslanie As String

    ''' <summary>
    ''' The column holds at most two characters. Each Size below is a per-column limit XPO applies
    ''' when it creates or updates the schema, not a check run in the setter.
    ''' </summary>
    <Size(2)>
    Public Property Prijatieodoslanie() As String
        Get
            Return _prijatieodoslanie
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Prijatieodoslanie", _prijatieodoslanie, value)
        End Set
    End Property

    Private _referencePeriod As String

    <Size(20)>
    Public Property ReferencePeriod() As String
        Get
            Return _referencePeriod
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ReferencePeriod", _referencePeriod, value)
        End Set
    End Property

    Private _partyID_ICDPH As String

    <Size(20)>
    Public Property PartyID_ICDPH() As String
        Get
            Return _partyID_ICDPH
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PartyID_ICDPH", _partyID_ICDPH, value)
        End Set
    End Property

    Private _partyName_Firma As String

    <Size(20)>
    Public Property PartyName_Firma() As String
        Get
            Return _partyName_Firma
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PartyName_Firma", _partyName_Firma, value)
        End Set
    End Property

    Private _streetName_Ulica As String

    <Size(20)>
    Public Property StreetName_Ulica() As String
        Get
            Return _streetName_Ulica
        End Get
        Set(ByVal value As String)
            SetPropertyValue("StreetName_Ulica", _streetName_Ulica, value)
        End Set
    End Property

    Private _postalCode_PSC As String

    <Size(20)>
    Public Property PostalCode_PSC() As String
        Get
            Return _postalCode_PSC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PostalCode_PSC", _postalCode_PSC, value)
        End Set
    End Property

    Private _cityName_Mesto As String

    <Size(20)>
    Public Property CityName_Mesto() As String
        Get
            Return _cityName_Mesto
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CityName_Mesto", _cityName_Mesto, value)
        End Set
    End Property

    Private _referencePeriod_RokMesiac As String

    ''' <summary>
    ''' One character wider than ReferencePeriod's 20. A value copied from there always fits, while
    ''' a 21-character value copied back would exceed that column.
    ''' </summary>
    <Size(21)>
    Public Property ReferencePeriod_RokMesiac() As String
        Get
            Return _referencePeriod_RokMesiac
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ReferencePeriod_RokMesiac", _referencePeriod_RokMesiac, value)
        End Set
    End Property

    Private _CN8Code_colnySadzobnik As String

    <Size(20)>
    Public Property CN8Code_colnySadzobnik() As String
        Get
            Return _CN8Code_colnySadzobnik
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CN8Code_colnySadzobnik", _CN8Code_colnySadzobnik, value)
        End Set
    End Property

    Private _goodsDescription_colnySadzobnik As String

    Public Property GoodsDescription_colnySadzobnik() As String
        Get
            Return _goodsDescription_colnySadzobnik
        End Get
        Set(ByVal value As String)
            SetPropertyValue("GoodsDescription_colnySadzobnik", _goodsDescription_colnySadzobnik, value)
        End Set
    End Property

    Private _MSConsDestCode_Stat As String

    Public Property MSConsDestCode_Stat() As String
        Get
            Return _MSConsDestCode_Stat
        End Get
        Set(ByVal value As String)
            SetPropertyValue("MSConsDestCode_Stat", _MSConsDestCode_Stat, value)
        End Set
    End Property

    Private _countryOfOriginCode_Krajina As String

    Public Property CountryOfOriginCode_Krajina() As String
        Get
            Return _countryOfOriginCode_Krajina
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CountryOfOriginCode_Krajina", _countryOfOriginCode_Krajina, value)
        End Set
    End Property

    ''' <summary>
    ''' Decimal keeps exact base-10 values, so masses, quantities and amounts summed over many lines
    ''' avoid binary rounding. Unset values read as 0.
    ''' </summary>
    Private _netMass_Hmotnost As Decimal

    Public Property NetMass_Hmotnost() As Decimal
        Get
            Return _netMass_Hmotnost
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("NetMass_Hmotnost", _netMass_Hmotnost, value)
        End Set
    End Property

    Private _quantityInSU_Mnozstvo As Decimal

    Public Property QuantityInSU_Mnozstvo() As Decimal
        Get
            Return _quantityInSU_Mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("QuantityInSU_Mnozstvo", _quantityInSU_Mnozstvo, value)
        End Set
    End Property

    Private _invoiceAmont_Suma As Decimal

    Public Property InvoiceAmont_Suma() As Decimal
        Get
            Return _invoiceAmont_Suma
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("InvoiceAmont_Suma", _invoiceAmont_Suma, value)
        End Set
    End Property

    Private _natureOfTransaction_DruhObchodu As String

    <Size(3)>
    Public Property NatureOfTransaction_DruhObchodu() As String
        Get
            Return _natureOfTransaction_DruhObchodu
        End Get
        Set(ByVal value As String)
            SetPropertyValue("NatureOfTransaction_DruhObchodu", _natureOfTransaction_DruhObchodu, value)
        End Set
    End Property

    Private _modeOfTransportCode_Doprava As String

    ''' <summary>
    ''' A single-character column, as is RegionCode_Region below. A two-character code would not
    ''' fit.
    ''' </summary>
    <Size(1)>
    Public Property ModeOfTransportCode_Doprava() As String
        Get
            Return _modeOfTransportCode_Doprava
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ModeOfTransportCode_Doprava", _modeOfTransportCode_Doprava, value)
        End Set
    End Property

    Private _regionCode_Region As String

    <Size(1)>
    Public Property RegionCode_Region() As String
        Get
            Return _regionCode_Region
        End Get
        Set(ByVal value As String)
            SetPropertyValue("RegionCode_Region", _regionCode_Region, value)
        End Set
    End Property

    Private _TODCode_DodaciePodmienky As String

    <Size(3)>
    Public Property TODCode_DodaciePodmienky() As String
        Get
            Return _TODCode_DodaciePodmienky
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TODCode_DodaciePodmienky", _TODCode_DodaciePodmienky, value)
        End Set
    End Property

    Private _partnerID_ICDPH As String

    Public Property PartnerID_ICDPH() As String
        Get
            Return _partnerID_ICDPH
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PartnerID_ICDPH", _partnerID_ICDPH, value)
        End Set
    End Property

    Private _cisloFa As Long

    ''' <summary>
    ''' FilterLookup from DevExpress.Utils.Filtering marks the property so generated filter editors
    ''' offer a lookup list of values instead of a range. CisloDl below carries the same marking.
    ''' </summary>
    <FilterLookup>
    Public Property CisloFa() As Long
        Get
            Return _cisloFa
        End Get
        Set(ByVal value As Long)
            SetPropertyValue("CisloFa", _cisloFa, value)
        End Set
    End Property

    Private _cisloDl As Long

    <FilterLookup>
    Public Property CisloDl() As Long
        Get
            Return _cisloDl
        End Get
        Set(ByVal value As Long)
            SetPropertyValue("CisloDl", _cisloDl, value)
        End Set
    End Property

    Private _cisloK As String

    ''' <summary>
    ''' Unlike the Long invoice and delivery-note numbers, this reference is text, so leading zeros
    ''' and letters are kept as entered.
    ''' </summary>
    Public Property CisloK() As String
        Get
            Return _cisloK
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CisloK", _cisloK, value)
        End Set
    End Property

    Private _nazovK As String

    Public Property NazovK() As String
        Get
            Return _nazovK
        End Get
        Set(ByVal value As String)
            SetPropertyValue("NazovK", _nazovK, value)
        End Set
    End Property

    Private _datumDanPln As Date

    ''' <summary>
    ''' Date is a value type, so an unassigned tax-point date reads as Date.MinValue rather than
    ''' Nothing. Code testing for a missing date must compare against that value.
    ''' </summary>
    Public Property DatumDanPln() As Date
        Get
            Return _datumDanPln
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumDanPln", _datumDanPln, value)
        End Set
    End Property

    Private _fakturovane As Decimal

    ''' <summary>
    ''' Fakturovane and ObstarNaklady are separate from InvoiceAmont_Suma. Setting one never updates
    ''' the others, because no setter here derives one amount from another.
    ''' </summary>
    Public Property Fakturovane() As Decimal
        Get
            Return _fakturovane
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Fakturovane", _fakturovane, value)
        End Set
    End Property

    Private _obstarNaklady As Decimal

    Public Property ObstarNaklady() As Decimal
        Get
            Return _obstarNaklady
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ObstarNaklady", _obstarNaklady, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

    Private Shared Function PridajRiadok(ByVal lpopis As String, ByVal lPoznamka As String, ByVal lObrazok As EnumObrazok) As sInfoText
        Return New sInfoText With {.lpopis = lpopis, .lPoznamka = lPoznamka, .lObrazok = lObrazok}
    End Function

    ''' <summary>
    ''' A plain nested class with public fields and no base type, so assigning its fields raises no
    ''' notifications and nothing is saved. Values reach a persisted tIntrastat only when code
    ''' copies them into its properties one by one.
    ''' </summary>
    Public Class IntrastatNapocet
        Public Triedenie As String
        Public PoradiePolozky As Integer
        ''' <summary>
        ''' Both numbers are Long, matching the persisted CisloFa and CisloDl, so copying between
        ''' the two types needs no conversion.
        ''' </summary>
        Public CisloFa, CisloDl As Long
        Public CisloK As String
        Public NazovK As String
        ''' <summary>
        ''' Like the persisted property, this Date field reads Date.MinValue when never set.
        ''' </summary>
        Public DatumDanPln As Date
        Private Prijatieodoslanie As String
        Public ReferencePeriod As String
        Public Fakturovane As Decimal
        Public ObstarNaklady As Decimal
        ''' <summary>
        ''' Has no length limit here. A value longer than the 21-character persisted column still
        ''' fits in this field and only fails once copied over and saved.
        ''' </summary>
        Public ReferencePeriod_RokMesiac As String
        Public CN8Code_colnySadzobnik As String
        Public GoodsDescription_colnySadzobnik As String
        Public MSConsDestCode_Stat As String
        Public CountryOfOriginCode_Krajina As String
        Public NetMass_Hmotnost As Decimal
        Public QuantityInSU_Mnozstvo As Decimal
        Public InvoiceAmont_Suma As Decimal
        Public NatureOfTransaction_DruhObchodu As String
        Public ModeOfTransportCode_Doprava As String
        Public RegionCode_Region As String
        Public TODCode_DodaciePodmienky As String
        ''' <summary>
        ''' The name differs from the persisted PartnerID_ICDPH. Any mapping that pairs members by
        ''' name between the two types leaves this value uncopied.
        ''' </summary>
        Public PartnerID_ICDPHpartnera As String
    End Class


End Class
