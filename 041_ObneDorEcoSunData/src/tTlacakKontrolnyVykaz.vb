' Holds one in-memory row of document, organisation, tax, customs and unit data, described by its
' attributes as a working table for printing. The NonPersistent attribute keeps XPO from mapping
' the class to a database table, so nothing is stored when the session commits. Each property
' writes its private backing field through SetPropertyValue. DXDisplayName attributes take
' captions from the EcoSunDataRes resource and fall back to the given text.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.SqlClient
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Aplikacia, TypTabulky and NazovTabulky are framework attributes that tag the class with its
''' application, table kind and two captions. NonPersistent limits the Size attributes below to
''' metadata only.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Pomocny), NazovTabulky("Pracovná tabuľka pre tlač Kontrolného výkazu", "Pracovná tabuľka pre tlač Kontrolných výkazov"), NonPersistent> _
Public Class tTlacakKontrolnyVykaz : Inherits XPObjectObneDor
    ''' <summary>
    ''' Accepts only a UnitOfWorkEcoSun session, which is passed straight to the XPO base
    ''' constructor.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _Obdobie As String
    ''' <summary>
    ''' Size(10) caps the length of the period text in the field metadata. ShowInGrid(InGrid.System)
    ''' is repeated on most of the sized string fields below.
    ''' </summary>
    <Size(10), ShowInGrid(InGrid.System), DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "Obdobie", "Obdobie")> _
    Public Property Obdobie As String
        Get
            Return _Obdobie
        End Get
        Set(value As String)
            ' SetPropertyValue compares the old and new value, writes the backing field by
            ' reference and raises a change notification only on a real change. NameOf keeps the
            ' notified name correct if the property is renamed.
            SetPropertyValue(NameOf(Obdobie), _Obdobie, value)
        End Set
    End Property

    Private _DruhDokladu As String
    <DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "DruhDokladu", "Druh dokladu")> _
    Public Property DruhDokladu As String
        Get
            Return _DruhDokladu
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DruhDokladu), _DruhDokladu, value)
        End Set
    End Property

    Private _CisloDokladu As Long
    ''' <summary>
    ''' FilterLookup lets the DevExpress filtering UI offer existing values as a pick list. The Long
    ''' value stays 0 until it is assigned.
    ''' </summary>
    <DevExpress.Utils.Filtering.FilterLookup(),
       DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
    Public Property CisloDokladu As Long
        Get
            Return _CisloDokladu
        End Get
        Set(value As Long)
            SetPropertyValue(NameOf(CisloDokladu), _CisloDokladu, value)
        End Set
    End Property

    ''' <summary>
    ''' Organisation identifiers are kept as text rather than numbers, so leading zeros and letters
    ''' survive unchanged.
    ''' </summary>
    Private _OrganizaciaICO As String
    <Size(18), ShowInGrid(InGrid.System), DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "OrganizaciaICO", "IČO organizácie")> _
    Public Property OrganizaciaICO As String
        Get
            Return _OrganizaciaICO
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(OrganizaciaICO), _OrganizaciaICO, value)
        End Set
    End Property

    Private _OrganizaciaICDPH As String
    <Size(18), ShowInGrid(InGrid.System), DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "OrganizaciaICDPH", "IČ DPH organizácie")> _
    Public Property OrganizaciaICDPH As String
        Get
            Return _OrganizaciaICDPH
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(OrganizaciaICDPH), _OrganizaciaICDPH, value)
        End Set
    End Property

    Private _OrganizaciaNazov As String
    ''' <summary>
    ''' Attributes split over several bracket lines act exactly like one combined list, so the order
    ''' of the lines does not matter.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "OrganizaciaNazov", "Názov organizácie")>
    <Size(75), ShowInGrid(InGrid.System)>
    Public Property OrganizaciaNazov As String
        Get
            Return _OrganizaciaNazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(OrganizaciaNazov), _OrganizaciaNazov, value)
        End Set
    End Property

    Private _CisloKV As String
    <Size(40), ShowInGrid(InGrid.System)>
    <DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "CisloKV", "Číslo KV")>
    Public Property CisloKV As String
        Get
            Return _CisloKV
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CisloKV), _CisloKV, value)
        End Set
    End Property

    ''' <summary>
    ''' A VB Date cannot be Nothing, so a row whose date was never set holds Date.MinValue instead
    ''' of an empty value.
    ''' </summary>
    Private _DatumDanPln As Date
    <ShowInGrid(InGrid.System)>
    <DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "DatumDanPln", "Daňové plnenie")>
    Public Property DatumDanPln As Date
        Get
            Return _DatumDanPln
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumDanPln), _DatumDanPln, value)
        End Set
    End Property

    ''' <summary>
    ''' The amounts are independent Decimal fields that start at 0. Setting one recalculates nothing
    ''' else, including DphSadzba.
    ''' </summary>
    Private _Zaklad As Decimal
    <DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "Zaklad", "Základ")>
    Public Property Zaklad As Decimal
        Get
            Return _Zaklad
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Zaklad), _Zaklad, value)
        End Set
    End Property

    Private _Dph As Decimal
    <DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "DPH", "Dph")>
    Public Property Dph As Decimal
        Get
            Return _Dph
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Dph), _Dph, value)
        End Set
    End Property

    Private _DphSadzba As tDphSadzba
    ''' <summary>
    ''' Holds a reference to a tDphSadzba object, which is Nothing until assigned. Assigning it goes
    ''' through the same change notification as the scalar fields.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "DphSadzba", "DphSadzba")>
    Public Property DphSadzba As tDphSadzba
        Get
            Return _DphSadzba
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue(NameOf(DphSadzba), _DphSadzba, value)
        End Set
    End Property

    Private _ColnySadzobnikKod As String
    ''' <summary>
    ''' The customs tariff code and the unit code both allow at most 8 characters.
    ''' </summary>
    <Size(8), ShowInGrid(InGrid.System),
     DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "ColnySadzobnikKod", "Kód colného sadzobníka")>
    Public Property ColnySadzobnikKod As String
        Get
            Return _ColnySadzobnikKod
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ColnySadzobnikKod), _ColnySadzobnikKod, value)
        End Set
    End Property

    Private _ColnySadzobnikNazov As String
    <DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "ColnySadzobnikNazov", "Názov colného sadzobníka")>
    Public Property ColnySadzobnikNazov As String
        Get
            Return _ColnySadzobnikNazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ColnySadzobnikNazov), _ColnySadzobnikNazov, value)
        End Set
    End Property

    Private _Vydaj_mj As Decimal
    <DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "Vydaj_mj", "Výdaj MJ")>
    Public Property Vydaj_mj As Decimal
        Get
            Return _Vydaj_mj
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Vydaj_mj), _Vydaj_mj, value)
        End Set
    End Property

    Private _MJKod As String
    <Size(8), ShowInGrid(InGrid.System),
        DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "MJKod", "Kód mernej jednotky")>
    Public Property MJKod As String
        Get
            Return _MJKod
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(MJKod), _MJKod, value)
        End Set
    End Property

    ''' <summary>
    ''' DphVykaz and DphVykazKV are separate values, and neither setter derives one from the other.
    ''' </summary>
    Private _DphVykaz As Decimal
    <DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "DphVykaz", "Dph pre výkaz")>
    Public Property DphVykaz As Decimal
        Get
            Return _DphVykaz
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(DphVykaz), _DphVykaz, value)
        End Set
    End Property

    Private _DphVykazKV As Decimal
    <DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "DphVykazKV", "Dph pre výkaz KV")>
    Public Property DphVykazKV As Decimal
        Get
            Return _DphVykazKV
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(DphVykazKV), _DphVykazKV, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(50) gives this reference number more room than the short codes but less than the
    ''' 75-character organisation name.
    ''' </summary>
    Private _CisloPovodnejFA As String
    <Size(50), DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "CisloPovodnejFA", "Číslo pôvodnej FA")>
    Public Property CisloPovodnejFA As String
        Get
            Return _CisloPovodnejFA
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CisloPovodnejFA), _CisloPovodnejFA, value)
        End Set
    End Property

    Private _CelkomVykaz As Decimal
    <DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "CelkomVykaz", "Celkom pre výkaz")>
    Public Property CelkomVykaz As Decimal
        Get
            Return _CelkomVykaz
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CelkomVykaz), _CelkomVykaz, value)
        End Set
    End Property
    ''' <summary>
    ''' RiadokKV and StavDP are short text codes of at most 8 characters, and both are flagged for
    ''' the system grid.
    ''' </summary>
    Private _RiadokKV As String
    <Size(8), ShowInGrid(InGrid.System), DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "RiadokKV", "RiadokKV")>
    Public Property RiadokKV As String
        Get
            Return _RiadokKV
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(RiadokKV), _RiadokKV, value)
        End Set
    End Property

    Private _StavDP As String
    <Size(8), ShowInGrid(InGrid.System), DXDisplayName(GetType(tTlacakKontrolnyVykaz), "EcoSunDataRes", "StavDP", "Stav DP")>
    Public Property StavDP As String
        Get
            Return _StavDP
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(StavDP), _StavDP, value)
        End Set
    End Property
    ''' <summary>
    ''' Overrides the base LogString with an empty string for every instance, whatever the field
    ''' values.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
