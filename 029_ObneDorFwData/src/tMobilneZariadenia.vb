' Stores one mobile device registered to a mobile application: its IMEI, SIM serial and phone
' number, user, login and permission states, version and a GCM registration id. The device points
' to its application through oMobilnaAplikacia, the property that the application's
' MobilneZariadenia query filters on, and to a tUzivatel through Uzivatel. Beside those
' references, eMobilnaAplikacia and UzivatelID hold an enum value and a short text id of their
' own. Every setter goes through SetPropertyValue, so XPO tracks each change, and MobilneOperacie
' reads the device's operations by querying tMobilneZariadeniaOperacie for this record.
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.Sluzobne)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("Mobilné zariadenia", "Mobilné zariadenia")>
Public Class tMobilneZariadenia
    Inherits XPObjectObneDor

    Private _JeNoveZariadenie As Boolean
    ''' <summary>
    ''' These Type slots are shared by the whole class, not per device, and are never stored.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type

    ''' <summary>
    ''' XPO creates and loads devices through this session constructor.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Private _GcmRegistrationId As String
    Private _iDAplikacie As String
    Private _UnikatneID As String
    Private _phoneNumber As String
    Private _PopisZariadenia As String
    Private _simSerialNumber As String
    Private _IMEI As String
    Private _PhoneType As String
    Private _UzivatelID As String
    Private _DatumZapisu As Date
    Private _StavPrihlasenia As enumStavPrihlasenia
    Private _PovolenyTyp As enumPovolenieMobilZar
    Private _StavZariadenia As enumStavMobilZar
    Private _eMobilnaAplikacia As EnumMobilneAplikacie
    Private _Verzia As Int32
    Private _MobilnaAplikacia As tMobilnaAplikacia
    Private _Uzivatel As tUzivatel

    ''' <summary>
    ''' Size(20) limits the column to twenty characters, and Indexed adds a database index for
    ''' lookups by IMEI. LogString returns this value.
    ''' </summary>
    <Size(20)>
    <ShowInGrid(InGrid.Visible)>
    <Indexed>
    <DXDisplayNameAttribute(GetType(tMobilneZariadenia), "FwDataRes", "IMEI", "IMEI číslo zariadenia")>
    Public Property IMEI() As String
        Get
            Return _IMEI
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(IMEI), _IMEI, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tMobilneZariadenia), "FwDataRes", "JeNoveZariadenie", "Nové záriadenie")>
    Public Property JeNoveZariadenie() As Boolean
        Get
            Return _JeNoveZariadenie
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(JeNoveZariadenie), _JeNoveZariadenie, value)
        End Set
    End Property

    ''' <summary>
    ''' The value lives in _PhoneType but is persisted and notified as MobilZariadenieTyp, because
    ''' XPO maps the public property and SetPropertyValue receives that name.
    ''' </summary>
    <Size(20)>
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayNameAttribute(GetType(tMobilneZariadenia), "FwDataRes", "MobilZariadenieTyp", "Typ mobil.zariadenia")>
    Public Property MobilZariadenieTyp() As String
        Get
            Return _PhoneType
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(MobilZariadenieTyp), _PhoneType, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(3) gives a three-character column. This text is separate from the Uzivatel reference,
    ''' and nothing in this class keeps the two in step.
    ''' </summary>
    <Size(3)>
    <ShowInGrid(InGrid.Visible)>
    <DXDisplayNameAttribute(GetType(tMobilneZariadenia), "FwDataRes", "UzivatelID", "Užívateľ ID")>
    Public Property UzivatelID() As String
        Get
            Return _UzivatelID
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(UzivatelID), _UzivatelID, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tMobilneZariadenia), "FwDataRes", "DatumZapisu", "Datum zápisu")>
    Public Property DatumZapisu() As Date
        Get
            Return _DatumZapisu
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumZapisu), _DatumZapisu, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tMobilneZariadenia), "FwDataRes", "StavPrihlasenia", "Stav prihlásenia")>
    Public Property StavPrihlasenia() As enumStavPrihlasenia
        Get
            Return _StavPrihlasenia
        End Get
        Set(ByVal value As enumStavPrihlasenia)
            SetPropertyValue(NameOf(StavPrihlasenia), _StavPrihlasenia, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tMobilneZariadenia), "FwDataRes", "PovolenyTyp", "Povolený")>
    Public Property PovolenyTyp() As enumPovolenieMobilZar
        Get
            Return _PovolenyTyp
        End Get
        Set(ByVal value As enumPovolenieMobilZar)
            SetPropertyValue(NameOf(PovolenyTyp), _PovolenyTyp, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tMobilneZariadenia), "FwDataRes", "StavZariadenia", "Stav zariadenia")>
    Public Property StavZariadenia() As enumStavMobilZar
        Get
            Return _StavZariadenia
        End Get
        Set(ByVal value As enumStavMobilZar)
            SetPropertyValue(NameOf(StavZariadenia), _StavZariadenia, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tMobilneZariadenia), "FwDataRes", "SimSerialNumber", "Seriové číslo SIM")>
    Public Property SimSerialNumber() As String
        Get
            Return _simSerialNumber
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(SimSerialNumber), _simSerialNumber, value)
        End Set
    End Property

    ''' <summary>
    ''' Backed by _phoneNumber, with the same split between field name and persisted property name
    ''' as MobilZariadenieTyp.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tMobilneZariadenia), "FwDataRes", "TelefonneCislo", "Číslo telefónu")>
    Public Property TelefonneCislo() As String
        Get
            Return _phoneNumber
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(TelefonneCislo), _phoneNumber, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(30) limits the description column to thirty characters.
    ''' </summary>
    <Size(30)>
    <DXDisplayNameAttribute(GetType(tMobilneZariadenia), "FwDataRes", "PopisZariadenia", "Popis zariadenia")>
    Public Property PopisZariadenia() As String
        Get
            Return _PopisZariadenia
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(PopisZariadenia), _PopisZariadenia, value)
        End Set
    End Property
    ''' <summary>
    ''' Enum copy of the application id kept beside oMobilnaAplikacia. Nothing here keeps the two in
    ''' step, so code reading one should not assume the other matches.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tMobilneZariadenia), "FwDataRes", "eMobilnaAplikacia", "Mobilná aplikácia ID")>
    Public Property eMobilnaAplikacia() As EnumMobilneAplikacie
        Get
            Return _eMobilnaAplikacia
        End Get
        Set(ByVal value As EnumMobilneAplikacie)
            SetPropertyValue(NameOf(eMobilnaAplikacia), _eMobilnaAplikacia, value)
        End Set
    End Property
    <DXDisplayNameAttribute(GetType(tMobilneZariadenia), "FwDataRes", "Verzia", "Verzia")>
    Public Property Verzia() As Int32
        Get
            Return _Verzia
        End Get
        Set(ByVal value As Int32)
            SetPropertyValue(NameOf(Verzia), _Verzia, value)
        End Set
    End Property

    ''' <summary>
    ''' tMobilnaAplikacia.MobilneZariadenia filters on this property through a criteria string, so
    ''' renaming it requires changing that string as well.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tMobilneZariadenia), "FwDataRes", "oMobilnaAplikacia", "Mobilná aplikácia")>
    Public Property oMobilnaAplikacia() As tMobilnaAplikacia
        Get
            Return _MobilnaAplikacia
        End Get
        Set(ByVal value As tMobilnaAplikacia)
            SetPropertyValue(NameOf(oMobilnaAplikacia), _MobilnaAplikacia, value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed for lookups but never shown in grids, and it has no display-name attribute.
    ''' </summary>
    <ShowInGrid(InGrid.Never)>
    <Indexed>
    Public Property UnikatneID() As String
        Get
            Return _UnikatneID
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(UnikatneID), _UnikatneID, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tMobilneZariadenia), "FwDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns IMEI, which is Nothing until an IMEI has been assigned.
            Return IMEI
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tMobilneZariadenia), "FwDataRes", "Uzivatel", "Užívateľ")>
    Public Property Uzivatel() As tUzivatel
        Get
            Return _Uzivatel
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue(NameOf(Uzivatel), _Uzivatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Size Unlimited lets values longer than XPO's default 100-character string column fit.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayNameAttribute(GetType(tMobilneZariadenia), "FwDataRes", "GcmRegistrationId", "GcmRegistrationId")>
    Public Property GcmRegistrationId() As String
        Get
            Return _GcmRegistrationId
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(GcmRegistrationId), _GcmRegistrationId, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tMobilneZariadenia), "FwDataRes", "MobilneOperacie", "Mobilné zariadenia operacie")>
    Public ReadOnly Property MobilneOperacie() As XPCollectionSun(Of tMobilneZariadeniaOperacie)
        Get
            ' Builds a new collection on every read, filtered by the MobilneZariadenie reference
            ' of each operation to this device's Oid.
            Dim res = New XPCollectionSun(Of tMobilneZariadeniaOperacie)(Session, CriteriaOperator.Parse("MobilneZariadenie.Oid = ?", Oid))
            Return res
        End Get
    End Property
End Class
