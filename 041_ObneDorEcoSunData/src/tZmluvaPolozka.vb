' Defines two persistent XPO classes for the EcoSun application that hold rows belonging to a
' contract. tZmluvaPolozka carries items with a name, invoice text, sale and purchase price, a
' card reference kept as a Guid, and invoicing fields. tZmluvaPredmet carries items with serial
' number, accessories and location. Every property writes its private field through
' SetPropertyValue with a property name, which lets XPO record the change and mark the object
' modified. Both classes implement iPoradie to expose a row order, and both are tied to
' tZmluvaBase through named associations.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

<Fw.Data.Aplikacia(Fw.Base.eAplikaciaTyp.EcoSun)>
<Fw.Data.TypTabulky(Fw.Data.TypTabulkyAttribute.Ciselnik.Nie)>
<Fw.Data.NazovTabulky("Položka zmluvy", "Položky zmluvy")>
Public Class tZmluvaPolozka
    Inherits XpoEcoSun
    Implements Fw.Data.iPoradie

    Private _PoradieRiadku As Decimal

    ''' <summary>
    ''' Indexed, so database queries that sort or filter by row order can use an index.
    ''' </summary>
    <Indexed()> _
    <ComponentModel.DXDisplayName(GetType(tZmluvaPolozka), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku() As Decimal Implements Fw.Data.iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    Private _Zmluva As tZmluvaBase

    ''' <summary>
    ''' Two separate associations point to tZmluvaBase: "Zmluva-Polozky" through Zmluva and
    ''' "Zmluva-PolozkyNavrhu" through ZmluvaNavrh. The two references are stored independently, so
    ''' an item can have either one, both, or neither set.
    ''' </summary>
    <Association("Zmluva-Polozky")>
    <ComponentModel.DXDisplayName(GetType(tZmluvaPolozka), "EcoSunDataRes", "Zmluva", "Zmluva")>
    Public Property Zmluva As tZmluvaBase
        Get
            Return _Zmluva
        End Get
        Set(ByVal value As tZmluvaBase)
            SetPropertyValue("Zmluva", _Zmluva, value)
        End Set
    End Property

    Private _ZmluvaNavrh As tZmluvaBase

    <Association("Zmluva-PolozkyNavrhu")>
    <ComponentModel.DXDisplayName(GetType(tZmluvaPolozka), "EcoSunDataRes", "ZmluvaNavrh", "ZmluvaNavrh")>
    Public Property ZmluvaNavrh As tZmluvaBase
        Get
            Return _ZmluvaNavrh
        End Get
        Set(ByVal value As tZmluvaBase)
            SetPropertyValue("ZmluvaNavrh", _ZmluvaNavrh, value)
        End Set
    End Property

    Private _Nazov As String

    ''' <summary>
    ''' Size sets the stored column length: Nazov allows up to 250 characters, and TextNaFakture
    ''' below allows up to 100.
    ''' </summary>
    <Fw.Data.ShowInGrid>
    <Size(250)>
    <ComponentModel.DXDisplayName(GetType(tZmluvaPolozka), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _Nazov, value)
        End Set
    End Property

    Private _textNaFakture As String

    <ComponentModel.DXDisplayName(GetType(tZmluvaPolozka), "EcoSunDataRes", "TextNaFakture", "Text na faktúre")>
    <Size(100)>
    Public Property TextNaFakture As String
        Get
            Return _textNaFakture
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TextNaFakture", _textNaFakture, value)
        End Set
    End Property

    Private _Zariadenie As tZariadenie

    <ComponentModel.DXDisplayName(GetType(tZmluvaPolozka), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
    Public Property Zariadenie As tZariadenie
        Get
            Return _Zariadenie
        End Get
        Set(ByVal value As tZariadenie)
            SetPropertyValue("Zariadenie", _Zariadenie, value)
        End Set
    End Property

    Private _fakturovat As Boolean

    <ComponentModel.DXDisplayName(GetType(tZmluvaPolozka), "EcoSunDataRes", "Fakturovat", "Fakturovať")>
    Public Property Fakturovat As Boolean
        Get
            Return _fakturovat
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Fakturovat", _fakturovat, value)
        End Set
    End Property

    ''' <summary>
    ''' Cena and CenaNakup are stored as Decimal, with no rounding or range check in this class.
    ''' </summary>
    Private _cena As Decimal

    Public Property Cena As Decimal
        Get
            Return _cena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Cena", _cena, value)
        End Set
    End Property

    Private _cenaNakup As Decimal

    <ComponentModel.DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "CenaNakup", "Cena nákupná")>
    Public Property CenaNakup As Decimal
        Get
            Return _cenaNakup
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CenaNakup", _cenaNakup, value)
        End Set
    End Property

    ''' <summary>
    ''' The card is kept as its key Guid rather than as an object reference, so no association
    ''' exists. The tKarta is looked up on demand through Karta.
    ''' </summary>
    Private _kartaOid As Guid

    <ComponentModel.DXDisplayName(GetType(tZmluvaPolozka), "EcoSunDataRes", "KartaOid", "Karta Oid")>
    Public Property KartaOid As Guid
        Get
            Return _kartaOid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("KartaOid", _kartaOid, value)
        End Set
    End Property

    <Fw.Data.ShowInGrid>
    <ComponentModel.DXDisplayName(GetType(tZmluvaPolozka), "EcoSunDataRes", "Karta", "Karta")>
    ReadOnly Property Karta As tKarta
        Get
            ' An empty KartaOid returns Nothing without touching the session. Otherwise every read
            ' asks the current unit of work for the tKarta with that key, and a key with no
            ' matching object yields Nothing from XPO. The result is also stored in _Karta, but
            ' the getter queries again on each call.
            If KartaOid.IsEmpty Then
                Return Nothing
            Else
                _Karta = Uow.GetObjectByKey(Of tKarta)(KartaOid)
                Return _Karta
            End If
        End Get
    End Property
    Private _Karta As tKarta = Nothing

    ''' <summary>
    ''' DatumFa and CisloFa are plain stored values with no link to another object.
    ''' </summary>
    Private _datumFa As DateTime

    <ComponentModel.DXDisplayName(GetType(tZmluvaPolozka), "EcoSunDataRes", "DatumFa", "Dátum FA")>
    Public Property DatumFa As DateTime
        Get
            Return _datumFa
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("DatumFa", _datumFa, value)
        End Set
    End Property

    Private _cisloFa As Long

    <ComponentModel.DXDisplayName(GetType(tZmluvaPolozka), "EcoSunDataRes", "CisloFa", "Číslo FA")>
    Public Property CisloFa As Long
        Get
            Return _cisloFa
        End Get
        Set(ByVal value As Long)
            SetPropertyValue("CisloFa", _cisloFa, value)
        End Set
    End Property

    Private _historiaFakturacie As String

    ''' <summary>
    ''' Size Unlimited maps HistoriaFakturacie to an unbounded text column instead of a fixed-length
    ''' one.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <ComponentModel.DXDisplayName(GetType(tZmluvaPolozka), "EcoSunDataRes", "HistoriaFakturacie", "História fakturácie")>
    Public Property HistoriaFakturacie As String
        Get
            Return _historiaFakturacie
        End Get
        Set(ByVal value As String)
            SetPropertyValue("HistoriaFakturacie", _historiaFakturacie, value)
        End Set
    End Property

    ''' <summary>
    ''' The log text is the item's Nazov, so an item without a name logs as Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

    ''' <summary>
    ''' Only a UnitOfWorkEcoSun is accepted, which ties every instance to an EcoSun unit of work.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
End Class


<Fw.Data.Aplikacia(Fw.Base.eAplikaciaTyp.EcoSun)>
<Fw.Data.TypTabulky(Fw.Data.TypTabulkyAttribute.Ciselnik.Nie)>
<Fw.Data.NazovTabulky("Položka zmluvy", "Položky zmluvy")>
Public Class tZmluvaPredmet
    Inherits XpoEcoSun
    Implements Fw.Data.iPoradie

    Private _PoradieRiadku As Decimal

    <Indexed()> _
    <ComponentModel.DXDisplayName(GetType(tPol), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku() As Decimal Implements Fw.Data.iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    Private _Zmluva As tZmluvaBase

    <Association("Zmluva-Predmety")>
    <ComponentModel.DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Zmluva", "Zmluva")>
    Public Property Zmluva As tZmluvaBase
        Get
            Return _Zmluva
        End Get
        Set(ByVal value As tZmluvaBase)
            SetPropertyValue("Zmluva", _Zmluva, value)
        End Set
    End Property

    Private _Nazov As String

    ''' <summary>
    ''' Nazov and Prislusenstvo are unlimited text, and Umiestnenie is capped at 100 characters.
    ''' SerioveCislo has no Size attribute, so it gets XPO's default string length.
    ''' </summary>
    <Fw.Data.ShowInGrid>
    <Size(SizeAttribute.Unlimited)>
    <ComponentModel.DXDisplayName(GetType(tZmluvaPolozka), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _Nazov, value)
        End Set
    End Property

    Private _serioveCislo As String

    <Fw.Data.ShowInGrid>
    <ComponentModel.DXDisplayName(GetType(tZmluvaPolozka), "EcoSunDataRes", "SerioveCislo", "Výrobné číslo")>
    Public Property SerioveCislo As String
        Get
            Return _serioveCislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SerioveCislo", _serioveCislo, value)
        End Set
    End Property

    Private _prislusenstvo As String

    <Size(SizeAttribute.Unlimited)>
    <ComponentModel.DXDisplayName(GetType(tZmluvaPolozka), "EcoSunDataRes", "Prislusenstvo", "Príslušenstvo")>
    Public Property Prislusenstvo As String
        Get
            Return _prislusenstvo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Prislusenstvo", _prislusenstvo, value)
        End Set
    End Property

    Private _umiestnenie As String

    <Size(100)>
    Public Property Umiestnenie As String
        Get
            Return _umiestnenie
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Umiestnenie", _umiestnenie, value)
        End Set
    End Property

    Private _Zariadenie As tZariadenie

    <ComponentModel.DXDisplayName(GetType(tZmluvaPolozka), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
    Public Property Zariadenie As tZariadenie
        Get
            Return _Zariadenie
        End Get
        Set(ByVal value As tZariadenie)
            SetPropertyValue("Zariadenie", _Zariadenie, value)
        End Set
    End Property

    ''' <summary>
    ''' As in tZmluvaPolozka, the log text is Nazov and can be Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

    ''' <summary>
    ''' Accepts only a UnitOfWorkEcoSun, like tZmluvaPolozka.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
End Class
