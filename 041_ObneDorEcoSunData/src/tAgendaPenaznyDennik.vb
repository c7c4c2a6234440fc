' Defines a persisted agenda record for a monetary journal, with its Kod as an eJUagenda value,
' bank details, opening balances, currency, linked document kinds, number series, VAT and movement
' classifications, and API access data, and generates closing exchange-rate difference entries for
' it. Every property writes through SetPropertyValue, so the base class is told of each change,
' and OnChanged clears Mena whenever Devizova is switched off. Both GenerujZavierkovyKR overloads
' sum this agenda's tPenaznyDennikDoklad records, add them to PocStav and PocStavCM, and convert
' the CM balance at a rate taken from Mena. When the rounded difference is not zero, they add one
' document with one movement line to Uow. Nothing here commits, so the caller's unit of work must
' be committed to keep the entry.
Option Strict Off

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports System.ComponentModel

''' <summary>
''' The class attributes tag the table kind, the application and two display titles, while XPO
''' persistence comes from XpoEcoSunRocna.
''' </summary>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.adresar), Aplikacia(eAplikaciaTyp.Vynos), NazovTabulky("Agenda peňažného denníka", "Agendy peňažného denníka")>
Public Class tAgendaPenaznyDennik
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Shared, non-persisted Type slots, so one value serves every instance and nothing is written
    ''' to the table.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    ''' <summary>
    ''' Backing fields for the persisted properties below; each is changed only through
    ''' SetPropertyValue so change tracking sees it.
    ''' </summary>
    Private _kod As eJUagenda
    Private _nazov As String
    Private _cislo As String
    Private _devizova As Boolean
    Private _prirastkoveCislovanie As Boolean
    Private _bankaUcet As String
    Private _bankaKod As String
    Private _bankaIBAN As String
    Private _bankaSWIFT As String
    Private _ImportVypisCesta As String
    Private _pocstavDatum As Date
    Private _pocstav As Decimal
    Private _pocstavCM As Decimal
    Private _mena As tMena
    Private _zavKurzDatum As Date
    Private _zavKurzEur As Decimal
    Private _prijemDruhDokladu As tDruhUctDokladu
    Private _prijemCiselnyRad As tCiselnyRad
    Private _vydajDruhDokladu As tDruhUctDokladu
    Private _vydajCiselnyRad As tCiselnyRad
    Private _DphPlnenieNulovaPrijem As tDphPlnenie
    Private _DphPlneniePrijem As tDphPlnenie
    Private _DphPlnenieNulovaVydaj As tDphPlnenie
    Private _DphPlnenieVydaj As tDphPlnenie
    Private _pohybPrijemCV As tPohybCleneniePenaznyDennik
    Private _pohybVydajCV As tPohybCleneniePenaznyDennik
    Private _UctDoklad As tDruhUctDokladu
    Private _PrijemJU As tPohybCleneniePenaznyDennik
    Private _VydajJU As tPohybCleneniePenaznyDennik
    Private _APITB_PlatnyPristup As Boolean
    Private _APITB_AccountId As String
    Private _APITB_DatumPoslednehoNacitania As Date

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' A new tAgendaPenaznyDennikValidator is registered globally on every construction, and
        ' the ValidatorBase returned by PridajValidator is the one bound to this instance.
        Dim dafasfaf As ValidatorBase = ValidatorGlobal.PridajValidator(New tAgendaPenaznyDennikValidator)
        InitValidator(dafasfaf)
    End Sub

    ''' <summary>
    ''' PersistentAttribute maps this property to the KodAgendy column instead of a column named
    ''' after the property; the generation methods below filter documents by this code.
    ''' </summary>
    <PersistentAttribute("KodAgendy"), DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "Kod", "Typ agendy"), ShowInGrid(InGrid.InColumnAndForm)>
    Public Property Kod As eJUagenda
        Get
            Return _kod
        End Get
        Set(value As eJUagenda)
            ' The name string passed to SetPropertyValue must match the property name, because
            ' OnChanged and change notification are keyed by it.
            SetPropertyValue("Kod", _kod, value)
        End Set
    End Property

    ''' <summary>
    ''' The alias is evaluated by XPO in criteria and queries; each part that is null or empty is
    ''' replaced inside IIf so Concat gets no null operand, and the single space separator is always
    ''' inserted.
    ''' </summary>
    <ShowInGrid(InGrid.InColumnAndForm), DXDisplayName(GetType(tSklad), "EcoSunDataRes", "CisloNazov", "Číslo+Názov"), PersistentAlias("Concat(IIf(IsNullOrEmpty(Cislo),'',Cislo),' ',IIf(IsNullOrEmpty(Nazov),'',Nazov))")>
    Public ReadOnly Property CisloNazov As String
        Get
            Return EvaluateAlias("CisloNazov")
        End Get
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "Nazov", "Názov"), NekopirovatAttribute>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "Cislo", "Číslo"), NekopirovatAttribute>
    Public Property Cislo As String
        Get
            Return _cislo
        End Get
        Set(value As String)
            ' Cislo is also written into the movement note produced by GenerujZavierkovyKR.
            SetPropertyValue("Cislo", _cislo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "Devizova", "Devízová")>
    Public Property Devizova As Boolean
        Get
            Return _devizova
        End Get
        Set(value As Boolean)
            ' Switching this flag to False clears Mena through OnChanged, so a non-currency agenda
            ' keeps no currency reference.
            SetPropertyValue("Devizova", _devizova, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "PrirastkoveCislovanie", "Prírastkové číslovanie")>
    Public Property PrirastkoveCislovanie As Boolean
        Get
            Return _prirastkoveCislovanie
        End Get
        Set(value As Boolean)
            SetPropertyValue("PrirastkoveCislovanie", _prirastkoveCislovanie, value)
        End Set
    End Property


    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "BankaUcet", "Bankový účet")>
    Public Property BankaUcet As String
        Get
            Return _bankaUcet
        End Get
        Set(value As String)
            SetPropertyValue("BankaUcet", _bankaUcet, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "BankaKod", "Bankový kód")>
    Public Property BankaKod As String
        Get
            Return _bankaKod
        End Get
        Set(value As String)
            SetPropertyValue("BankaKod", _bankaKod, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "BankaIBAN", "IBAN")>
    Public Property BankaIBAN As String
        Get
            Return _bankaIBAN
        End Get
        Set(value As String)
            SetPropertyValue("BankaIBAN", _bankaIBAN, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "BankaSWIFT", "SWIFT")>
    Public Property BankaSWIFT As String
        Get
            Return _bankaSWIFT
        End Get
        Set(value As String)
            SetPropertyValue("BankaSWIFT", _bankaSWIFT, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(255) sets the stored column length for the import path.
    ''' </summary>
    <ShowInGrid(InGrid.InColumnAndForm), DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "ImportVypisCesta", "Cesta pre import výpisov"), Size(255)>
    Public Property ImportVypisCesta As String
        Get
            Return _ImportVypisCesta
        End Get
        Set(value As String)
            SetPropertyValue("ImportVypisCesta", _ImportVypisCesta, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "PocStavDatum", "Poč.stav k")>
    Public Property PocStavDatum As Date
        Get
            Return _pocstavDatum
        End Get
        Set(value As Date)
            SetPropertyValue("PocStavDatum", _pocstavDatum, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "PocStav", "Poč.stav ")>
    Public Property PocStav As Decimal
        Get
            Return _pocstav
        End Get
        Set(value As Decimal)
            ' PocStav and PocStavCM are the starting points that GenerujZavierkovyKR adds the
            ' summed document totals to.
            SetPropertyValue("PocStav", _pocstav, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "PocStavCM", "Poč.stav CM")>
    Public Property PocStavCM As Decimal
        Get
            Return _pocstavCM
        End Get
        Set(value As Decimal)
            SetPropertyValue("PocStavCM", _pocstavCM, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "Mena", "Mena")>
    Public Property Mena As tMena
        Get
            Return _mena
        End Get
        Set(value As tMena)
            ' Mena supplies the rate lookup (DajKurzPreDatum) and KodMeny used by the closing
            ' entry.
            SetPropertyValue("Mena", _mena, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "ZavKurzDatum", "Zav.kurz k")>
    Public Property ZavKurzDatum As Date
        Get
            Return _zavKurzDatum
        End Get
        Set(value As Date)
            SetPropertyValue("ZavKurzDatum", _zavKurzDatum, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "ZavKurzEur", "Zav.kurz EUR")>
    Public Property ZavKurzEur As Decimal
        Get
            Return _zavKurzEur
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZavKurzEur", _zavKurzEur, value)
        End Set
    End Property

    ''' <summary>
    ''' Maps to the PrijemDruhUctDokladu column; VydajDruhDokladu likewise maps to
    ''' VydajDruhUctDokladu.
    ''' </summary>
    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "PrijemDruhDokladu", "Príjem - druh dokladu"), PersistentAttribute("PrijemDruhUctDokladu")>
    Public Property PrijemDruhDokladu As tDruhUctDokladu
        Get
            Return _prijemDruhDokladu
        End Get
        Set(value As tDruhUctDokladu)
            SetPropertyValue("PrijemDruhDokladu", _prijemDruhDokladu, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "PrijemCiselnyRad", "Príjem - číselný rad")>
    Public Property PrijemCiselnyRad As tCiselnyRad
        Get
            Return _prijemCiselnyRad
        End Get
        Set(value As tCiselnyRad)
            SetPropertyValue("PrijemCiselnyRad", _prijemCiselnyRad, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "VydajDruhDokladu", "Výdaj - druh dokladu"), PersistentAttribute("VydajDruhUctDokladu")>
    Public Property VydajDruhDokladu As tDruhUctDokladu
        Get
            Return _vydajDruhDokladu
        End Get
        Set(value As tDruhUctDokladu)
            SetPropertyValue("VydajDruhDokladu", _vydajDruhDokladu, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "VydajCiselnyRad", "Výdaj - číselný rad")>
    Public Property VydajCiselnyRad As tCiselnyRad
        Get
            Return _vydajCiselnyRad
        End Get
        Set(value As tCiselnyRad)
            SetPropertyValue("VydajCiselnyRad", _vydajCiselnyRad, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "DphPlnenieNulovaPrijem", "DPH plnenie nulová príjem")>
    Public Property DphPlnenieNulovaPrijem As tDphPlnenie
        Get
            Return _DphPlnenieNulovaPrijem
        End Get
        Set(value As tDphPlnenie)
            SetPropertyValue("DphPlnenieNulovaPrijem", _DphPlnenieNulovaPrijem, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "DphPlneniePrijem", "DPH plnenie nenulová príjem")>
    Public Property DphPlneniePrijem As tDphPlnenie
        Get
            Return _DphPlneniePrijem
        End Get
        Set(value As tDphPlnenie)
            SetPropertyValue("DphPlneniePrijem", _DphPlneniePrijem, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "DphPlnenieNulovaVydaj", "DPH plnenie nulová výdaj")>
    Public Property DphPlnenieNulovaVydaj As tDphPlnenie
        Get
            Return _DphPlnenieNulovaVydaj
        End Get
        Set(value As tDphPlnenie)
            SetPropertyValue("DphPlnenieNulovaVydaj", _DphPlnenieNulovaVydaj, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "DphPlnenieVydaj", "DPH plnenie nenulová výdaj")>
    Public Property DphPlnenieVydaj As tDphPlnenie
        Get
            Return _DphPlnenieVydaj
        End Get
        Set(value As tDphPlnenie)
            SetPropertyValue("DphPlnenieVydaj", _DphPlnenieVydaj, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "PohybPrijemCV", "Pohyb príjem pre centové vyrovnanie")>
    Public Property PohybPrijemCV As tPohybCleneniePenaznyDennik
        Get
            Return _pohybPrijemCV
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue("PohybPrijemCV", _pohybPrijemCV, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "PohybVydajCV", "Pohyb výdaj pre centové vyrovnanie")>
    Public Property PohybVydajCV As tPohybCleneniePenaznyDennik
        Get
            Return _pohybVydajCV
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue("PohybVydajCV", _pohybVydajCV, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "UctDoklad", "Závierkový kurzový rozdiel - účtovný doklad."), PersistentAttribute("UctDoklad")>
    Public Property UctDoklad As tDruhUctDokladu
        Get
            Return _UctDoklad
        End Get
        Set(value As tDruhUctDokladu)
            SetPropertyValue("UctDoklad", _UctDoklad, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "PrijemJU", "Závierkový kurzový rozdiel - príjem."), PersistentAttribute("PrijemJU")>
    Public Property PrijemJU As tPohybCleneniePenaznyDennik
        Get
            Return _PrijemJU
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue("PrijemJU", _PrijemJU, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "VydajJU", "Závierkový kurzový rozdiel - výdaj."), PersistentAttribute("VydajJU")>
    Public Property VydajJU As tPohybCleneniePenaznyDennik
        Get
            Return _VydajJU
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue("VydajJU", _VydajJU, value)
        End Set
    End Property

    ''' <summary>
    ''' Pole na určenie platnosti prístupu do Tatrabanba API
    ''' </summary>
    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "APITB_PlatnyPristup", "Platný prístup do API Tatrabanky"), ShowInGrid(InGrid.InColumnAndForm)>
    Public Property APITB_PlatnyPristup As Boolean
        Get
            Return _APITB_PlatnyPristup
        End Get
        Set(value As Boolean)
            SetPropertyValue("APITB_PlatnyPristup", _APITB_PlatnyPristup, value)
        End Set
    End Property

    ''' <summary>
    ''' The Encryption value converter transforms the value between the property and its stored
    ''' column, so the column holds the converted form and Size(255) must fit that form;
    ''' ShowInGrid(None) keeps it out of grid and form.
    ''' </summary>
    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "APITB_AccountId", "AccountId"), ValueConverter(GetType(Encryption)), ShowInGrid(InGrid.None), Size(255)>
    Public Property APITB_AccountId As String
        Get
            Return _APITB_AccountId
        End Get
        Set(value As String)
            SetPropertyValue("APITB_AccountId", _APITB_AccountId, value)
        End Set
    End Property

    <DXDisplayName(GetType(tAgendaPenaznyDennik), "EcoSunDataRes", "APITB_DatumPoslednehoNacitania", "Dátum posledného načítania")>
    Public Property APITB_DatumPoslednehoNacitania As Date
        Get
            ' Holds the last load moment for the API access; nothing in this class updates it.
            Return _APITB_DatumPoslednehoNacitania
        End Get
        Set(value As Date)
            SetPropertyValue("APITB_DatumPoslednehoNacitania", _APITB_DatumPoslednehoNacitania, value)
        End Set
    End Property

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' The base handler runs first so its own change processing sees the change before Mena is
        ' altered here.
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If propertyName = NameOf(Devizova) Then
            ' Setting Mena goes through its own setter, so this nested change raises a second
            ' OnChanged for Mena.
            If Devizova = False Then Mena = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Overrides the base log text with a constant instead of composing it from the fields.
    ''' </summary>
    <DXDisplayName(GetType(tPohybCleneniePenaznyDennik), "EcoSunDataRes", "LogString", "LogString")> Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Closes calendar year rok, for example rok 2023 gives 2023-12-31 23:59. The rate is requested
    ''' for the day after, 2024-01-01 23:59. The overload below takes any date and differs only in
    ''' how this moment is built, so changes to the body must be made in both.
    ''' </summary>
    Public Sub GenerujZavierkovyKR(ByVal rok As Integer, ByVal jePokladna As Boolean, ByVal CisloDokladu As Integer, ByVal DruhDoklad As tDruhUctDokladu, ByVal UcetZisk As tPohybCleneniePenaznyDennik, ByVal UcetStrata As tPohybCleneniePenaznyDennik)
        Dim datumUzavierky As Date = New Date(rok, 12, 31)
        datumUzavierky = datumUzavierky.AddHours(23).AddMinutes(59)
        Dim kurz As Decimal = Mena.DajKurzPreDatum(datumUzavierky.AddDays(1))
        ' A zero rate ends the method before the division below, so no entry is created.
        If kurz = 0 Then Return

        ' The query requires both this Oid and a Kod equal to the chosen type, so if jePokladna
        ' does not match this agenda's Kod, no rows match and only the opening balances are used.
        Dim Typ As eJUagenda = If(jePokladna, eJUagenda.Pokladna, eJUagenda.Banka)
        ' Filtering on this Oid leaves at most one group, and FirstOrDefault yields Nothing when
        ' the agenda has no documents yet.
        Dim ZoSustavyzaTyzden = (From doklady In Uow.Query(Of tPenaznyDennikDoklad)().Where(Function(p) p.AgendaDennik.Kod = Typ AndAlso p.AgendaDennik.Oid = Oid)
                                 Group By doklady.AgendaDennik Into prijem = Sum(doklady.Prijem), vydaj = Sum(doklady.Vydaj), prijemcm = Sum(doklady.PrijemCM), vydajcm = Sum(doklady.VydajCM)
                                 Select prijem, vydaj, prijemcm, vydajcm).FirstOrDefault

        Dim zostatok, zostatokCM As Decimal
        If ZoSustavyzaTyzden IsNot Nothing Then
            ' Balance equals opening value plus summed receipts minus summed expenses, done
            ' separately for the plain amounts and the CM amounts.
            zostatok = PocStav + ZoSustavyzaTyzden.prijem - ZoSustavyzaTyzden.vydaj
            zostatokCM = PocStavCM + ZoSustavyzaTyzden.prijemcm - ZoSustavyzaTyzden.vydajcm
        Else
            zostatok = PocStav
            zostatokCM = PocStavCM
        End If

        ' Worked example: PocStav 100 plus receipts 50 minus expenses 20 gives 130. PocStavCM 3000
        ' plus 1500 minus 600 gives 3900. At rate 29, 3900/29 = 134.4827…, minus 130 rounds to
        ' 4.48. Math.Round uses banker's rounding at the midpoint.
        Dim dd As Decimal = Math.Round((zostatokCM / kurz) - zostatok, 2)
        ' A difference below half a cent rounds to zero and produces no document.
        If dd = 0 Then Return

        ' The new document is created in this object's Uow, linked to this agenda and given the
        ' closing rate, moment, passed document kind and number.
        Dim ncDokl As New tPenaznyDennikDoklad(Uow)
        ncDokl.AgendaDennik = Me
        ncDokl.Kurz = kurz
        ncDokl.Datum = datumUzavierky
        ncDokl.DruhDokladu = DruhDoklad
        ncDokl.CisloDokladu = CisloDokladu
        ncDokl.Poznamka = "Závierkový kurzový rozdiel"

        ' A single movement line carries the whole difference and is attached to the new document
        ' through DennikDoklad.
        Dim ncPohyb As New tPenaznyDennik(Uow)
        ncPohyb.DennikDoklad = ncDokl

        ' A positive difference becomes a receipt booked to UcetZisk, as in the 4.48 example. A
        ' negative one becomes an expense of the absolute amount booked to UcetStrata; at rate 31
        ' the example gives 125.81 minus 130, so Vydaj is 4.19.
        If dd > 0 Then
            ncPohyb.Prijem = dd
            ncPohyb.PohybClenenie = UcetZisk
        Else
            ncPohyb.Vydaj = dd * -1
            ncPohyb.PohybClenenie = UcetStrata
        End If

        ' The null-conditional leaves the currency code blank rather than failing when Mena is
        ' Nothing at this point.
        ncPohyb.Poznamka = $"Závierkový kurzový rozdiel {Mena?.KodMeny} pokladne {Cislo}"
        ncPohyb.Datum = datumUzavierky
    End Sub

    Public Sub GenerujZavierkovyKR(ByVal datumUzavierky As Date, ByVal jePokladna As Boolean, ByVal CisloDokladu As Integer, ByVal DruhDoklad As tDruhUctDokladu, ByVal UcetZisk As tPohybCleneniePenaznyDennik, ByVal UcetStrata As tPohybCleneniePenaznyDennik)
        ' Truncates to midnight, moves to the next day and steps back one minute, so 2023-06-30
        ' 15:00 becomes 2023-06-30 23:59, matching the year overload's closing time.
        datumUzavierky = datumUzavierky.Date.AddDays(1)
        datumUzavierky = datumUzavierky.AddMinutes(-1)
        ' As in the year overload, the rate is taken for the day after the closing moment, here
        ' 2023-07-01 23:59.
        Dim kurz As Decimal = Mena.DajKurzPreDatum(datumUzavierky.AddDays(1))
        If kurz = 0 Then Return

        Dim Typ As eJUagenda = If(jePokladna, eJUagenda.Pokladna, eJUagenda.Banka)
        ' Sums every document of this agenda in the query regardless of its date, exactly as the
        ' year overload does.
        Dim ZoSustavyzaTyzden = (From doklady In Uow.Query(Of tPenaznyDennikDoklad)().Where(Function(p) p.AgendaDennik.Kod = Typ AndAlso p.AgendaDennik.Oid = Oid)
                                 Group By doklady.AgendaDennik Into prijem = Sum(doklady.Prijem), vydaj = Sum(doklady.Vydaj), prijemcm = Sum(doklady.PrijemCM), vydajcm = Sum(doklady.VydajCM)
                                 Select prijem, vydaj, prijemcm, vydajcm).FirstOrDefault

        Dim zostatok, zostatokCM As Decimal
        If ZoSustavyzaTyzden IsNot Nothing Then
            zostatok = PocStav + ZoSustavyzaTyzden.prijem - ZoSustavyzaTyzden.vydaj
            zostatokCM = PocStavCM + ZoSustavyzaTyzden.prijemcm - ZoSustavyzaTyzden.vydajcm
        Else
            zostatok = PocStav
            zostatokCM = PocStavCM
        End If

        ' Same rounding and sign rule as the year overload: the CM balance at the rate minus the
        ' plain balance, rounded to two decimals.
        Dim dd As Decimal = Math.Round((zostatokCM / kurz) - zostatok, 2)
        If dd = 0 Then Return

        Dim ncDokl As New tPenaznyDennikDoklad(Uow)
        ncDokl.AgendaDennik = Me
        ncDokl.Kurz = kurz
        ncDokl.Datum = datumUzavierky
        ncDokl.DruhDokladu = DruhDoklad
        ncDokl.CisloDokladu = CisloDokladu
        ncDokl.Poznamka = "Závierkový kurzový rozdiel"

        ' The movement line and its document stay in Uow uncommitted; the caller decides whether
        ' to commit or discard them.
        Dim ncPohyb As New tPenaznyDennik(Uow)
        ncPohyb.DennikDoklad = ncDokl

        If dd > 0 Then
            ncPohyb.Prijem = dd
            ncPohyb.PohybClenenie = UcetZisk
        Else
            ncPohyb.Vydaj = dd * -1
            ncPohyb.PohybClenenie = UcetStrata
        End If

        ncPohyb.Poznamka = $"Závierkový kurzový rozdiel {Mena?.KodMeny} pokladne {Cislo}"
        ' The movement line gets the same closing moment as its document, one minute before the
        ' next day.
        ncPohyb.Datum = datumUzavierky
    End Sub
End Class
