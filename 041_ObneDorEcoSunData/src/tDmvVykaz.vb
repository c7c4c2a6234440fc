' Stores one yearly vehicle tax statement as an XPO object: header and period, taxpayer,
' representative and filing-person data, totals, refund and bank fields, plus an aggregated
' Detaily collection with one row per vehicle. VyplnFirmuAdresu fills the description,
' identifiers, name, billing address and bank data from the own organization. NaplnVozidlaDoVykazu
' selects vehicles whose tax obligation overlaps ObdobieOd..ObdobieDo, rebuilds Detaily and writes
' the totals back. OnChanged reacts to those property sets. It fills an unset period bound from
' the application year, and it splits CelkovaDanZaVozidla minus ZaplatenePreddavky into either
' DanNaUhradu or DanovyPreplatok. Set the period before refilling vehicles, because the vehicle
' filter reads it; the refill's assignment of CelkovaDanZaVozidla then re-runs the payment split.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Models
Imports ObneDor.Fw.Data.Upgrade
Imports DevExpress.Data.Filtering 
Imports System.ComponentModel
Imports DevExpress.Xpo


''' <summary>
''' Registered for both the EcoSun and EcoSunMod application types and as a yearly (Rocna) table.
''' The statement's own fields hold header, parties, totals and refund data, while per-vehicle rows
''' live in Detaily.
''' </summary>
<AplikaciaAttribute(eAplikaciaTyp.EcoSun), AplikaciaAttribute(eAplikaciaTyp.EcoSunMod)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Rocna)>
<NazovTabulkyAttribute("Výkaz DzMV", "Výkazy DzMV")>
Public Class tDmvVykaz
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Shared and non-persistent, so one form type is kept in memory for the whole class and never
    ''' becomes a column; GridForm below follows the same rule.
    ''' </summary>
    <NonPersistentAttribute>
    Public Shared EditForm As System.Type

    <NonPersistentAttribute>
    Public Shared GridForm As System.Type


#Region "ATRIBUTY"

#Region "Basic"

    ''' <summary>
    ''' Rok is only stored as assigned; neither OnChanged nor VyplnFirmuAdresu reads it, since both
    ''' take the year from the application settings instead.
    ''' </summary>
    Private _rok As Integer

    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "Rok", "Rok")>
    Public Property Rok() As Integer
        Get
            Return _rok
        End Get
        Set(value As Integer)
            ' Every setter goes through SetPropertyValue, which stores the value and, when it
            ' differs from the old one, raises OnChanged with this name string. The handlers in
            ' OnChanged compare against these exact strings, so renaming a property requires
            ' changing both places.
            SetPropertyValue("Rok", _rok, value)
        End Set
    End Property

    Private _popis As String
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(value As String)
            SetPropertyValue("Popis", _popis, value)
        End Set
    End Property

    ''' <summary>
    ''' The log text is just the current Popis, which VyplnFirmuAdresu fills when it is empty;
    ''' before that it can be Nothing.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Popis
        End Get
    End Property

    ''' <summary>
    ''' Aggregated association to tDmvVykazDetail: in XPO the detail rows are owned by this
    ''' statement and are deleted together with it. NaplnVozidlaDoVykazu is the method here that
    ''' rebuilds the rows, and it points each row's Vykaz back at this object.
    ''' </summary>
    <Association("DmvVykaz-Detaily", GetType(tDmvVykazDetail)),
    Aggregated,
    DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "Detaily", "Detaily")>
    Public ReadOnly Property Detaily() As XPCollectionSun
        Get
            ' The cast exposes Recykluj and DajRecyklovanyAleboNovy, which NaplnVozidlaDoVykazu
            ' calls on this collection; CType throws if GetCollection returns a collection of
            ' another type.
            Return CType(GetCollection("Detaily"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' VyplnFirmuAdresu copies the own organization's DIC here when the field is empty or when it
    ''' is called with nasilu set to True.
    ''' </summary>
    Private _dicRodneCislo As String
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "DicRodneCislo", "Dič / rodné číslo")>
    Public Property DicRodneCislo() As String
        Get
            Return _dicRodneCislo
        End Get
        Set(value As String)
            SetPropertyValue("DicRodneCislo", _dicRodneCislo, value)
        End Set
    End Property

    ''' <summary>
    ''' ObdobieOd and ObdobieDo bound the statement period. OnChanged turns an unset value into 1
    ''' January or 31 December. NaplnVozidlaDoVykazu uses both in its vehicle filter and to decide
    ''' which per-vehicle obligation dates are copied into the details.
    ''' </summary>
    Private _obdobieOd As Date
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "ObdobieOd", "Od obdobia")>
    Public Property ObdobieOd() As Date
        Get
            Return _obdobieOd
        End Get
        Set(value As Date)
            SetPropertyValue("ObdobieOd", _obdobieOd, value)
        End Set
    End Property

    Private _obdobieDo As Date
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "ObdobieDo", "Do obdobia")>
    Public Property ObdobieDo() As Date
        Get
            Return _obdobieDo
        End Get
        Set(value As Date)
            SetPropertyValue("ObdobieDo", _obdobieDo, value)
        End Set
    End Property

    Private _dodatocneDP As Date
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "DodatocneDP", "Dátum dodatočného DP")>
    Public Property DodatocneDP() As Date
        Get
            Return _dodatocneDP
        End Get
        Set(value As Date)
            SetPropertyValue("DodatocneDP", _dodatocneDP, value)
        End Set
    End Property

    Private _datumNarodenia As Date
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "DatumNarodenia", "Dátum narodenia")>
    Public Property DatumNarodenia() As Date
        Get
            Return _datumNarodenia
        End Get
        Set(value As Date)
            SetPropertyValue("DatumNarodenia", _datumNarodenia, value)
        End Set
    End Property

    ''' <summary>
    ''' VyplnFirmuAdresu sets this from the organization's PravnySubjekt. That choice also decides
    ''' whether the name goes into FoNazov or PoObchMeno.
    ''' </summary>
    Private _fyzickaPravnicka As eDmvFyzickaPravnicka
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "FyzickaPravnicka", "Fyzická - právnická osoba")>
    Public Property FyzickaPravnicka() As eDmvFyzickaPravnicka
        Get
            Return _fyzickaPravnicka
        End Get
        Set(value As eDmvFyzickaPravnicka)
            SetPropertyValue("FyzickaPravnicka", _fyzickaPravnicka, value)
        End Set
    End Property

    Private _druhPriznania As eDmvDruhPriznania
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "DruhPriznania", "Druh priznania riadne/opravné/dodatočné")>
    Public Property DruhPriznania() As eDmvDruhPriznania
        Get
            Return _druhPriznania
        End Get
        Set(value As eDmvDruhPriznania)
            SetPropertyValue("DruhPriznania", _druhPriznania, value)
        End Set
    End Property

    Private _paragraf9 As eDmvParagraf9
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "Paragraf9", "Typ výkazu")>
    Public Property Paragraf9() As eDmvParagraf9
        Get
            Return _paragraf9
        End Get
        Set(value As eDmvParagraf9)
            SetPropertyValue("Paragraf9", _paragraf9, value)
        End Set
    End Property

    ' ********************** FO *****************************************************
    Private _foPriezvisko As String

        ''' <summary>
        ''' Of the FO fields, code in this class writes only FoNazov, and only when the organization
        ''' is a Fyzický subject; the rest keep whatever is assigned from outside.
        ''' </summary>
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "FoPriezvisko", "FO priezvisko")>
    Public Property FoPriezvisko() As String
        Get
            Return _foPriezvisko
        End Get
        Set(value As String)
            SetPropertyValue("FoPriezvisko", _foPriezvisko, value)
        End Set
    End Property


    Private _foMeno As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "FoMeno", "FO meno")>
    Public Property FoMeno() As String
        Get
            Return _foMeno
        End Get
        Set(value As String)
            SetPropertyValue("FoMeno", _foMeno, value)
        End Set
    End Property

    Private _foTitulPred As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "FoTitulPred", "FO titul pred")>
    Public Property FoTitulPred() As String
        Get
            Return _foTitulPred
        End Get
        Set(value As String)
            SetPropertyValue("FoTitulPred", _foTitulPred, value)
        End Set
    End Property

    Private _foTitulZa As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "FoTitulZa", "FO titul za")>
    Public Property FoTitulZa() As String
        Get
            Return _foTitulZa
        End Get
        Set(value As String)
            SetPropertyValue("FoTitulZa", _foTitulZa, value)
        End Set
    End Property

    Private _foNazov As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "FoNazov", "FO názov")>
    Public Property FoNazov() As String
        Get
            Return _foNazov
        End Get
        Set(value As String)
            SetPropertyValue("FoNazov", _foNazov, value)
        End Set
    End Property

    ' ********************** PO *****************************************************
    Private _poObchMeno As String
        ''' <summary>
        ''' Filled by VyplnFirmuAdresu only for a Právnický organization. The Po address and contact
        ''' fields below, however, are filled from the billing address whatever the organization's
        ''' type.
        ''' </summary>
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "PoObchMeno", "PO obch.meno, názov")>
    Public Property PoObchMeno() As String
        Get
            Return _poObchMeno
        End Get
        Set(value As String)
            SetPropertyValue("PoObchMeno", _poObchMeno, value)
        End Set
    End Property

    Private _poUlica As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "PoUlica", "PO ulica")>
    Public Property PoUlica() As String
        Get
            Return _poUlica
        End Get
        Set(value As String)
            SetPropertyValue("PoUlica", _poUlica, value)
        End Set
    End Property

    ''' <summary>
    ''' Built by VyplnFirmuAdresu from the two house-number parts of the billing address, joined
    ''' with a slash when both are present.
    ''' </summary>
    Private _poSupisneCislo As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "PoSupisneCislo", "PO súpisné číslo")>
    Public Property PoSupisneCislo() As String
        Get
            Return _poSupisneCislo
        End Get
        Set(value As String)
            SetPropertyValue("PoSupisneCislo", _poSupisneCislo, value)
        End Set
    End Property

    Private _poPSC As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "PoPSC", "PO PSČ")>
    Public Property PoPSC() As String
        Get
            Return _poPSC
        End Get
        Set(value As String)
            SetPropertyValue("PoPSC", _poPSC, value)
        End Set
    End Property

    Private _poObec As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "PoObec", "PO Obec")>
    Public Property PoObec() As String
        Get
            Return _poObec
        End Get
        Set(value As String)
            SetPropertyValue("PoObec", _poObec, value)
        End Set
    End Property

    ''' <summary>
    ''' When the billing address has no Stat object, VyplnFirmuAdresu writes the fixed text
    ''' "Slovensko" here.
    ''' </summary>
    Private _poStat As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "PoStat", "PO Stat")>
    Public Property PoStat() As String
        Get
            Return _poStat
        End Get
        Set(value As String)
            SetPropertyValue("PoStat", _poStat, value)
        End Set
    End Property

    Private _poTelefon As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "PoTelefon", "PO Telefon")>
    Public Property PoTelefon() As String
        Get
            Return _poTelefon
        End Get
        Set(value As String)
            SetPropertyValue("PoTelefon", _poTelefon, value)
        End Set
    End Property

    Private _poEmail As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "PoEmail", "PO Email")>
    Public Property PoEmail() As String
        Get
            Return _poEmail
        End Get
        Set(value As String)
            SetPropertyValue("PoEmail", _poEmail, value)
        End Set
    End Property


    ' ********************** ZRUSENIE ODP. ZASTUPCA *****************************************************
    Private _zoUlica As String
        ''' <summary>
        ''' No code in this class writes the Zo fields; they hold only what is assigned from
        ''' outside.
        ''' </summary>
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "ZoUlica", "ZO ulica")>
    Public Property ZoUlica() As String
        Get
            Return _zoUlica
        End Get
        Set(value As String)
            SetPropertyValue("ZoUlica", _zoUlica, value)
        End Set
    End Property

    Private _zoSupisneCislo As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "ZoSupisneCislo", "ZO súpisné číslo")>
    Public Property ZoSupisneCislo() As String
        Get
            Return _zoSupisneCislo
        End Get
        Set(value As String)
            SetPropertyValue("ZoSupisneCislo", _zoSupisneCislo, value)
        End Set
    End Property

    Private _zoPSC As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "ZoPSC", "ZO PSČ")>
    Public Property ZoPSC() As String
        Get
            Return _zoPSC
        End Get
        Set(value As String)
            SetPropertyValue("ZoPSC", _zoPSC, value)
        End Set
    End Property

    Private _zoObec As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "ZoObec", "ZO Obec")>
    Public Property ZoObec() As String
        Get
            Return _zoObec
        End Get
        Set(value As String)
            SetPropertyValue("ZoObec", _zoObec, value)
        End Set
    End Property

    Private _zoTelefon As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "ZoTelefon", "ZO Telefon")>
    Public Property ZoTelefon() As String
        Get
            Return _zoTelefon
        End Get
        Set(value As String)
            SetPropertyValue("ZoTelefon", _zoTelefon, value)
        End Set
    End Property

    Private _zoEmail As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "ZoEmail", "ZO Email")>
    Public Property ZoEmail() As String
        Get
            Return _zoEmail
        End Get
        Set(value As String)
            SetPropertyValue("ZoEmail", _zoEmail, value)
        End Set
    End Property

    ' ********************** PODAVATEL  *****************************************************
    Private _podavajucaOsoba As eDmvPodavajucaOsoba
    ''' <summary>
    ''' Neither PodavajucaOsoba nor the Os fields after it are written by code in this class.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "PodavajucaOsoba", "Osoba, ktorá podáva daňové priznanie")>
    Public Property PodavajucaOsoba() As eDmvPodavajucaOsoba
        Get
            Return _podavajucaOsoba
        End Get
        Set(value As eDmvPodavajucaOsoba)
            SetPropertyValue("PodavajucaOsoba", _podavajucaOsoba, value)
        End Set
    End Property


    Private _osPriezvisko As String

    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "OsPriezvisko", "Osoba priezvisko")>
    Public Property OsPriezvisko() As String
        Get
            Return _osPriezvisko
        End Get
        Set(value As String)
            SetPropertyValue("OsPriezvisko", _osPriezvisko, value)
        End Set
    End Property


    Private _osMeno As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "OsMeno", "OS meno")>
    Public Property OsMeno() As String
        Get
            Return _osMeno
        End Get
        Set(value As String)
            SetPropertyValue("OsMeno", _osMeno, value)
        End Set
    End Property

    Private _osTitulPred As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "OsTitulPred", "OS titul pred")>
    Public Property OsTitulPred() As String
        Get
            Return _osTitulPred
        End Get
        Set(value As String)
            SetPropertyValue("OsTitulPred", _osTitulPred, value)
        End Set
    End Property

    Private _osTitulZa As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "OsTitulZa", "Os titul za")>
    Public Property OsTitulZa() As String
        Get
            Return _osTitulZa
        End Get
        Set(value As String)
            SetPropertyValue("OsTitulZa", _osTitulZa, value)
        End Set
    End Property

    ''' <summary>
    ''' The personal number is kept as two separate strings, before and after the slash, and this
    ''' class never joins them.
    ''' </summary>
    Private _osRodneCisloPred As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "OsRodneCisloPred", "OS rodné číslo pred lomítkom")>
    Public Property OsRodneCisloPred() As String
        Get
            Return _osRodneCisloPred
        End Get
        Set(value As String)
            SetPropertyValue("OsRodneCisloPred", _osRodneCisloPred, value)
        End Set
    End Property

    Private _osRodneCisloZa As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "OsRodneCisloZa", "OS rodné číslo za lomítkom")>
    Public Property OsRodneCisloZa() As String
        Get
            Return _osRodneCisloZa
        End Get
        Set(value As String)
            SetPropertyValue("OsRodneCisloZa", _osRodneCisloZa, value)
        End Set
    End Property

    Private _osDatumNarodenia As Date
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "OsDatumNarodenia", "OS dátum narodenia")>
    Public Property OsDatumNarodenia() As Date
        Get
            Return _osDatumNarodenia
        End Get
        Set(value As Date)
            SetPropertyValue("OsDatumNarodenia", _osDatumNarodenia, value)
        End Set
    End Property


    Private _osDIC As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "OsDIC", "OS DIČ")>
    Public Property OsDIC() As String
        Get
            Return _osDIC
        End Get
        Set(value As String)
            SetPropertyValue("OsDIC", _osDIC, value)
        End Set
    End Property

    Private _osNazov As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "OsNazov", "OS názov")>
    Public Property OsNazov() As String
        Get
            Return _osNazov
        End Get
        Set(value As String)
            SetPropertyValue("OsNazov", _osNazov, value)
        End Set
    End Property

    Private _osUlica As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "OsUlica", "OS ulica")>
    Public Property OsUlica() As String
        Get
            Return _osUlica
        End Get
        Set(value As String)
            SetPropertyValue("OsUlica", _osUlica, value)
        End Set
    End Property

    Private _osSupisneCislo As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "OsSupisneCislo", "OS súpisné číslo")>
    Public Property OsSupisneCislo() As String
        Get
            Return _osSupisneCislo
        End Get
        Set(value As String)
            SetPropertyValue("OsSupisneCislo", _osSupisneCislo, value)
        End Set
    End Property

    Private _osPSC As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "OsPSC", "OS PSČ")>
    Public Property OsPSC() As String
        Get
            Return _osPSC
        End Get
        Set(value As String)
            SetPropertyValue("OsPSC", _osPSC, value)
        End Set
    End Property

    Private _osObec As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "OsObec", "OS Obec")>
    Public Property OsObec() As String
        Get
            Return _osObec
        End Get
        Set(value As String)
            SetPropertyValue("OsObec", _osObec, value)
        End Set
    End Property

    Private _osStat As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "OsStat", "OS Stat")>
    Public Property OsStat() As String
        Get
            Return _osStat
        End Get
        Set(value As String)
            SetPropertyValue("OsStat", _osStat, value)
        End Set
    End Property

    Private _osTelefon As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "OsTelefon", "OS Telefon")>
    Public Property OsTelefon() As String
        Get
            Return _osTelefon
        End Get
        Set(value As String)
            SetPropertyValue("OsTelefon", _osTelefon, value)
        End Set
    End Property

    Private _osEmail As String
        <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "OsEmail", "OS Email")>
    Public Property OsEmail() As String
        Get
            Return _osEmail
        End Get
        Set(value As String)
            SetPropertyValue("OsEmail", _osEmail, value)
        End Set
    End Property

    ' ********************** VSEOBECNE UDAJE Z.P.  *****************************************************
    Private _celkovyPocetVozidiel As Integer
    ''' <summary>
    ''' NaplnVozidlaDoVykazu sets this to the count of detail rows it added, but only when at least
    ''' one vehicle matched the period.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "CelkovyPocetVozidiel", "Celkový počet vozidiel")>
    Public Property CelkovyPocetVozidiel() As Integer
        Get
            Return _celkovyPocetVozidiel
        End Get
        Set(value As Integer)
            SetPropertyValue("CelkovyPocetVozidiel", _celkovyPocetVozidiel, value)
        End Set
    End Property

    ''' <summary>
    ''' Sum of VyslednaDanZaVozidlo over the refilled details. Each change to this value makes
    ''' OnChanged recompute DanNaUhradu and DanovyPreplatok.
    ''' </summary>
    Private _celkovaDanZaVozidla As Decimal
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "CelkovaDanZaVozidla", "Celková daň za vozidlá")>
    Public Property CelkovaDanZaVozidla() As Decimal
        Get
            Return _celkovaDanZaVozidla
        End Get
        Set(value As Decimal)
            SetPropertyValue("CelkovaDanZaVozidla", _celkovaDanZaVozidla, value)
        End Set
    End Property

    ''' <summary>
    ''' Changing the advances alone does not re-run the split in OnChanged; the split is computed
    ''' only when CelkovaDanZaVozidla changes, and it reads this value at that moment.
    ''' </summary>
    Private _zaplatenePreddavky As Decimal
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "ZaplatenePreddavky", "Zaplatené preddavky")>
    Public Property ZaplatenePreddavky() As Decimal
        Get
            Return _zaplatenePreddavky
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZaplatenePreddavky", _zaplatenePreddavky, value)
        End Set
    End Property

    ''' <summary>
    ''' OnChanged keeps this zero or positive: it holds the difference only when that difference is
    ''' above zero.
    ''' </summary>
    Private _danNaUhradu As Decimal
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "DanNaUhradu", "Daň na úhradu (kladné číslo)")>
    Public Property DanNaUhradu() As Decimal
        Get
            Return _danNaUhradu
        End Get
        Set(value As Decimal)
            SetPropertyValue("DanNaUhradu", _danNaUhradu, value)
        End Set
    End Property

    ''' <summary>
    ''' OnChanged keeps this zero or negative. It receives the difference whenever the tax does not
    ''' exceed the advances.
    ''' </summary>
    Private _danovyPreplatok As Decimal
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "DanovyPreplatok", "Daňový preplatok (záporné číslo)")>
    Public Property DanovyPreplatok() As Decimal
        Get
            Return _danovyPreplatok
        End Get
        Set(value As Decimal)
            SetPropertyValue("DanovyPreplatok", _danovyPreplatok, value)
        End Set
    End Property

    ''' <summary>
    ''' Sum of VyslednaDanZaVozidloPredd over the refilled details, computed alongside
    ''' CelkovaDanZaVozidla.
    ''' </summary>
    Private _predpokladanaDan As Decimal
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "PredpokladanaDan", "Predpokladaná daň")>
    Public Property PredpokladanaDan() As Decimal
        Get
            Return _predpokladanaDan
        End Get
        Set(value As Decimal)
            SetPropertyValue("PredpokladanaDan", _predpokladanaDan, value)
        End Set
    End Property

    ''' <summary>
    ''' Derived in NaplnVozidlaDoVykazu as half the vehicle count, rounded away from zero.
    ''' </summary>
    Private _pocetStran3oddielu As Integer
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "PocetStran3oddielu", "Počet strán 3 oddielu")>
    Public Property PocetStran3oddielu() As Integer
        Get
            Return _pocetStran3oddielu
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetStran3oddielu", _pocetStran3oddielu, value)
        End Set
    End Property

    ' ********************** Udaje k dodatocnemu priznaniu   *****************************************************

    Private _celkovyPocetVozidielDDP As Integer
    ''' <summary>
    ''' None of the DDP fields are computed in this class; they hold only what is assigned from
    ''' outside.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "CelkovyPocetVozidielDDP", "Celkový počet vozidiel dodatočného DP")>
    Public Property CelkovyPocetVozidielDDP() As Integer
        Get
            Return _celkovyPocetVozidielDDP
        End Get
        Set(value As Integer)
            SetPropertyValue("CelkovyPocetVozidielDDP", _celkovyPocetVozidielDDP, value)
        End Set
    End Property

    Private _celkovaDanZaVozidlaDDP As Decimal
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "CelkovaDanZaVozidlaDDP", "Celková daň za vozidlá dodatočného DP")>
    Public Property CelkovaDanZaVozidlaDDP() As Decimal
        Get
            Return _celkovaDanZaVozidlaDDP
        End Get
        Set(value As Decimal)
            SetPropertyValue("CelkovaDanZaVozidlaDDP", _celkovaDanZaVozidlaDDP, value)
        End Set
    End Property


    Private _danAleboPreplatokDDP As Decimal
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "DanAleboPreplatokDDPdlaDDP", "Daň alebo preplatok dodatočného DP")>
    Public Property DanAleboPreplatokDDPdlaDDP() As Decimal
        Get
            Return _danAleboPreplatokDDP
        End Get
        Set(value As Decimal)
            SetPropertyValue("DanAleboPreplatokDDPdlaDDP", _danAleboPreplatokDDP, value)
        End Set
    End Property

    Private _pocetStran3oddieluDDP As Integer
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "PocetStran3oddieluDDP", "Počet strán 3 oddielu dodatočného priznania")>
    Public Property PocetStran3oddieluDDP() As Integer
        Get
            Return _pocetStran3oddieluDDP
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetStran3oddieluDDP", _pocetStran3oddieluDDP, value)
        End Set
    End Property

    ' ********************** VRATENIE PREPLATKU   *****************************************************
    Private _ziadamPreplatok As Boolean
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "ZiadamPreplatok", "Žiadam o vrátenie preplatku")>
    Public Property ZiadamPreplatok() As Boolean
        Get
            Return _ziadamPreplatok
        End Get
        Set(value As Boolean)
            SetPropertyValue("ZiadamPreplatok", _ziadamPreplatok, value)
        End Set
    End Property

    Private _vrateniePreplatku As eDmvVrateniePreplatku
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "VrateniePreplatku", "Vrátenie preplatku")>
    Public Property VrateniePreplatku() As eDmvVrateniePreplatku
        Get
            Return _vrateniePreplatku
        End Get
        Set(value As eDmvVrateniePreplatku)
            SetPropertyValue("VrateniePreplatku", _vrateniePreplatku, value)
        End Set
    End Property

    ''' <summary>
    ''' Whenever the organization has a HlavnyUcet, VyplnFirmuAdresu overwrites the three bank
    ''' fields, regardless of nasilu or any existing values.
    ''' </summary>
    Private _bankaUcet As String
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "BankaUcet", "Bankový účet")>
    Public Property BankaUcet() As String
        Get
            Return _bankaUcet
        End Get
        Set(value As String)
            SetPropertyValue("BankaUcet", _bankaUcet, value)
        End Set
    End Property

    Private _bankaKod As String
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "BankaKod", "Bankový kód")>
    Public Property BankaKod() As String
        Get
            Return _bankaKod
        End Get
        Set(value As String)
            SetPropertyValue("BankaKod", _bankaKod, value)
        End Set
    End Property

    Private _bankaIban As String
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "BankaIban", "Bankový IBAN")>
    Public Property BankaIban() As String
        Get
            Return _bankaIban
        End Get
        Set(value As String)
            SetPropertyValue("BankaIban", _bankaIban, value)
        End Set
    End Property

    Private _datumVrateniePreplatku As Date
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "DatumVrateniePreplatku", "Dátum žiadosti o vrátenie preplatku")>
    Public Property DatumVrateniePreplatku() As Date
        Get
            Return _datumVrateniePreplatku
        End Get
        Set(value As Date)
            SetPropertyValue("DatumVrateniePreplatku", _datumVrateniePreplatku, value)
        End Set
    End Property


    ' ********************** DATUM *****************************************************
    Private _datumVyhlasenieOSpravnosti As Date
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "DatumVyhlasenieOSpravnosti", "Dátum vyhlásenie o správnosti údajov")>
    Public Property DatumVyhlasenieOSpravnosti() As Date
        Get
            Return _datumVyhlasenieOSpravnosti
        End Get
        Set(value As Date)
            SetPropertyValue("DatumVyhlasenieOSpravnosti", _datumVyhlasenieOSpravnosti, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored with a declared column size of 255 and hidden from grid views.
    ''' </summary>
    Private _CestaNaUlozenieDMV As String
    <Size(255)>
    <ShowInGridAttribute(InGrid.False)>
    <DXDisplayNameAttribute(GetType(tDmvVykaz), "EcoSunDataRes", "CestaNaUlozenieDMV", "Cesta na uloženie XML a PDF")>
    Public Property CestaNaUlozenieDMV() As String
        Get
            Return _CestaNaUlozenieDMV
        End Get
        Set(value As String)
            SetPropertyValue("CestaNaUlozenieDMV", _CestaNaUlozenieDMV, value)
        End Set
    End Property


    ''' <summary>
    ''' No code in this class reads Zamknuty; the setters and the fill methods here run whether it
    ''' is set or not.
    ''' </summary>
    Private _zamknuty As Boolean
    <DXDisplayNameAttribute(GetType(tUctZavVykaz), "EcoSunDataRes", "Zamknuty", "Zamknutý")>
    Public Property Zamknuty() As Boolean
        Get
            Return _zamknuty
        End Get
        Set(value As Boolean)
            SetPropertyValue("Zamknuty", _zamknuty, value)
        End Set
    End Property

#End Region

#End Region


    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun and is passed unchanged to the base class, which owns
    ''' the object's persistence.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#Region "ONCHANGE"

    ''' <summary>
    ''' Runs after each SetPropertyValue call that changes a value. Assignments made inside this
    ''' method re-enter it with the new property name, so each branch must settle on a value that
    ''' stops further changes.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' The base handler runs first, so the framework's own change processing happens before the
        ' derived reactions below.
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If propertyName = "ObdobieOd" Then
            ' An unset Date equals Nothing, the default 1 January of year 1. Only that value is
            ' replaced, so any explicit start date stays as it is.
            If ObdobieOd = Nothing Then
                If AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                    ' In a calendar year the year comes from Rok; for example, Rok 2023 gives 1
                    ' January 2023. This assignment re-enters OnChanged, where the date is no
                    ' longer Nothing, so the recursion stops.
                    ObdobieOd = New Date(AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger(), 1, 1).Date
                Else
                    ' For a non-calendar application year, the start year of RokuZaciatok is used
                    ' with 1 January. A year starting in July 2023 therefore still gives 1 January
                    ' 2023.
                    ObdobieOd = New Date(AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok.Year, 1, 1).Date
                End If
            End If
            ' The object's current edit is closed after each handled change; the ObdobieDo,
            ' CelkovaDanZaVozidla and Detaily branches do the same.
            Me.EndEdit()
        End If

        If propertyName = "ObdobieDo" Then
            ' Mirrors the ObdobieOd branch with 31 December, so an unset end becomes the last day
            ' of the same chosen year.
            If ObdobieDo = Nothing Then
                If AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                    ObdobieDo = New Date(AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger(), 12, 31).Date
                Else
                    ObdobieDo = New Date(AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok.Year, 12, 31).Date
                End If
            End If
            Me.EndEdit()
        End If

        If propertyName = "CelkovaDanZaVozidla" Then
            ' Worked example: a tax of 200 with advances of 150 gives 50 to pay and no
            ' overpayment. A difference of exactly zero falls to the Else branch, which leaves
            ' both fields at zero.
            If CelkovaDanZaVozidla - ZaplatenePreddavky > Decimal.Zero Then
                DanNaUhradu = CelkovaDanZaVozidla - ZaplatenePreddavky
                DanovyPreplatok = Decimal.Zero
            Else
                DanNaUhradu = Decimal.Zero
                ' Worked example: a tax of 120 with advances of 150 gives an overpayment of -30,
                ' stored as a negative number, while DanNaUhradu is set to 0.
                DanovyPreplatok = CelkovaDanZaVozidla - ZaplatenePreddavky
            End If
            Me.EndEdit()
        End If

        ' A change reported for Detaily only closes the edit; no totals are recomputed here,
        ' because NaplnVozidlaDoVykazu computes them.
        If propertyName = "Detaily" Then
            Me.EndEdit()
        End If

    End Sub

#End Region

    Public Sub NaplnVozidlaDoVykazuDetaily()

    End Sub


    ''' <summary>
    ''' Fills statement fields from the own organization. With nasilu False, only empty text fields
    ''' or unset values are written. With nasilu True, existing values are overwritten. The bank
    ''' fields are the exception: they are always overwritten whenever a main account exists.
    ''' </summary>
    Public Sub VyplnFirmuAdresu(nasilu As Boolean)
        Dim firma As tOrganizacia

        ' An empty description gets a fixed text plus a year. A calendar year takes that year from
        ' AplikaciaDataEcoSun.Rok; any other year takes the start year of RokuZaciatok.
        If Popis.IsEmpty() Then
            If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                Me.Popis = "Daň z motorových vozidiel za rok " & Uow.AplikaciaDataEcoSun.Rok()
            Else
                Me.Popis = "Daň z motorových vozidiel za rok " & Uow.AplikaciaData.ROT.AppRok.RokuZaciatok.Year.ToString
            End If
        End If

        ' VlastnaOrganizacia can be Nothing. Every block below checks firma first, so with no
        ' organization only Popis and EndEdit take effect.
        firma = Me.VlastnaOrganizacia

        If (nasilu Or Me.DicRodneCislo.IsEmpty) AndAlso
            Not firma Is Nothing Then Me.DicRodneCislo = firma.DIC

        If (nasilu Or Me.FyzickaPravnicka <> Nothing Or Not Me.FyzickaPravnicka = eDmvFyzickaPravnicka.PrávnickáOsoba Or Not Me.FyzickaPravnicka = eDmvFyzickaPravnicka.ZahraničnáOsobaNemáIČDPH) AndAlso
            Not firma Is Nothing Then
            ' Only a Fyzický or a Právnický PravnySubjekt changes FyzickaPravnicka and its
            ' matching name field. Any other subject type leaves both untouched.
            If firma.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
                Me.FyzickaPravnicka = eDmvFyzickaPravnicka.FyzickáOsoba
                If (nasilu Or Me.FoNazov.IsEmpty) AndAlso
                    Not firma Is Nothing Then Me.FoNazov = firma.Nazov
            End If
            If firma.PravnySubjekt = EnumPravnySubjekt.Právnický Then
                Me.FyzickaPravnicka = eDmvFyzickaPravnicka.PrávnickáOsoba
                If (nasilu Or Me.PoObchMeno.IsEmpty) AndAlso
                    Not firma Is Nothing Then Me.PoObchMeno = firma.Nazov
            End If
        End If

        ' The whole address block needs a billing address. Without one, the Po address fields and
        ' the phone and e-mail fields all keep their values.
        If Not firma Is Nothing AndAlso Not firma.FakturacnaAdresa Is Nothing Then
            If nasilu Or Me.PoUlica.IsEmpty Then Me.PoUlica = firma.FakturacnaAdresa.Ulica
            If nasilu Or Me.PoSupisneCislo.IsEmpty Then
                ' Worked example: Supisne "123" and Orientacne "4" give "123/4". If only one part
                ' is present, plain concatenation yields that part alone, because VB treats a
                ' Nothing string as empty when joining with &.
                If firma.FakturacnaAdresa.Supisne.IsNotEmpty And firma.FakturacnaAdresa.Orientacne.IsNotEmpty Then
                    Me.PoSupisneCislo = firma.FakturacnaAdresa.Supisne & "/" & firma.FakturacnaAdresa.Orientacne
                Else
                    Me.PoSupisneCislo = firma.FakturacnaAdresa.Supisne & firma.FakturacnaAdresa.Orientacne
                End If

            End If


            If nasilu Or Me.PoPSC.IsEmpty Then Me.PoPSC = firma.FakturacnaAdresa.PSC
            If nasilu Or Me.PoObec.IsEmpty Then Me.PoObec = firma.FakturacnaAdresa.Mesto
            ' A billing address without a Stat object still fills the country, using the fixed
            ' fallback text.
            If nasilu Or Me.PoStat.IsEmpty Then
                If Not firma.FakturacnaAdresa.Stat Is Nothing Then
                    Me.PoStat = firma.FakturacnaAdresa.Stat.Stat
                Else
                    Me.PoStat = "Slovensko"
                End If
            End If
            ' The phone and e-mail are each copied only when their contact objects exist. Both are
            ' read through the same Cislo property.
            If Not firma.Telefon Is Nothing Then
                If nasilu Or Me.PoTelefon.IsEmpty Then Me.PoTelefon = firma.Telefon.Cislo
            End If
            If Not firma.Mail Is Nothing Then
                If nasilu Or Me.PoEmail.IsEmpty Then Me.PoEmail = firma.Mail.Cislo
            End If

        End If

        If Not firma Is Nothing AndAlso Not firma.HlavnyUcet Is Nothing Then
            Me.BankaUcet = firma.HlavnyUcet.CisloUctu
            Me.BankaKod = firma.HlavnyUcet.KodBanky
            Me.BankaIban = firma.HlavnyUcet.IBAN
        End If

        ' Closes the edit once, after all the assignments above have been made.
        Me.EndEdit()

    End Sub


    ''' <summary>
    ''' Rebuilds Detaily from vehicles whose tax obligation overlaps the statement period, then
    ''' writes the count, totals and page count. ObdobieOd and ObdobieDo must already be set,
    ''' because the filter and the date copying both read them.
    ''' </summary>
    Public Sub NaplnVozidlaDoVykazu()
        Dim crit As CriteriaOperator
        Dim VozidlaList As XPCollectionSun(Of tMotoroveVozidlo)
        Dim detail As tDmvVykazDetail
        Dim i As Integer
        Dim SumDanZaVozidla As Decimal = New Decimal()
        Dim celkovaDanZaVozidlaPredd As Decimal = New Decimal()

        ' The first parameter is ObdobieDo and the second is ObdobieOd. A vehicle qualifies when
        ' its obligation starts on or before the period end and either has no end or ends on or
        ' after the period start. For a 2023 period, a vehicle starting 1 June 2023 with no end
        ' qualifies; one that ended 30 November 2022 does not.
        crit = CriteriaOperator.Parse(String.Format("{0}<=? And ({1}>=? Or Isnull({2}))",
                               NameOf(tMotoroveVozidlo.VozidloDatumVznikDanPov), NameOf(tMotoroveVozidlo.VozidloDatumZanikDanPov), NameOf(tMotoroveVozidlo.VozidloDatumZanikDanPov)),
                               ObdobieDo, ObdobieOd)


        ' The query runs in the same unit of work as this statement, so the vehicles and the new
        ' details share one session.
        VozidlaList = New XPCollectionSun(Of tMotoroveVozidlo)(Uow, crit)

        detail = Nothing

        i = 0

        ' Recykluj is called on the collection before any row is taken from it through
        ' DajRecyklovanyAleboNovy. The loop therefore works against the state Recykluj leaves, not
        ' against the rows from an earlier fill.
        Me.Detaily.Recykluj(Nothing)

        ' With no matching vehicles, the loop and all four total assignments are skipped, so the
        ' previous totals remain as they were.
        If VozidlaList.Count > 0 Then
            For Each vozidlo As tMotoroveVozidlo In VozidlaList
                ' Each row comes from DajRecyklovanyAleboNovy and is linked to both this statement
                ' and the vehicle before any of its tax values are read.
                detail = CType(Me.Detaily.DajRecyklovanyAleboNovy(Nothing), tDmvVykazDetail)
                detail.Vykaz = Me
                detail.Vozidlo = vozidlo

                ' An obligation date is copied only when it falls inside the period: a start after
                ' ObdobieOd, or an end before ObdobieDo. Otherwise the row's date fields are left
                ' as the row already has them.
                If vozidlo.VozidloDatumVznikDanPov > ObdobieOd Then detail.DatumVznikuDanovejPovinnosti = vozidlo.VozidloDatumVznikDanPov
                If vozidlo.VozidloDatumZanikDanPov < ObdobieDo Then detail.DatumZanikuDanovejPovinnosti = vozidlo.VozidloDatumZanikDanPov
                detail.OslobodeneCelyRok = vozidlo.DmvOslobodeneCelyRok

                Me.Detaily.Add(detail)
                i += 1
                ' The tax values are read only after Vykaz, Vozidlo, the dates and
                ' OslobodeneCelyRok have been assigned, so the sums reflect each row's final
                ' inputs.
                SumDanZaVozidla += detail.VyslednaDanZaVozidlo
                celkovaDanZaVozidlaPredd += detail.VyslednaDanZaVozidloPredd
            Next

            CelkovyPocetVozidiel = i
            ' This assignment goes through SetPropertyValue. When the sum differs from the stored
            ' value, it triggers OnChanged, which recomputes DanNaUhradu and DanovyPreplatok from
            ' the current ZaplatenePreddavky.
            CelkovaDanZaVozidla = SumDanZaVozidla
            PredpokladanaDan = celkovaDanZaVozidlaPredd
            ' i / 2 is a floating-point division in VB. For example, 5 vehicles give 2.5, which
            ' rounds away from zero to 3; 4 vehicles give exactly 2.
            PocetStran3oddielu = CInt(Math.Round(i / 2, MidpointRounding.AwayFromZero))
        End If
    End Sub

End Class
