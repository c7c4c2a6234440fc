' Holds one in-memory row for printing a general-ledger report: report and page headings, the
' account and its parent synthetic account with names in three language variants, cost-centre
' data, an opening balance with twelve monthly balances and twelve monthly turnovers, and totals
' for the current period and year. Each writable property keeps its value in a private field and
' writes it through SetPropertyValue. The read-only properties prefixed with S compute a
' sign-adjusted copy of a stored amount on every read, based on the synthetic account type.
' Nothing in the class derives one stored value from another, so whoever fills a row must set each
' field, including the type that drives the sign flip.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

#Region "Hlavna kniha"

''' <summary>
''' NonPersistent tells XPO not to map this class to a database table, so rows live only in the
''' session that creates them. The other attributes tag the class for the Ekonomika and Admin
''' applications, give it no code-list type and supply its display title.
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ziadna)>
<Aplikacia(eAplikaciaTyp.Ekonomika)>
<Aplikacia(eAplikaciaTyp.Admin)>
<NazovTabulky("Pracovná tabuľka pre tlač Hlavnej knihy", "Pracovná tabuľka pre tlač Hlavnej knihy")>
<NonPersistent>
Public Class tTlacakHlavnaKniha
  Inherits XPObjectObneDor

  ''' <summary>
  ''' Report-level and page-level headings; each row carries its own copy of them.
  ''' </summary>
  Private _nadpisReport As String
  Private _podnadpisReport As String
  Private _nadpisStrana As String
  ''' <summary>
  ''' Analytic account number, its names in the default language, EN and DE, and its account class.
  ''' </summary>
  Private _ucet As String
  Private _nazovUctu As String
  Private _nazovUctuEN As String
  Private _nazovUctuDE As String
  Private _UctTrieda As String
  ''' <summary>
  ''' Account type as an enum; _typUctuSkratka holds a separate short text that is not computed from
  ''' it here.
  ''' </summary>
  Private _typUctu As eTypUctu
  Private _typUctuSkratka As String
  ''' <summary>
  ''' The synthetic (parent) account of the row; _typUctuSyntetika decides the sign of every
  ''' S-prefixed property.
  ''' </summary>
  Private _ucetSyntetika As String
  Private _nazovUctuSyntetika As String
  Private _nazovUctuSyntetikaEN As String
  Private _nazovUctuSyntetikaDE As String
  Private _typUctuSyntetika As eTypUctu
  Private _typUctuSyntetikaSkratka As String
  ''' <summary>
  ''' Cost-centre data: a flag, the centre number and a combined number-and-name text.
  ''' </summary>
  Private _sledovatHS As Boolean
  Private _cisloHS As String
  Private _cisloNazovHS As String
  Private _poznamka As String
  ''' <summary>
  ''' Two balances without display-name or grid attributes, unlike most other amounts in the class.
  ''' </summary>
  Private _skutocnyStav As Decimal
  Private _uctovnystav As Decimal
  ''' <summary>
  ''' Balance series: index 00 is shown as the opening balance (PS), and 01 to 12 are the monthly
  ''' balances. Visual Basic identifiers ignore case, so _OkStav00 and _okStav01 follow one naming
  ''' scheme, and a new field spelled _okStav00 would clash with the existing one.
  ''' </summary>
  Private _OkStav00 As Decimal
  Private _okStav01 As Decimal
  Private _okStav02 As Decimal
  Private _okStav03 As Decimal
  Private _okStav04 As Decimal
  Private _okStav05 As Decimal
  Private _okStav06 As Decimal
  Private _okStav07 As Decimal
  Private _okStav08 As Decimal
  Private _okStav09 As Decimal
  Private _okStav10 As Decimal
  Private _okStav11 As Decimal
  Private _okStav12 As Decimal
  ''' <summary>
  ''' Monthly turnovers exist only for 01 to 12; unlike the balance series, there is no 00 turnover.
  ''' </summary>
  Private _obrat01 As Decimal
  Private _obrat02 As Decimal
  Private _obrat03 As Decimal
  Private _obrat04 As Decimal
  Private _obrat05 As Decimal
  Private _obrat06 As Decimal
  Private _obrat07 As Decimal
  Private _obrat08 As Decimal
  Private _obrat09 As Decimal
  Private _obrat10 As Decimal
  Private _obrat11 As Decimal
  Private _obrat12 As Decimal
  ''' <summary>
  ''' Current-period amounts: opening balance, debit (MaDat) and credit (Dal) sides, running
  ''' balance, year-to-date debit, credit and turnover, and the closing balances for the period and
  ''' overall.
  ''' </summary>
  Private _PocstavAktObd As Decimal
  Private _MaDatAktObd As Decimal
  Private _DalAktObd As Decimal
  Private _OkStavAktObd As Decimal
  Private _RokMaDatAktObd As Decimal
  Private _RokDalAktObd As Decimal
  Private _RokObratAktObd As Decimal
  Private _KonecnyStavObdobie As Decimal
  Private _KonecnyStav As Decimal
  ''' <summary>
  ''' Stored separately from Ucet; nothing in this class takes the first character of Ucet for it.
  ''' </summary>
  Private _prvyZnakUctu As String
  ''' <summary>
  ''' Report formatting flag for printing the row in bold.
  ''' </summary>
  Private _zobrazitTucnymPismom As Boolean

  ''' <summary>
  ''' A row needs a UnitOfWorkEcoSun, which is passed straight to the base class; there is no
  ''' parameterless constructor.
  ''' </summary>
  Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  <Size(200)>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "NadpisReport", "NadpisReport")>
  Public Property NadpisReport As String
    Get
      Return _nadpisReport
    End Get
    Set(value As String)
      ' The string passed to SetPropertyValue must stay equal to the property name, because it is
      ' a literal and will not follow a rename; the same pattern repeats in every setter below.
      SetPropertyValue(Of String)("NadpisReport", _nadpisReport, value)
    End Set
  End Property

  <Size(500)>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "PodnadpisReport", "PodnadpisReport")>
  Public Property PodnadpisReport As String
    Get
      Return _podnadpisReport
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("PodnadpisReport", _podnadpisReport, value)
    End Set
  End Property

  <Size(500)>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "NadpisStrana", "NadpisStrana")>
  Public Property NadpisStrana As String
    Get
      Return _nadpisStrana
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("NadpisStrana", _nadpisStrana, value)
    End Set
  End Property

  ''' <summary>
  ''' Ucet allows 8 characters while UcetSyntetika allows 3, so a synthetic account number longer
  ''' than three characters does not fit its declared size.
  ''' </summary>
  <Size(8)>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "Ucet", "Účet")>
  Public Property Ucet As String
    Get
      Return _ucet
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Ucet", _ucet, value)
    End Set
  End Property

  ''' <summary>
  ''' The three name variants share a size of 50; the EN and DE properties are plain storage, and no
  ''' language is chosen here.
  ''' </summary>
  <Size(50)>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "NazovUctu", "Názov účtu")>
  Public Property NazovUctu As String
    Get
      Return _nazovUctu
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("NazovUctu", _nazovUctu, value)
    End Set
  End Property

  <Size(50)>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "NazovUctuEN", "Názov účtu EN")>
  Public Property NazovUctuEN As String
    Get
      Return _nazovUctuEN
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("NazovUctuEN", _nazovUctuEN, value)
    End Set
  End Property

  <Size(50)>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "NazovUctuDE", "Názov účtu DE")>
  Public Property NazovUctuDE As String
    Get
      Return _nazovUctuDE
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("NazovUctuDE", _nazovUctuDE, value)
    End Set
  End Property

  <Size(50)>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "UctTrieda", "Účtovná trieda")>
  Public Property UctTrieda As String
    Get
      Return _UctTrieda
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("UctTrieda", _UctTrieda, value)
    End Set
  End Property

  ''' <summary>
  ''' The enum-typed properties carry no Size or ShowInGrid attribute, only a display name.
  ''' </summary>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "TypUctu", "Typ účtu")>
  Public Property TypUctu As eTypUctu
    Get
      Return _typUctu
    End Get
    Set(value As eTypUctu)
      SetPropertyValue(Of eTypUctu)("TypUctu", _typUctu, value)
    End Set
  End Property

  ''' <summary>
  ''' TypUctuSkratka is an independent string and must be filled along with TypUctu to keep the two
  ''' in step.
  ''' </summary>
  <Size(8)>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "TypUctuSkratka", "Typ účtu - skratka")>
  Public Property TypUctuSkratka As String
    Get
      Return _typUctuSkratka
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("TypUctuSkratka", _typUctuSkratka, value)
    End Set
  End Property

  <Size(3)>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "UcetSyntetika", "Účet Syntetika")>
  Public Property UcetSyntetika As String
    Get
      Return _ucetSyntetika
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("UcetSyntetika", _ucetSyntetika, value)
    End Set
  End Property

  <Size(50)>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "NazovUctuSyntetika", "Názov účtu Syntetika")>
  Public Property NazovUctuSyntetika As String
    Get
      Return _nazovUctuSyntetika
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("NazovUctuSyntetika", _nazovUctuSyntetika, value)
    End Set
  End Property

  <Size(50)>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "NazovUctuSyntetikaEN", "Názov účtu Syntetika EN")>
  Public Property NazovUctuSyntetikaEN As String
    Get
      Return _nazovUctuSyntetikaEN
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("NazovUctuSyntetikaEN", _nazovUctuSyntetikaEN, value)
    End Set
  End Property

  <Size(50)>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "NazovUctuSyntetikaDE", "Názov účtu Syntetika DE")>
  Public Property NazovUctuSyntetikaDE As String
    Get
      Return _nazovUctuSyntetikaDE
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("NazovUctuSyntetikaDE", _nazovUctuSyntetikaDE, value)
    End Set
  End Property

  ''' <summary>
  ''' This is the type the S-prefixed properties compare against; TypUctu is never consulted for the
  ''' sign.
  ''' </summary>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "TypUctuSyntetika", "Typ účtu Syntetika")>
  Public Property TypUctuSyntetika As eTypUctu
    Get
      Return _typUctuSyntetika
    End Get
    Set(value As eTypUctu)
      SetPropertyValue(Of eTypUctu)("TypUctuSyntetika", _typUctuSyntetika, value)
    End Set
  End Property

  <Size(8)>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "TypUctuSyntetikaSkratka", "Typ účtu Syntetika - skratka")>
  Public Property TypUctuSyntetikaSkratka As String
    Get
      Return _typUctuSyntetikaSkratka
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("TypUctuSyntetikaSkratka", _typUctuSyntetikaSkratka, value)
    End Set
  End Property

  ''' <summary>
  ''' A plain Boolean; whether CisloHS and CisloNazovHS are filled is left to the caller.
  ''' </summary>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "SledovatHS", "Sledovať HS")>
  Public Property SledovatHS As Boolean
    Get
      Return _sledovatHS
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)("SledovatHS", _sledovatHS, value)
    End Set
  End Property

  <Size(20)>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "CisloHS", "Číslo hosp. strediska")>
  Public Property CisloHS As String
    Get
      Return _cisloHS
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("CisloHS", _cisloHS, value)
    End Set
  End Property

  ''' <summary>
  ''' Size 60 for the combined text versus 20 for CisloHS alone.
  ''' </summary>
  <Size(60)>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "CisloNazovHS", "Číslo a názov hosp. strediska")>
  Public Property CisloNazovHS As String
    Get
      Return _cisloNazovHS
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("CisloNazovHS", _cisloNazovHS, value)
    End Set
  End Property

  ''' <summary>
  ''' Unlimited size and no display name or grid attribute.
  ''' </summary>
  <Size(SizeAttribute.Unlimited)>
  Public Property Poznamka As String
    Get
      Return _poznamka
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Poznamka", _poznamka, value)
    End Set
  End Property

  ''' <summary>
  ''' SkutocnyStav and Uctovnystav are stored as given and take no part in any S-prefixed
  ''' calculation.
  ''' </summary>
  Public Property SkutocnyStav As Decimal
    Get
      Return _skutocnyStav
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("SkutocnyStav", _skutocnyStav, value)
    End Set
  End Property

  Public Property Uctovnystav As Decimal
    Get
      Return _uctovnystav
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("Uctovnystav", _uctovnystav, value)
    End Set
  End Property

  ''' <summary>
  ''' Opening balance; it is the only entry of the balance series that also has a sign-adjusted
  ''' counterpart (SOkstav00).
  ''' </summary>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "OkStav00", "Okamž stav PS")>
  Public Property OkStav00 As Decimal
    Get
      Return _OkStav00
    End Get
    Set(value As Decimal)
      ' Uses the capitalised backing field _OkStav00; the other months use lower-case _okStavNN
      ' fields.
      SetPropertyValue(Of Decimal)("OkStav00", _OkStav00, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "OkStav01", "Okamž stav 01")>
  Public Property OkStav01 As Decimal
    Get
      ' The monthly balances 01 to 12 have no S-prefixed counterpart, so a report that reads them
      ' gets the raw stored sign.
      Return _okStav01
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("OkStav01", _okStav01, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "OkStav02", "Okamž stav 02")>
  Public Property OkStav02 As Decimal
    Get
      Return _okStav02
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("OkStav02", _okStav02, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "OkStav03", "Okamž stav 03")>
  Public Property OkStav03 As Decimal
    Get
      Return _okStav03
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("OkStav03", _okStav03, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "OkStav04", "Okamž stav 04")>
  Public Property OkStav04 As Decimal
    Get
      Return _okStav04
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("OkStav04", _okStav04, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "OkStav05", "Okamž stav 05")>
  Public Property OkStav05 As Decimal
    Get
      Return _okStav05
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("OkStav05", _okStav05, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "OkStav06", "Okamž stav 06")>
  Public Property OkStav06 As Decimal
    Get
      Return _okStav06
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("OkStav06", _okStav06, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "OkStav07", "Okamž stav 07")>
  Public Property OkStav07 As Decimal
    Get
      Return _okStav07
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("OkStav07", _okStav07, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "OkStav08", "Okamž stav 08")>
  Public Property OkStav08 As Decimal
    Get
      Return _okStav08
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("OkStav08", _okStav08, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "OkStav09", "Okamž stav 09")>
  Public Property OkStav09 As Decimal
    Get
      Return _okStav09
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("OkStav09", _okStav09, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "OkStav10", "Okamž stav 10")>
  Public Property OkStav10 As Decimal
    Get
      Return _okStav10
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("OkStav10", _okStav10, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "OkStav11", "Okamž stav 11")>
  Public Property OkStav11 As Decimal
    Get
      Return _okStav11
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("OkStav11", _okStav11, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "OkStav12", "Okamž stav 12")>
  Public Property OkStav12 As Decimal
    Get
      Return _okStav12
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("OkStav12", _okStav12, value)
    End Set
  End Property

  ''' <summary>
  ''' Monthly turnovers are also read raw; no sign adjustment exists for Obrat01 to Obrat12.
  ''' </summary>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "Obrat01", "Obrat 01")>
  Public Property Obrat01 As Decimal
    Get
      Return _obrat01
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("Obrat01", _obrat01, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "Obrat02", "Obrat 02")>
  Public Property Obrat02 As Decimal
    Get
      Return _obrat02
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("Obrat02", _obrat02, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "Obrat03", "Obrat 03")>
  Public Property Obrat03 As Decimal
    Get
      Return _obrat03
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("Obrat03", _obrat03, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "Obrat04", "Obrat 04")>
  Public Property Obrat04 As Decimal
    Get
      Return _obrat04
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("Obrat04", _obrat04, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "Obrat05", "Obrat 05")>
  Public Property Obrat05 As Decimal
    Get
      Return _obrat05
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("Obrat05", _obrat05, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "Obrat06", "Obrat 06")>
  Public Property Obrat06 As Decimal
    Get
      Return _obrat06
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("Obrat06", _obrat06, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "Obrat07", "Obrat 07")>
  Public Property Obrat07 As Decimal
    Get
      Return _obrat07
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("Obrat07", _obrat07, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "Obrat08", "Obrat 08")>
  Public Property Obrat08 As Decimal
    Get
      Return _obrat08
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("Obrat08", _obrat08, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "Obrat09", "Obrat 09")>
  Public Property Obrat09 As Decimal
    Get
      Return _obrat09
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("Obrat09", _obrat09, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "Obrat10", "Obrat 10")>
  Public Property Obrat10 As Decimal
    Get
      Return _obrat10
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("Obrat10", _obrat10, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "Obrat11", "Obrat 11")>
  Public Property Obrat11 As Decimal
    Get
      Return _obrat11
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("Obrat11", _obrat11, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "Obrat12", "Obrat 12")>
  Public Property Obrat12 As Decimal
    Get
      Return _obrat12
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("Obrat12", _obrat12, value)
    End Set
  End Property

  ''' <summary>
  ''' The current-period and year amounts from here to KonecnyStav each have an S-prefixed read-only
  ''' twin further below.
  ''' </summary>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "PocstavAktObd", "Poč.stav akt.obd")>
  Public Property PocstavAktObd As Decimal
    Get
      Return _PocstavAktObd
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("PocstavAktObd", _PocstavAktObd, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "MaDatAktObd", "MaDat akt.obd")>
  Public Property MaDatAktObd As Decimal
    Get
      Return _MaDatAktObd
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("MaDatAktObd", _MaDatAktObd, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "DalAktObd", "Dal akt.obd")>
  Public Property DalAktObd As Decimal
    Get
      Return _DalAktObd
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("DalAktObd", _DalAktObd, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "OkStavAktObd", "Ok.stav akt.obd")>
  Public Property OkStavAktObd As Decimal
    Get
      Return _OkStavAktObd
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("OkStavAktObd", _OkStavAktObd, value)
    End Set
  End Property

  ''' <summary>
  ''' Year-to-date debit total up to the current period; mirrored by SRokMaDatAktObd.
  ''' </summary>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "RokMaDatAktObd", "Rok MaDat akt.obd")>
  Public Property RokMaDatAktObd As Decimal
    Get
      Return _RokMaDatAktObd
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("RokMaDatAktObd", _RokMaDatAktObd, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "RokDalAktObd", "Rok Dal akt.obd")>
  Public Property RokDalAktObd As Decimal
    Get
      Return _RokDalAktObd
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("RokDalAktObd", _RokDalAktObd, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "RokObratAktObd", "Rok obrat akt.obd")>
  Public Property RokObratAktObd As Decimal
    Get
      Return _RokObratAktObd
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("RokObratAktObd", _RokObratAktObd, value)
    End Set
  End Property

  ''' <summary>
  ''' Closing balance for the selected period, distinct from KonecnyStav, which is the overall
  ''' closing balance.
  ''' </summary>
  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "KonecnyStavObdobie", "Konečný stav za obdobie")>
  Public Property KonecnyStavObdobie As Decimal
    Get
      Return _KonecnyStavObdobie
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("KonecnyStavObdobie", _KonecnyStavObdobie, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Ziadny)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "KonecnyStav", "Konečný stav")>
  Public Property KonecnyStav As Decimal
    Get
      Return _KonecnyStav
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("KonecnyStav", _KonecnyStav, value)
    End Set
  End Property

  ''' <summary>
  ''' The only property marked for display in all grids; every other attributed property is hidden
  ''' with InGrid.Ziadny.
  ''' </summary>
  <ShowInGrid(InGrid.All)>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "PrvyZnakUctu", "PrvyZnakUctu")>
  Public Property PrvyZnakUctu As String
    Get
      Return _prvyZnakUctu
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("PrvyZnakUctu", _prvyZnakUctu, value)
    End Set
  End Property

  ''' <summary>
  ''' Účty, ktoré nie sú výnosové, je potrebné vynásobiť mínus 1, aby sa stav zobrazoval ako kladný
  ''' </summary>
  Public ReadOnly Property SOkstav00 As Decimal
    Get
      ' Evaluated on every read, with nothing cached. Example: OkStav00 = 150 with
      ' TypUctuSyntetika = Výnosový returns 150; the same value with any other type returns -150,
      ' and -200 returns 200. If TypUctuSyntetika is never set, it keeps the enum's default value,
      ' and the result depends on whether that default is Výnosový.
      Return If(Me.TypUctuSyntetika = eTypUctu.Výnosový, Me.OkStav00, Me.OkStav00 * -1)
    End Get
  End Property

  Public ReadOnly Property SPocstavAktObd As Decimal
    Get
      ' Same rule as SOkstav00, applied to the current-period opening balance.
      Return If(Me.TypUctuSyntetika = eTypUctu.Výnosový, Me.PocstavAktObd, Me.PocstavAktObd * -1)
    End Get
  End Property

  Public ReadOnly Property SMaDatAktObd As Decimal
    Get
      ' Flipping both debit and credit sides keeps their relationship; for example, MaDat 80 and
      ' Dal 30 on a non-revenue account become -80 and -30.
      Return If(Me.TypUctuSyntetika = eTypUctu.Výnosový, Me.MaDatAktObd, Me.MaDatAktObd * -1)
    End Get
  End Property

  Public ReadOnly Property SDalAktObd As Decimal
    Get
      Return If(Me.TypUctuSyntetika = eTypUctu.Výnosový, Me.DalAktObd, Me.DalAktObd * -1)
    End Get
  End Property

  Public ReadOnly Property SOkStavAktObd As Decimal
    Get
      ' Current-period running balance with the same sign rule; the source property is
      ' OkStavAktObd, not any of the monthly OkStavNN.
      Return If(Me.TypUctuSyntetika = eTypUctu.Výnosový, Me.OkStavAktObd, Me.OkStavAktObd * -1)
    End Get
  End Property

  Public ReadOnly Property SRokDalAktObd As Decimal
    Get
      ' Year-to-date credit side; the property order here puts Dal before MaDat, which does not
      ' affect the result.
      Return If(Me.TypUctuSyntetika = eTypUctu.Výnosový, Me.RokDalAktObd, Me.RokDalAktObd * -1)
    End Get
  End Property

  Public ReadOnly Property SRokMaDatAktObd As Decimal
    Get
      Return If(Me.TypUctuSyntetika = eTypUctu.Výnosový, Me.RokMaDatAktObd, Me.RokMaDatAktObd * -1)
    End Get
  End Property

  Public ReadOnly Property SRokObratAktObd As Decimal
    Get
      ' Year-to-date turnover with the sign rule applied; it does not recompute from
      ' SRokMaDatAktObd and SRokDalAktObd.
      Return If(Me.TypUctuSyntetika = eTypUctu.Výnosový, Me.RokObratAktObd, Me.RokObratAktObd * -1)
    End Get
  End Property

  Public ReadOnly Property SKonecnyStavObdobie As Decimal
    Get
      ' Period closing balance, for example 1 000 on an account that is not revenue-type prints as
      ' -1 000.
      Return If(Me.TypUctuSyntetika = eTypUctu.Výnosový, Me.KonecnyStavObdobie, Me.KonecnyStavObdobie * -1)
    End Get
  End Property

  Public ReadOnly Property SKonecnyStav As Decimal
    Get
      ' Last of the ten sign-adjusted properties; all of them test the same condition, so changing
      ' the rule means editing each one.
      Return If(Me.TypUctuSyntetika = eTypUctu.Výnosový, Me.KonecnyStav, Me.KonecnyStav * -1)
    End Get
  End Property

  ''' <summary>
  ''' Only a display name, with no grid attribute.
  ''' </summary>
  <DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "ZobrazitTucnymPismom", "Zobraziť tučným písmom")>
  Public Property ZobrazitTucnymPismom As Boolean
    Get
      Return _zobrazitTucnymPismom
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)("ZobrazitTucnymPismom", _zobrazitTucnymPismom, value)
    End Set
  End Property

  Public Overrides ReadOnly Property LogString As String
    Get
      ' Returns an empty string, so any log entry built from this property carries no row details.
      Return String.Empty
    End Get
  End Property

End Class

#End Region
