' Holds the amounts, dates and flags of one Dph record as an abstract XPO class, and each subclass
' supplies the owning document through DokladBase. Most members are plain properties that route
' every write through SetPropertyValue. Kratena, DphKV and RozdielDphVykazKK are instead computed
' from stored values by PersistentAlias expressions. ZaokruhliSumare is the central procedure: it
' keeps an unrounded copy of DphVykaz, rounds the Zaklad, Dph and Celkom families according to the
' eDphVypocet mode, and may then scale the Vykaz values through the shared DajKoeficientHodnotu
' helpers. Records point at each other through the in-memory field ZaznamVysporiadanyUhradou,
' which both ZaokruhliSumare and Dph68dOstavaVysporiadatUhradami read.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports AplikaciaDataEcoSun.Nastavenia
Imports ObneDor.EcoSun.Framework

''' <summary>
''' NonPersistent together with MustInherit means XPO creates no table of its own for this class;
''' its persistent properties are stored with each concrete descendant instead.
''' </summary>
<NonPersistent>
Public MustInherit Class tDphBase
    Inherits XpoEcoSunRocna
    ''' <summary>
    ''' Once the base constructor has bound the object to the session, this registers a
    ''' tDphBaseValidator through ValidatorGlobal.PridajValidator and passes the result to
    ''' InitValidator. Every subclass constructor runs this step.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tDphBaseValidator))
    End Sub
    ''' <summary>
    ''' Pipe-delimited group paths passed to GroupField on the properties below. Properties given
    ''' the same constant receive identical GroupField arguments, so editing the text of one
    ''' constant regroups all of its properties at once.
    ''' </summary>
    Public Const STR_doklad_TM As String = "Sumár|Doklad|Tuzemská mena"
    Public Const STR_doklad_CM As String = "Sumár|Doklad|Cudzia mena"
    Public Const STR_vykaz_celkom As String = "Sumár|Výkaz DPH|Celkom"
    Public Const STR_vykaz_pred69 As String = "Sumár|Výkaz DPH|Pred69D"
    Public Const STR_vykaz_predodp As String = "Sumár|Výkaz DPH|Pred odpočtom"
    Public Const STR_vykaz_koef As String = "Sumár|Výkaz DPH|Pred koeficientom"
    Public Const STR_doklad As String = "Doklad"
    Public Const STR_charakter As String = "Charakter Položky"
    Public Const STR_KV As String = "Kontrolný výkaz"
    Public Const STR_KV_komodity As String = "Kontrolný výkaz|Komodity"
    Public Const STR_vykaz As String = "Výkaz DPH"
    Public Const STR_datumy As String = "Dátumy"

    ''' <summary>
    ''' Backing fields for the persistent properties. The setters write them only through
    ''' SetPropertyValue so that XPO registers each change; assigning a field directly would bypass
    ''' that change tracking.
    ''' </summary>
    Private _druhDokladu As tDruhUctDokladu
    Private _nezdanitelnaOsoba As Boolean
    Private _ICDPH As String
    Private _organizacia As tOrganizacia
    Private _colnySadzobnik As tColnySadzobnik
    Private _Mj As tMJ
    Private _vydaj_mj As Decimal
    Private _cisloKV As String
    Private _cisloPovodnejFA As String
    Private _CisloDokladu As Long
    Private _AgendaDokladu As eAgendaDokladuDPH
    Private _SaldoPol As tSaldoPol
    Private _DatumDanPln As Date
    Private _DatumNadobudnutia As Date
    Private _dphSadzba As tDphSadzba
    Private _dphPlnenie As tDphPlnenie
    Private _pomernyOdpocet As Decimal
    Private _pomernyOdpocetZaklad As Decimal
    Private _BezKrateniaZakladu As Boolean
    Private _zaklad As Decimal
    Private _Dph As Decimal
    Private _celkom As Decimal
    Private _CmZaklad As Decimal
    Private _CmDph As Decimal
    Private _CmCelkom As Decimal
    Private _datumKV As Date
    Private _DatumVykaz As Date
    Private _zakladVykaz As Decimal
    Private _zakladPredOdpoctom As Decimal
    Private _zakladPredKoeficientom As Decimal
    Private _zakladPre69D As Decimal
    Private _zakladPre69DPredOdpoctom As Decimal
    Private _zakladPre69DPredKoeficientom As Decimal
    Private _dphVykaz As Decimal
    Private _dphVykazKV As Decimal
    Private _dphVykazNezaokruhlena As Decimal
    Private _dphPredOdpoctom As Decimal
    Private _dphPredKoeficientom As Decimal
    Private _dphVykazKK As Decimal
    Private _dphPre69D As Decimal
    Private _dphPre69DPredOdpoctom As Decimal
    Private _dphPre69DPredKoeficientom As Decimal
    Private _celkomVykaz As Decimal
    Private _celkomPredOdpoctom As Decimal
    Private _celkomPredKoeficientom As Decimal
    Private _celkomPre69D As Decimal
    Private _celkomPre69DPredOdpoctom As Decimal
    Private _celkomPre69DPredKoeficientom As Decimal
    Private _typDph As eDphTyp
    Private _charakterPolozky As eCharakterPolozkyDph
    Private _dobropis As Boolean
    Private _koeficient As Boolean
    Private _samozdanenie As Boolean
    Private _zjednodusenyDoklad As Boolean
    Private _eRP As Boolean
    Private _spotrebnaDan As Boolean
    Private _zaznam As String
    Private _manualneUpravene As Boolean

    ''' <summary>
    ''' Each subclass supplies the document this record belongs to. ZaokruhliSumare reads its
    ''' LenSumar, and ZaznamyDph68dJCD requires it to be a tDokladFS; both tolerate Nothing here.
    ''' </summary>
    <NonPersistent>
    Public MustOverride ReadOnly Property DokladBase As tDoklad

#Region "Doklad"
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DruhDokladu", "Druh dokladu")>
    Public Property DruhDokladu As tDruhUctDokladu
        Get
            Return _druhDokladu
        End Get
        Set(value As tDruhUctDokladu)
            SetPropertyValue("DruhDokladu", _druhDokladu, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "NezdanitelnaOsoba", "Nezdaniteľná osoba")>
    Public Property NezdanitelnaOsoba As Boolean
        Get
            Return _nezdanitelnaOsoba
        End Get
        Set(value As Boolean)
            SetPropertyValue("NezdanitelnaOsoba", _nezdanitelnaOsoba, value)
        End Set
    End Property
#End Region

#Region "Čísla"
    ''' <summary>
    ''' Size(18) caps the stored column length of ICDPH at 18 characters.
    ''' </summary>
    <Size(18)>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "ICDPH", "IČ DPH")>
    Public Property ICDPH As String
        Get
            Return _ICDPH
        End Get
        Set(value As String)
            SetPropertyValue("ICDPH", _ICDPH, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue("Organizacia", _organizacia, value)
        End Set
    End Property
    ''' <summary>
    ''' ColnySadzobnik, MJ and Vydaj_mj all use the STR_KV_komodity group, so they appear together.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "ColnySadzobnik", "Colný sadzobník")>
    <GroupField(STR_KV_komodity)>
    Public Property ColnySadzobnik As tColnySadzobnik
        Get
            Return _colnySadzobnik
        End Get
        Set(value As tColnySadzobnik)
            SetPropertyValue("ColnySadzobnik", _colnySadzobnik, value)
        End Set
    End Property
    ''' <summary>
    ''' Returns the first four characters of ColnySadzobnik.Kod, or the whole code when it is
    ''' shorter, and an empty string when no ColnySadzobnik is set. For example, Kod "12345678"
    ''' gives "1234". The value is computed on every read and never stored.
    ''' </summary>
    Public ReadOnly Property ColnySadzobnikPreKV As String
        Get
            If ColnySadzobnik Is Nothing Then
                Return ""
            End If
            Return Left(ColnySadzobnik.Kod, 4)
        End Get
    End Property

    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "MJ", "MJ")>
    <GroupField(STR_KV_komodity)>
    Public Property MJ As tMJ
        Get
            Return _Mj
        End Get
        Set(value As tMJ)
            SetPropertyValue("MJ", _Mj, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "Vydaj_mj", "Výdaj MJ")>
    <GroupField(STR_KV_komodity)>
    Public Property Vydaj_mj As Decimal
        Get
            Return _vydaj_mj
        End Get
        Set(value As Decimal)
            SetPropertyValue("Vydaj_mj", _vydaj_mj, value)
        End Set
    End Property
    ''' <summary>
    ''' CisloKV, CisloPovodnejFA and CisloDokladu share the "Čísla" group. The Size attributes cap
    ''' the two text columns at 40 and 300 characters.
    ''' </summary>
    <Size(40)>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "CisloKV", "Číslo KV")>
    <GroupField("Čísla")>
    Public Property CisloKV As String
        Get
            Return _cisloKV
        End Get
        Set(value As String)
            SetPropertyValue("CisloKV", _cisloKV, value)
        End Set
    End Property
    <Size(300)>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "CisloPovodnejFA", "Číslo pôvodnej FA")>
    <GroupField("Čísla")>
    Public Property CisloPovodnejFA As String
        Get
            Return _cisloPovodnejFA
        End Get
        Set(value As String)
            SetPropertyValue("CisloPovodnejFA", _cisloPovodnejFA, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
    <GroupField("Čísla")>
    <FilterLookup>
    Public Property CisloDokladu As Long
        Get
            Return _CisloDokladu
        End Get
        Set(value As Long)
            SetPropertyValue("CisloDokladu", _CisloDokladu, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "AgendaDokladu", "Agenda dokladu")>
    <GroupField(STR_charakter)>
    Public Property AgendaDokladu As eAgendaDokladuDPH
        Get
            Return _AgendaDokladu
        End Get
        Set(value As eAgendaDokladuDPH)
            SetPropertyValue("AgendaDokladu", _AgendaDokladu, value)
        End Set
    End Property
#End Region

#Region "Saldo"
    ''' <summary>
    ''' A public NonPersistent field rather than a property, so the link to another tDphBase lives
    ''' only in memory. It is never saved, raises no change notification and is Nothing on every
    ''' freshly loaded object. ZaznamyDph68dJCD matches it by reference identity, and
    ''' ZaokruhliSumare reads the linked record's CharakterPolozky.
    ''' </summary>
    <NonPersistent>
    Public ZaznamVysporiadanyUhradou As tDphBase
    ''' <summary>
    ''' Aggregated tells XPO that the tSaldoPol belongs to this record, so the two are saved and
    ''' deleted together.
    ''' </summary>
    <Aggregated>
    Public Property SaldoPol As tSaldoPol
        Get
            Return _SaldoPol
        End Get
        Set(value As tSaldoPol)
            SetPropertyValue("SaldoPol", _SaldoPol, value)
        End Set
    End Property

#End Region

#Region "Daň"
    <DevExpress.Xpo.DisplayName("DatumDanPln")>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DatumDanPln", "Daňové plnenie")>
    <GroupField(STR_datumy)>
    Public Property DatumDanPln As Date
        Get
            Return _DatumDanPln
        End Get
        Set(value As Date)
            SetPropertyValue("DatumDanPln", _DatumDanPln, value)
        End Set
    End Property
    <DevExpress.Xpo.DisplayName("DatumDanPln")>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDphBase), "EcoSunDataRes", "DatumNadobudnutia", "Dátum nadobudnutia")>
    <GroupField(STR_datumy)>
    Public Property DatumNadobudnutia As Date
        Get
            Return _DatumNadobudnutia
        End Get
        Set(value As Date)
            SetPropertyValue("DatumNadobudnutia", _DatumNadobudnutia, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DphSadzba", "DphSadzba")>
    Public Property DphSadzba As tDphSadzba
        Get
            Return _dphSadzba
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue("DphSadzba", _dphSadzba, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DphPlnenie", "DphPlnenie")>
    <GroupField(STR_vykaz)>
    Public Property DphPlnenie As tDphPlnenie
        Get
            Return _dphPlnenie
        End Get
        Set(value As tDphPlnenie)
            SetPropertyValue("DphPlnenie", _dphPlnenie, value)
        End Set
    End Property

    ''' <summary>
    ''' PomernyOdpocet and PomernyOdpocetZaklad are labelled as percentages. A non-zero
    ''' PomernyOdpocet alone is enough to make Kratena True.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "PomernyOdpocet", "Pomerný odpocet (%)")>
    <GroupField(STR_vykaz)>
    Public Property PomernyOdpocet As Decimal
        Get
            Return _pomernyOdpocet
        End Get
        Set(value As Decimal)
            SetPropertyValue("PomernyOdpocet", _pomernyOdpocet, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "PomernyOdpocetZaklad", "Pomerný odpocet zaklad (%)")>
    <GroupField(STR_vykaz)>
    Public Property PomernyOdpocetZaklad As Decimal
        Get
            Return _pomernyOdpocetZaklad
        End Get
        Set(value As Decimal)
            SetPropertyValue("PomernyOdpocetZaklad", _pomernyOdpocetZaklad, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "BezKrateniaZakladu", "Bez krátenia základu")>
    <GroupField(STR_vykaz)>
    Public Property BezKrateniaZakladu As Boolean
        Get
            Return _BezKrateniaZakladu
        End Get
        Set(value As Boolean)
            SetPropertyValue("BezKrateniaZakladu", _BezKrateniaZakladu, value)
        End Set
    End Property

    ''' <summary>
    ''' Zaklad, Dph and Celkom form the family that ZaokruhliSumare rounds and partly re-derives.
    ''' Its result depends on which of the three the chosen eDphVypocet mode treats as computed.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "Zaklad", "Základ")>
    <GroupField(STR_doklad_TM)>
    Public Property Zaklad As Decimal
        Get
            Return _zaklad
        End Get
        Set(value As Decimal)
            SetPropertyValue("Zaklad", _zaklad, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DPH", "DPH")>
    <GroupField(STR_doklad_TM)>
    Public Property Dph As Decimal
        Get
            Return _Dph
        End Get
        Set(value As Decimal)
            SetPropertyValue("Dph", _Dph, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "Celkom", "Celkom")>
    <GroupField(STR_doklad_TM)>
    Public Property Celkom As Decimal
        Get
            Return _celkom
        End Get
        Set(value As Decimal)
            SetPropertyValue("Celkom", _celkom, value)
        End Set
    End Property

    ''' <summary>
    ''' ZaokruhliSumare never reads or changes the Cm amounts, so they keep whatever precision the
    ''' caller stored.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "CmZaklad", "Základ v CM")>
    <GroupField(STR_doklad_CM)>
    Public Property CmZaklad As Decimal
        Get
            Return _CmZaklad
        End Get
        Set(value As Decimal)
            SetPropertyValue("CmZaklad", _CmZaklad, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "CmDph", "DPH v CM")>
    <GroupField(STR_doklad_CM)>
    Public Property CmDph As Decimal
        Get
            Return _CmDph
        End Get
        Set(value As Decimal)
            SetPropertyValue("CmDph", _CmDph, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "CmCelkom", "Celkom v CM")>
    <GroupField(STR_doklad_CM)>
    Public Property CmCelkom As Decimal
        Get
            Return _CmCelkom
        End Get
        Set(value As Decimal)
            SetPropertyValue("CmCelkom", _CmCelkom, value)
        End Set
    End Property

    ''' <summary>
    ''' DatumKV and DatumVykaz are stored independently of DatumDanPln; nothing in this class copies
    ''' one date into another.
    ''' </summary>
    <DevExpress.Xpo.DisplayName("DátumKV")>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DatumKV", "Dátum pre KV výkaz")>
    <GroupField(STR_datumy)>
    Public Property DatumKV As Date
        Get
            Return _datumKV
        End Get
        Set(value As Date)
            SetPropertyValue("DatumKV", _datumKV, value)
        End Set
    End Property

    <DevExpress.Xpo.DisplayName("DátumVýkaz")>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DatumVykaz", "Dátum DPH výkaz")>
    <GroupField(STR_datumy)>
    Public Property DatumVykaz As Date
        Get
            Return _DatumVykaz
        End Get
        Set(value As Date)
            SetPropertyValue("DatumVykaz", _DatumVykaz, value)
        End Set
    End Property

    ''' <summary>
    ''' ZakladVykaz, DphVykaz and CelkomVykaz are rounded by ZaokruhliSumare and may then be scaled
    ''' by the coefficient. The PredOdpoctom values are rounded alongside them but never scaled, so
    ''' after scaling the two families can differ even when they were equal before.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "ZakladVykaz", "Základ pre výkaz")>
    <GroupField(STR_vykaz_celkom)>
    Public Property ZakladVykaz As Decimal
        Get
            Return _zakladVykaz
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZakladVykaz", _zakladVykaz, value)
        End Set
    End Property
    ''' <summary>
    ''' XPO can evaluate this alias inside queries, and EvaluateAlias computes it in memory.
    ''' Example: DphVykaz 80 and DphPredOdpoctom 100 with Koeficient False give a non-zero
    ''' difference, so the result is True. The same amounts with Koeficient True and PomernyOdpocet
    ''' 0 give False, because then only PomernyOdpocet can set the flag.
    ''' </summary>
    <PersistentAlias("((DphVykaz-DphPredOdpoctom)<>0 and Koeficient=false) or PomernyOdpocet<>0")>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "Kratena", "Krátená")>
    <GroupField("Príznaky")>
    Public ReadOnly Property Kratena As Boolean
        Get
            Return CBool(EvaluateAlias("Kratena"))
        End Get
    End Property

    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "ZakladPredOdpoctom", "Základ pred odpočtom")>
    <GroupField(STR_vykaz_predodp)>
    Public Property ZakladPredOdpoctom As Decimal
        Get
            Return _zakladPredOdpoctom
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZakladPredOdpoctom", _zakladPredOdpoctom, value)
        End Set
    End Property
    ''' <summary>
    ''' ZaokruhliSumare neither rounds nor scales the PredKoeficientom or Pre69D values; they stay
    ''' exactly as assigned.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "ZakladPredKoeficientom", "Základ pred koeficientom")>
    <GroupField(STR_vykaz_koef)>
    Public Property ZakladPredKoeficientom As Decimal
        Get
            Return _zakladPredKoeficientom
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZakladPredKoeficientom", _zakladPredKoeficientom, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "ZakladPre69D", "Základ pre Dph69D")>
    <GroupField(STR_vykaz_pred69)>
    Public Property ZakladPre69D As Decimal
        Get
            Return _zakladPre69D
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZakladPre69D", _zakladPre69D, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Advanced)>
    Public Property ZakladPre69DPredOdpoctom As Decimal
        Get
            Return _zakladPre69DPredOdpoctom
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZakladPre69DPredOdpoctom", _zakladPre69DPredOdpoctom, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Advanced)>
    Public Property ZakladPre69DPredKoeficientom As Decimal
        Get
            Return _zakladPre69DPredKoeficientom
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZakladPre69DPredKoeficientom", _zakladPre69DPredKoeficientom, value)
        End Set
    End Property

    ''' <summary>
    ''' ZaokruhliSumare overwrites this value in place: first with its rounded form, then possibly
    ''' with its coefficient-scaled form. It copies the original into DphVykazNezaokruhlena
    ''' beforehand.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DphVykaz", "DPH pre výkaz")>
    <GroupField(STR_vykaz_celkom)>
    Public Property DphVykaz As Decimal
        Get
            Return _dphVykaz
        End Get
        Set(value As Decimal)
            SetPropertyValue("DphVykaz", _dphVykaz, value)
        End Set
    End Property
    ''' <summary>
    ''' ZaokruhliSumare finishes by setting this equal to DphVykaz. After that call, DphKV yields
    ''' DphVykaz whichever branch of its alias applies.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DphVykazKV", "DPH pre výkaz KV")>
    <GroupField(STR_vykaz_celkom)>
    Public Property DphVykazKV As Decimal
        Get
            Return _dphVykazKV
        End Get
        Set(value As Decimal)
            SetPropertyValue("DphVykazKV", _dphVykazKV, value)
        End Set
    End Property
    ''' <summary>
    ''' Falls back to DphVykaz when DphVykazKV is zero. For example, DphVykazKV 0 with DphVykaz
    ''' 21.00 gives 21.00, while DphVykazKV 19.50 gives 19.50. DirectCast expects the alias to yield
    ''' a boxed Decimal, which both operands of the iif are.
    ''' </summary>
    <PersistentAlias("iif(DphVykazKV = 0, DphVykaz, DphVykazKV)")>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DphKV", "DPH pre výkaz KV")>
    <GroupField(STR_vykaz_celkom)>
    Public ReadOnly Property DphKV As Decimal
        Get
            Return DirectCast(EvaluateAlias("DphKV"), Decimal)
        End Get
    End Property
    ''' <summary>
    ''' Holds DphVykaz as it was before rounding and coefficient scaling. ZaokruhliSumare skips this
    ''' copy when DokladBase.LenSumar is set, so in that case the previous value remains.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DphVykazNezaokruhlena", "DPH pre výkaz nezaokrúhlená")>
    Public Property DphVykazNezaokruhlena As Decimal
        Get
            Return _dphVykazNezaokruhlena
        End Get
        Set(value As Decimal)
            SetPropertyValue("DphVykazNezaokruhlena", _dphVykazNezaokruhlena, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DphPredOdpoctom", "DPH pred odpočtom")>
    <GroupField(STR_vykaz_predodp)>
    Public Property DphPredOdpoctom As Decimal
        Get
            Return _dphPredOdpoctom
        End Get
        Set(value As Decimal)
            SetPropertyValue("DphPredOdpoctom", _dphPredOdpoctom, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DphPredKoeficinetom", "DPH pred koeficientom")>
    <GroupField(STR_vykaz_koef)>
    Public Property DphPredKoeficientom As Decimal
        Get
            Return _dphPredKoeficientom
        End Get
        Set(value As Decimal)
            SetPropertyValue("DphPredKoeficientom", _dphPredKoeficientom, value)
        End Set
    End Property
    ''' <summary>
    ''' Computed as DphVykazKK minus DphVykaz; for example, 95.00 and 100.00 give -5.00. CDec
    ''' converts the boxed result of EvaluateAlias.
    ''' </summary>
    <PersistentAlias("DphVykazKK-DphVykaz")>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "RozdielDphVykazKK", "Rozdiel DPH KK-Výkaz")>
    <GroupField(STR_vykaz_koef)>
    Public ReadOnly Property RozdielDphVykazKK As Decimal
        Get
            Return CDec(EvaluateAlias("RozdielDphVykazKK"))
        End Get
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DphVykazKK", "DPH pre výkaz - koncoroč.koeficient")>
    <GroupField(STR_vykaz_celkom)>
    Public Property DphVykazKK As Decimal
        Get
            Return _dphVykazKK
        End Get
        Set(value As Decimal)
            SetPropertyValue("DphVykazKK", _dphVykazKK, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DphPre69D", "DPH 69D")>
    <GroupField(STR_vykaz_pred69)>
    Public Property DphPre69D As Decimal
        Get
            Return _dphPre69D
        End Get
        Set(value As Decimal)
            SetPropertyValue("DphPre69D", _dphPre69D, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Advanced)>
    Public Property DphPre69DPredOdpoctom As Decimal
        Get
            Return _dphPre69DPredOdpoctom
        End Get
        Set(value As Decimal)
            SetPropertyValue("DphPre69DPredOdpoctom", _dphPre69DPredOdpoctom, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Advanced)>
    Public Property DphPre69DPredKoeficientom As Decimal
        Get
            Return _dphPre69DPredKoeficientom
        End Get
        Set(value As Decimal)
            SetPropertyValue("DphPre69DPredKoeficientom", _dphPre69DPredKoeficientom, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "CelkomVykaz", "Celkom pre výkaz")>
    <GroupField(STR_vykaz_celkom)>
    Public Property CelkomVykaz As Decimal
        Get
            Return _celkomVykaz
        End Get
        Set(value As Decimal)
            SetPropertyValue("CelkomVykaz", _celkomVykaz, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "CelkomPredOdpoctom", "Celkom pred odpočtom")>
    <GroupField(STR_vykaz_predodp)>
    Public Property CelkomPredOdpoctom As Decimal
        Get
            Return _celkomPredOdpoctom
        End Get
        Set(value As Decimal)
            SetPropertyValue("CelkomPredOdpoctom", _celkomPredOdpoctom, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "CelkomPredKoeficientom", "Celkom pred koeficientom")>
    <GroupField(STR_vykaz_koef)>
    Public Property CelkomPredKoeficientom As Decimal
        Get
            Return _celkomPredKoeficientom
        End Get
        Set(value As Decimal)
            SetPropertyValue("CelkomPredKoeficientom", _celkomPredKoeficientom, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "CelkomPre69D", "Celkom 69D")>
    <GroupField(STR_vykaz_pred69)>
    Public Property CelkomPre69D As Decimal
        Get
            Return _celkomPre69D
        End Get
        Set(value As Decimal)
            SetPropertyValue("CelkomPre69D", _celkomPre69D, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Advanced)>
    Public Property CelkomPre69DPredOdpoctom As Decimal
        Get
            Return _celkomPre69DPredOdpoctom
        End Get
        Set(value As Decimal)
            SetPropertyValue("CelkomPre69DPredOdpoctom", _celkomPre69DPredOdpoctom, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Advanced)>
    Public Property CelkomPre69DPredKoeficientom As Decimal
        Get
            Return _celkomPre69DPredKoeficientom
        End Get
        Set(value As Decimal)
            SetPropertyValue("CelkomPre69DPredKoeficientom", _celkomPre69DPredKoeficientom, value)
        End Set
    End Property
#End Region

#Region "Charakter položky"
    <DXDisplayName(GetType(tDphPlnenie), "EcoSunDataRes", "TypDph", "TypDph")>
    <GroupField("Príznaky")>
    Public Property TypDph As eDphTyp
        Get
            Return _typDph
        End Get
        Set(value As eDphTyp)
            SetPropertyValue("TypDph", _typDph, value)
        End Set
    End Property
    ''' <summary>
    ''' ZaokruhliSumare compares this value with Dph68D, and the linked record's value with
    ''' DopisanaKorekcia, to decide whether to skip coefficient scaling.
    ''' </summary>
    <DXDisplayName(GetType(tDphPlnenie), "EcoSunDataRes", "CharakterPolozky", "Charakter položky")>
    <GroupField(STR_charakter)>
    Public Property CharakterPolozky As eCharakterPolozkyDph
        Get
            Return _charakterPolozky
        End Get
        Set(value As eCharakterPolozkyDph)
            SetPropertyValue("CharakterPolozky", _charakterPolozky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "Dobropis", "Dobropis")>
    <GroupField("Príznaky")>
    Public Property Dobropis As Boolean
        Get
            Return _dobropis
        End Get
        Set(value As Boolean)
            SetPropertyValue("Dobropis", _dobropis, value)
        End Set
    End Property
    ''' <summary>
    ''' When True, and the global KoeficientPriebezny lies strictly between 0 and 10,
    ''' ZaokruhliSumare multiplies the Vykaz values by that setting. It also stops a
    ''' DphVykaz/DphPredOdpoctom difference from counting towards Kratena.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "Koeficient", "Koeficient")>
    <GroupField("Príznaky")>
    Public Property Koeficient As Boolean
        Get
            Return _koeficient
        End Get
        Set(value As Boolean)
            SetPropertyValue("Koeficient", _koeficient, value)
        End Set
    End Property
    ''' <summary>
    ''' In the Zhora and Nepočítať/ZdolaAjZhora rounding branches, this flag enables a one-cent
    ''' reconciliation of Dph and Celkom with DphVykaz.
    ''' </summary>
    <GroupField("Príznaky")>
    Public Property Samozdanenie As Boolean
        Get
            Return _samozdanenie
        End Get
        Set(value As Boolean)
            SetPropertyValue("Samozdanenie", _samozdanenie, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "ZjednodusenyDoklad", "Zjednodušený doklad")>
    <GroupField("Príznaky")>
    Public Property ZjednodusenyDoklad As Boolean
        Get
            Return _zjednodusenyDoklad
        End Get
        Set(value As Boolean)
            SetPropertyValue("ZjednodusenyDoklad", _zjednodusenyDoklad, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "ERP", "Doklad z ERP")>
    <GroupField("Príznaky")>
    Public Property ERP As Boolean
        Get
            Return _eRP
        End Get
        Set(value As Boolean)
            SetPropertyValue("ERP", _eRP, value)
        End Set
    End Property
    ''' <summary>
    ''' When set, ZaokruhliSumare zeroes Celkom as its very last step.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "SpotrebnaDan", "Spotrebná daň")>
    <GroupField("Príznaky")>
    Public Property SpotrebnaDan As Boolean
        Get
            Return _spotrebnaDan
        End Get
        Set(value As Boolean)
            SetPropertyValue("SpotrebnaDan", _spotrebnaDan, value)
        End Set
    End Property

#End Region


#Region "iné"
    ''' <summary>
    ''' Stored in an indexed column limited to 8 characters, so lookups by Zaznam can use the index.
    ''' </summary>
    <Size(8)>
    <Indexed>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "Zaznam", "Záznam")>
    <GroupField("VFP")>
    Public Property Zaznam As String
        Get
            Return _zaznam
        End Get
        Set(value As String)
            SetPropertyValue("Zaznam", _zaznam, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "ManualneUpravene", "Upravené")>
    Public Property ManualneUpravene As Boolean
        Get
            Return _manualneUpravene
        End Get
        Set(value As Boolean)
            SetPropertyValue("ManualneUpravene", _manualneUpravene, value)
        End Set
    End Property

#End Region

#Region "Properties"

    ''' <summary>
    ''' Overrides the base with an empty string. The class is MustInherit and this member is not
    ''' NotOverridable, so a subclass can override it again to supply text.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Returns Nothing when DokladBase is missing or is not a tDokladFS. Otherwise it lists the
    ''' document's DphPolozky whose ZaznamVysporiadanyUhradou is this very instance, compared by
    ''' reference, so only in-memory links on the same loaded objects count. Cast(Of tDphBase)
    ''' requires every item in DphPolozky to be a tDphBase, and a new list is built on each access.
    ''' </summary>
    Private ReadOnly Property ZaznamyDph68dJCD As List(Of tDphBase)
        Get
            If DokladBase Is Nothing OrElse TryCast(DokladBase, tDokladFS) Is Nothing Then
                Return Nothing
            End If
            Dim l As List(Of tDphBase) = DirectCast(DokladBase, tDokladFS).DphPolozky.Cast(Of tDphBase).Where(Function(d) d.ZaznamVysporiadanyUhradou Is Me).ToList
            Return l
        End Get
    End Property
    ''' <summary>
    ''' Subtracts the summed DphVykaz of every record linked to this one from this record's Dph. For
    ''' example, Dph 100.00 with two linked records of DphVykaz 30.00 and 45.00 leaves 25.00. With
    ''' an empty list the sum is zero, so the full Dph remains.
    ''' </summary>
    Public ReadOnly Property Dph68dOstavaVysporiadatUhradami As Decimal
        Get
            Dim vysporiadane As Decimal = ZaznamyDph68dJCD.Select(Function(d) d).Sum(Function(x) x.DphVykaz)
            Dim zostatok As Decimal = Dph - vysporiadane
            Return zostatok
        End Get
    End Property
    ''' <summary>
    ''' Normalises the three amount families in a fixed order. The unrounded DphVykaz is saved
    ''' first, then the values are rounded or derived according to JeKorekcnaPolozka and DphVypocet,
    ''' then the Vykaz values may be scaled by the coefficient. Finally, DphVykazKV is aligned with
    ''' DphVykaz and Celkom is zeroed for SpotrebnaDan. The Dph family always uses precision 2,
    ''' while Zaklad and Celkom use Konstanty.ZaokruhlenieDokladov.
    ''' </summary>
    Public Sub ZaokruhliSumare(JeKorekcnaPolozka As Boolean, DphVypocet As eDphVypocet)
        ' True only when a DokladBase exists and its LenSumar is set. It suppresses both the
        ' unrounded snapshot and the coefficient step.
        Dim uctovnySuhrn As Boolean = DokladBase IsNot Nothing AndAlso DokladBase.LenSumar
        ' The snapshot must come before any rounding below; moved later, DphVykazNezaokruhlena
        ' would receive an already rounded or scaled value.
        If Not uctovnySuhrn Then DphVykazNezaokruhlena = DphVykaz
        ' Correction items and ZachovanieCien round every value on its own and derive none from
        ' the others. Celkom can therefore end up differing from Zaklad + Dph by the separate
        ' rounding of each. The Or is not short-circuiting, but both operands are plain
        ' comparisons.
        If JeKorekcnaPolozka Or (DphVypocet = eDphVypocet.ZachovanieCien) Then
            Zaklad = Round2(Zaklad, Konstanty.ZaokruhlenieDokladov)
            ZakladPredOdpoctom = Round2(ZakladPredOdpoctom, Konstanty.ZaokruhlenieDokladov)
            ZakladVykaz = Round2(ZakladVykaz, Konstanty.ZaokruhlenieDokladov)

            Dph = Round2(Dph, 2)
            DphPredOdpoctom = Round2(DphPredOdpoctom, 2)
            DphVykaz = Round2(DphVykaz, 2)

            Celkom = Round2(Celkom, Konstanty.ZaokruhlenieDokladov)
            CelkomPredOdpoctom = Round2(CelkomPredOdpoctom, Konstanty.ZaokruhlenieDokladov)
            CelkomVykaz = Round2(CelkomVykaz, Konstanty.ZaokruhlenieDokladov)
        Else
            ' Zaklad and Dph are rounded, and Celkom is rebuilt as their sum, so Celkom = Zaklad +
            ' Dph holds exactly in all three families. For example, rounded Zaklad 10.00 and Dph
            ' 2.10 give Celkom 12.10, whatever Celkom held before.
            If DphVypocet = eDphVypocet.Zdola Then
                Zaklad = Round2(Zaklad, Konstanty.ZaokruhlenieDokladov)
                ZakladPredOdpoctom = Round2(ZakladPredOdpoctom, Konstanty.ZaokruhlenieDokladov)
                ZakladVykaz = Round2(ZakladVykaz, Konstanty.ZaokruhlenieDokladov)

                Dph = Round2(Dph, 2)
                DphPredOdpoctom = Round2(DphPredOdpoctom, 2)
                DphVykaz = Round2(DphVykaz, 2)

                Celkom = Zaklad + Dph
                CelkomPredOdpoctom = ZakladPredOdpoctom + DphPredOdpoctom
                CelkomVykaz = ZakladVykaz + DphVykaz
            ElseIf DphVypocet = eDphVypocet.Zhora Then
                Celkom = Round2(Celkom, Konstanty.ZaokruhlenieDokladov)
                CelkomPredOdpoctom = Round2(CelkomPredOdpoctom, Konstanty.ZaokruhlenieDokladov)
                CelkomVykaz = Round2(CelkomVykaz, Konstanty.ZaokruhlenieDokladov)
                Zaklad = Round2(Zaklad, Konstanty.ZaokruhlenieDokladov)
                ZakladPredOdpoctom = Round2(ZakladPredOdpoctom, Konstanty.ZaokruhlenieDokladov)
                ZakladVykaz = Round2(ZakladVykaz, Konstanty.ZaokruhlenieDokladov)

                Dph = Celkom - Zaklad
                DphPredOdpoctom = CelkomPredOdpoctom - ZakladPredOdpoctom
                DphVykaz = CelkomVykaz - ZakladVykaz

                Dph = Round2(Dph, 2)
                DphPredOdpoctom = Round2(DphPredOdpoctom, 2)
                DphVykaz = Round2(DphVykaz, 2)
                ' Applies only when the absolute value of Dph exceeds that of DphVykaz by exactly
                ' 0.01, compared as a Double, and Dph equals Celkom. Both Dph and Celkom then take
                ' DphVykaz. For example, Dph 10.01, Celkom 10.01 and DphVykaz 10.00 give Dph and
                ' Celkom 10.00; Zaklad is not recomputed afterwards.
                If Samozdanenie Then
                    If CDbl(Math.Abs(Dph) - Math.Abs(DphVykaz)) = 0.01 AndAlso Dph = Celkom Then
                        Dph = DphVykaz
                        Celkom = DphVykaz
                    End If
                End If
            ElseIf DphVypocet = eDphVypocet.Nepočítať Or DphVypocet = eDphVypocet.ZdolaAjZhora Then
                Celkom = Round2(Celkom, Konstanty.ZaokruhlenieDokladov)
                CelkomPredOdpoctom = Round2(CelkomPredOdpoctom, Konstanty.ZaokruhlenieDokladov)
                CelkomVykaz = Round2(CelkomVykaz, Konstanty.ZaokruhlenieDokladov)
                Dph = Round2(Dph, 2)
                DphPredOdpoctom = Round2(DphPredOdpoctom, 2)
                DphVykaz = Round2(DphVykaz, 2)
                Zaklad = Celkom - Dph
                ZakladPredOdpoctom = CelkomPredOdpoctom - DphPredOdpoctom
                ZakladVykaz = CelkomVykaz - DphVykaz
                ' Same one-cent reconciliation as in the Zhora branch. Zaklad keeps the remainder
                ' computed just above and is not rebuilt from the adjusted Dph and Celkom.
                If Samozdanenie Then
                    If CDbl(Math.Abs(Dph) - Math.Abs(DphVykaz)) = 0.01 AndAlso Dph = Celkom Then
                        Dph = DphVykaz
                        Celkom = DphVykaz
                    End If
                End If
            End If
        End If
        ' The coefficient step runs only while the global setting
        ' StarySposobZaokruhlovaniaPreKoeficientDPH is False, read through this object's
        ' AplikaciaDataEcoSun.
        If Me.AplikaciaDataEcoSun.Nastavenia.Global.StarySposobZaokruhlovaniaPreKoeficientDPH = False Then
            ' Skipped when uctovnySuhrn is set, or when this is a Dph68D item whose linked
            ' ZaznamVysporiadanyUhradou exists and is a DopisanaKorekcia; a Dph68D item without a
            ' link is still scaled. Scaling happens in place, so each further call with Koeficient
            ' True scales the stored values again. Zaklad, Dph, Celkom and the PredOdpoctom values
            ' keep their rounded form.
            If Not uctovnySuhrn AndAlso (CharakterPolozky <> eCharakterPolozkyDph.Dph68D OrElse ZaznamVysporiadanyUhradou Is Nothing OrElse ZaznamVysporiadanyUhradou.CharakterPolozky <> eCharakterPolozkyDph.DopisanaKorekcia) Then
                ' Each helper multiplies an already rounded value and rounds the product itself.
                ' CelkomVykaz is therefore scaled separately, not rebuilt from the scaled
                ' ZakladVykaz and DphVykaz.
                DphVykaz = DajKoeficientHodnotu(DphVykaz, Uow, Koeficient)
                DphVykazKV = DajKoeficientHodnotuKV(DphVykazKV, Uow, Koeficient)
                ZakladVykaz = DajKoeficientHodnotu(ZakladVykaz, Uow, Koeficient)
                CelkomVykaz = DajKoeficientHodnotu(CelkomVykaz, Uow, Koeficient)
            End If
        End If
        ' From here on, DphVykazKV equals DphVykaz on every path through this method.
        DphVykazKV = DphVykaz
        ' Zeroing Celkom last ensures that no value above was derived from the zero; Zaklad and
        ' Dph keep their values.
        If SpotrebnaDan Then Celkom = 0
    End Sub
    ''' <summary>
    ''' Reads KoeficientPriebezny from the yearly settings, reached through the unit of work, on
    ''' every call. It multiplies only when koeficient is True and the setting lies strictly between
    ''' 0 and 10; otherwise hodnota is returned unchanged. The product is rounded to two places with
    ''' midpoints away from zero, so 10.05 × 0.5 = 5.025 gives 5.03. The non-short-circuit And
    ''' evaluates all three comparisons.
    ''' </summary>
    Public Shared Function DajKoeficientHodnotu(hodnota As Decimal, uow As UnitOfWorkEcoSun, koeficient As Boolean) As Decimal
        Dim AplEco As AplikaciaDataEcosun = uow.AplikaciaDataEcoSun
        Dim natEco As tNastaveniaEcoSunGlobalRocna = AplEco.Nastavenia(AplEco)
        Dim priebezny_koeficient As Decimal = natEco.KoeficientPriebezny
        If koeficient = True And priebezny_koeficient > 0 And priebezny_koeficient < 10 Then
            hodnota = Math.Round(hodnota * priebezny_koeficient, 2, MidpointRounding.AwayFromZero)
        End If
        Return hodnota
    End Function
    ''' <summary>
    ''' Uses the same gate as DajKoeficientHodnotu. When KoeficientUseknutNaStotiny is set, hodnota
    ''' is first rounded to two places, then multiplied and truncated to hundredths with Math.Floor.
    ''' For example, 10.05 × 0.5 × 100 = 502.5 floors to 502, giving 5.02, where the other path
    ''' gives 5.03. Floor moves towards negative infinity, so -10.05 gives -5.03.
    ''' </summary>
    Public Shared Function DajKoeficientHodnotuKV(hodnota As Decimal, uow As UnitOfWorkEcoSun, koeficient As Boolean) As Decimal
        Dim AplEco As AplikaciaDataEcosun = uow.AplikaciaDataEcoSun
        Dim natEco As tNastaveniaEcoSunGlobalRocna = AplEco.Nastavenia(AplEco)
        Dim priebezny_koeficient As Decimal = natEco.KoeficientPriebezny
        Dim KoeficientUseknutNaStotiny As Boolean = natEco.KoeficientUseknutNaStotiny
        If koeficient = True And priebezny_koeficient > 0 And priebezny_koeficient < 10 Then
            If KoeficientUseknutNaStotiny Then
                hodnota = Math.Floor(Math.Round(hodnota, 2, MidpointRounding.AwayFromZero) * priebezny_koeficient * 100) / 100
            Else
                hodnota = Math.Round(hodnota * priebezny_koeficient, 2, MidpointRounding.AwayFromZero)
            End If
        End If
        Return hodnota
    End Function
#Region "Fields"

    ''' <summary>
    ''' Shared cache behind Fields; it stays Nothing until the first read.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Created on first access and reused afterwards. The root instance uses the parameterless
    ''' constructor, so its property names carry no prefix.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()

            Return _Fields
        End Get
    End Property
    ''' <summary>
    ''' Each property returns an OperandProperty or a nested FieldsClass whose name GetNestedName
    ''' builds from the path passed to the constructor. Chains such as Fields.DphSadzba then produce
    ''' prefixed property paths for CriteriaOperator expressions instead of hand-typed strings.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' Used for the shared root object, where no parent path exists.
        ''' </summary>
        Public Sub New()
            ' This constructor is public and parameterless to prevent accidentally passing
            ' null into the base constructor. This leads the creation of an invalid class.
        End Sub

        ''' <summary>
        ''' Called by parent FieldsClass properties to carry the path prefix into nested references.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Returns the general XPObjectBase.FieldsClass, so only base members can be chained after
        ''' DphVykazDetail, DphPlnenie and DokladPokladnicny.
        ''' </summary>
        Public ReadOnly Property DphVykazDetail As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(DphVykazDetail)))
            End Get
        End Property
        ''' <summary>
        ''' A new OperandProperty is built on every access; nothing is cached per property.
        ''' </summary>
        Public ReadOnly Property DatumDanPln As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(DatumDanPln)))
            End Get
        End Property

        Public ReadOnly Property DatumVykaz As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(DatumVykaz)))
            End Get
        End Property

        Public ReadOnly Property Vykazovat As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Vykazovat)))
            End Get
        End Property

        Public ReadOnly Property Zaradene As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Zaradene)))
            End Get
        End Property

        ''' <summary>
        ''' Returns tDphSadzba.FieldsClass, so members of that class can be addressed below the
        ''' DphSadzba path.
        ''' </summary>
        Public ReadOnly Property DphSadzba As tDphSadzba.FieldsClass
            Get
                Return New tDphSadzba.FieldsClass(GetNestedName(NameOf(DphSadzba)))
            End Get
        End Property

        Public ReadOnly Property DphPlnenie As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(DphPlnenie)))
            End Get
        End Property

        Public ReadOnly Property Zaklad As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Zaklad)))
            End Get
        End Property

        Public ReadOnly Property Dph As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Dph)))
            End Get
        End Property

        Public ReadOnly Property Celkom As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Celkom)))
            End Get
        End Property
        ''' <summary>
        ''' Returns XpoEcoSunObdobie.FieldsClass, whose members can be chained below the DokladFS
        ''' path.
        ''' </summary>
        Public ReadOnly Property DokladFS As XpoEcoSunObdobie.FieldsClass
            Get
                Return New XpoEcoSunObdobie.FieldsClass(GetNestedName(NameOf(DokladFS)))
            End Get
        End Property
        Public ReadOnly Property DokladPokladnicny As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(DokladPokladnicny)))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(LogString)))
            End Get
        End Property

    End Class
#End Region

End Class
