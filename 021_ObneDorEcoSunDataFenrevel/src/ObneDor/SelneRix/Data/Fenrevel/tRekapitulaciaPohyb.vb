' Carries one report row: SkladCislo and SkladNazov, item Cislo, Name and Ean, the quantities
' PocStav, KoncovyStav and Stav, receipt and issue amounts, price values, period and year-to-date
' sums, and item-group text. Beyond the session-only constructor, four constructors each fill a
' different subset: a short one with quantities and two price values, a longest one that adds Ean,
' the ON-suffixed values and the item group, one built around a single Stav with computed values,
' and one that records only Obdobie. Every other property keeps its default until the caller
' assigns it.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data.Fenrevel
''' <summary>
''' NonPersistent keeps XPO from mapping the class to a table. DebuggerDisplay shows Name, PrijemDph
''' and IssueNetWithoutVatON, and since no constructor assigns PrijemDph, it reads 0 there unless a
''' caller has set it.
''' </summary>
<NonPersistent(), VisibleForReport>
<DebuggerDisplay("{Name} - {PrijemDph} | {IssueNetWithoutVatON}")>
Public Class tRekapitulaciaPohyb : Inherits SelneRixPersistentBase

    'jemne inspirovane objektom tPohybWrap ktory ja pouzivam pri STK - tu k nemu tak tak pridam o dolezite veci tu nemam

    Public Sub New(session As UnitOfWorkSelneRix)
        ' With only the session, every property stays at its default: zero for Decimal, Nothing
        ' for String, and the default MovementType value for IssueType.
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Fills SkladCislo, SkladNazov, Cislo, Name, UnitOfMeasure and six Decimal values; Ean, Stav
    ''' and all ON-suffixed values stay unset. The last six parameters are all Decimal and
    ''' positional, so swapping two arguments at a call site still compiles and silently stores
    ''' values in the wrong properties.
    ''' </summary>
    Public Sub New(session As UnitOfWorkSelneRix, ByVal lSkladCislo As String, ByVal lSkladNazov As String, ByVal lCislo As String, ByVal lNazov As String, ByVal lKodMJ As String, ByVal lPocStav As Decimal, ByVal lKoncovyStav As Decimal, ByVal lPrijem As Decimal, ByVal lVydaj As Decimal, ByVal lPriemernaCena As Decimal, ByVal lVPriemCena As Decimal)
        MyBase.New(session)
        SkladCislo = lSkladCislo
        SkladNazov = lSkladNazov
        Cislo = lCislo
        Name = lNazov
        UnitOfMeasure = lKodMJ
        PocStav = lPocStav
        KoncovyStav = lKoncovyStav
        ' Parameter and property names differ here: lPrijem goes to Prijem_mj, lVydaj to
        ' IssueQuantity, lNazov to Name and lKodMJ to UnitOfMeasure.
        Prijem_mj = lPrijem
        IssueQuantity = lVydaj
        PriemernaCena = lPriemernaCena
        ' VPriemernejCene is stored as passed, not derived from a quantity times PriemernaCena as
        ' the Stav constructor does, so the caller decides its value.
        VPriemernejCene = lVPriemCena
    End Sub

    ''' <summary>
    ''' The longest constructor takes 21 arguments after the session, including fourteen consecutive
    ''' Decimal parameters from lPocStav through lObjem, so their order at the call site must match
    ''' exactly. It fills everything the short constructor does, plus Ean, the ON-suffixed values,
    ''' PrijemBezDph, Objem and the item-group text, but it still leaves Stav at zero.
    ''' </summary>
    Public Sub New(session As UnitOfWorkSelneRix, ByVal lSkladCislo As String, ByVal lSkladNazov As String, ByVal lCislo As String, ByVal lNazov As String, lEan As String, ByVal lKodMJ As String, ByVal lPocStav As Decimal, ByVal lKoncovyStav As Decimal, ByVal lPrijem As Decimal, ByVal lVydaj As Decimal, ByVal lPriemernaCena As Decimal, ByVal lVPriemCena As Decimal, ByVal lPociatPriemCenaBezON As Decimal, ByVal lPocHodnotaBezON As Decimal, ByVal lPocHodnotaON As Decimal, ByVal lPrijemIbaON As Decimal, ByVal lVydajBezDph As Decimal, ByVal lKonHodnotaON As Decimal, ByVal lPrijemBezDph As Decimal, ByVal lObjem As Decimal, lTovSkup As tKartaSkupina)
        MyBase.New(session)
        SkladCislo = lSkladCislo
        SkladNazov = lSkladNazov
        Cislo = lCislo
        Name = lNazov
        Ean = lEan
        UnitOfMeasure = lKodMJ
        PocStav = lPocStav
        KoncovyStav = lKoncovyStav
        Prijem_mj = lPrijem
        IssueQuantity = lVydaj
        PriemernaCena = lPriemernaCena
        VPriemernejCene = lVPriemCena
        PociatPriemCenaBezON = lPociatPriemCenaBezON  'priemerna cena bez ON
        PociatHodnotaBezON = lPocHodnotaBezON   'Pociatocny stav bez ON
        PociatHodnotaON = lPocHodnotaON   'Pociatocna hodnota ON
        ' The renames continue: lPrijemIbaON is stored in ObstaravacieNaklady and lVydajBezDph in
        ' IssueNetWithoutVatON, while lPrijemBezDph goes separately to PrijemBezDph.
        ObstaravacieNaklady = lPrijemIbaON   'Prijem na sklad bez ON
        IssueNetWithoutVatON = lVydajBezDph   'Vydaj bez DPH s ON
        KonecnaHodnotaON = lKonHodnotaON   'Konecny stav ON
        PrijemBezDph = lPrijemBezDph
        Objem = lObjem
        ' Because of the null-conditional access, a Nothing item group gives Nothing in both
        ' TovSkupNazov and TovSkupSkupina instead of throwing. Only the two strings are stored,
        ' never the tKartaSkupina itself.
        TovSkupNazov = lTovSkup?.Nazov
        TovSkupSkupina = lTovSkup?.Skupina
    End Sub

    ''' <summary>
    ''' Fills identity, SkladPoziciaNazov and the single quantity Stav, then derives the two value
    ''' properties from it. Prijem_mj and IssueQuantity stay at zero for these rows.
    ''' </summary>
    Public Sub New(session As UnitOfWorkSelneRix, ByVal lSkladCislo As String, ByVal lSkladNazov As String, ByVal lSkladPoziciaNazov As String, ByVal lCislo As String, ByVal lNazov As String, lEan As String, ByVal lKodMJ As String, lStav As Decimal, ByVal lPriemernaCena As Decimal, ByVal lPredajnaCenaX As Decimal)
        MyBase.New(session)
        SkladCislo = lSkladCislo
        SkladNazov = lSkladNazov
        SkladPoziciaNazov = lSkladPoziciaNazov  'pridal som tuto vlastnost sem do tRekapPohyb lebo v STK sa na danom sklade robi rekapitulacia za vsetky pozicie  samostatne a cez DX tak sa daju premietnut na dva riadky vedla seba smral tak v STK su to dve samostatne zostavy
        Cislo = lCislo
        Name = lNazov
        Ean = lEan
        UnitOfMeasure = lKodMJ
        Stav = lStav
        PriemernaCena = lPriemernaCena
        ' Computed rather than passed: for lStav = 12 and lPriemernaCena = 2.50 the value is
        ' 30.00. No explicit rounding is applied, and a product beyond the Decimal range throws
        ' OverflowException.
        VPriemernejCene = lStav * lPriemernaCena
        PredajnaCena = lPredajnaCenaX
        ' The selling price follows the same rule: lStav = 12 and lPredajnaCenaX = 4.00 give
        ' 48.00, and a negative Stav gives a negative value.
        VPredajnejCene = lStav * lPredajnaCenaX
    End Sub


    ''' <summary>
    ''' Only Obdobie is assigned from the arguments, so every amount and identity property stays at
    ''' its default until the caller sets it.
    ''' </summary>
    Public Sub New(session As UnitOfWorkSelneRix, lGroupedQuery As System.Linq.IQueryable, ByVal lObdobie As String)   ' lGroupedQuery je vlastne IGrouping<tKlA,tTKSDSum> ale aby som nemusel robit dalsie triedy ktore by boli kvazi rovnake
        MyBase.New(session)
        Obdobie = lObdobie
    End Sub

    Private _GroupId As String
    ''' <summary>
    ''' Browsable(False) hides GroupId from property grids and other components that honor
    ''' BrowsableAttribute; no constructor sets it.
    ''' </summary>
    <Browsable(False)>
    Public Property GroupId() As String
        Get
            Return _GroupId
        End Get
        Set(ByVal value As String)
            ' This is a plain field assignment instead of SetPropertyValue, so unlike the other
            ' setters it raises no property-change notification.
            _GroupId = value
        End Set
    End Property



    ''' <summary>
    ''' SkladCislo and SkladNazov are assigned by the short, longest and Stav constructors; the
    ''' Obdobie-only constructor leaves them Nothing.
    ''' </summary>
    Private _skladCislo As String
    Public Property SkladCislo() As String
        Get
            Return Me._skladCislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SkladCislo", Me._skladCislo, value)
        End Set
    End Property

    Private _skladNazov As String
    Public Property SkladNazov() As String
        Get
            Return Me._skladNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SkladNazov", Me._skladNazov, value)
        End Set
    End Property

    'dal som tuto polozku min do triedy kvoli tomu ze v STK sa tomu da vyuzit zoskupovanie
    Private _skladPoziciaNazov As String
    ''' <summary>
    ''' Only the Stav constructor fills SkladPoziciaNazov; rows built by the other constructors
    ''' leave it Nothing.
    ''' </summary>
    Public Property SkladPoziciaNazov() As String
        Get
            Return Me._skladPoziciaNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SkladPoziciaNazov", Me._skladPoziciaNazov, value)
        End Set
    End Property

    Private _typPohybuKod As String
    ''' <summary>
    ''' Several backing fields are named differently from their properties, for example
    ''' _typPohybuKod for MovementCode, _nazov for Name and _trzba for Revenue. The string given to
    ''' SetPropertyValue is always the property name, so a property and its string must be renamed
    ''' together.
    ''' </summary>
    Public Property MovementCode() As String
        Get
            Return _typPohybuKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue("MovementCode", _typPohybuKod, value)
        End Set
    End Property

    Private _typPohybuKodNazov As String
    Public Property MovementCodeName() As String
        Get
            Return Me._typPohybuKodNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("MovementCodeName", Me._typPohybuKodNazov, value)
        End Set
    End Property

    Private _typVydaja As MovementType
    ''' <summary>
    ''' No constructor sets IssueType, MovementCode or MovementCodeName, so they hold their defaults
    ''' (the default MovementType value, Nothing, Nothing) until a caller assigns them.
    ''' </summary>
    Public Property IssueType() As MovementType
        Get
            Return Me._typVydaja
        End Get
        Set(ByVal value As MovementType)
            SetPropertyValue("IssueType", Me._typVydaja, value)
        End Set
    End Property

    Private _cislo As String
    Public Property Cislo() As String
        Get
            Return Me._cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Cislo", Me._cislo, value)
        End Set
    End Property

    Private _nazov As String
    Public Property Name() As String
        Get
            Return Me._nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Name", Me._nazov, value)
        End Set
    End Property

    Private _ean As String
    Public Property Ean() As String
        Get
            Return Me._ean
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Ean", Me._ean, value)
        End Set
    End Property

    Private _mj As String
    ''' <summary>
    ''' Size(100) is XPO's length attribute for this string; the setter itself neither checks nor
    ''' truncates the value.
    ''' </summary>
    <Size(100)> Public Property UnitOfMeasure() As String 'Kod MJ to je aj to načo sa používalo v aplikáci 
        Get
            Return Me._mj
        End Get
        Set(ByVal value As String)
            SetPropertyValue("UnitOfMeasure", Me._mj, value)
        End Set
    End Property

    'Tu sa priradi na vstup z Kartoteky PocStav
    'Ak je to zoskupovacia tak sa počíta v rámci:
    ' Agregate("PocStav",Sum(Tz_PocStav))
    ' Z Kartoteky pri Zoskupovacej
    Private _pocStav As Decimal
    ''' <summary>
    ''' Filled from lPocStav by the short and longest constructors; rows built with the Stav
    ''' constructor carry zero here and in KoncovyStav.
    ''' </summary>
    Public Property PocStav() As Decimal
        Get
            Return Me._pocStav
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PocStav", Me._pocStav, value)
        End Set
    End Property

    Private _koncovyStav As Decimal
    Public Property KoncovyStav() As Decimal
        Get
            Return Me._koncovyStav
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("KoncovyStav", Me._koncovyStav, value)
        End Set
    End Property

    Private _stav As Decimal
    ''' <summary>
    ''' Stav is the factor behind VPriemernejCene and VPredajnejCene in the Stav constructor.
    ''' Changing Stav afterwards does not recompute them, because both are plain stored fields.
    ''' </summary>
    Public Property Stav() As Decimal
        Get
            Return _stav
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Stav", _stav, value)
        End Set
    End Property


    Private _prijem_mj As Decimal
    ''' <summary>
    ''' Prijem_mj receives the quantity argument lPrijem. PrijemNaSklad further down is a separate
    ''' value that no constructor fills.
    ''' </summary>
    Public Property Prijem_mj() As Decimal
        Get
            Return _prijem_mj
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Prijem_mj", _prijem_mj, value)
        End Set
    End Property

    Private _prijemBezDph As Decimal
    ''' <summary>
    ''' PrijemBezDph is filled only by the longest constructor, from lPrijemBezDph.
    ''' </summary>
    Public Property PrijemBezDph() As Decimal
        Get
            Return _prijemBezDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PrijemBezDph", _prijemBezDph, value)
        End Set
    End Property

    Private _prijemDph As Decimal
    Public Property PrijemDph() As Decimal
        Get
            Return Me._prijemDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PrijemDph", Me._prijemDph, value)
        End Set
    End Property

    Private _obstaravacieNaklady As Decimal
    Public Property ObstaravacieNaklady() As Decimal
        Get
            Return Me._obstaravacieNaklady
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ObstaravacieNaklady", Me._obstaravacieNaklady, value)
        End Set
    End Property

    Private _prijemNaSklad As Decimal
    Public Property PrijemNaSklad() As Decimal
        Get
            Return Me._prijemNaSklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PrijemNaSklad", Me._prijemNaSklad, value)
        End Set
    End Property

    Private _vydaj_mj As Decimal
    Public Property IssueQuantity() As Decimal
        Get
            Return _vydaj_mj
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("IssueQuantity", _vydaj_mj, value)
        End Set
    End Property


    Private _priemernaCena As Decimal
    Public Property PriemernaCena() As Decimal
        Get
            Return _priemernaCena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PriemernaCena", _priemernaCena, value)
        End Set
    End Property


    Private _vPriemernejCene As Decimal
    ''' <summary>
    ''' Set either as passed (short and longest constructors) or as Stav times PriemernaCena (Stav
    ''' constructor). Setting PriemernaCena later does not update it.
    ''' </summary>
    Public Property VPriemernejCene() As Decimal
        Get
            Return _vPriemernejCene
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VPriemernejCene", _vPriemernejCene, value)
        End Set
    End Property

    Private _predajnaCena As Decimal
    ''' <summary>
    ''' PredajnaCena is filled only by the Stav constructor, from lPredajnaCenaX.
    ''' </summary>
    Public Property PredajnaCena() As Decimal
        Get
            Return _predajnaCena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PredajnaCena", _predajnaCena, value)
        End Set
    End Property


    Private _vPredajnejCene As Decimal
    Public Property VPredajnejCene() As Decimal
        Get
            Return _vPredajnejCene
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VPredajnejCene", _vPredajnejCene, value)
        End Set
    End Property


    Private _trzba As Decimal
    ''' <summary>
    ''' No constructor sets Revenue or Marza, nor any of the period and year-to-date sums below.
    ''' Marza is stored on its own rather than derived from Revenue.
    ''' </summary>
    Public Property Revenue() As Decimal
        Get
            Return _trzba
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Revenue", _trzba, value)
        End Set
    End Property


    Private _marza As Decimal
    Public Property Marza() As Decimal
        Get
            Return _marza
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Marza", _marza, value)
        End Set
    End Property

    Private _obdobie As String
    ''' <summary>
    ''' Obdobie is assigned only by the constructor that takes lGroupedQuery.
    ''' </summary>
    Public Property Obdobie() As String
        Get
            Return _obdobie
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Obdobie", _obdobie, value)
        End Set
    End Property

    Private _firmaNazov As String
    Public Property FirmaNazov() As String
        Get
            Return _firmaNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("FirmaNazov", _firmaNazov, value)
        End Set
    End Property


    'Tu ma rovnaky nazov ako to mam v prislusnom reporte
    Private _vydajSkladObdobie As Decimal
    ''' <summary>
    ''' The five ...Obdobie sums and the four ...OdZaciatkuRoka sums are plain values filled by the
    ''' caller; no setter relates one to another.
    ''' </summary>
    Public Property VydajSkladObdobie() As Decimal
        Get
            Return _vydajSkladObdobie
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VydajSkladObdobie", _vydajSkladObdobie, value)
        End Set
    End Property

    Private _vydajPredajObdobie As Decimal
    Public Property VydajPredajObdobie() As Decimal
        Get
            Return _vydajPredajObdobie
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VydajPredajObdobie", _vydajPredajObdobie, value)
        End Set
    End Property

    Private _trzbaObdobie As Decimal
    Public Property TrzbaObdobie() As Decimal
        Get
            Return _trzbaObdobie
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TrzbaObdobie", _trzbaObdobie, value)
        End Set
    End Property

    Private _marzaUctovnaObdobie As Decimal
    Public Property MarzaUctovnaObdobie() As Decimal
        Get
            Return _marzaUctovnaObdobie
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("MarzaUctovnaObdobie", _marzaUctovnaObdobie, value)
        End Set
    End Property

    Private _marzaObchodnaObdobie As Decimal
    Public Property MarzaObchodnaObdobie() As Decimal
        Get
            Return _marzaObchodnaObdobie
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("MarzaObchodnaObdobie", _marzaObchodnaObdobie, value)
        End Set
    End Property


    Private _vydajSkladOdZaciatkuRoka As Decimal
    ''' <summary>
    ''' There is no year-to-date counterpart of VydajPredajObdobie, so the year-to-date group has
    ''' four members against five for the period.
    ''' </summary>
    Public Property VydajSkladOdZaciatkuRoka() As Decimal
        Get
            Return _vydajSkladOdZaciatkuRoka
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VydajSkladOdZaciatkuRoka", _vydajSkladOdZaciatkuRoka, value)
        End Set
    End Property


    Private _trzbaOdZaciatkuRoka As Decimal
    Public Property TrzbaOdZaciatkuRoka() As Decimal
        Get
            Return _trzbaOdZaciatkuRoka
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TrzbaOdZaciatkuRoka", _trzbaOdZaciatkuRoka, value)
        End Set
    End Property

    Private _marzaUctovnaOdZaciatkuRoka As Decimal
    Public Property MarzaUctovnaOdZaciatkuRoka() As Decimal
        Get
            Return _marzaUctovnaOdZaciatkuRoka
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("MarzaUctovnaOdZaciatkuRoka", _marzaUctovnaOdZaciatkuRoka, value)
        End Set
    End Property

    Private _marzaObchodnaOdZaciatkuRoka As Decimal
    Public Property MarzaObchodnaOdZaciatkuRoka() As Decimal
        Get
            Return _marzaObchodnaOdZaciatkuRoka
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("MarzaObchodnaOdZaciatkuRoka", _marzaObchodnaOdZaciatkuRoka, value)
        End Set
    End Property


    'Tu prichadzi od Kartoteky Tz_StavHodnota ak je to Zoskupovacia tak Tz_StavHodnota:Kar.StavHodnota:=Sum(KarS.StavHodnota),
    'Ak nie je to zoskupovacia tak prideli do Kartoteky pomocou VypocetMTZ a ma aj vlastny KP
    Private _stavHodnota As Decimal
    ''' <summary>
    ''' No constructor sets StavHodnota; the caller supplies it.
    ''' </summary>
    Public Property StavHodnota() As Decimal
        Get
            Return _stavHodnota
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("StavHodnota", _stavHodnota, value)
        End Set
    End Property

    Private _pociatPriemCenaBezON As Decimal
    ''' <summary>
    ''' PociatPriemCenaBezON, PociatHodnotaBezON, PociatHodnotaON, IssueNetWithoutVatON and
    ''' KonecnaHodnotaON are filled only by the longest constructor.
    ''' </summary>
    Public Property PociatPriemCenaBezON() As Decimal
        Get
            Return _pociatPriemCenaBezON
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PociatPriemCenaBezON", _pociatPriemCenaBezON, value)
        End Set
    End Property

    Private _pociatHodnotaBezON As Decimal
    Public Property PociatHodnotaBezON() As Decimal
        Get
            Return _pociatHodnotaBezON
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PociatHodnotaBezON", _pociatHodnotaBezON, value)
        End Set
    End Property


    Private _pociatHodnotaON As Decimal
    Public Property PociatHodnotaON() As Decimal
        Get
            Return _pociatHodnotaON
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PociatHodnotaON", _pociatHodnotaON, value)
        End Set
    End Property


    Private _prijemBezDphBezON As Decimal
    ''' <summary>
    ''' PrijemBezDphBezON has no constructor argument; lPrijemIbaON goes to ObstaravacieNaklady, not
    ''' to this property.
    ''' </summary>
    Public Property PrijemBezDphBezON() As Decimal
        Get
            Return _prijemBezDphBezON
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PrijemBezDphBezON", _prijemBezDphBezON, value)
        End Set
    End Property

    Private _vydajBezDphSON As Decimal
    ''' <summary>
    ''' Backed by _vydajBezDphSON and fed from lVydajBezDph; it is one of the two amounts
    ''' DebuggerDisplay shows.
    ''' </summary>
    Public Property IssueNetWithoutVatON() As Decimal
        Get
            Return _vydajBezDphSON
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("IssueNetWithoutVatON", _vydajBezDphSON, value)
        End Set
    End Property


    Private _konecnaHodnotaON As Decimal
    Public Property KonecnaHodnotaON() As Decimal
        Get
            Return _konecnaHodnotaON
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("KonecnaHodnotaON", _konecnaHodnotaON, value)
        End Set
    End Property

    Private _hsCislo As String
    Public Property HsCislo() As String
        Get
            Return Me._hsCislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("HsCislo", Me._hsCislo, value)
        End Set
    End Property

    Private _hsNazov As String
    ''' <summary>
    ''' CustomsName is backed by _hsNazov and HsCislo by _hsCislo; neither is set by a constructor.
    ''' </summary>
    Public Property CustomsName() As String
        Get
            Return Me._hsNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CustomsName", Me._hsNazov, value)
        End Set
    End Property

    Private _objem As Decimal
    Public Property Objem() As Decimal
        Get
            Return _objem
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Objem", _objem, value)
        End Set
    End Property

    Private _tovSkupSkupina As String
    ''' <summary>
    ''' TovSkupSkupina and TovSkupNazov keep the group's Skupina and Nazov strings as they were at
    ''' construction. Later reassignments on that tKartaSkupina are not reflected here.
    ''' </summary>
    Public Property TovSkupSkupina() As String
        Get
            Return Me._tovSkupSkupina
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TovSkupSkupina", Me._tovSkupSkupina, value)
        End Set
    End Property

    Private _tovSkupNazov As String
    Public Property TovSkupNazov() As String
        Get
            Return Me._tovSkupNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TovSkupNazov", Me._tovSkupNazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string whatever the row holds, so none of the properties above feeds into
    ''' it.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' ak je to iba docasna property treba dat aby to vzdy davalo prazdny retazec
            Return String.Empty
        End Get
    End Property

End Class
End Namespace
