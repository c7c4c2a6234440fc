' Persists one price-history entry for a stock card as a DevExpress XPO business object. The
' catalog, card and warehouse are held as plain indexed Guid values, not object references, so an
' entry can be found by key without loading those objects. The card number and name are held as
' text for grid display. Each entry also holds the price type, the previous and new prices with
' and without DPH, two dates, document numbers, agenda, source and the user who made the change.
Imports System.Web.UI
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

''' <summary>
''' BusinessObjekt historia cien
''' </summary>
<ObneDor.Fw.Data.Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.EcoSun)> 
<ObneDor.Fw.Data.NazovTabulky("História cien", "História cien")>
Public Class tHistoriaCeny : Inherits XpoEcoSun

    ''' <summary>
    ''' Entries can only be created in a UnitOfWorkEcoSun session, which is passed unchanged to the
    ''' XpoEcoSun base.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Indexed makes XPO create a database index on this column, so lookups and filters by catalog
    ''' Guid can use it.
    ''' </summary>
    <Indexed()>
    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "Katalog", "Katalóg")> _
    Public Property Katalog() As Guid
        Get
            Return _katalog
        End Get
        Set(ByVal value As Guid)
            ' SetPropertyValue updates the backing field and raises the XPO change notification,
            ' so the object is marked modified; assigning _katalog directly would skip that.
            SetPropertyValue("Katalog", _katalog, value)
        End Set
    End Property
    Private _katalog As Guid

    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "Neviazana", "Neviazaná")>
    Public Property Neviazana As Boolean
        Get
            Return _neviazana
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Neviazana", _neviazana, value)
        End Set
    End Property
    Private _neviazana As Boolean


    ''' <summary>
    ''' Holds the card's Oid as a bare Guid; LogString prints it, and no card object is resolved
    ''' from it in this class.
    ''' </summary>
    <Indexed()>
    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "SkladKartaOid", "Karta Oid")> _
    Public Property SkladKarta() As Guid
        Get
            Return _skladKarta
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("SkladKarta", _skladKarta, Value)
        End Set
    End Property
    Private _skladKarta As Guid

    <ObneDor.Fw.Data.ShowInGrid()> _
    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "KartaCislo", "Číslo karty")> _
    Public Property KartaCislo As String
    
    <ObneDor.Fw.Data.ShowInGrid()> _
    <DevExpress.Xpo.Size(250)> _
    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "KartaNazov", "Názov karty")> _
    Public Property KartaNazov As String

    <Indexed()>
    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "SkladOid", "Sklad")> _
    Public Property Sklad() As Guid
        Get
            Return _sklad
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("Sklad", _sklad, Value)
        End Set
    End Property
    Private _sklad As Guid

    <ObneDor.Fw.Data.ShowInGrid()> _
    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "Zmenil", "Zmenil")> _
    Public Property Zmenil As String

    ''' <summary>
    ''' Unlike Zmenil, which is free text, this is a reference to a tUzivatel object and goes
    ''' through SetPropertyValue.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "Zodpovedny", "Zodpovedný")>
    Public Property Zodpovedny() As tUzivatel
        Get
            Return _Zodpovedny
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue("Zodpovedny", _Zodpovedny, value)
        End Set
    End Property
    Private _Zodpovedny As tUzivatel

    <Indexed()> 
    <ObneDor.Fw.Data.ShowInGrid()> _
    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "TypCeny", "Typ ceny")> _
    Public Property TypCeny As eCenoveHladiny

    ''' <summary>
    ''' The Povodna pair holds the prices before the change and CenaDph/CenaBezDph the prices after
    ''' it, so one row shows both sides of a single change, e.g. 10.00 before and 12.00 after
    ''' without DPH.
    ''' </summary>
    <ObneDor.Fw.Data.ShowInGrid()> _
    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "CenaBezDphPovodna", "Pôvodná cena bez DPH")> _
    Public Property CenaBezDphPovodna As Decimal

    <ObneDor.Fw.Data.ShowInGrid()> _
    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "CenaDphPovodna", "Pôvodná cena s DPH")> _
    Public Property CenaDphPovodna As Decimal

    <ObneDor.Fw.Data.ShowInGrid()> _
    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "CenaDph", "Cena s DPH")> _
    Public Property CenaDph As Decimal
    <ObneDor.Fw.Data.ShowInGrid()> _
    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "CenaBezDph", "Cena bez DPH")> _
    Public Property CenaBezDph As Decimal

    ''' <summary>
    ''' DatZmCeny is kept separately from Datum, so the date a price takes effect can differ from
    ''' the entry's own date.
    ''' </summary>
    <ObneDor.Fw.Data.ShowInGrid()> _
    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "DatZmCeny", "Platnosť ceny od")> _
    Public Property DatZmCeny As Date

    <ObneDor.Fw.Data.ShowInGrid()> _
    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "Datum", "Dátum")> _
    Public Property Datum As Date

    ''' <summary>
    ''' CisloDL and CisloFA are Long, so an entry with no document number reads as 0, not Nothing.
    ''' </summary>
    <ObneDor.Fw.Data.ShowInGrid()> _
    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "CisloDL", "Číslo dokladu")> _
    Public Property CisloDL As Long

    <ObneDor.Fw.Data.ShowInGrid()> _
    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "CisloFA", "Číslo FA")> _
    Public Property CisloFA As Long

    <ObneDor.Fw.Data.ShowInGrid()> _
    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "Agenda", "Agenda")> _
    Public Property Agenda As String

    <ObneDor.Fw.Data.ShowInGrid()> _
    <System.ComponentModel.DXDisplayName(GetType(tHistoriaCeny), "EcoSunDataRes", "Zdroj", "Zdroj")> _
    Public Property Zdroj As eHistoriaCenyZdroj

    ''' <summary>
    ''' The log text identifies the entry only by card Oid: "Oid karty:" followed by the Guid in its
    ''' default hyphenated string form.
    ''' </summary>
    Public Overloads Overrides ReadOnly Property LogString() As String
        Get
            Return "Oid karty:" & SkladKarta.ToString
        End Get
    End Property

End Class
