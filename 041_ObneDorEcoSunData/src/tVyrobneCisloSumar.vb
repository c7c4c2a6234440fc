' Stores one serial number of a card as a persisted EcoSun object, with its receipt, issue and
' state counts and the warehouse and card it belongs to. Card, catalogue and line are kept only as
' Guid keys. The Karta property turns KartaOid into a tKarta on first read, and opens a unit of
' work for another year when RokZdroja names a year other than the application's current one. The
' Ref properties read the warehouse number, card name and card number through that cached card.
' PohybyKarta queries the tVyrobneCislo rows that share this card key and serial number, and
' attachments hang off an aggregated association.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("Výrobné číslo pre kartu", "Výrobné čísla pre karty")>
<Aplikacia(eAplikaciaTyp.EcoSun)>
Public Class tVyrobneCisloSumar : Inherits XpoEcoSun
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' In-memory flags that XPO does not store. As plain fields they raise no change notification,
    ''' and they start as False on every new instance.
    ''' </summary>
    <NonPersistent>
    Public Spracovane As Boolean
    <NonPersistent>
    Public BoloZrovnane As Boolean = False
    Private _vyrobneCislo As String

    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tVyrobneCisloSumar), "EcoSunDataRes", NameOf(VyrobneCislo), "Výrobné číslo")>
    Public Property VyrobneCislo As String
        Get
            Return _vyrobneCislo
        End Get
        Set(value As String)
            ' The setter names the property by a string literal, which must match the property
            ' name for change notifications to reach bindings.
            [SetPropertyValue](Of String)("VyrobneCislo", _vyrobneCislo, value)
        End Set
    End Property

    ''' <summary>
    ''' Receipt, issue and state are stored as three separate integers. No code here derives Stav
    ''' from Prijem and Vydaj.
    ''' </summary>
    Private _prijem As Integer
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tVyrobneCisloSumar), "EcoSunDataRes", NameOf(Prijem), "Príjem")>
    Public Property Prijem As Integer
        Get
            Return _prijem
        End Get
        Set(value As Integer)
            [SetPropertyValue](Of Integer)("Prijem", _prijem, value)
        End Set
    End Property

    Private _vydaj As Integer
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tVyrobneCisloSumar), "EcoSunDataRes", NameOf(Vydaj), "Výdaj")>
    Public Property Vydaj As Integer
        Get
            Return _vydaj
        End Get
        Set(value As Integer)
            [SetPropertyValue](Of Integer)("Vydaj", _vydaj, value)
        End Set
    End Property

    Private _stav As Integer
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tVyrobneCisloSumar), "EcoSunDataRes", NameOf(Stav), "Stav")>
    Public Property Stav As Integer
        Get
            Return _stav
        End Get
        Set(value As Integer)
            [SetPropertyValue](Of Integer)("Stav", _stav, value)
        End Set
    End Property

    Private _sklad As String
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tVyrobneCisloSumar), "EcoSunDataRes", NameOf(Sklad), "Sklad")>
    Public Property Sklad As String
        Get
            Return _sklad
        End Get
        Set(value As String)
            [SetPropertyValue](Of String)("Sklad", _sklad, value)
        End Set
    End Property

    Private _cisloKarty As String
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tVyrobneCisloSumar), "EcoSunDataRes", NameOf(CisloKarty), "Číslo karty")>
    Public Property CisloKarty As String
        Get
            Return _cisloKarty
        End Get
        Set(value As String)
            [SetPropertyValue](Of String)("CisloKarty", _cisloKarty, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(250) lets the stored column hold up to 250 characters instead of XPO's default length.
    ''' </summary>
    Private _nazovKarty As String
    <ShowInGrid(InGrid.Zobrazit)>
    <Size(250)>
    <DXDisplayName(GetType(tVyrobneCisloSumar), "EcoSunDataRes", NameOf(NazovKarty), "Názov karty")>
    Public Property NazovKarty As String
        Get
            Return _nazovKarty
        End Get
        Set(value As String)
            [SetPropertyValue](Of String)("NazovKarty", _nazovKarty, value)
        End Set
    End Property

    ''' <summary>
    ''' Key of the card, kept out of the grid by MimoGridu. Karta uses it as the lookup key, and
    ''' PohybyKarta uses it together with VyrobneCislo as its filter.
    ''' </summary>
    Private _kartaOid As Guid
    <ShowInGrid(InGrid.MimoGridu)>
    <DXDisplayName(GetType(tVyrobneCisloSumar), "EcoSunDataRes", NameOf(KartaOid), "Oid karty")>
    Public Property KartaOid As Guid
        Get
            Return (_kartaOid)
        End Get
        Set(value As Guid)
            [SetPropertyValue](Of Guid)("KartaOid", _kartaOid, value)
        End Set
    End Property

    ''' <summary>
    ''' The catalogue and line keys are only stored. Nothing in this class resolves them to objects.
    ''' </summary>
    Private _katalogOid As Guid
    <ShowInGrid(InGrid.MimoGridu)>
    <DXDisplayName(GetType(tVyrobneCisloSumar), "EcoSunDataRes", NameOf(KatalogOid), "Oid katalógu")>
    Public Property KatalogOid As Guid
        Get
            Return (_katalogOid)
        End Get
        Set(value As Guid)
            [SetPropertyValue](Of Guid)("KatalogOid", _katalogOid, value)
        End Set
    End Property

    Private _polozkaOid As Guid
    <ShowInGrid(InGrid.MimoGridu)>
    <DXDisplayName(GetType(tVyrobneCisloSumar), "EcoSunDataRes", NameOf(PolozkaOid), "Oid položky")>
    Public Property PolozkaOid As Guid
        Get
            Return (_polozkaOid)
        End Get
        Set(value As Guid)
            [SetPropertyValue](Of Guid)("PolozkaOid", _polozkaOid, value)
        End Set
    End Property

    '----------------------------------------------------------------------------
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        ' The base notification always runs first. While AplikacnaLogikaVypnuta is set, the method
        ' returns right after it, so any reaction added later must come after that check if it
        ' should be skipped while application logic is off.
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If (AplikacnaLogikaVypnuta) Then Return
    End Sub

    ''' <summary>
    ''' Each read builds a new XPCollectionSun, so each access runs its own query; keep the result
    ''' in a local when you use it more than once. The two ? placeholders are filled in order by
    ''' KartaOid and VyrobneCislo, which are matched against tVyrobneCislo.KartaOid and Kod.
    ''' </summary>
    Public ReadOnly Property PohybyKarta As XPCollectionSun(Of tVyrobneCislo)
        Get
            Return New XPCollectionSun(Of tVyrobneCislo)(Uow,
                                               CriteriaOperator.Parse($"({NameOf(tVyrobneCislo.KartaOid)} = ?) And ({NameOf(tVyrobneCislo.Kod)} = ?)",
                                                                      KartaOid, VyrobneCislo))
        End Get
    End Property

    ''' <summary>
    ''' Aggregated makes the tPriloha objects part of this object, so XPO deletes them together with
    ''' it. The name passed to GetCollection must stay equal to the property name.
    ''' </summary>
    <Association("VyrobneCislo-Prilohy", GetType(tPriloha)), Aggregated>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return CType(GetCollection("Prilohy"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Size(6) limits the stored year key to six characters.
    ''' </summary>
    Private _rokZdroja As String
    <Size(6)>
    <DXDisplayName(GetType(tVyrobneCisloSumar), "EcoSunDataRes", NameOf(RokZdroja), "Rok zdroja")>
    Public Property RokZdroja As String
        Get
            Return (_rokZdroja)
        End Get
        Set(value As String)
            [SetPropertyValue](Of String)(NameOf(RokZdroja), _rokZdroja, value)
        End Set
    End Property

    ''' <summary>
    ''' Cache behind Karta. Once it is set, later changes to KartaOid or RokZdroja do not refresh
    ''' it.
    ''' </summary>
    Private _Karta As tKarta
    <DXDisplayName(GetType(tVyrobneCisloSumar), "EcoSunDataRes", NameOf(Karta), "Karta")>
    Public ReadOnly Property Karta As tKarta
        Get
            ' A card that is not found leaves the cache Nothing, so the next read repeats the
            ' whole lookup and may open another unit of work.
            If _Karta Is Nothing Then

                ' For the application's current year, the card is loaded from this object's own
                ' unit of work, so it shares its session.
                If RokZdroja = Uow.AplikaciaData.ROT.AppRok.Rok Then
                    _Karta = Uow.GetObjectByKey(Of tKarta)(KartaOid)
                Else
                    'Vytvorime novu uow
                    Dim year As AppRok = Nothing
                    Dim uowRoka As UnitOfWorkEcoSun
                    ' A main year that is not calendar-based is passed by its text key. Any other
                    ' value, including a year missing from HlavneRoky, goes through CInt, which
                    ' throws when RokZdroja is not numeric text.
                    If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(RokZdroja, year) AndAlso
                        Not year.JeKalendarny Then
                        uowRoka = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokZdroja, eAplikaciaTyp.EcoSun, "1")
                    Else
                        uowRoka = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(RokZdroja), eAplikaciaTyp.EcoSun, "1")
                    End If

                    ' The card found here belongs to uowRoka, not to this object's Uow, and XPO
                    ' does not allow linking it to objects of this session.
                    _Karta = uowRoka.GetObjectByKey(Of tKarta)(KartaOid)
                End If
            End If
            Return _Karta
        End Get
    End Property

    <ShowInGrid(InGrid.MimoGridu)>
    <DXDisplayName(GetType(tVyrobneCisloSumar), "EcoSunDataRes", NameOf(SkladRef), "Sklad Ref")>
    Public ReadOnly Property SkladRef As String
        Get
            ' The ?. covers only a missing card. A card whose Sklad is Nothing throws here.
            Return Karta?.Sklad.Cislo
        End Get
    End Property


    <ShowInGrid(InGrid.MimoGridu)>
    <DXDisplayName(GetType(tVyrobneCisloSumar), "EcoSunDataRes", NameOf(NazovKartyRef), "Názov karty Ref")>
    Public ReadOnly Property NazovKartyRef As String
        Get
            ' As in SkladRef, only a missing card yields Nothing; the card's Katalog has to exist.
            Return Karta?.Katalog.Nazov
        End Get
    End Property


    <ShowInGrid(InGrid.MimoGridu)>
    <DXDisplayName(GetType(tVyrobneCisloSumar), "EcoSunDataRes", NameOf(CisloKartyRef), "Číslo karty Ref")>
    Public ReadOnly Property CisloKartyRef As String
        Get
            Return Karta?.Katalog.Cislo
        End Get
    End Property

    ''' <summary>
    ''' Returns the serial number as this object's text in logs.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return VyrobneCislo
        End Get
    End Property
End Class
