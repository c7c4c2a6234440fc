' Non-persistent XPO row type used as a working table for printing tax data; its rows live only in
' memory and are never stored in a database table. Each property stores one value in its backing
' field through SetPropertyValue, so a change raises XPO's change notification. No property
' derives its value from another, and every value is set by the code that fills the table.
' Attributes supply captions from the EcoSunDataRes resources, string lengths and grid visibility.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

''' <summary>
''' Because of NonPersistent, XPO creates no table for this class; the other attributes only label
''' it and assign it to an application and table type.
''' </summary>
<Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.tConsulting)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.ZO)>
<NazovTabulky("Pracovná tabuľka pre tlač DPH", "Pracovná tabuľka pre tlač DPH")>
<NonPersistent()>
Public Class tTlacakDph
    Inherits XPObjectObneDor

    ''' <summary>
    ''' Takes the application's UnitOfWorkEcoSun rather than a plain Session, so rows can only be
    ''' created within that unit of work.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' DXDisplayName looks up the caption under the given key in EcoSunDataRes and falls back to
    ''' the last argument; Size(10) sets the declared string length to 10.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tTlacakDph), "EcoSunDataRes", "Obdobie", "Obdobie")>
    <Size(10)>
    <ShowInGrid(InGrid.Yes)>
    Public Property Obdobie As String
        Get
            Return _obdobie
        End Get
        Set(value As String)
            ' SetPropertyValue assigns the field and raises change notification only when the
            ' value actually differs.
            SetPropertyValue(NameOf(Obdobie), _obdobie, value)
        End Set
    End Property
    Private _obdobie As String

    ''' <summary>
    ''' FilterLookup makes DevExpress filtering offer a list of existing document numbers for this
    ''' column.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tTlacakDph), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
    <DevExpress.Utils.Filtering.FilterLookup()>
    Public Property CisloDokladu As Long
        Get
            Return _cisloDokladu
        End Get
        Set(value As Long)
            SetPropertyValue(NameOf(CisloDokladu), _cisloDokladu, value)
        End Set
    End Property
    Private _cisloDokladu As Long

    <System.ComponentModel.DXDisplayName(GetType(tTlacakDph), "EcoSunDataRes", "DruhDokladu", "Druh dokladu")>
    Public Property DruhDokladu As String
        Get
            Return _druhDokladu
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DruhDokladu), _druhDokladu, value)
        End Set
    End Property
    Private _druhDokladu As String

    ''' <summary>
    ''' A DateTime left unset stays at DateTime.MinValue, since nothing here gives it a default.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tTlacakDph), "EcoSunDataRes", "DatumDanPln", "Daňové plnenie")>
    <ShowInGrid(InGrid.Yes)>
    Public Property DatumDanPln As DateTime
        Get
            Return _datumDanPln
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DatumDanPln), _datumDanPln, value)
        End Set
    End Property
    Private _datumDanPln As DateTime

    ''' <summary>
    ''' Holds a reference to a tDphSadzba object; the rate type and level are kept as separate
    ''' strings and are not read from it here.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tTlacakDph), "EcoSunDataRes", "DphSadzba", "DphSadzba")>
    Public Property DphSadzba As tDphSadzba
        Get
            Return _dphSadzba
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue(NameOf(DphSadzba), _dphSadzba, value)
        End Set
    End Property
    Private _dphSadzba As tDphSadzba

    <System.ComponentModel.DXDisplayName(GetType(tTlacakDph), "EcoSunDataRes", "DphSadzbaTyp", "DphSadzbaTyp")>
    Public Property DphSadzbaTyp As String
        Get
            Return _dphSadzbaTyp
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DphSadzbaTyp), _dphSadzbaTyp, value)
        End Set
    End Property
    Private _dphSadzbaTyp As String

    <System.ComponentModel.DXDisplayName(GetType(tTlacakDph), "EcoSunDataRes", "DphSadzbaUroven", "DphSadzbaUroven")>
    Public Property DphSadzbaUroven As String
        Get
            Return _dphSadzbaUroven
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DphSadzbaUroven), _dphSadzbaUroven, value)
        End Set
    End Property
    Private _dphSadzbaUroven As String

    ''' <summary>
    ''' The base and tax amounts, their values before deduction, and their report and KV variants
    ''' are independent Decimal values, and nothing in this class checks that they sum or agree.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tTlacakDph), "EcoSunDataRes", "Zaklad", "Základ")>
    Public Property Zaklad As Decimal
        Get
            Return _zaklad
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Zaklad), _zaklad, value)
        End Set
    End Property
    Private _zaklad As Decimal

    <System.ComponentModel.DXDisplayName(GetType(tTlacakDph), "EcoSunDataRes", "DPH", "Dph")>
    Public Property Dph As Decimal
        Get
            Return _Dph
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Dph), _Dph, value)
        End Set
    End Property
    Private _Dph As Decimal

    <System.ComponentModel.DXDisplayName(GetType(tTlacakDph), "EcoSunDataRes", "ZakladPredOdpoctom", "Základ pred odpočtom")>
    Public Property ZakladPredOdpoctom As Decimal
        Get
            Return _zakladPredOdpoctom
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(ZakladPredOdpoctom), _zakladPredOdpoctom, value)
        End Set
    End Property
    Private _zakladPredOdpoctom As Decimal

    <System.ComponentModel.DXDisplayName(GetType(tTlacakDph), "EcoSunDataRes", "DphPredOdpoctom", "Dph pred odpočtom")>
    Public Property DphPredOdpoctom As Decimal
        Get
            Return _dphPredOdpoctom
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(DphPredOdpoctom), _dphPredOdpoctom, value)
        End Set
    End Property
    Private _dphPredOdpoctom As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tTlacakDph), "EcoSunDataRes", "ZakladVykaz", "Základ pre výkaz")>
    Public Property ZakladVykaz As Decimal
        Get
            Return _zakladVykaz
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(ZakladVykaz), _zakladVykaz, value)
        End Set
    End Property
    Private _zakladVykaz As Decimal

    <System.ComponentModel.DXDisplayName(GetType(tTlacakDph), "EcoSunDataRes", "DphVykaz", "Dph pre výkaz")>
    Public Property DphVykaz As Decimal
        Get
            Return _dphVykaz
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(DphVykaz), _dphVykaz, value)
        End Set
    End Property
    Private _dphVykaz As Decimal

    <System.ComponentModel.DXDisplayName(GetType(tTlacakDph), "EcoSunDataRes", "DphVykazKV", "Dph pre výkaz KV")>
    Public Property DphVykazKV As Decimal
        Get
            Return _dphVykazKV
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(DphVykazKV), _dphVykazKV, value)
        End Set
    End Property
    Private _dphVykazKV As Decimal

    <System.ComponentModel.DXDisplayName(GetType(tTlacakDph), "EcoSunDataRes", "OrganizaciaNazov", "Názov organizácie")>
    <ShowInGrid(InGrid.Yes)>
    <Size(75)>
    Public Property OrganizaciaNazov As String
        Get
            Return _organizaciaNazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(OrganizaciaNazov), _organizaciaNazov, value)
        End Set
    End Property
    Private _organizaciaNazov As String

    <System.ComponentModel.DXDisplayName(GetType(tTlacakDph), "EcoSunDataRes", "TypKod", "Typ dokladu")>
    <Size(10)>
    <ShowInGrid(InGrid.Yes)>
    Public Property TypKod As String
        Get
            Return _typKod
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(TypKod), _typKod, value)
        End Set
    End Property
    Private _typKod As String

    ''' <summary>
    ''' The group is an enum value set through the generic SetPropertyValue; it has no display name
    ''' attribute, so its caption comes from defaults.
    ''' </summary>
    Public Property Skupina As eSkupinaVykazuDPH
        Get
            Return _skupina
        End Get
        Set(value As eSkupinaVykazuDPH)
            SetPropertyValue(Of eSkupinaVykazuDPH)(NameOf(Skupina), _skupina, value)
        End Set
    End Property
    Private _skupina As eSkupinaVykazuDPH

    ''' <summary>
    ''' Unlimited size allows an arbitrarily long description text; nothing in this class keeps it
    ''' in step with Skupina.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <System.ComponentModel.DXDisplayName(GetType(tTlacakDph), "EcoSunDataRes", "SkupinaDescription", "Skupina")>
    Public Property SkupinaDescription As String
        Get
            Return _skupinaDescription
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(SkupinaDescription), _skupinaDescription, value)
        End Set
    End Property
    Private _skupinaDescription As String

    ''' <summary>
    ''' The three KV-related strings have no Size attribute or caption and keep the default length
    ''' and naming.
    ''' </summary>
    Public Property CisloKV As String
        Get
            Return _cisloKV
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CisloKV), _cisloKV, value)
        End Set
    End Property
    Private _cisloKV As String

    Public Property ICDPH As String
        Get
            Return _ICDPH
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ICDPH), _ICDPH, value)
        End Set
    End Property
    Private _ICDPH As String

    Public Property RiadokKV As String
        Get
            Return _RiadokKV
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(RiadokKV), _RiadokKV, value)
        End Set
    End Property
    Private _RiadokKV As String

    ''' <summary>
    ''' Every row returns an empty string for LogString, whatever its contents.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
