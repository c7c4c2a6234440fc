' Defines a persistent DevExpress XPO work ticket for one production operation done by a worker:
' good, bad and repaired pieces, norm and actual times, rate, price and overhead. Property changes
' go through OnChanged, which for standard tickets cascades from operation to rate and planned
' times, from pieces and times to the operation time, from that time to the price, and from the
' price to overhead. Snapshots taken in OnLoaded let PrepocitajCasy share a shift's time among all
' standard tickets with the same Datum, HS, Zmena, TypZmeny and Pracovnik, and OnDeleted re-shares
' it after a removal. Saving assigns a number from the configured number series and an EAN, and
' the Kontacie members build paired debit and credit accounting entries from CenaSpolu.
Imports Base = ObneDor.Fw.Base
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<Aplikacia(Base.eAplikaciaTyp.Vyroba)>
<NazovTabulky("Mzdový (úkolový) lístok", "Mzdové (úkolové) lístky")>
Partial Public Class tUkolovyListok
    Inherits XpoEcoSunRocna

    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type
    ''' <summary>
    ''' When True, OnSaving keeps a Cislo the caller already set on a new ticket instead of drawing
    ''' one from the series. A Datum change on a new standard ticket still calls NastavCislo
    ''' regardless of this flag.
    ''' </summary>
    <NonPersistent()>
    Friend PonechatCislo As Boolean
    ''' <summary>
    ''' Not persisted, so every instance, loaded or new, starts at True from the field initializer.
    ''' </summary>
    <NonPersistent()>
    Public NevyzadovatCisloBoxu As Boolean = True

    ''' <summary>
    ''' Registers a validator for this ticket through ValidatorGlobal and hands the returned
    ''' validator to the base class, so each instance built with a session has its validation wired
    ''' before any property is set.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim vals As ValidatorBase = ValidatorGlobal.PridajValidator(New tUkolovyListokValidator(Me.AplikaciaDataEcoSun))
        MyBase.InitValidator(vals)
    End Sub
    ''' <summary>
    ''' Operation order within the production order. NastavUdajeOperacie copies it from
    ''' OperaciaVN.iPoradieRiadku, and it appears both in VpOperacia and in the VPOPreScan code.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "PoradoveCislo", "P.č.")>
    Public Property PoradoveCislo() As Decimal
        Get
            Return _poradoveCislo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(PoradoveCislo), _poradoveCislo, value)
        End Set
    End Property
    Private _poradoveCislo As Decimal
    ''' <summary>
    ''' Document number. It is indexed because NajdiMaxCisloDokladu filters on a Cislo range. It is
    ''' filled by NastavCislo when a new ticket is saved, and for a new standard ticket also when
    ''' its Datum changes.
    ''' </summary>
    <ShowInGrid(InGrid.Default Or InGrid.ColDokladCislo)>
    <DXDisplayNameAttribute(GetType(tDokladFS), "EcoSunDataRes", "Cislo", "Číslo")>
    <Indexed()>
    <DevExpress.Utils.Filtering.FilterLookup()>
    Public Property Cislo() As Long
        Get
            Return _cislo
        End Get
        Set(ByVal value As Long)
            SetPropertyValue(NameOf(Cislo), _cislo, value)
        End Set
    End Property
    Private _cislo As Long
    ''' <summary>
    ''' Rewritten on every save from the current Cislo by DataSpolFun.DoplnEanOver, so any value set
    ''' by hand does not survive the next save.
    ''' </summary>
    <Size(100)>
    Public Property Ean() As String
        Get
            Return _ean
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Ean), _ean, value)
        End Set
    End Property
    Private _ean As String
    ''' <summary>
    ''' Evaluated as the order number, a dash and the operation's PoradoveCislo. For example, order
    ''' 125 and operation 3 give "125-3".
    ''' </summary>
    <ShowInGrid(InGrid.Default Or InGrid.ColKod)>
    <PersistentAlias("ToStr(VyrobnyPrikaz.Cislo)+'-'+ToStr(OperaciaVN.PoradoveCislo)")>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "VpOperacia", "VP+operácia")>
    Public ReadOnly Property VpOperacia() As String
        Get
            Return CType(EvaluateAlias(NameOf(VpOperacia)), String)
        End Get
    End Property
    ''' <summary>
    ''' For standard tickets without the shared app-data flag, changing this reruns NapocitajReziu,
    ''' because overhead is summed over this order's items. PoznamkaVP and VPOPreScan also read
    ''' through it.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "VyrobnyPrikaz", "Výrobný príkaz")>
    Public Property VyrobnyPrikaz() As tVyrobnyPrikaz
        Get
            Return _VyrobnyPrikaz
        End Get
        Set(ByVal value As tVyrobnyPrikaz)
            SetPropertyValue(NameOf(VyrobnyPrikaz), _VyrobnyPrikaz, value)
        End Set
    End Property
    Private _VyrobnyPrikaz As tVyrobnyPrikaz
    ''' <summary>
    ''' One of the five keys that group tickets into a shift. A new ticket of the scanned real-time
    ''' type has it cleared when its Typ is set, and NajdiMaxCisloDokladu uses it to choose the
    ''' masked number range.
    ''' </summary>
    <ShowInGrid(InGrid.Default Or InGrid.ColDokladDatum)>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum() As Date
        Get
            Return _datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(Datum), _datum, value)
        End Set
    End Property
    Private _datum As Date
    ''' <summary>
    ''' Part of the shift grouping key. KontaciaPolozky also passes it to DataSpolfunEcoSun.DajHS
    ''' when it chooses the HS of each booking line.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "HS", "HS")>
    Public Property HS() As tHS
        Get
            Return _hs
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue(NameOf(HS), _hs, value)
        End Set
    End Property
    Private _hs As tHS
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "Smena")>
    Public Property Zmena() As tZmena
        Get
            Return _zmena
        End Get
        Set(ByVal value As tZmena)
            SetPropertyValue(NameOf(Zmena), _zmena, value)
        End Set
    End Property
    Private _zmena As tZmena
    <ShowInGrid(InGrid.Default Or InGrid.ColTypZmeny)>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "TypZmeny", "Typ smeny")>
    Public Property TypZmeny() As eTypZmeny
        Get
            Return _typZmeny
        End Get
        Set(ByVal value As eTypZmeny)
            SetPropertyValue(NameOf(TypZmeny), _typZmeny, value)
        End Set
    End Property
    Private _typZmeny As eTypZmeny
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "Pracovnik", "Pracovník")>
    Public Property Pracovnik() As tOsoba
        Get
            Return _pracovnik
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue(NameOf(Pracovnik), _pracovnik, value)
        End Set
    End Property
    Private _pracovnik As tOsoba

    Public Property CisloPracPomeru() As Integer
        Get
            Return _cisloPracPomeru
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(CisloPracPomeru), _cisloPracPomeru, value)
        End Set
    End Property
    Private _cisloPracPomeru As Integer
    ''' <summary>
    ''' Total shift time that PrepocitajCasy and OnDeleted share out among the tickets of a group,
    ''' after CasPrestoje is subtracted. PrepocitajCasy does nothing while it is 0.
    ''' </summary>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "CasZaZmenu", "Čas za smenu")>
    Public Property CasZaZmenu() As Integer
        Get
            Return _casZaZmenu
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(CasZaZmenu), _casZaZmenu, value)
        End Set
    End Property
    Private _casZaZmenu As Integer
    ''' <summary>
    ''' Downtime subtracted from CasZaZmenu before sharing. For example, 480 − 30 leaves 450 to
    ''' distribute.
    ''' </summary>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "CasPrestoje", "Prestoje - Čas")>
    Public Property CasPrestoje() As Integer
        Get
            Return _casPrestoje
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(CasPrestoje), _casPrestoje, value)
        End Set
    End Property
    Private _casPrestoje As Integer
    ''' <summary>
    ''' Read only as a guard in NastavUdajeOperacie. Operation data is copied from OperaciaVN only
    ''' when both Vyrobok and OperaciaVN are set.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "Vyrobok", "Výrobok")>
    Public Property Vyrobok() As tKatalog
        Get
            Return _vyrobok
        End Get
        Set(ByVal value As tKatalog)
            SetPropertyValue(NameOf(Vyrobok), _vyrobok, value)
        End Set
    End Property
    Private _vyrobok As tKatalog

    ''' <summary>
    ''' Written from their callers (ArchivaciaSkenovanychUkolovychListkov copies them into tUkolovyListokArchiv, which
    ''' holds the same three; 002 EditUkolovyListok edits them): price, minutes and quantity of the Husler work.
    ''' </summary>
    Private _cenaHusler As Decimal
    Private _minutyHusler As Decimal
    Private _mnozstvoHusler As Decimal
    Public Property CenaHusler As Decimal
        Get
            Return _cenaHusler
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CenaHusler", _cenaHusler, value)
        End Set
    End Property
    Public Property MinutyHusler As Decimal
        Get
            Return _minutyHusler
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("MinutyHusler", _minutyHusler, value)
        End Set
    End Property
    Public Property MnozstvoHusler As Decimal
        Get
            Return _mnozstvoHusler
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("MnozstvoHusler", _mnozstvoHusler, value)
        End Set
    End Property
    ''' <summary>
    ''' Stored in the column "Operacia". Changing it on a standard ticket refreshes the rate, the
    ''' norm minutes, the planned times and the price. On the other paths it only counts when its
    ''' Operacia is the current VyrobnaOperacia.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "Operacia", "Operácia VN")>
    <Persistent("Operacia")>
    Public Property OperaciaVN() As tVykonovaNorma
        Get
            Return _operaciaVN
        End Get
        Set(ByVal value As tVykonovaNorma)
            SetPropertyValue(NameOf(OperaciaVN), _operaciaVN, value)
        End Set
    End Property
    Private _operaciaVN As tVykonovaNorma
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "VyrobnaOperacia", "Výrobná operácia")>
    Public Property VyrobnaOperacia() As tVyrobnaOperacia
        Get
            Return _vyrobnaOperacia
        End Get
        Set(ByVal value As tVyrobnaOperacia)
            SetPropertyValue(NameOf(VyrobnaOperacia), _vyrobnaOperacia, value)
        End Set
    End Property
    Private _vyrobnaOperacia As tVyrobnaOperacia
    ''' <summary>
    ''' Stored copy of the operation's norm minutes, shown to six decimals. It is distinct from the
    ''' NormoMin alias, which is always recomputed from OperaciaVN.
    ''' </summary>
    <DisplayFormat("F6")>
    <DXDisplayNameAttribute(GetType(tVykonovaNorma), "EcoSunDataRes", "NormoMinuty", "Normo minúty")>
    Public Property NormoMinuty() As Decimal
        Get
            Return _normoMinuty
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(NormoMinuty), _normoMinuty, value)
        End Set
    End Property
    Private _normoMinuty As Decimal
    ''' <summary>
    ''' Held as Double and converted with CDec in NastavCenu. It is copied from OperaciaVN by
    ''' NastavSadzbu.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPraca), "EcoSunDataRes", "Sadzba", "Sadzba")>
    Public Property Sadzba() As Double
        Get
            Return _sadzba
        End Get
        Set(ByVal value As Double)
            SetPropertyValue(NameOf(Sadzba), _sadzba, value)
        End Set
    End Property
    Private _sadzba As Double
    <DXDisplayNameAttribute(GetType(tPraca), "EcoSunDataRes", "KoeficientOperacie", "Koeficient operácie")>
    Public Property KoeficientOperacie() As Decimal
        Get
            Return _koeficientOperacie
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(KoeficientOperacie), _koeficientOperacie, value)
        End Set
    End Property
    Private _koeficientOperacie As Decimal
    ''' <summary>
    ''' Multiplied by KoeficientOperacie and KusyDobre to give MzdaE.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPraca), "EcoSunDataRes", "NormoEura", "Normo eurá")>
    Public Property NormoEura() As Decimal
        Get
            Return _normoEura
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(NormoEura), _normoEura, value)
        End Set
    End Property
    Private _normoEura As Decimal
    ''' <summary>
    ''' A new ticket starts at 1 (AfterConstruction). On standard tickets, changing this, KusyZle or
    ''' KusyOpravene reruns SpocitajCasy.
    ''' </summary>
    <ShowInGrid(InGrid.Default Or InGrid.ColMnozstvo)>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "KusyDobre", "Kusy dobré")>
    Public Property KusyDobre() As Decimal
        Get
            Return _kusyDobre
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(KusyDobre), _kusyDobre, value)
        End Set
    End Property
    Private _kusyDobre As Decimal
    <ShowInGrid(InGrid.Default Or InGrid.ColMnozstvo)>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "KusyZle", "Kusy zlé")>
    Public Property KusyZle() As Decimal
        Get
            Return _kusyZle
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(KusyZle), _kusyZle, value)
        End Set
    End Property
    Private _kusyZle As Decimal
    <ShowInGrid(InGrid.Default Or InGrid.ColMnozstvo)>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "KusyOpravene", "Kusy opravené")>
    Public Property KusyOpravene() As Decimal
        Get
            Return _kusyOpravene
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(KusyOpravene), _kusyOpravene, value)
        End Set
    End Property
    Private _kusyOpravene As Decimal
    ''' <summary>
    ''' Sum of the three piece counts. For example, 10 good, 2 bad and 1 repaired give 13. It
    ''' divides NormoMin and weights the time shares in OnDeleted.
    ''' </summary>
    <ShowInGrid(InGrid.Default Or InGrid.ColMnozstvo)>
    <PersistentAlias("KusyDobre + KusyZle + KusyOpravene")>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "Kusy")>
    Public ReadOnly Property Kusy() As Decimal
        Get
            Return CType(EvaluateAlias(NameOf(Kusy)), Decimal)
        End Get
    End Property
    ''' <summary>
    ''' Actual set-up time. Together with JednotkovyCas it drives SpocitajCasy whenever either value
    ''' changes on a standard ticket.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tVykonovaNorma), "EcoSunDataRes", "PripravnyCas", "Prípravný čas")>
    Public Property PripravnyCas() As Decimal
        Get
            Return _pripravnyCas
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(PripravnyCas), _pripravnyCas, value)
        End Set
    End Property
    Private _pripravnyCas As Decimal
    <DXDisplayNameAttribute(GetType(tVykonovaNorma), "EcoSunDataRes", "JednotkovyCas", "Jednotkový čas")>
    Public Property JednotkovyCas() As Decimal
        Get
            Return _jednotkovyCas
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(JednotkovyCas), _jednotkovyCas, value)
        End Set
    End Property
    Private _jednotkovyCas As Decimal
    ''' <summary>
    ''' Copied from OperaciaVN.JednotkovyCas by NastavPlanovaneCasy when the operation changes, and
    ''' read only by PlanCasZaOperaciu.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tVykonovaNorma), "EcoSunDataRes", "PlanJednotkovyCas", "Plán.jednotkový čas")>
    Public Property PlanJednotkovyCas() As Decimal
        Get
            Return _planJednotkovyCas
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(PlanJednotkovyCas), _planJednotkovyCas, value)
        End Set
    End Property
    Private _planJednotkovyCas As Decimal
    <DXDisplayNameAttribute(GetType(tVykonovaNorma), "EcoSunDataRes", "PlanPripravnyCas", "Plán.prípravný čas")>
    Public Property PlanPripravnyCas() As Decimal
        Get
            Return _planPripravnyCas
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(PlanPripravnyCas), _planPripravnyCas, value)
        End Set
    End Property
    Private _planPripravnyCas As Decimal
    ''' <summary>
    ''' Actual operation time. SpocitajCasy, PrepocitajCasy and OnDeleted overwrite it. On a
    ''' standard ticket each change reprices the ticket through NastavCenu, which in turn updates
    ''' overhead.
    ''' </summary>
    <ShowInGrid(InGrid.Default Or InGrid.ColCas)>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "CasZaOperaciu", "Čas za operáciu")>
    Public Property CasZaOperaciu() As Decimal
        Get
            Return _casZaOperaciu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CasZaOperaciu), _casZaOperaciu, value)
        End Set
    End Property
    Private _casZaOperaciu As Decimal
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "MnozstvoCasuE", "Množstvo času E")>
    Public Property MnozstvoCasuE() As TimeSpan
        Get
            Return _mnozstvoCasuE
        End Get
        Set(ByVal value As TimeSpan)
            SetPropertyValue(NameOf(MnozstvoCasuE), _mnozstvoCasuE, value)
        End Set
    End Property
    Private _mnozstvoCasuE As TimeSpan
    <Indexed()>
    <Size(8)>
    <DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "Zaznam", "Záznam")>
    <GroupFieldAttribute("Doplnkové polia")>
    <NekopirovatAttribute()>
    Public Property Zaznam() As String
        Get
            Return _zaznam
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Zaznam), _zaznam, value)
        End Set
    End Property
    Private _zaznam As String
    <DXDisplayNameAttribute(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "DennikDoklad", "Denník doklad")>
    <NekopirovatAttribute()>
    Public Property DennikDoklad() As tDennikDoklad
        Get
            Return _DennikDoklad
        End Get
        Set(ByVal value As tDennikDoklad)
            SetPropertyValue(NameOf(DennikDoklad), _DennikDoklad, value)
        End Set
    End Property
    Private _DennikDoklad As tDennikDoklad
    ''' <summary>
    ''' Labour price that NastavCenu sets from CasZaOperaciu and Sadzba. Each change reruns
    ''' NapocitajReziu, and it is the base of CenaSpolu.
    ''' </summary>
    Public Property Cena() As Decimal
        Get
            Return _cena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Cena), _cena, value)
        End Set
    End Property
    Private _cena As Decimal
    ''' <summary>
    ''' Zaplanovany is true exactly when this date is not null.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "PlanovanyDatum", "Plánovaný dátum")>
    Public Property PlanovanyDatum() As Date
        Get
            Return _planovanyDatum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(PlanovanyDatum), _planovanyDatum, value)
        End Set
    End Property
    Private _planovanyDatum As Date
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "PlanovanaOperacia", "Plánovaná operácia")>
    Public Property PlanovanaOperacia() As tVykonovaNorma
        Get
            Return _planovanaOperacia
        End Get
        Set(ByVal value As tVykonovaNorma)
            SetPropertyValue(NameOf(PlanovanaOperacia), _planovanaOperacia, value)
        End Set
    End Property
    Private _planovanaOperacia As tVykonovaNorma
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "PlanovanyPracovnik", "Plánovaný pracovník")>
    Public Property PlanovanyPracovnik() As tOsoba
        Get
            Return _planovanyPracovnik
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue(NameOf(PlanovanyPracovnik), _planovanyPracovnik, value)
        End Set
    End Property
    Private _planovanyPracovnik As tOsoba
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "PlanovanePoradie", "Plánované poradie")>
    Public Property PlanovanePoradie() As Decimal
        Get
            Return _planovanePoradie
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(PlanovanePoradie), _planovanePoradie, value)
        End Set
    End Property
    Private _planovanePoradie As Decimal
    ''' <summary>
    ''' Evaluated through the VyrobnyPrikaz reference, so it follows the order's current note.
    ''' </summary>
    <PersistentAlias("VyrobnyPrikaz.PoznamkaText")>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "PoznamkaVP", "Poznámka")>
    Public ReadOnly Property PoznamkaVP() As String
        Get
            Return CType(EvaluateAlias("PoznamkaVP"), String)
        End Get
    End Property
    <PersistentAlias("Not isnull(PlanovanyDatum)")>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "Zaplanovany", "Zaplánovaný")>
    Public ReadOnly Property Zaplanovany() As Boolean
        Get
            Return CType(EvaluateAlias("Zaplanovany"), Boolean)
        End Get
    End Property
    Public Property CenaVelvorix() As Decimal
        Get
            Return _cenaVelvorix
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CenaVelvorix), _cenaVelvorix, value)
        End Set
    End Property
    Private _cenaVelvorix As Decimal
    Public Property MinutyVelvorix() As Decimal
        Get
            Return _minutyVelvorix
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MinutyVelvorix), _minutyVelvorix, value)
        End Set
    End Property
    Private _minutyVelvorix As Decimal
    Public Property MnozstvoVelvorix() As Decimal
        Get
            Return _mnozstvoVelvorix
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MnozstvoVelvorix), _mnozstvoVelvorix, value)
        End Set
    End Property
    Private _mnozstvoVelvorix As Decimal
    ''' <summary>
    ''' Set only by NapocitajReziu, as the sum of item coefficients times Cena. Added to ReziaVR in
    ''' Rezia.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "ReziaOPN", "Réžia OPN")>
    Public Property ReziaOPN() As Decimal
        Get
            Return _reziaOPN
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ReziaOPN), _reziaOPN, value)
        End Set
    End Property
    Private _reziaOPN As Decimal
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "ReziaVR", "Réžia VR")>
    Public Property ReziaVR() As Decimal
        Get
            Return _reziaVR
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ReziaVR), _reziaVR, value)
        End Set
    End Property
    Private _reziaVR As Decimal
    ''' <summary>
    ''' Evaluated sum of both overhead parts. For example, 12 + 30 gives 42.
    ''' </summary>
    <PersistentAlias("ReziaOPN+ReziaVR")>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "Rezia", "Réžia")>
    Public ReadOnly Property Rezia() As Decimal
        Get
            Return CType(EvaluateAlias("Rezia"), Decimal)
        End Get
    End Property
    ''' <summary>
    ''' Price plus overhead. This is the amount KontaciaPolozky books on both the debit and the
    ''' credit side.
    ''' </summary>
    <PersistentAlias("Cena+Rezia")>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "CenaSpolu", "Cena spolu")>
    Public ReadOnly Property CenaSpolu() As Decimal
        Get
            Return CType(EvaluateAlias("CenaSpolu"), Decimal)
        End Get
    End Property
    ''' <summary>
    ''' Norm minutes per piece. It is 0 when Kusy is 0. When the operation has no set-up or unit
    ''' time, it is the operation's NormoMinuty. Otherwise it is (set-up + unit × operator
    ''' coefficient (1 if none) × cut count, or Kusy when there are no cuts) / Kusy. For example,
    ''' set-up 10, unit 2, no coefficient, no cuts and 5 pieces give (10 + 2×1×5) / 5 = 4. With 3
    ''' cuts it is (10 + 6) / 5 = 3.2.
    ''' </summary>
    <PersistentAlias(
        "iif(Kusy=0,0,iif(OperaciaVN.PripravnyCas+OperaciaVN.JednotkovyCas=0, " &
        "OperaciaVN.NormoMinuty, " &
                            "(OperaciaVN.PripravnyCas + OperaciaVN.JednotkovyCas * isnull(OperaciaVN.KoeficientObsluhy.Koeficient,1) * " &
                               "iif(OperaciaVN.PocetRezov>0,OperaciaVN.PocetRezov,Kusy)) / Kusy))")>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "NormoMin", "Normominúty z OP")>
    Public ReadOnly Property NormoMin() As Decimal
        Get
            Return CType(EvaluateAlias("NormoMin"), Decimal)
        End Get
    End Property
    ''' <summary>
    ''' Pieces per hour from the operation. PlnenieNormy only evaluates when this is above 0.
    ''' </summary>
    <PersistentAlias("OperaciaVN.KusyZaHod")>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "NormoKusy", "Normovaný počet ks")>
    Public ReadOnly Property NormoKusy() As Decimal
        Get
            Return CType(EvaluateAlias("NormoKusy"), Decimal)
        End Get
    End Property
    ''' <summary>
    ''' Total norm time, Kusy × NormoMin. For example, 5 × 4 = 20. PrepocitajCasy sums this per
    ''' group to weight the time shares.
    ''' </summary>
    <PersistentAlias("(KusyDobre + KusyZle + KusyOpravene)*NormoMin")>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "NormaCas", "Trvanie norma")>
    Public ReadOnly Property NormaCas() As Decimal
        Get
            Return CType(EvaluateAlias("NormaCas"), Decimal)
        End Get
    End Property
    ''' <summary>
    ''' Performance percentage: NormoMin / ((CasZaOperaciu / Kusy) / 100). For example, NormoMin 4,
    ''' CasZaOperaciu 25 and 5 pieces give 25/5 = 5, then 0.05, then 4/0.05 = 80. The getter returns
    ''' 0 unless NormoKusy and CasZaOperaciu are positive and the piece total is non-zero, which
    ''' keeps the alias from dividing by zero.
    ''' </summary>
    <ShowInGrid(InGrid.Default Or InGrid.ColCisteni)>
    <PersistentAlias("NormoMin/((CasZaOperaciu/(KusyDobre + KusyZle + KusyOpravene))/100)")>
    Public ReadOnly Property PlnenieNormy() As Decimal
        Get
            If NormoKusy > 0 AndAlso CasZaOperaciu > 0 AndAlso (KusyDobre + KusyZle + KusyOpravene) <> 0 Then
                Return CType(EvaluateAlias("PlnenieNormy"), Decimal)
            End If
            Return 0
        End Get
    End Property
    ''' <summary>
    ''' True only when both a Datum and a Pracovnik are set.
    ''' </summary>
    <PersistentAlias("Not isnull(Datum) and Not isnull(Pracovnik)")>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "JeUkoncenaOperacia", "Ukončená operácia")>
    Public ReadOnly Property JeUkoncenaOperacia() As Boolean
        Get
            Return CType(EvaluateAlias("JeUkoncenaOperacia"), Boolean)
        End Get
    End Property
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "Zakazka", "Zákazka")>
    Public Property Zakazka() As tPripad
        Get
            Return _zakazka
        End Get
        Set(ByVal value As tPripad)
            SetPropertyValue(NameOf(Zakazka), _zakazka, value)
        End Set
    End Property
    Private _zakazka As tPripad

    Public Property ZauctNNV() As Boolean
        Get
            Return _zauctNNV
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(ZauctNNV), _zauctNNV, value)
        End Set
    End Property
    Private _zauctNNV As Boolean

    Public Property ZauctUNV() As Boolean
        Get
            Return _zauctUNV
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(ZauctUNV), _zauctUNV, value)
        End Set
    End Property
    Private _zauctUNV As Boolean

    ''' <summary>
    ''' Selects which branch of OnChanged runs. Only Standardny tickets take part in the shift time
    ''' sharing in PrepocitajCasy and OnDeleted.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ() As eTypUkolovehoListka
        Get
            Return _typ
        End Get
        Set(ByVal value As eTypUkolovehoListka)
            SetPropertyValue(NameOf(Typ), _typ, value)
        End Set
    End Property
    Private _typ As eTypUkolovehoListka

    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "SerioveCislo", "Sériové číslo")>
    Public Property SerioveCislo() As String
        Get
            Return _serioveCislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(SerioveCislo), _serioveCislo, value)
        End Set
    End Property
    Private _serioveCislo As String

    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "CisloBoxu", "Číslo boxu")>
    Public Property CisloBoxu() As String
        Get
            Return _cisloBoxu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CisloBoxu), _cisloBoxu, value)
        End Set
    End Property
    Private _cisloBoxu As String

    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "CisloPanelu", "Číslo panelu")>
    Public Property CisloPanelu() As String
        Get
            Return _cisloPanelu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CisloPanelu), _cisloPanelu, value)
        End Set
    End Property
    Private _cisloPanelu As String

    <Size(SizeAttribute.Unlimited)>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "SkenovaniePoznamka", "Skenovanie poznámka")>
    Public Property SkenovaniePoznamka() As String
        Get
            Return _skenovaniePoznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(SkenovaniePoznamka), _skenovaniePoznamka, value)
        End Set
    End Property
    Private _skenovaniePoznamka As String

    ''' <summary>
    ''' Aggregated, so XPO treats the tBjRozpis rows as owned by this ticket and deletes them with
    ''' it.
    ''' </summary>
    <Aggregated()>
    <Association("Rozpis-UkolovyListok", GetType(tBjRozpis))>
    <DXDisplayNameAttribute(GetType(tBjVysledokVyroby), "EcoSunDataRes", "Rozpis", "Rozpis zlých kusov")>
    Public ReadOnly Property RozpisZlych() As XPCollectionSun
        Get
            Return DirectCast(GetCollection(NameOf(RozpisZlych)), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Scanner code of the form "VP-{order}~{operation}". For example, order 125 and PoradoveCislo
    ''' 3 give "VP-125~3". It returns an empty string when there is no order or either number is
    ''' zero or negative.
    ''' </summary>
    <NonPersistent()>
    <VisibleForReport>
    <ShowInGrid(InGrid.ColCislo Or InGrid.ColVyroba Or InGrid.ColVyrobok Or InGrid.ColOperacia)>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "VPOPreScan", "Výrobný príkaz a operácia pre skener")>
    Public ReadOnly Property VPOPreScan() As String
        Get
            If VyrobnyPrikaz Is Nothing Then Return String.Empty
            If VyrobnyPrikaz.Cislo <= 0 Or PoradoveCislo <= 0 Then Return String.Empty
            Dim fstr As String = String.Format("VP-{0}~{1}",
                                               VyrobnyPrikaz.Cislo,
                                               PoradoveCislo)
            Return fstr
        End Get
    End Property

    ''' <summary>
    ''' Wage from good pieces only: NormoEura × KoeficientOperacie × KusyDobre. For example, 0.5 ×
    ''' 1.2 × 10 = 6.
    ''' </summary>
    <PersistentAlias("NormoEura * KoeficientOperacie * KusyDobre")>
    <DXDisplayNameAttribute(GetType(tUkolovyListok), "EcoSunDataRes", "MzdaE", "Mzda E")>
    Public ReadOnly Property MzdaE() As Decimal
        Get
            Return CType(EvaluateAlias("MzdaE"), Decimal)
        End Get
    End Property
    ''' <summary>
    ''' Runs after each property change, once the base handler has run. Setters called from here
    ''' raise their own change notification, which re-enters this method. That is how the standard
    ''' chain goes from pieces to CasZaOperaciu, then to Cena, then to overhead. EndEdit follows
    ''' each recalculation.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta Then Exit Sub

        ' Scanned real-time tickets only keep the operation order number in step, and never
        ' compute prices or times here.
        If (Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase) Then

            If (propertyName = "Typ") Then
                ' Clears Datum only when a new record is switched to this type, so the number and
                ' date can be filled later.
                If NovyZaznam AndAlso CInt(newValue) = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase Then
                    Datum = Nothing
                End If
            End If

            ' An OperaciaVN change counts only when it belongs to the selected VyrobnaOperacia.
            ' This prevents a mismatched norm from setting PoradoveCislo.
            Dim jeOperaciaVN As Boolean = propertyName = "OperaciaVN" AndAlso OperaciaVN IsNot Nothing AndAlso
                VyrobnaOperacia Is OperaciaVN.Operacia
            If propertyName = "VyrobnaOperacia" OrElse jeOperaciaVN Then
                NastavUdajeOperacie(ibaPoradoveCislo:=True)
                EndEdit()
            End If

        ElseIf Typ = eTypUkolovehoListka.Standardny Then

            ' With Rallevik set, a standard ticket copies all operation data and skips the time,
            ' price and overhead chain below.
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
                Dim jeOperaciaVN As Boolean = propertyName = "OperaciaVN" AndAlso OperaciaVN IsNot Nothing AndAlso
                    VyrobnaOperacia Is OperaciaVN.Operacia
                If propertyName = "VyrobnaOperacia" OrElse jeOperaciaVN Then
                    NastavUdajeOperacie()
                    EndEdit()
                End If

            Else

                ' Order matters. NastavSadzbu sets the new rate before the OperaciaVN match below
                ' runs NastavCenu, so the price uses the new rate.
                If (propertyName = "OperaciaVN") Then
                    NastavSadzbu()
                    NastavPlanovaneCasy()
                    EndEdit()
                End If

                ' Each piece count feeds Kusy, so any of them changes CasZaOperaciu through
                ' SpocitajCasy, and that change then reprices through the CasZaOperaciu branch.
                If (propertyName = "KusyDobre") Then
                    SpocitajCasy()
                    EndEdit()
                End If
                If (propertyName = "KusyOpravene") Then
                    SpocitajCasy()
                    EndEdit()
                End If
                If (propertyName = "KusyZle") Then
                    SpocitajCasy()
                    EndEdit()
                End If

                If (propertyName = "PripravnyCas") Then
                    SpocitajCasy()
                    EndEdit()
                End If
                If (propertyName = "JednotkovyCas") Then
                    SpocitajCasy()
                    EndEdit()
                End If

                ' Reached both directly on an OperaciaVN change and on re-entry when SpocitajCasy
                ' writes CasZaOperaciu.
                If (propertyName.IsInList("CasZaOperaciu", "OperaciaVN")) Then
                    NastavCenu()
                    EndEdit()
                End If

                ' The overhead coefficients come from the order's items, so a new order, like a
                ' new Cena, recomputes ReziaVR and ReziaOPN.
                If (propertyName = "VyrobnyPrikaz") Then NapocitajReziu()

                If (propertyName = "Cena") Then
                    NapocitajReziu()
                End If

            End If

            ' A new standard ticket is renumbered whenever its date changes, because a masked
            ' number series picks its range by date.
            If (propertyName = "Datum") Then
                If (NovyZaznam) Then
                    NastavCislo()
                    EndEdit()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Exposes the base creation timestamp as a read-only grid column.
    ''' </summary>
    <ShowInGrid(InGrid.Default)>
    Public ReadOnly Property DatumVytvorenia() As Date
        Get
            Return MyBase.LogDatumVytvorenia
        End Get
    End Property

    ''' <summary>
    ''' Planned time from the copied plan values, computed only when the extended production setting
    ''' is on, and 0 otherwise. It uses the cut count when the operation has one, else Kusy. For
    ''' example, set-up 10 and unit 2 give 10 + 2×3 = 16 with 3 cuts, or 10 + 2×5 = 20 for 5 pieces.
    ''' </summary>
    <ShowInGrid(InGrid.Default)>
    Public ReadOnly Property PlanCasZaOperaciu() As Decimal
        Get
            If RozsirenaVyroba() Then
                If OperaciaVN?.PocetRezov > 0 Then
                    Return PlanPripravnyCas + (PlanJednotkovyCas * OperaciaVN.PocetRezov)
                Else
                    Return PlanPripravnyCas + (PlanJednotkovyCas * Kusy)
                End If
            End If
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' With ibaPoradoveCislo it resets and refills only PoradoveCislo. Otherwise it zeroes the four
    ''' operation values first, so stale data never remains, then copies them from OperaciaVN when
    ''' both Vyrobok and OperaciaVN are set. Failing that, it takes the norm values from
    ''' VyrobnaOperacia.
    ''' </summary>
    Private Sub NastavUdajeOperacie(Optional ByVal ibaPoradoveCislo As Boolean = False)
        If ibaPoradoveCislo Then
            PoradoveCislo = 0
            If Vyrobok IsNot Nothing AndAlso OperaciaVN IsNot Nothing Then PoradoveCislo = OperaciaVN?.iPoradieRiadku
        Else
            PoradoveCislo = 0
            NormoEura = 0
            KoeficientOperacie = 0
            NormoMinuty = 0
            If Vyrobok IsNot Nothing AndAlso OperaciaVN IsNot Nothing Then
                PoradoveCislo = OperaciaVN?.iPoradieRiadku
                NormoEura = OperaciaVN?.VfpNk
                KoeficientOperacie = OperaciaVN?.VfpMnozstvo
                NormoMinuty = OperaciaVN?.NormoMinuty

            Else
                NormoEura = VyrobnaOperacia?.VfpNk
                NormoMinuty = VyrobnaOperacia?.VfpNm
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaves the previous planned times in place when no operation is selected.
    ''' </summary>
    Private Sub NastavPlanovaneCasy()
        If OperaciaVN Is Nothing Then Exit Sub
        PlanPripravnyCas = OperaciaVN.PripravnyCas
        PlanJednotkovyCas = OperaciaVN.JednotkovyCas
    End Sub

    ''' <summary>
    ''' Same formula as PlanCasZaOperaciu but on actual times. For example, set-up 10, unit 2 and 5
    ''' pieces with no cuts set CasZaOperaciu to 20. When the extended production setting is off,
    ''' CasZaOperaciu is left untouched.
    ''' </summary>
    Private Sub SpocitajCasy()
        If RozsirenaVyroba() Then
            'aby pocital podla poctu rezov
            If OperaciaVN?.PocetRezov > 0 Then
                CasZaOperaciu = PripravnyCas + (JednotkovyCas * OperaciaVN.PocetRezov)
            Else
                CasZaOperaciu = PripravnyCas + (JednotkovyCas * Kusy)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes both the rate and the stored norm minutes from the selected operation.
    ''' </summary>
    Private Sub NastavSadzbu()
        Sadzba = OperaciaVN?.Sadzba
        NormoMinuty = OperaciaVN?.NormoMinuty
    End Sub

    ''' <summary>
    ''' Treats CasZaOperaciu as minutes and Sadzba as a per-hour rate. For example, 90 minutes at 12
    ''' gives 1.5 × 12 = 18.
    ''' </summary>
    Private Sub NastavCenu()
        Cena = (CasZaOperaciu / 60) * CDec(Sadzba)
    End Sub

    ''' <summary>
    ''' Rebuilds both overhead parts from zero, so repeated calls do not accumulate. Without an
    ''' order, the previous values are left as they are.
    ''' </summary>
    Private Sub NapocitajReziu()
        If (VyrobnyPrikaz Is Nothing) Then Exit Sub

        ReziaVR = 0
        ReziaOPN = 0

        ' Items without a Katalog are skipped. For example, Cena 100 with items whose VR
        ' coefficients are 0.1 and 0.2 gives ReziaVR 30.
        For Each polozka As tVyrobnyPrikazPol In VyrobnyPrikaz.PolozkyVP
            If polozka.Katalog IsNot Nothing Then
                ReziaVR += (polozka.Katalog.VyrobaKoefVR * Cena)
                ReziaOPN += (polozka.Katalog.VyrobaKoefOPN * Cena)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs the rate, price and overhead steps in dependency order, so that each step reads the
    ''' value the previous one produced.
    ''' </summary>
    Public Sub Prepocitaj()
        NastavSadzbu()
        NastavCenu()
        NapocitajReziu()
    End Sub

    ''' <summary>
    ''' New tickets start with one good piece and the standard type, so the standard branch of
    ''' OnChanged handles their later edits.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        KusyDobre = 1
        Typ = eTypUkolovehoListka.Standardny
    End Sub
    ''' <summary>
    ''' These *Pred fields hold the values as loaded from the database. PrepocitajCasy compares
    ''' against them to find the shift group the ticket belonged to before editing.
    ''' </summary>
    <NonPersistent()>
    Public DatumPred As Date
    <NonPersistent()>
    Public HSPred As tHS
    <NonPersistent()>
    Public ZmenaPred As tZmena
    <NonPersistent()>
    Public TypZmenyPred As eTypZmeny
    <NonPersistent()>
    Public PracovnikPred As tOsoba
    <NonPersistent()>
    Public CasZaZmenuPred As Integer
    <NonPersistent()>
    Public CasKonfiguracia As Integer

    ''' <summary>
    ''' Written from its callers (tUkolovyListokValidator, 002 EditUkolovyListokNortevik): which of the two
    ''' times CasKonfiguracia requires. Ine (no time set yet) needs at least one of them.
    ''' </summary>
    Public Enum eCasKonfiguracia
        Ine = 0
        iba_Zmena = 1
        iba_Operacia = 2
        ''' <summary>
        ''' Alias members with the same values as the three above, so either name of a pair compares
        ''' equal.
        ''' </summary>
        ZiadnyCas = Ine
        CasZmeny = iba_Zmena
        CasOperacie = iba_Operacia
    End Enum
    <NonPersistent()>
    Public CasPrestojePred As Integer

    ''' <summary>
    ''' Takes the snapshot after the base load, so that it reflects stored values rather than later
    ''' edits.
    ''' </summary>
    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()

        DatumPred = Datum
        HSPred = HS
        ZmenaPred = Zmena
        TypZmenyPred = TypZmeny
        PracovnikPred = Pracovnik
        CasZaZmenuPred = CasZaZmenu
        CasPrestojePred = CasPrestoje
    End Sub
    ''' <summary>
    ''' With application logic off, the save passes straight to the base, with no numbering and no
    ''' EAN.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If (AplikacnaLogikaVypnuta) Then
            MyBase.OnSaving()
            Exit Sub
        End If

        ' Only new records get a number here, and only when the caller has not asked to keep its
        ' own Cislo.
        If (NovyZaznam) Then
            If Not PonechatCislo Then
                NastavCislo()
            End If
        End If

        ' The EAN is derived from the final Cislo, so it is computed after numbering. It is
        ' checked against the Cislo column of tUkolovyListok.
        Ean = DataSpolFun.DoplnEanOver(Uow, Cislo.ToString, Nothing,
                                       {New Tuple(Of Type, String)(GetType(tUkolovyListok), NameOf(tUkolovyListok.Cislo))})

        MyBase.OnSaving()
    End Sub

    Private Sub NastavCislo()

        Cislo = NajdiMaxCisloDokladu()

    End Sub

    ''' <summary>
    ''' After a deletion, re-shares the deleted ticket's group time among the other standard tickets
    ''' with the same keys. Each gets (its Kusy / total Kusy) × (CasZaZmenu − CasPrestoje). For
    ''' example, 450 minutes over tickets of 10 and 20 pieces give 150 and 300.
    ''' </summary>
    Protected Overrides Sub OnDeleted()
        MyBase.OnDeleted()
        If AplikacnaLogikaVypnuta Then Exit Sub

        ' Oid <> ? excludes the ticket being deleted, which may still be visible in the unit of
        ' work.
        Dim filterson As CriteriaOperator = CriteriaOperator.Parse("Oid <>? And Datum=? And HS=? And Zmena=? And TypZmeny=? And Pracovnik=?",
                                                                   Oid, Datum, HS, Zmena, TypZmeny, Pracovnik)
        filterson = filterson And CriteriaOperator.FromLambda(Of tUkolovyListok)(Function(x) CInt(x.Typ) = eTypUkolovehoListka.Standardny)

        ' Sum of Kusy of the remaining group. Unlike PrepocitajCasy, sharing here is by piece
        ' count, not by NormaCas.
        Dim skusky As Decimal = CDec(Uow.Evaluate(Of tUkolovyListok)(CriteriaOperator.Parse("Sum(Kusy)"), filterson))
        Dim ulColl As New XPCollection(Of tUkolovyListok)(Uow, filterson)
        For Each ulItem As tUkolovyListok In ulColl
            ulItem.CasZaOperaciu = (ulItem.Kusy / skusky) * (CasZaZmenu - CasPrestoje)
        Next
    End Sub

    ''' <summary>
    ''' Shares the available shift time, CasZaZmenu − CasPrestoje, among the standard tickets of a
    ''' group in proportion to each ticket's NormaCas. For example, NormaCas values of 20 and 60
    ''' with 400 available give 100 and 300. When the ticket has moved to another group, or its
    ''' times have changed, the old group is rebalanced first. Groups whose NormaCas sum is 0 are
    ''' left unchanged.
    ''' </summary>
    Public Sub PrepocitajCasy()
        If Me.CasZaZmenu <> 0 Then

            ' True when any grouping key or either time differs from the OnLoaded snapshot, which
            ' means the ticket may have left its old group.
            Dim r As Boolean = CBool(DatumPred <> Datum) Or (HSPred IsNot HS) Or (ZmenaPred IsNot Zmena) Or (TypZmenyPred <> TypZmeny) Or
                                   (PracovnikPred IsNot Pracovnik) Or
                                   (CasZaZmenuPred <> CasZaZmenu) Or
                                   (CasPrestojePred <> CasPrestoje)
            Dim filtersonText As String = "Datum=? And HS=? And Zmena=? And TypZmeny=? And Pracovnik=?"
            'hundlovany predchdzajuci zaznam
            If Not NovyZaznam And r Then
                ' When the times themselves changed, the new CasZaZmenu and CasPrestoje are also
                ' copied to every ticket of the old group, so the group keeps a single shift time.
                Dim zmenaHodnoty As Boolean = (CasZaZmenuPred <> CasZaZmenu) Or (CasPrestojePred <> CasPrestoje)

                ' Filters by the snapshot keys, so the old group is found even after the ticket
                ' has been moved out of it.
                Dim filterson2 As CriteriaOperator = CriteriaOperator.Parse(filtersonText,
                                                                   DatumPred, HSPred, ZmenaPred, TypZmenyPred, PracovnikPred)
                filterson2 = filterson2 And CriteriaOperator.FromLambda(Of tUkolovyListok)(Function(x) CInt(x.Typ) = eTypUkolovehoListka.Standardny)

                Dim skusky2 As Decimal = CDec(Uow.Evaluate(Of tUkolovyListok)(CriteriaOperator.Parse("Sum(NormaCas)"), filterson2))
                Dim ulColl2 As New XPCollection(Of tUkolovyListok)(Uow, filterson2)

                For Each ulItem As tUkolovyListok In ulColl2
                    If skusky2 <> 0 Then
                        ' The old group is shared using this ticket's current shift and downtime
                        ' values, not the snapshot values.
                        ulItem.CasZaOperaciu = ulItem.Kusy * ulItem.NormoMin * ((CasZaZmenu - CasPrestoje) / skusky2)
                    End If

                    If zmenaHodnoty Then
                        ulItem.CasZaZmenu = CasZaZmenu
                        ulItem.CasPrestoje = CasPrestoje
                    End If
                Next
            End If

            ' The current group, which includes this ticket itself when its keys match.
            Dim filterson As CriteriaOperator = CriteriaOperator.Parse("Datum=? And HS=? And Zmena=? And TypZmeny=? And Pracovnik=?",
                                               Datum, HS, Zmena, TypZmeny, Pracovnik)
            filterson = filterson And CriteriaOperator.FromLambda(Of tUkolovyListok)(Function(x) CInt(x.Typ) = eTypUkolovehoListka.Standardny)

            Dim skusky As Decimal = CDec(Uow.Evaluate(Of tUkolovyListok)(CriteriaOperator.Parse("Sum(NormaCas)"), filterson))
            Dim ulColl As New XPCollection(Of tUkolovyListok)(Uow, filterson)

            For Each ulItem As tUkolovyListok In ulColl
                If skusky <> 0 Then
                    ulItem.CasZaOperaciu = ulItem.Kusy * ulItem.NormoMin * ((CasZaZmenu - CasPrestoje) / skusky)
                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Empty, so this ticket contributes no text to the base log string.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Created on first read against the ticket's unit of work and kept for the life of the
    ''' instance.
    ''' </summary>
    Private Property _KontacieNNV() As XPCollectionSun(Of tKontacia)
    Public ReadOnly Property KontacieNNV() As XPCollectionSun(Of tKontacia)
        Get
            If _KontacieNNV Is Nothing Then
                _KontacieNNV = New XPCollectionSun(Of tKontacia)(Uow, False)
            End If
            Return _KontacieNNV
        End Get
    End Property
    ''' <summary>
    ''' Each read clears the collection and regenerates both entries, so the result always reflects
    ''' the current CenaSpolu and Datum.
    ''' </summary>
    Public ReadOnly Property GetKontacieNNV() As XPCollectionSun(Of tKontacia)
        Get
            KontacieNNV.RemoveAll()
            VytvorKontaciuNNV(Nothing)
            Return KontacieNNV
        End Get
    End Property
    ''' <summary>
    ''' Adds a debit line and then a credit line. Passing Nothing for gd keeps the ticket's own
    ''' date.
    ''' </summary>
    Public Sub VytvorKontaciuNNV(ByVal gd As GeneratorDavky)

        KontaciaPolozky(gd, True, True)
        KontaciaPolozky(gd, True, False)
    End Sub

    Private Property _KontacieUNV() As XPCollectionSun(Of tKontacia)
    Public ReadOnly Property KontacieUNV() As XPCollectionSun(Of tKontacia)
        Get
            If _KontacieUNV Is Nothing Then
                _KontacieUNV = New XPCollectionSun(Of tKontacia)(Uow, False)
            End If
            Return _KontacieUNV
        End Get
    End Property
    Public ReadOnly Property GetKontacieUNV() As XPCollectionSun(Of tKontacia)
        Get
            KontacieUNV.RemoveAll()
            VytvorKontaciuUNV(Nothing)
            Return KontacieUNV
        End Get
    End Property

    Public Sub VytvorKontaciuUNV(ByVal gd As GeneratorDavky)
        KontaciaPolozky(gd, False, True)
        KontaciaPolozky(gd, False, False)
    End Sub
    ''' <summary>
    ''' Creates one entry in the NNV or UNV collection for CenaSpolu. NNV debits the UcetULNV
    ''' account and credits UcetULZSNV. UNV uses the same two accounts the other way round, so the
    ''' two sets mirror each other.
    ''' </summary>
    Public Sub KontaciaPolozky(ByVal gd As GeneratorDavky, ByVal nnv As Boolean, ByVal MD As Boolean)
        Dim kont As tKontacia = GetKontacia(nnv)

        kont.Datum = Me.Datum
        ' A batch date, when one is given, overrides the ticket's Datum.
        If gd IsNot Nothing AndAlso gd.Datum <> Nothing Then kont.Datum = gd.Datum
        kont.TypKontacie = eTypKontacie.Polozka
        ' The note combines the order number and the operation code, and either part stays empty
        ' when its reference is missing.
        kont.Poznamka = $"{Me.VyrobnyPrikaz?.Cislo.ToString} - úkolový lístok {Me.OperaciaVN?.Operacia?.Kod}"
        kont.Zakazka = Me.Zakazka

        ' Both accounts are resolved by Oid from the global settings for every line, so a settings
        ' change applies to the next entry built.
        Dim rezijne As tUcetAnalytika = Me.Uow.GetObjectByOid(Of tUcetAnalytika)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UcetULNV)
        Dim rezijneZostalo As tUcetAnalytika = Me.Uow.GetObjectByOid(Of tUcetAnalytika)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UcetULZSNV)

        If MD Then
            kont.Ucet = If(nnv, rezijne, rezijneZostalo)
            kont.HS = DataSpolfunEcoSun.DajHS(kont.Ucet, Me.HS)
            kont.MaDat = Me.CenaSpolu

        Else
            kont.Ucet = If(nnv, rezijneZostalo, rezijne)
            kont.HS = DataSpolfunEcoSun.DajHS(kont.Ucet, Me.HS)
            kont.Dal = Me.CenaSpolu
        End If

    End Sub
    ''' <summary>
    ''' Adds the entry to the collection matching nnv before filling it. CisloDokladu stays 0, and
    ''' the document kind is the plus kind for NNV and the minus kind for UNV.
    ''' </summary>
    Private Function GetKontacia(ByVal nnv As Boolean) As tKontacia
        Dim kont As New tKontacia(Me.Uow)
        If nnv Then
            Me.KontacieNNV.Add(kont)
        Else
            Me.KontacieUNV.Add(kont)
        End If

        ' In a calendar year the period is simply the month of Datum. Otherwise the fiscal year
        ' containing Datum converts the date to a period number, and 0 is used when no year or
        ' period is found.
        If DirectCast(Me.Uow.AplikaciaData, Base.AplikaciaBase).ROT.AppRok.JeKalendarny Then
            kont.ObdobieMesiac = Me.Datum.Month
        Else
            Dim rok As Base.AppRok = DirectCast(Me.Uow.AplikaciaData, Base.AplikaciaBase).ROTDict.RokPreDatum(Me.Datum)
            Dim ObdobieRok As Integer
            If rok IsNot Nothing AndAlso rok.TryObdobieZDatumu(Me.Datum, ObdobieRok) Then
                kont.ObdobieMesiac = ObdobieRok
            Else
                kont.ObdobieMesiac = 0
            End If
        End If

        kont.CisloDokladu = 0
        kont.DruhDokladu = If(nnv, Me.Uow.GetObjectByOid(Of tDruhUctDokladu)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DruhDokladuULplus), Me.Uow.GetObjectByOid(Of tDruhUctDokladu)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DruhDokladuULminus))
        Return kont
    End Function

    ''' <summary>
    ''' Global setting that enables the cut-based time formulas in SpocitajCasy and
    ''' PlanCasZaOperaciu.
    ''' </summary>
    Private Function RozsirenaVyroba() As Boolean
        Return Me.Uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyRozsirenaVyroba
    End Function

    ''' <summary>
    ''' Reads the number series from global settings and returns 0 when none is configured. It
    ''' builds a Cislo range filter, either the fixed minimum and maximum or, for a masked series,
    ''' the range for the ticket's date. The number itself comes from
    ''' DataSpolfunEcoSun.DajDieruAleboMaxCislo in a separate unit of work, which is disposed
    ''' afterwards.
    ''' </summary>
    Public Function NajdiMaxCisloDokladu() As Long
        Dim radaCislovania As tCiselnyRad

        radaCislovania = Uow.GetObjectByKey(Of tCiselnyRad)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CiselnyRadUL)
        If radaCislovania Is Nothing Then Return 0

        ' Without a Datum, the creation date picks the masked range. That date is set to Now first
        ' when it is empty, which changes the ticket.
        Dim datumFilter As Date = Datum
        If datumFilter = Nothing Then
            If Base.ExtensionsDate.IsEmpty(LogDatumVytvorenia) Then LogDatumVytvorenia = Now
            datumFilter = LogDatumVytvorenia
        End If

        Dim filter1 As CriteriaOperator
        If radaCislovania.Maska.IsEmpty() Then
            filter1 = CriteriaOperator.Parse($"{NameOf(tUkolovyListok.Cislo)}>=? and {NameOf(tUkolovyListok.Cislo)}<=?",
                                             radaCislovania.MinCislo, radaCislovania.MaxCislo)
        Else
            filter1 = CriteriaOperator.Parse($"{NameOf(tUkolovyListok.Cislo)}>=? and {NameOf(tUkolovyListok.Cislo)}<=?",
                                             radaCislovania.MinCisloPodlaMasky(datumFilter), radaCislovania.MaxCisloPodlaMasky(datumFilter))
        End If

        Dim maxCislo As Long = 0
        ' Undated tickets pass LogDatumVytvorenia as the date field, and dated ones pass Datum.
        Using uowM As New UnitOfWorkEcoSun(Me.oAplikaciaData)
            ' vypocitam maximalne cislo
            If Base.ExtensionsDate.IsEmpty(Datum) Then
                maxCislo = DataSpolfunEcoSun.DajDieruAleboMaxCislo(Me,
                                                                   NameOf(tUkolovyListok.Cislo),
                                                                   NameOf(tUkolovyListok.LogDatumVytvorenia),
                                                                   uowM,
                                                                   radaCislovania,
                                                                   filter1)
            Else
                maxCislo = DataSpolfunEcoSun.DajDieruAleboMaxCislo(Me,
                                                                   NameOf(tUkolovyListok.Cislo),
                                                                   NameOf(tUkolovyListok.Datum),
                                                                   uowM,
                                                                   radaCislovania,
                                                                   filter1)
            End If
        End Using

        Return maxCislo
    End Function

End Class
