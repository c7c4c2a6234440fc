' Non-persistent grid row for one serial number on a stock card. It holds receipt, issue and
' balance counts and the keys of its card, catalogue item and line. The card is loaded lazily from
' KartaOid, either through the current year's session or through a session opened for RokZdroja.
' The card's name, number and Sklad number are then read from it, and PohybyKarta lists the stored
' tVyrobneCislo records with the same card and code.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.DB
Imports DevExpress.Utils
Imports DevExpress.Xpo

<NonPersistent,  Aplikacia(eAplikaciaTyp.Sklad), NazovTabulky("Výrobné číslo pre grid", "Výrobné čísla pre grid")>
Public Class tVyrobneCisloPreGrid
    Inherits XPObjectObneDor

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    Private _Karta As tKarta = Nothing
    Private _Polozka As tPolFS = Nothing
    Dim _vyrobneCislo As String
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(VyrobneCislo), "Výrobné číslo")> _
    Public Property VyrobneCislo() As String
        Get
            Return _vyrobneCislo
        End Get
        Set(value As String)
            SetPropertyValue("Kod", _vyrobneCislo, value)
        End Set
    End Property

    Dim _prijem As Integer
    ''' <summary> logický indikátor, že obsahuje záznam prichádzajúceho pohybu na sklade</summary>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(Prijem), "Príjem")> _
    Public Property Prijem() As Integer
        Get
            Return _prijem
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Prijem), _prijem, value)
        End Set
    End Property

    Dim _vydaj As Integer
    ''' <summary> logický indikátor, že obsahuje záznam odchádzajúceho pohybu zo skladu</summary>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(Vydaj), "Výdaj")> _
     Public Property Vydaj() As Integer
        Get
            Return _vydaj
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Vydaj), _vydaj, value)
        End Set
    End Property

    ''' <summary> rozdiel medzi príjmom a výdajom</summary>
    Dim _stav As Integer
    ''' <summary>
    ''' Stored as set by the caller. Nothing here computes it from Prijem and Vydaj.
    ''' </summary>
    Public Property Stav() As Integer
        Get
            Return _stav
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Stav), _stav, value)
        End Set
    End Property

    Dim _kartaOid As Guid
    Public Property KartaOid() As Guid
        Get
            Return _kartaOid
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(KartaOid), _kartaOid, value)
        End Set
    End Property

    Dim _katalogOid As Guid
    Public Property KatalogOid() As Guid
        Get
            Return _katalogOid
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(KatalogOid), _katalogOid, value)
        End Set
    End Property

    Dim _polozkaOid As Guid
    Public Property PolozkaOid() As Guid
        Get
            Return _polozkaOid
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(PolozkaOid), _polozkaOid, value)
        End Set
    End Property

    Dim _rokZdroja As String
    ''' <summary>
    ''' Year of the source data, at most six characters. Karta compares it with the current
    ''' application year to decide which session to load the card from.
    ''' </summary>
    <Size(6)>
    Public Property RokZdroja() As String
        Get
            Return _rokZdroja
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(RokZdroja), _rokZdroja, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Nikdy), DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(NazovKarty), "Názov karty")>
    Public ReadOnly Property NazovKarty() As String
        Get
            ' Returns Nothing when Karta cannot be resolved. The ?. operator covers only the card,
            ' not its Katalog or Sklad.
            Return Karta?.Katalog.Nazov
        End Get
    End Property
    <ShowInGrid(InGrid.Nikdy), DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(CisloKarty), "Číslo karty")>
    Public ReadOnly Property CisloKarty() As String
        Get
            Return Karta?.Katalog.Cislo
        End Get
    End Property

    <ShowInGrid(InGrid.Nikdy)>
    Public ReadOnly Property Sklad() As String
        Get
            Return Karta?.Sklad.Cislo
        End Get
    End Property

    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(Karta), "Karta")>
    Public ReadOnly Property Karta() As tKarta
        Get
            ' The card is cached after the first successful lookup, and a lookup that finds
            ' nothing is repeated on the next read. Later changes to KartaOid or RokZdroja do not
            ' reload a cached card.
            If _Karta Is Nothing Then
                If Me.RokZdroja = Uow.AplikaciaData.ROT.AppRok.Rok Then
                    _Karta = Uow.GetObjectByKey(Of tKarta)(KartaOid)
                Else
                    ' For another year, a separate unit of work is opened for that year's Sklad
                    ' data, so the card belongs to that session rather than to this row's Uow.
                    Dim uowRok As UnitOfWorkEcoSun = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokZdroja, eAplikaciaTyp.Sklad, "1")
                    _Karta = uowRok.GetObjectByKey(Of tKarta)(KartaOid)
                End If

            End If
            Return _Karta
        End Get

    End Property

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If
    End Sub
    Public ReadOnly Property PohybyKarta() As XPCollectionSun(Of tVyrobneCislo)
        Get
            ' Builds a new collection on each read, matching tVyrobneCislo records by KartaOid and
            ' by Kod equal to this row's VyrobneCislo.
            Return New XPCollectionSun(Of tVyrobneCislo)(Uow, CriteriaOperator.Parse("KartaOid = ? and Kod = ?", KartaOid, VyrobneCislo))
        End Get
    End Property
    ''' <summary>
    ''' Not stored. Callers can use it to mark the row, and none of the code here reads or sets it.
    ''' </summary>
    <NonPersistent>
    Public BoloZrovnane As Boolean = False

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return VyrobneCislo
        End Get
    End Property

End Class
