' Defines the persistent XPO device record of the EcoSun application, with stored fields, criteria
' aliases evaluated by XPO, owned child collections and query-built lists of cases and tasks. With
' application logic on, saving copies the device's Organizacia and Prevadzka onto its linked cases
' and tasks and recomputes the last and next task dates. OnChanged keeps the warranty start and
' the total price in step with their sources. Two scheduling paths create tUloha records:
' GenerujPlanServisu makes one service task per PlanServisu entry, while GenerujPlanovanieUdrzby
' and UpravPlanovanieUdrzby create and shift periodic CMMS tasks up to a horizon taken from global
' settings. The nested FieldsClass and the shared Fields instance supply typed operands for
' building criteria.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


''' <summary>
''' Instances can only live in a UnitOfWorkEcoSun, because the constructor casts the session to it.
''' The logic in OnSaving, OnChanged and AfterConstruction is skipped while AplikacnaLogikaVypnuta
''' is set.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)> _
<NazovTabulky("Zariadenie", "Zariadenia")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<AspEditPage("DetailZaradenie")>
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.Oznacovanie)> _
<ObrazokTabulky("BO_Product")>
Public Class tZariadenie : Inherits XpoEcoSun
    Implements iOpravnenia, iBilancia

    ''' <summary>
    ''' Optional callback that OnChanged invokes after a change of Nazov, EvidencneCislo or
    ''' Organizacia. Its Boolean result is discarded, and the null-conditional call skips it when no
    ''' callback is set.
    ''' </summary>
    Public VypisInfoZmenaNazvu As Func(Of Boolean)

    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As Session)
        ' CType throws InvalidCastException when the session is not a UnitOfWorkEcoSun, so a plain
        ' Session or UnitOfWork cannot host this class.
        MyBase.New(CType(session, UnitOfWorkEcoSun))
        ' Both delayed holders must exist before anything reads PoznamkaZariadeniaText or
        ' PoznamkaText, because those getters dereference these fields without a null check.
        PoznamkaZariadeniaDataText = New XPDelayedProperty
        PoznamkaDataText = New XPDelayedProperty
        ' A validator is built from the unit's AplikaciaData, registered through ValidatorGlobal,
        ' and the returned instance is attached to this object. This happens on every
        ' construction, and XPO also uses this constructor for objects it loads from the database.
        Dim kVal As ValidatorBase = ValidatorGlobal.PridajValidator(New tZariadenieValidator(CType(session, UnitOfWorkEcoSun).AplikaciaData))
        InitValidator(kVal)
    End Sub

    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tVtzZariadenieElektricke), "EcoSunDataRes", "Vyradene", "Vyradené z prevádzky")>
    <PersistentAlias("iif(not Prehliadky[Termin<Now() and Isnull(Datum)].Exists() and Prehliadky[Vyradene]=2 ,true,false)")>
    Public ReadOnly Property Vyradene As Boolean
        Get
            ' XPO evaluates the alias over Prehliadky. DirectCast needs the result to be a boxed
            ' Boolean, which the iif with true and false branches yields.
            Return DirectCast(EvaluateAlias(NameOf(Vyradene)), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Example: EvidencneCislo 'E-7' and Nazov 'Pump' give 'E-7 Pump'. An empty or null
    ''' EvidencneCislo gives just 'Pump'.
    ''' </summary>
    <PersistentAlias("iif(IsNullOrEmpty(EvidencneCislo),Nazov,EvidencneCislo+' '+Nazov)")>
    <ShowInGrid>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "CelyNazov", "Celý názov")>
    Public ReadOnly Property CelyNazov() As String
        Get
            Return CStr(EvaluateAlias(NameOf(CelyNazov)))
        End Get
    End Property

    ''' <summary>
    ''' Each part is added only when present, but Nazov always gets a leading space and so does the
    ''' category part. With no EvidencneCislo, Kategoria.Nazov 'Boilers' and Nazov 'B1', the result
    ''' is ' Boilers B1', with a leading space. A null Kategoria makes Kategoria.Nazov null, which
    ''' counts as empty.
    ''' </summary>
    <PersistentAlias("concat(iif(IsNullOrEmpty(EvidencneCislo),'',EvidencneCislo),iif(IsNullOrEmpty(Kategoria.Nazov),'',' '+Kategoria.Nazov), ' '+Nazov)")>
    <ShowInGrid>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "CelyNazovKategoria", "Celý názov + kategória")>
    Public ReadOnly Property CelyNazovKategoria() As String
        Get
            Return CStr(EvaluateAlias(NameOf(CelyNazovKategoria)))
        End Get
    End Property

    ''' <summary>
    ''' The three permission properties report their changes under the names PravaDelete, PravaRead
    ''' and PravaWrite rather than under their own iPrava names. Handlers that compare propertyName
    ''' must therefore use the short names.
    ''' </summary>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Pro_tZariadenie_PravaDelete_PravaVymaz_Caption", "Práva výmaz")>
    <GroupField("Oprávnenia")>
    <Size(40)>
    Public Property iPravaDelete As String Implements iOpravnenia.iPravaDelete
        Get
            Return _PravaDelete
        End Get
        Set(value As String)
            ' The change notification carries the name PravaDelete, so OnChanged here and any
            ' listener see that name and not iPravaDelete.
            SetPropertyValue(Of String)("PravaDelete", _PravaDelete, value)
        End Set
    End Property
    Private _PravaDelete As String

    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Pro_tZariadenie_PravaRead_PravaCitanie_Caption", "Práva čítanie")>
    <GroupField("Oprávnenia")>
    <Size(40)>
    <Indexed>
    Public Property iPravaRead As String Implements iOpravnenia.iPravaRead
        Get
            Return _PravaRead
        End Get
        Set(value As String)
            ' The change is reported as PravaRead, not as iPravaRead.
            SetPropertyValue("PravaRead", _PravaRead, value)
        End Set
    End Property
    Private _PravaRead As String

    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Pro_tZariadenie_PravaWrite_PravaZapis_Caption", "Práva zápis")>
    <GroupField("Oprávnenia")>
    <Size(40)>
    Public Property iPravaWrite As String Implements iOpravnenia.iPravaWrite
        Get
            Return _PravaWrite
        End Get
        Set(value As String)
            ' The change is reported as PravaWrite, not as iPravaWrite.
            SetPropertyValue("PravaWrite", _PravaWrite, value)
        End Set
    End Property
    Private _PravaWrite As String

    ''' <summary>
    ''' Besides direct edits, AktualizujUlohy overwrites this flag on every save while Nortaria is
    ''' set.
    ''' </summary>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Pro_tZariadenie_Priznak1_Priznak1_Caption", "Príznak1")>
    Public Property Priznak1 As Boolean
        Get
            Return _priznak1
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Priznak1), _priznak1, value)
        End Set
    End Property
    Private _priznak1 As Boolean

    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "PrideleneOsobe", "Pridelené osobe")>
    Public Property PrideleneOsobe As tOsoba
        Get
            Return _prideleneOsobe
        End Get
        Set(value As tOsoba)
            SetPropertyValue(NameOf(PrideleneOsobe), _prideleneOsobe, value)
        End Set
    End Property
    Private _prideleneOsobe As tOsoba

    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Dodavatel", "Dodávateľ")>
    <Size(200)>
    Public Property Dodavatel As String
        Get
            Return _dodavatel
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Dodavatel), _dodavatel, value)
        End Set
    End Property

    Private _dodavatel As String

    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "HS", "HS")>
    Public Property HS As tHS
        Get
            Return _hS
        End Get
        Set(value As tHS)
            SetPropertyValue(NameOf(HS), _hS, value)
        End Set
    End Property
    Private _hS As tHS

    <ShowInGrid(InGrid.Nezaradene)>
    <Description("Zariadennie bude servisované")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Servis", "Servis")>
    Public Property Servis As Boolean
        Get
            Return _servis
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Servis), _servis, value)
        End Set
    End Property
    Private _servis As Boolean

    ''' <summary>
    ''' AktualizujUlohy sets this on each save with application logic on, as the latest Datum among
    ''' the device's tasks. It is Date.MinValue when no task has a Datum, and a hand-entered value
    ''' does not survive the next such save.
    ''' </summary>
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "DatumPoslednejUlohy", "Dátum poslednej úlohy")>
    Public Property DatumPoslednejUlohy As Date
        Get
            Return _datumPoslednejUlohy
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumPoslednejUlohy), _datumPoslednejUlohy, value)
        End Set
    End Property
    Private _datumPoslednejUlohy As Date

    ''' <summary>
    ''' AktualizujUlohy sets this on save to the earliest Termin among open tasks, that is tasks
    ''' with Datum unset and Termin set. It is Date.MinValue when there is no such task.
    ''' </summary>
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "DatumNasledujucejUlohy", "Dátum nasledujúcej úlohy")>
    Public Property DatumNasledujucejUlohy As Date
        Get
            Return _datumNasledujucejUlohy
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumNasledujucejUlohy), _datumNasledujucejUlohy, value)
        End Set
    End Property
    Private _datumNasledujucejUlohy As Date

#Region "stara kategorizacia"
    ''' <summary>
    ''' OnSaving copies this reference into UmiestnenieZariadenia on every save with application
    ''' logic on. This property's value therefore wins, and a value set only on
    ''' UmiestnenieZariadenia is replaced.
    ''' </summary>
    <Persistent>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Umiestnenie", "Umiestnenie")>
    <GroupField("Kategorizácia")>
    <ShowInGrid(InGrid.Nezaradene)>
    Public Property Umiestnenie As tUmiestnenie
        Get
            Return _umiestnenie
        End Get
        Set(value As tUmiestnenie)
            SetPropertyValue(NameOf(Umiestnenie), _umiestnenie, value)
        End Set
    End Property
    Private _umiestnenie As tUmiestnenie

    <Persistent>
    <Size(50)>
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "UmiestnenieText", "UmiestnenieText")>
    <GroupField("Kategorizácia")>
    Public Property UmiestnenieText As String
        Get
            Return _umiestnenieText
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(UmiestnenieText), _umiestnenieText, value)
        End Set
    End Property
    Private _umiestnenieText As String

#End Region

    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Pro_tZariadenie_DatumZaradenia_DatumZaradenia_Caption", "Dátum zaradenia")>
    Public Property DatumZaradenia As Date
        Get
            Return _datumZaradenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumZaradenia), _datumZaradenia, value)
        End Set
    End Property
    Private _datumZaradenia As Date

    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "DatumVyroby", "Dátum výroby")>
    Public Property DatumVyroby As Date
        Get
            Return _datumVyroby
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumVyroby), _datumVyroby, value)
        End Set
    End Property
    Private _datumVyroby As Date

#Region "stara kategorizacia"

    <Persistent>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "TypoveOznacenie", "Typové označenie")>
    <Size(50)>
    <ShowInGrid(InGrid.Nezaradene)>
    <GroupField("Kategorizácia")>
    Public Property TypoveOznacenie As String
        Get
            Return _typoveOznacenie
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(TypoveOznacenie), _typoveOznacenie, value)
        End Set
    End Property

    Private _typoveOznacenie As String

    <Persistent>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "TypoveOznacenieZariadenia", "Typové označenie")>
    <ShowInGrid(InGrid.Nezaradene)>
    <GroupField("Kategorizácia")>
    Public Property TypoveOznacenieZariadenia As tTypoveOznacenie
        Get
            Return _typoveOznacenieZariadenia
        End Get
        Set(value As tTypoveOznacenie)
            SetPropertyValue(NameOf(TypoveOznacenieZariadenia), _typoveOznacenieZariadenia, value)
        End Set
    End Property
    Private _typoveOznacenieZariadenia As tTypoveOznacenie
#End Region


    ''' <summary>
    ''' Holder for the lazily loaded PoznamkaZariadeniaText. The Delayed attribute on that property
    ''' names this field as a string, so the two names must stay equal.
    ''' </summary>
    Dim PoznamkaZariadeniaDataText As XPDelayedProperty

    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "PoznamkaZariadenia", "Poznámka k zariadeniu")>
    <ShowInGrid(InGrid.Nezaradene)>
    <Size(SizeAttribute.Unlimited)>
    <Persistent>
    <RtfObsah>
    Public Property PoznamkaZariadenia() As String
        Get
            Return _poznamkaZariadenia
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(PoznamkaZariadenia), _poznamkaZariadenia, value)
            ' SetRtfText receives the delayed text property's name as a string literal, so
            ' renaming PoznamkaZariadeniaText means changing this literal too. Setting the text
            ' property directly does not pass through here.
            SetRtfText("PoznamkaZariadeniaText", value)
        End Set
    End Property
    Private _poznamkaZariadenia As String

    <Delayed("PoznamkaZariadeniaDataText")>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Pro_tZariadenie_PoznamkaZariadeniaText_PoznamkaKZariadeniuText_Caption", "Poznámka k zariadeniu text")>
    Public Property PoznamkaZariadeniaText() As String
        Get
            ' Reading Value loads the delayed column on first access. CStr leaves a Nothing value
            ' as Nothing rather than turning it into an empty string.
            Return CStr(PoznamkaZariadeniaDataText.Value)
        End Get
        Set(ByVal value As String)
            PoznamkaZariadeniaDataText.Value = value
        End Set
    End Property

    ''' <summary>
    ''' True as soon as Prilohy holds at least one attachment. Being a PersistentAlias, it can also
    ''' appear in criteria, where XPO evaluates it on the query side.
    ''' </summary>
    <PersistentAlias("Prilohy.Count>0")>
    <ShowInGrid>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Priloha", "Príloha")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property Priloha As Boolean
        Get
            Return CBool(EvaluateAlias(NameOf(Priloha)))
        End Get
    End Property

    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "RokVyroby", "Rok výroby")>
    Public Property RokVyroby As Integer
        Get
            Return _rokVyroby
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(RokVyroby), _rokVyroby, value)
        End Set
    End Property
    Private _rokVyroby As Integer

    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Pro_tZariadenie_Zaznam_ZaznamOASIS_Caption", "Záznam (OASIS)")>
    <Size(8)>
    <ShowInGrid>
    <GroupField("Doplnkové polia")>
    <Indexed>
    Public Property Zaznam() As String
        Get
            Return _zaznam
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Zaznam), _zaznam, value)
        End Set
    End Property
    Private _zaznam As String

    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "SZ", "Záznam (SZ)")>
    <Size(8)>
    <ShowInGrid>
    <GroupField("Doplnkové polia")>
    <Indexed>
    Public Property SZ() As String
        Get
            Return _sz
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(SZ), _sz, value)
        End Set
    End Property
    Private _sz As String

    ''' <summary>
    ''' A change of Cena runs VyratajSumuPoloziek through OnChanged, so CelkovaCena follows at once.
    ''' </summary>
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Cena", "Cena")>
    Public Property Cena() As Decimal
        Get
            Return _Cena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Cena), _Cena, value)
        End Set
    End Property
    Private _Cena As Decimal

    ''' <summary>
    ''' Derived value kept by VyratajSumuPoloziek: Cena plus the Cena of every item, VTZ inspection
    ''' and fault. Direct writes are replaced at the next recomputation.
    ''' </summary>
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "CelkovaCena", "Celková cena")>
    Public Property CelkovaCena() As Decimal
        Get
            Return _celkovaCena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(CelkovaCena), _celkovaCena, value)
        End Set
    End Property
    Private _celkovaCena As Decimal

    <Persistent>
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Pro_tZariadenie_NezobrazovatCenu_NezobrazovatCenuPriTlaci_Caption", "Nezobrazovať cenu pri tlači")>
    Public Property NezobrazovatCenu() As Boolean
        Get
            Return _nezobrazovatCenu
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(NezobrazovatCenu), _nezobrazovatCenu, value)
        End Set
    End Property
    Private _nezobrazovatCenu As Boolean

    <Size(100)>
    <Persistent>
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "EvidencneCislo", "Evidenčné číslo")>
    Public Property EvidencneCislo As String
        Get
            Return _EvidencneCislo
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(EvidencneCislo), _EvidencneCislo, value)
        End Set
    End Property
    Private _EvidencneCislo As String

    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Popis", "Popis zariadenia")>
    <Size(255)>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Popis), _Popis, value)
        End Set
    End Property
    Private _Popis As String

    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Nazov), _Nazov, value)
        End Set
    End Property
    Private _Nazov As String

    ''' <summary>
    ''' Date.MinValue means not set. Maintenance planning then starts from today, and a change
    ''' here also moves ZarukaZaciatok unless ElveNix is set.
    ''' </summary>
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Pro_tZariadenie_DatumNadobudnutia_ZaradenieDoPrevadzky_Caption", "Zaradenie do prevádzky")>
    Public Property DatumNadobudnutia As Date
        Get
            Return _DatumNadobudnutia
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumNadobudnutia), _DatumNadobudnutia, value)
        End Set
    End Property
    Private _DatumNadobudnutia As Date

    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "CisloZmluvy", "Číslo zmluvy")>
    Public Property CisloZmluvy As String
        Get
            Return _CisloZmluvy
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CisloZmluvy), _CisloZmluvy, value)
        End Set
    End Property
    Private _CisloZmluvy As String


#Region "stara kategorizacia"
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Kategoria", "Kategória")>
    <GroupField("Kategorizácia")>
    Public Property Kategoria As tKategoriaZariadenia
        Get
            Return _kategoria
        End Get
        Set(value As tKategoriaZariadenia)
            SetPropertyValue(NameOf(Kategoria), _kategoria, value)
        End Set
    End Property

    Private _kategoria As tKategoriaZariadenia

    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Kategoria2", "Kategória 2")>
    <GroupField("Kategorizácia")>
    Public Property Kategoria2 As tKategoriaZariadenia
        Get
            Return _kategoria2
        End Get
        Set(value As tKategoriaZariadenia)
            SetPropertyValue(NameOf(Kategoria2), _kategoria2, value)
        End Set
    End Property

    Private _kategoria2 As tKategoriaZariadenia
#End Region


    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Forma", "Forma")>
    <GroupField("Kategorizácia")>
    Public Property Forma As tFormaZariadenia
        Get
            Return _forma
        End Get
        Set(value As tFormaZariadenia)
            SetPropertyValue(NameOf(Forma), _forma, value)
        End Set
    End Property
    Private _forma As tFormaZariadenia

#Region "stara kategorizacia"
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Priorita", "Priorita")>
    <GroupField("Kategorizácia")>
    Public Property Priorita As EnumPriorita
        Get
            Return _Priorita
        End Get
        Set(value As EnumPriorita)
            SetPropertyValue(NameOf(Priorita), _Priorita, value)
        End Set
    End Property

    Private _Priorita As EnumPriorita
#End Region

    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "DatumVyradenia", "Dátum vyradenia")>
    Public Property DatumVyradenia As Date
        Get
            Return _DatumVyradenia
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumVyradenia), _DatumVyradenia, value)
        End Set
    End Property
    Private _DatumVyradenia As Date

    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "DovodVyradenia", "Dôvod vyradenia")>
    <GroupField("Kategorizácia")>
    Public Property DovodVyradenia As tDovodVyradenia
        Get
            Return _DovodVyradenia
        End Get
        Set(value As tDovodVyradenia)
            SetPropertyValue(NameOf(DovodVyradenia), _DovodVyradenia, value)
        End Set
    End Property
    Private _DovodVyradenia As tDovodVyradenia

    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Pro_tZariadenie_Pro_tZariadenie_Vyrobca_Vyrobca_Caption_Vyrobca_Caption", "Výrobca")>
    <GroupField("Kategorizácia")>
    <Size(100)>
    Public Property Vyrobca As String
        Get
            Return _vyrobca
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Vyrobca), _vyrobca, value)
        End Set
    End Property

    Private _vyrobca As String

    <ShowInGrid>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Pro_tKatalog_Pro_tKatalog_Vyrobca_Vyrobca_Caption_Vyrobca_Caption", "Výrobca")>
    <HromadnaZmenaPovolena("Nazov", True)>
    Public Property CisVyrobca As tOrganizacia
        Get
            Return _cisVyrobca
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(NameOf(CisVyrobca), _cisVyrobca, value)
        End Set
    End Property
    Private _cisVyrobca As tOrganizacia

    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "VyrobcaZariadeni", "Výrobca zariadení")>
    <GroupField("Kategorizácia")>
    Public Property VyrobcaZariadeni As tCisVyrobca
        Get
            Return _vyrobcaZariadeni
        End Get
        Set(value As tCisVyrobca)
            SetPropertyValue(NameOf(VyrobcaZariadeni), _vyrobcaZariadeni, value)
        End Set
    End Property
    Private _vyrobcaZariadeni As tCisVyrobca


    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "SerioveCislo", "Výrobné číslo")>
    Public Property SerioveCislo As String
        Get
            Return _serioveCislo
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(SerioveCislo), _serioveCislo, value)
        End Set
    End Property
    Private _serioveCislo As String

    <HromadnaZmenaPovolena("LoginMeno", True)>
    <ShowInGrid>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Technik", "Zodpovedný")>
    Public Property Technik As tUzivatel
        Get
            Return _technik
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(NameOf(Technik), _technik, value)
        End Set
    End Property
    Private _technik As tUzivatel

    <HromadnaZmenaPovolena("LoginMeno", True)>
    <ShowInGrid>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "TechnikCmms", "Zodpovedný CMMS")>
    Public Property TechnikCmms As tUzivatel
        Get
            Return _technikCmms
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(NameOf(TechnikCmms), _technikCmms, value)
        End Set
    End Property
    Private _technikCmms As tUzivatel

    <HromadnaZmenaPovolena("Nazov", True)>
    <GroupField("Kategorizácia")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Stav", "Stav")>
    Public Property Stav As tStavZariadenia
        Get
            Return _stav
        End Get
        Set(value As tStavZariadenia)
            SetPropertyValue(NameOf(Stav), _stav, value)
        End Set
    End Property
    Private _stav As tStavZariadenia

    <ShowInGrid>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Zaruka", "Záruka (mes.)")>
    Public Property Zaruka As Integer
        Get
            Return _zaruka
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Zaruka), _zaruka, value)
        End Set
    End Property
    ''' <summary>
    ''' Warranty length in months, as read by the AddMonths call in the ZarukaKoniec alias.
    ''' </summary>
    Private _zaruka As Integer

    <ShowInGrid>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "ZarukaZaciatok", "Začiatok záruky")>
    Public Property ZarukaZaciatok As Date
        Get
            Return _zarukaZaciatok
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(ZarukaZaciatok), _zarukaZaciatok, value)
        End Set
    End Property
    Private _zarukaZaciatok As Date

    ''' <summary>
    ''' Example: a start on the 31st of a month with Zaruka 1 gives the last day of a shorter
    ''' following month, because AddMonths clamps the day. Zaruka 0 returns the start itself.
    ''' </summary>
    <PersistentAlias("AddMonths(ZarukaZaciatok, Zaruka)")>
    <ShowInGrid>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "ZarukaKoniec", "Koniec záruky")>
    Public ReadOnly Property ZarukaKoniec As Date
        Get
            Return CDate(EvaluateAlias(NameOf(ZarukaKoniec)))
        End Get
    End Property

    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Datum2", "Dátum 2")>
    Public Property Datum2 As Date
        Get
            Return _datum2
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(Datum2), _datum2, value)
        End Set
    End Property
    Private _datum2 As Date

    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Poznamka", "Poznámka")>
    <RtfObsah>
    Public Property Poznamka() As String
        Get
            Return _Poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Poznamka), _Poznamka, value)
            ' As with PoznamkaZariadenia, the delayed text property is named here by a string
            ' literal that must match the property name.
            SetRtfText("PoznamkaText", value)
        End Set
    End Property
    Private _Poznamka As String

    ''' <summary>
    ''' Holder for PoznamkaText, named as a string by that property's Delayed attribute.
    ''' </summary>
    Dim PoznamkaDataText As XPDelayedProperty

    <Delayed("PoznamkaDataText")>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "PoznamkaText", "Poznámka text")>
    Public Property PoznamkaText() As String
        Get
            Return CStr(PoznamkaDataText.Value)
        End Get
        Set(ByVal value As String)
            PoznamkaDataText.Value = value
        End Set
    End Property

    <GroupField("Doplnkové polia")>
    <ShowInGrid>
    <Size(50)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Tag1", "Značka 1")>
    Public Property Tag1 As String
        Get
            Return _tag1
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Tag1), _tag1, value)
        End Set
    End Property
    Private _tag1 As String

    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "XeroxImport", "Xerox import")>
    Public Property XeroxImport As Boolean
        Get
            Return _xeroxImport
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(XeroxImport), _xeroxImport, value)
        End Set
    End Property
    Private _xeroxImport As Boolean

    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Example: EvidencneCislo 'E-7' and Nazov 'Pump' give 'E-7, Pump'. A null value leaves
            ' its slot empty, as in ', Pump'.
            Return $"{EvidencneCislo}, {Nazov}"
        End Get
    End Property

    ''' <summary>
    ''' Alias of Popis, so the description can be read and filtered under this separate name.
    ''' </summary>
    <PersistentAlias("Popis")>
    <ShowInGrid(InGrid.Nezaradene)>
    <GroupField("Doplnkové polia")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "LogText", "LogText")>
    Public ReadOnly Property LogText As String
        Get
            Return CStr(EvaluateAlias(NameOf(LogText)))
        End Get
    End Property

    ''' <summary>
    ''' Collection side of the Zariadenie-Bilancia association, exposed through iBilancia. Overloads
    ''' shadows an inherited member of the same name and signature.
    ''' </summary>
    <Association("Zariadenie-Bilancia", GetType(tBilancia))>
    Public Overloads ReadOnly Property Bilancia As XPCollectionSun(Of tBilancia) Implements iBilancia.Bilancia
        Get
            Return GetCollection(Of tBilancia)(NameOf(Bilancia))
        End Get
    End Property

#Region "Naklady"
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Pro_tPripad_NakladyPlan_PlanNaklady_Caption", "Plán.náklady")>
    Public Property NakladyPlan As Decimal
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(NakladyPlan), _nakladyPlan, value)
        End Set
        Get
            Return _nakladyPlan
        End Get
    End Property

    Private _nakladyPlan As Decimal

    ''' <summary>
    ''' Nothing in this class writes the iBilancia cost totals. They only change through these
    ''' setters or through the interface.
    ''' </summary>
    Public Property Naklady As Decimal Implements iBilancia.Naklady
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Naklady), _Naklady, value)
        End Set
        Get
            Return _Naklady
        End Get
    End Property

    Private _Naklady As Decimal

    Public Property NakladyPrace As Decimal Implements iBilancia.NakladyPrace
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(NakladyPrace), _NakladyPrace, Value)
        End Set
        Get
            Return _NakladyPrace
        End Get
    End Property

    Private _NakladyPrace As Decimal

    Public Property NakladyFENREVEL As Decimal Implements iBilancia.NakladyFENREVEL
        Set(ByVal Value As Decimal)
            ' The change is reported under the name NakladyOasis, not NakladyFENREVEL.
            SetPropertyValue(Of Decimal)("NakladyOasis", _nakladyOasis, Value)
        End Set
        Get
            Return _nakladyOasis
        End Get
    End Property

    Private _nakladyOasis As Decimal
#End Region

    <Size(250)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "VolnyText1", "Voľný text 1")>
    Public Property VolnyText1 As String
        Get
            Return _volnyText1
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(VolnyText1), _volnyText1, value)
        End Set
    End Property
    Private _volnyText1 As String

    <Size(100)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Objem", "Objem")>
    Public Property Objem As String
        Get
            Return _objem
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Objem), _objem, value)
        End Set
    End Property
    Private _objem As String

    <Size(100)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Hmotnost", "Hmotnosť")>
    Public Property Hmotnost As String
        Get
            Return _hmotnost
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Hmotnost), _hmotnost, value)
        End Set
    End Property
    Private _hmotnost As String

    <Size(100)>
    Public Property Motor As String
        Get
            Return _motor
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Motor), _motor, value)
        End Set
    End Property
    Private _motor As String

    <Size(100)>
    Public Property Pneumatiky As String
        Get
            Return _pneumatiky
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Pneumatiky), _pneumatiky, value)
        End Set
    End Property
    Private _pneumatiky As String

    <Size(100)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Vykon", "Výkon")>
    Public Property Vykon As String
        Get
            Return _vykon
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Vykon), _vykon, value)
        End Set
    End Property
    Private _vykon As String

    <Size(100)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "TypVerzia", "Typ/verzia")>
    Public Property TypVerzia As String
        Get
            Return _typVerzia
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(TypVerzia), _typVerzia, value)
        End Set
    End Property
    Private _typVerzia As String

    <NonPersistent>
    Public Property PrepisatSkupinuZariadenia As Boolean = False

    <ShowInGrid(InGrid.Nezaradene)>
    <Size(100)>
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "OznacVx", "Označ V")>
    <Indexed>
    <GroupField("Príznaky")>
    Public Property OznacVx() As String
        Get
            Return _OznacVx
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(OznacVx), _OznacVx, value)
        End Set
    End Property
    Private _OznacVx As String

    <ShowInGrid(InGrid.Nezaradene)>
    <Size(1)>
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "OznacX", "Označ X")>
    <Indexed>
    <GroupField("Príznaky")>
    Public Property OznacX() As String
        Get
            Return _oznacX
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(OznacX), _oznacX, value)
        End Set
    End Property
    Private _oznacX As String


    Public ReadOnly Property QR As String
        Get
            ' Concatenates a fixed base address with Oid.ToString. The value is rebuilt on each
            ' read and carries whatever Oid the object has at that moment.
            Return "https://revizie.example/ecosun/external/zariadenie?id=" & Oid.ToString
        End Get
    End Property

    <HromadnaZmenaPovolena("Vtz", True)>
    <GroupField("VTZ")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Vtz", "VTZ")>
    Public Property Vtz As Boolean
        Get
            Return _vtz
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Vtz), _vtz, value)
        End Set
    End Property
    Private _vtz As Boolean = False

    <GroupField("VTZ")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "PolozkaVtz", "Položka VTZ")>
    Public Property PolozkaVtz As Boolean
        Get
            Return _polozkaVtz
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PolozkaVtz), _polozkaVtz, value)
        End Set
    End Property
    Private _polozkaVtz As Boolean = False

    <Persistent>
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "MamZoznamVtz", "Mám zoznam VTZ")>
    <GroupField("VTZ")>
    Public Property MamZoznamVtz As Boolean
        Get
            Return _mamZoznamVtz
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(MamZoznamVtz), _mamZoznamVtz, value)
        End Set
    End Property
    Private _mamZoznamVtz As Boolean

    <Persistent>
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "DruhVtz", "Druh VTZ")>
    <GroupField("VTZ")>
    Public Property DruhVtz As EnumDruhVTZ
        Get
            Return _druhVtz
        End Get
        Set(value As EnumDruhVTZ)
            SetPropertyValue(NameOf(DruhVtz), _druhVtz, value)
        End Set
    End Property
    Private _druhVtz As EnumDruhVTZ

    <Persistent>
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "DruhZariadenia", "Druh zariadenia")>
    <GroupField("VTZ")>
    Public Property DruhZariadenia As tDruhZariadenia
        Get
            Return _druhZariadenia
        End Get
        Set(value As tDruhZariadenia)
            SetPropertyValue(NameOf(DruhZariadenia), _druhZariadenia, value)
        End Set
    End Property
    Private _druhZariadenia As tDruhZariadenia

    <GroupField("VTZ")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "DruhMerania", "Druh merania")>
    Public Property DruhMerania As tDruhMerania
        Get
            Return _druhMerania
        End Get
        Set(value As tDruhMerania)
            SetPropertyValue(NameOf(DruhMerania), _druhMerania, value)
        End Set
    End Property
    Private _druhMerania As tDruhMerania


    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "DruhTechnickehoParametra", "Druh technických parametrov")>
    <GroupField("VTZ")>
    Public Property DruhTechnickehoParametra As tDruhTechnickehoParametra
        Get
            Return _druhTechnickehoParametra
        End Get
        Set(value As tDruhTechnickehoParametra)
            SetPropertyValue(NameOf(DruhTechnickehoParametra), _druhTechnickehoParametra, value)
        End Set
    End Property
    Private _druhTechnickehoParametra As tDruhTechnickehoParametra


    <Persistent>
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Skupina", "Skupina")>
    <GroupField("VTZ")>
    Public Property Skupina As tSkupinaVtz
        Get
            Return _skupina
        End Get
        Set(value As tSkupinaVtz)
            SetPropertyValue(NameOf(Skupina), _skupina, value)
        End Set
    End Property
    Private _skupina As tSkupinaVtz


    <Persistent>
    <Size(50)>
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "TypovaSkuska", "Typová skúška")>
    <GroupField("VTZ")>
    Public Property TypovaSkuska As String
        Get
            Return _typovaSkuska
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(TypovaSkuska), _typovaSkuska, value)
        End Set
    End Property
    Private _typovaSkuska As String


    <Size(SizeAttribute.Unlimited)>
    <Persistent>
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Dokumentacia", "Technická dokumentácia")>
    <GroupField("VTZ")>
    Public Property Dokumentacia As String
        Get
            Return _dokumentacia
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Dokumentacia), _dokumentacia, value)
        End Set
    End Property
    Private _dokumentacia As String

    <Size(50)>
    <Persistent>
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Osvedcenie", "Osvedčenie")>
    <GroupField("VTZ")>
    Public Property Osvedcenie As String
        Get
            Return _osvedcenie
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Osvedcenie), _osvedcenie, value)
        End Set
    End Property
    Private _osvedcenie As String

    <Size(100)>
    <ShowInGrid>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Prevadzkovatel", "Prevádzkovateľ")>
    <GroupField("VTZ")>
    Public Property Prevadzkovatel As String
        Get
            Return _prevadzkovatel
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Prevadzkovatel), _prevadzkovatel, value)
        End Set
    End Property
    Private _prevadzkovatel As String


    <Size(100)>
    <ShowInGrid>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "InventarneCislo", "Inventárne číslo")>
    <GroupField("VTZ")>
    Public Property InventarneCislo As String
        Get
            Return _inventarneCislo
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(InventarneCislo), _inventarneCislo, value)
        End Set
    End Property
    Private _inventarneCislo As String


    ''' <summary>
    ''' Earliest Termin among unfinished VTZ inspections. When all are finished or none exist, the
    ''' alias yields null and CDate turns that into Date.MinValue.
    ''' </summary>
    <ShowInGrid(InGrid.Nezaradene)>
    <PersistentAlias("Iif(PrehliadkyZariadenia[Dokoncene=False].Count()>0,PrehliadkyZariadenia[Dokoncene=False].Min(Termin),null)")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Pro_tZariadenie_TerminNajblizsejPlanovanejPrehliadky_TerminNajblizsejPrehliadkyVTZ_Caption", "Termín najbližšej prehliadky VTZ")>
    <GroupField("VTZ")>
    Public ReadOnly Property TerminNajblizsejPlanovanejPrehliadky As Date
        Get
            Return CDate(EvaluateAlias(NameOf(TerminNajblizsejPlanovanejPrehliadky)))
        End Get
    End Property

    ''' <summary>
    ''' True unless some VTZ inspection has at least one defect whose TerminOdstranenia has passed
    ''' while NedostatokOdstraneny equals 0. Example: three inspections, one of them with such an
    ''' overdue defect, give False. A defect whose term still lies ahead does not count.
    ''' </summary>
    <ShowInGrid(InGrid.Nezaradene)>
    <GroupField("VTZ")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "NedostatkySchopne", "Odstránené nedostatky")>
    <PersistentAlias("Iif(Not PrehliadkyZariadenia[Nedostatky[TerminOdstranenia<Now() And NedostatokOdstraneny=0].Count()>0].Count()>0,True,False)")>
    Public ReadOnly Property NedostatkySchopne As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(NedostatkySchopne)), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' True unless some entry in ObsluhaZariadenia has a DruhySkoleniaOsoba record whose
    ''' DatumNasledujucehoSkolenia is already past. With no operators at all it is True.
    ''' </summary>
    <ShowInGrid(InGrid.Nezaradene)>
    <PersistentAlias("Iif(Not ObsluhaZariadenia[DruhySkoleniaOsoba[DatumNasledujucehoSkolenia<Now()].Count()>0].Count()>0,True,False)")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "ObsluhySchopne", "Platné osvedčenia obsluhy")>
    Public ReadOnly Property ObsluhySchopne As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(ObsluhySchopne)), Boolean)
        End Get
    End Property

    <HromadnaZmenaPovolena("Utz", True)>
    <GroupField("UTZ")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Utz", "UTZ")>
    Public Property Utz As Boolean
        Get
            Return _utz
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Utz), _utz, value)
        End Set
    End Property
    Private _utz As Boolean = False

    <Persistent>
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "DruhUtz", "Druh UTZ")>
    <GroupField("UTZ")>
    Public Property DruhUtz As EnumDruhUTZ
        Get
            Return _druhUtz
        End Get
        Set(value As EnumDruhUTZ)
            SetPropertyValue(NameOf(DruhUtz), _druhUtz, value)
        End Set
    End Property
    Private _druhUtz As EnumDruhUTZ

    <Persistent>
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "SkupinaUtz", "Skupina UTZ")>
    <GroupField("UTZ")>
    Public Property SkupinaUtz As tSkupinaUtz
        Get
            Return _skupinaUtz
        End Get
        Set(value As tSkupinaUtz)
            SetPropertyValue(NameOf(SkupinaUtz), _skupinaUtz, value)
        End Set
    End Property
    Private _skupinaUtz As tSkupinaUtz

    ''' <summary>
    ''' Same rule as TerminNajblizsejPlanovanejPrehliadky, applied to UtzPrehliadkyZariadenia, and
    ''' likewise Date.MinValue when nothing is open.
    ''' </summary>
    <ShowInGrid(InGrid.Nezaradene)>
    <PersistentAlias("Iif(UtzPrehliadkyZariadenia[Dokoncene=False].Count()>0,UtzPrehliadkyZariadenia[Dokoncene=False].Min(Termin),null)")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Pro_tZariadenie_TerminNajblizsejPlanovanejUtzPrehliadky_TerminNajblizsejPrehliadkyUTZ_Caption", "Termín najbližšej prehliadky UTZ")>
    <GroupField("UTZ")>
    Public ReadOnly Property TerminNajblizsejPlanovanejUtzPrehliadky As Date
        Get
            Return CDate(EvaluateAlias(NameOf(TerminNajblizsejPlanovanejUtzPrehliadky)))
        End Get
    End Property

    ''' <summary>
    ''' Same overdue-defect rule as NedostatkySchopne, applied to the UTZ inspections.
    ''' </summary>
    <ShowInGrid(InGrid.Nezaradene)>
    <GroupField("UTZ")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "NedostatkyUtzSchopne", "Odstránené nedostatky UTZ")>
    <PersistentAlias("Iif(Not UtzPrehliadkyZariadenia[Nedostatky[TerminOdstranenia<Now() And NedostatokOdstraneny=0].Count()>0].Count()>0,True,False)")>
    Public ReadOnly Property NedostatkyUtzSchopne As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(NedostatkyUtzSchopne)), Boolean)
        End Get
    End Property

    <HromadnaZmenaPovolena("SledovatUdrzbu", True)>
    <GroupField("CMMS")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "SledovatUdrzbu", "Sledovať údržbu")>
    Public Property SledovatUdrzbu As Boolean
        Get
            Return _sledovatUdrzbu
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(SledovatUdrzbu), _sledovatUdrzbu, value)
        End Set
    End Property
    Private _sledovatUdrzbu As Boolean

    ''' <summary>
    ''' Besides direct edits, NastavPriznakPoruchy writes this flag.
    ''' </summary>
    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "VPoruche", "V poruche")>
    <Persistent()>
    <GroupField("CMMS")>
    Public Property VPoruche As Boolean
        Get
            Return _vPoruche
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(VPoruche), _vPoruche, value)
        End Set
    End Property
    Private _vPoruche As Boolean

    ''' <summary>
    ''' On save, AktualizujPripady copies this onto linked cases and AktualizujUlohy copies it onto
    ''' linked tasks, unless the matching global setting turns that off. A change also invokes
    ''' VypisInfoZmenaNazvu.
    ''' </summary>
    <ShowInGrid(InGrid.Nezaradene)>
    <Association("Organizacia-Zariadenia")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Organizacia", "Organizácia")>
    <GroupField("Kategorizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _Organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(NameOf(Organizacia), _Organizacia, value)
        End Set
    End Property
    Private _Organizacia As tOrganizacia

    <ShowInGrid(InGrid.Nezaradene)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Partner", "Partner")>
    <GroupField("Kategorizácia")>
    Public Property Partner As tOrganizacia
        Get
            Return _partner
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(NameOf(Partner), _partner, value)
        End Set
    End Property
    Private _partner As tOrganizacia

    ''' <summary>
    ''' Propagated to cases and tasks on save together with Organizacia, under the same global
    ''' settings.
    ''' </summary>
    <Association("Prevadzka-Zariadenia")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Prevadzka", "Prevádzka")>
    <GroupField("Kategorizácia")>
    Public Property Prevadzka As tPrevadzka
        Get
            Return _prevadzka
        End Get
        Set(value As tPrevadzka)
            SetPropertyValue(NameOf(Prevadzka), _prevadzka, value)
        End Set
    End Property
    Private _prevadzka As tPrevadzka

    ''' <summary>
    ''' OnSaving overwrites this from Umiestnenie, so edit Umiestnenie to change the saved value.
    ''' </summary>
    <GroupField("Kategorizácia")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "UmiestnenieZariadenia", "Umiestnenie zariadenia")>
    Public Property UmiestnenieZariadenia As tUmiestnenie
        Get
            Return _umiestnenieZariadenia
        End Get
        Set(value As tUmiestnenie)
            SetPropertyValue(NameOf(UmiestnenieZariadenia), _umiestnenieZariadenia, value)
        End Set
    End Property
    Private _umiestnenieZariadenia As tUmiestnenie

    ''' <summary>
    ''' Aggregated: the inspections are owned by the device, so XPO saves them with it and deletes
    ''' them when the device is deleted. The same holds for the other Aggregated collections below.
    ''' </summary>
    <Aggregated>
    <Association("Zariadenie-Prehliadky", GetType(tPrehliadka))>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "PrehliadkyZariadenia", "Prehliadky VTZ")>
    <GroupField("VTZ")>
    Public ReadOnly Property PrehliadkyZariadenia As XPCollectionSun
        Get
            Return GetCollection(NameOf(PrehliadkyZariadenia))
        End Get
    End Property

    <Aggregated>
    <Association("Zariadenie-UtzPrehliadky", GetType(tUtzPrehliadka))>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "UtzPrehliadkyZariadenia", "Prehliadky UTZ")>
    <GroupField("UTZ")>
    Public ReadOnly Property UtzPrehliadkyZariadenia As XPCollectionSun
        Get
            Return GetCollection(NameOf(UtzPrehliadkyZariadenia))
        End Get
    End Property

    ''' <summary>
    ''' Item prices feed CelkovaCena. A ZmenaZretazenejKolekcie event for a tVtzPolozkaZariadenia
    ''' object makes VyratajSumuPoloziek run again.
    ''' </summary>
    <Aggregated>
    <Association("Zariadenie-Polozky", GetType(tVtzPolozkaZariadenia))>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Polozky", "Položky zariadenia")>
    <GroupField("VTZ")>
    Public ReadOnly Property Polozky As XPCollectionSun
        Get
            Return GetCollection(NameOf(Polozky))
        End Get
    End Property

    <Aggregated>
    <Association("Zariadenie-ZoznamDokumentacie", GetType(tZariadenieDokumentacia))>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "ZoznamDokumentacie", "Zoznam dokumentácie")>
    <GroupField("VTZ")>
    Public ReadOnly Property ZoznamDokumentacie As XPCollectionSun
        Get
            Return GetCollection(NameOf(ZoznamDokumentacie))
        End Get
    End Property

    <Aggregated>
    <Association("Zariadenie-Prilohy", GetType(tPriloha))>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Pro_tZariadenie_Prilohy_Prilohy_Caption", "Prílohy")>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            ' Source of the Priloha alias, which is True when this holds any element.
            Return GetCollection(NameOf(Prilohy))
        End Get
    End Property

    <Aggregated>
    <Association("Zariadenie-Poruchy", GetType(tPorucha))>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Poruchy", "Poruchy")>
    Public ReadOnly Property Poruchy As XPCollectionSun
        Get
            ' Fault prices are added into CelkovaCena, and changes to tPorucha objects trigger a
            ' recomputation through ZmenaZretazenejKolekciePolozky.
            Return GetCollection(NameOf(Poruchy))
        End Get
    End Property

    <Aggregated>
    <Association("Zariadenie-Merania", GetType(tMeranie))>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Pro_tZariadenie_Merania_PovinneMerania_Caption", "Povinné merania")>
    <GroupField("VTZ")>
    Public ReadOnly Property Merania As XPCollectionSun
        Get
            Return GetCollection(NameOf(Merania))
        End Get
    End Property

    <Aggregated>
    <Association("Zariadenie-ObsluhaZariadenia", GetType(tOsvedcenieOsoba))>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "ObsluhaZariadenia", "Obsluha zariadenia")>
    <GroupField("VTZ")>
    Public ReadOnly Property ObsluhaZariadenia As XPCollectionSun
        Get
            ' The ObsluhySchopne alias reads the training records of these operators.
            Return GetCollection(NameOf(ObsluhaZariadenia))
        End Get
    End Property

    <Aggregated>
    <Association("Zariadenie-BezpecnostnePrislusenstva", GetType(tBezpecnostnePrislusenstvo))>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "BezpecnostnePrislusenstva", "Bezpečnostné príslušenstvá")>
    <GroupField("VTZ")>
    Public ReadOnly Property BezpecnostnePrislusenstva As XPCollectionSun
        Get
            Return GetCollection(NameOf(BezpecnostnePrislusenstva))
        End Get
    End Property

    <Aggregated>
    <Association("Zariadenie-TechnickeParametre", GetType(tTechnickyParameter))>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "TechnickeParametre", "Technické parametre")>
    Public ReadOnly Property TechnickeParametre As XPCollectionSun
        Get
            Return GetCollection(NameOf(TechnickeParametre))
        End Get
    End Property

    <Aggregated>
    <Association("Zariadenie-Pocitadla", GetType(tZariadeniePocitadlo))>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Počítadlá", "Počítadlá")>
    Public ReadOnly Property Pocitadla As XPCollectionSun
        Get
            Return GetCollection(NameOf(Pocitadla))
        End Get
    End Property

    <MemberDesignTimeVisibility>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Pripady", "Prípady")>
    Public ReadOnly Property Pripady As XPCollectionSun(Of tPripad)
        Get
            ' A new query collection is built on each read, filtered by Zariadenie equal to this
            ' object. It is not an association, so adding to it does not link a case to the
            ' device.
            Return New XPCollectionSun(Of tPripad)(Session, CriteriaOperator.Parse("Zariadenie = ?", Me))
        End Get
    End Property

    <MemberDesignTimeVisibility>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Ulohy", "Úlohy")>
    Public ReadOnly Property Ulohy As XPCollectionSun(Of tUloha)
        Get
            ' With the Zaldera flag, the query ignores changes not yet committed in this
            ' transaction (BeforeTransaction). Otherwise those changes are taken into account
            ' (InTransaction). A new collection is built on every access.
            If AplikaciaDataEcoSun?.SpolocneAppDataEcoSun?.Zaldera Then
                Return New XPCollectionSun(Of tUloha)(PersistentCriteriaEvaluationBehavior.BeforeTransaction, Session, CriteriaOperator.Parse("Zariadenie = ?", Me))
            Else
                Return New XPCollectionSun(Of tUloha)(PersistentCriteriaEvaluationBehavior.InTransaction, Session, CriteriaOperator.Parse("Zariadenie = ?", Me))
            End If
        End Get
    End Property

    ''' <summary>
    ''' Same filter as Ulohy, but always with the collection's default criteria evaluation and
    ''' without the Zaldera switch.
    ''' </summary>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Aktivity", "Aktivity")>
    Public ReadOnly Property Aktivity As XPCollectionSun(Of tUloha)
        Get
            Return New XPCollectionSun(Of tUloha)(Session, CriteriaOperator.Parse("Zariadenie = ?", Me))
        End Get
    End Property

    <MemberDesignTimeVisibility>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Ulohy", "Úlohy")>
    Public ReadOnly Property CmmsPoruchy As XPCollectionSun(Of tUloha)
        Get
            ' Unplanned CMMS tasks of this device (TypUdrzby Neplánovaná), queried anew on each
            ' read. NastavPriznakPoruchy filters a copy of it.
            Dim q = New XPCollectionSun(Of tUloha)(Session, CriteriaOperator.Parse("Zariadenie = ? and Cmms= true and TypUdrzby = ?", Me, eTypUdrzby.Neplánovaná), False)
            Return q
        End Get
    End Property

    <MemberDesignTimeVisibility>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Ulohy", "Úlohy")>
    Public ReadOnly Property CmmsPlanyUdrzby As XPCollectionSun(Of tUloha)
        Get
            ' Planned CMMS tasks of this device. UpravTerminy passes a fresh instance to
            ' PridajNovePlany, which adds newly created tasks to it.
            Dim q = New XPCollectionSun(Of tUloha)(Session, CriteriaOperator.Parse("Zariadenie = ? and Cmms= true and TypUdrzby = ?", Me, eTypUdrzby.Plánovaná), False)
            Return q
        End Get
    End Property

    <MemberDesignTimeVisibility>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Ulohy", "Úlohy")>
    Public ReadOnly Property CmmsVsetkyVykony As XPCollectionSun(Of tUloha)
        Get
            ' All CMMS tasks of the device, whatever their TypUdrzby.
            Dim q = New XPCollectionSun(Of tUloha)(Session, CriteriaOperator.Parse("Zariadenie = ? and Cmms=true", Me), False)
            Return q
        End Get
    End Property

    ''' <summary>
    ''' Selects the year whose data PolFS reads. An empty value keeps the device's own unit of work.
    ''' </summary>
    <NonPersistent>
    Public Property RokPolFS As String

    <ServerCollectionTyp(GetType(tPolFS))>
    Public Overloads ReadOnly Property PolFS As XPServerCollectionSourceSun
        Get
            Dim dataFS = Uow
            If Not RokPolFS.IsEmpty Then
                ' With a year set, a separate unit of work for that year is created on each read.
                ' Changes still pending in Uow are not visible through it.
                dataFS = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokPolFS, eAplikaciaTyp.EcoSun, "1")
            End If
            ' The criterion compares Oid values instead of passing this object, which keeps it
            ' valid in a unit of work that this instance does not belong to.
            Return New XPServerCollectionSourceSun(dataFS, GetType(tPolFS), CriteriaOperator.Parse("Zariadenie.Oid = ?", Oid), False)
        End Get
    End Property


    ''' <summary>
    ''' Parent side of the self-referencing Zariadenie-Zariadenie association. Zariadenia lists the
    ''' devices whose NadradeneZariadenie points here.
    ''' </summary>
    <Association("Zariadenie-Zariadenie")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "NadradeneZariadenie", "Nadradené zariadenie")>
    Public Property NadradeneZariadenie As tZariadenie
        Set(ByVal value As tZariadenie)
            SetPropertyValue(NameOf(NadradeneZariadenie), _nadradeneZariadenie, value)
        End Set
        Get
            Return _nadradeneZariadenie
        End Get
    End Property
    Private _nadradeneZariadenie As tZariadenie

    <Association("SkupinaZariadeni-Zariadenia", GetType(tSkupinaZariadeni))>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "SkupinaZariadeni", "Skupina zariadenia")>
    Public Property SkupinaZariadeni() As tSkupinaZariadeni
        Set(ByVal value As tSkupinaZariadeni)
            SetPropertyValue(Of tSkupinaZariadeni)(NameOf(SkupinaZariadeni), _skupinaZariadeni, value)
        End Set
        Get
            Return _skupinaZariadeni
        End Get
    End Property
    Private _skupinaZariadeni As tSkupinaZariadeni

#Disable Warning BC42105, BC42106, BC42107
    ''' <summary>
    ''' Association collection that also serves as iBilancia.Prace.
    ''' </summary>
    <Association("Zariadenie-Prace", GetType(tPraca))>
    Public Overloads ReadOnly Property Prace As XPCollectionSun(Of tPraca) Implements iBilancia.Prace
        Get
            Return GetCollection(Of tPraca)(NameOf(Prace))
        End Get
    End Property
#Enable Warning BC42105, BC42106, BC42107
    <Association("Zariadenie-Zariadenie", GetType(tZariadenie))>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Zariadenia", "Zariadenia")>
    Public ReadOnly Property Zariadenia As XPCollectionSun
        Get
            Return GetCollection(NameOf(Zariadenia))
        End Get
    End Property

    <Aggregated>
    <Association("Zariadenie-Smennost", GetType(tSmennost))>
    <GroupField("CMMS")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Pro_tZariadenie_Smennost_Smennost_Caption", "Smennosť")>
    Public ReadOnly Property Smennost As XPCollectionSun
        Get
            Return GetCollection(NameOf(Smennost))
        End Get
    End Property

    <Aggregated>
    <Association("Zariadenie-DefPlanuUdrzby", GetType(tDefinicaPlanuUdrzby))>
    <GroupField("CMMS")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "PlanUdrzby", "Plán údržby")>
    Public ReadOnly Property DefiniciaPlanuUdrzby As XPCollectionSun
        Get
            ' Definitions read by GenerujPlanovanieUdrzby. Each entry can start one chain of
            ' periodic CMMS tasks.
            Return GetCollection(NameOf(DefiniciaPlanuUdrzby))
        End Get
    End Property

    <Aggregated>
    <GroupField("CMMS")>
    <Association("Zariadenie-PlanServisu", GetType(tPlanServisu))>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "PlanServisu", "Servisný plán")>
    Public ReadOnly Property PlanServisu As XPCollectionSun
        Get
            ' Entries read by GenerujPlanServisu, which creates one service task per entry.
            Return GetCollection(NameOf(PlanServisu))
        End Get
    End Property

    ''' <summary>
    ''' Picks the contract item of this device whose contract PlatnaOd equals
    ''' PoslednaZmluvaPlatnaOd, so it depends on that alias. Inside the free join over
    ''' tZmluvaPolozka, ^ refers to this device.
    ''' </summary>
    <PersistentAlias("[<tZmluvaPolozka>][Zariadenie=^.Oid and Zmluva.PlatnaOd=^.PoslednaZmluvaPlatnaOd].Single()")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "PoslednaZmluvaPlatnaOd", "Posledná zmluva (položka)")>
    Public ReadOnly Property PoslednaZmluvaPolozka As tZmluvaPolozka
        Get
            Return CType(EvaluateAlias(NameOf(PoslednaZmluvaPolozka)), tZmluvaPolozka)
        End Get
    End Property

    ''' <summary>
    ''' Latest Zmluva.PlatnaOd across all contract items that reference this device by Oid. With no
    ''' items the alias yields null, which CDate turns into Date.MinValue.
    ''' </summary>
    <PersistentAlias("[<tZmluvaPolozka>][Zariadenie=^.Oid].Max(Zmluva.PlatnaOd)")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Pro_tZariadenie_PoslednaZmluvaPlatnaOd", "Posledná zmluva (Platná od)")>
    Public ReadOnly Property PoslednaZmluvaPlatnaOd As Date
        Get
            Return CDate(EvaluateAlias(NameOf(PoslednaZmluvaPlatnaOd)))
        End Get
    End Property

    ''' <summary>
    ''' With application logic on, cases and tasks are updated and the summary dates recomputed
    ''' before MyBase.OnSaving. Values set on this object by those steps are therefore in place for
    ''' the base save.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
        Else
            ' Returns at once when the global setting ZmenaOrgNaZariadeniNemeniPripad is set.
            AktualizujPripady()
            ' Called without a task argument, so only tasks found by the query and the unit's
            ' pending saves and deletions are considered.
            AktualizujUlohy()

            UmiestnenieZariadenia = Umiestnenie
            MyBase.OnSaving()
        End If


    End Sub

    ''' <summary>
    ''' Side effects run before MyBase.OnChanged, so nested assignments such as ZarukaZaciatok or
    ''' CelkovaCena raise their own OnChanged first, and this property's base notification comes
    ''' last.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
        Else
            ' Each of the three checks invokes the same callback. XPO's SetPropertyValue does not
            ' call OnChanged when the new value equals the old one, so assigning an unchanged name
            ' does not get here.
            If propertyName = NameOf(Nazov) Then
                VypisInfoZmenaNazvu?.Invoke
            End If
            If propertyName = NameOf(EvidencneCislo) Then
                VypisInfoZmenaNazvu?.Invoke
            End If

            If propertyName = NameOf(Organizacia) Then
                VypisInfoZmenaNazvu?.Invoke
            End If

            ' The acquisition date becomes the warranty start unless ElveNix is set, and
            ' EndEdit runs in both cases. Setting ZarukaZaciatok here raises its own
            ' OnChanged.
            If propertyName = NameOf(DatumNadobudnutia) Then
                If Not AplikaciaDataEcoSun.SpolocneAppData.ElveNix Then
                    ' CDate unboxes the new Date. An acquisition date of Date.MinValue copies
                    ' Date.MinValue into ZarukaZaciatok as well.
                    ZarukaZaciatok = CDate(newValue)
                End If
                EndEdit()
            End If

            If propertyName = NameOf(Cena) Then
                ' Only Cena triggers the recomputation here. Price changes of child objects arrive
                ' through ZmenaZretazenejKolekciePolozky.
                VyratajSumuPoloziek()
            End If

            MyBase.OnChanged(propertyName, oldValue, newValue)
        End If


    End Sub

    ''' <summary>
    ''' CelkovaCena is first reset to Cena and then raised element by element, so each step is a
    ''' separate property change. Example: Cena 100, two items at 20 and 30, one inspection at 15
    ''' and no faults give 165. Each loop casts its elements, so a collection holding another type
    ''' throws InvalidCastException. Reading the collections loads them if they are not loaded yet.
    ''' </summary>
    Public Sub VyratajSumuPoloziek()
        CelkovaCena = Cena

        For Each vPolozka As tVtzPolozkaZariadenia In Polozky
            CelkovaCena += vPolozka.Cena
        Next

        For Each prehliadka As tPrehliadka In PrehliadkyZariadenia
            CelkovaCena += prehliadka.Cena
        Next

        For Each porucha As tPorucha In Poruchy
            CelkovaCena += porucha.Cena
        Next
    End Sub

    ''' <summary>
    ''' Reacts only when the changed object's exact runtime type is one of the three priced child
    ''' types. IsNot on Type compares identity, so subclasses of those types are ignored.
    ''' </summary>
    Private Sub ZmenaZretazenejKolekciePolozky(sender As Object, e As XPCollectionChangedEventArgs) Handles Me.ZmenaZretazenejKolekcie
        Dim changedObjectType As Type = e.ChangedObject.GetType
        If changedObjectType IsNot GetType(tVtzPolozkaZariadenia) AndAlso changedObjectType IsNot GetType(tPrehliadka) AndAlso changedObjectType IsNot GetType(tPorucha) Then
            Exit Sub
        End If
        VyratajSumuPoloziek()

    End Sub


    ''' <summary>
    ''' New objects get Normálna priority only while application logic is on. Objects created with
    ''' logic off keep the enum's default value.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        If AplikacnaLogikaVypnuta Then Exit Sub
        Priorita = EnumPriorita.Normálna
    End Sub

#Region "Uloha synch"
    ''' <summary>
    ''' Merges three sources into a set without duplicates: tasks from the Ulohy query, the unit's
    ''' pending saves and deletions, and an optional task passed by the caller. A task pending
    ''' deletion is never returned, and a pending task whose Zariadenie now points elsewhere is
    ''' dropped even if the query still returned it. Example: a task moved to another device in this
    ''' transaction is removed in the GetObjectsToSave pass. The returned list has no defined order.
    ''' </summary>
    Private Function DajUlohyNaAktualizaciu(Optional aktualnaUloha As tUloha = Nothing) As List(Of tUloha)
        Dim ulohySet As HashSet(Of tUloha) = New HashSet(Of tUloha)()
        Dim zmazaneHS As HashSet(Of tUloha) = New HashSet(Of tUloha)()

        ' Using disposes the query collection. Each element's Zariadenie is checked again in
        ' memory, because within a transaction the query result and the object's current reference
        ' can differ.
        Using kol = Ulohy
            For Each u As tUloha In kol
                If u.Zariadenie Is Me Then
                    ulohySet.Add(u)
                End If
            Next
        End Using

        ' Pending changes are inspected only when the session is a UnitOfWork. For any other
        ' session the set comes from the query and the caller's task alone.
        Dim uowSession As UnitOfWork = TryCast(Session, UnitOfWork)

        If uowSession IsNot Nothing Then
            ' Deletions are collected first, so that the save pass below can exclude tasks that
            ' are both modified and deleted.
            For Each odianana_uloha As Object In uowSession.GetObjectsToDelete()
                Dim uloha As tUloha = TryCast(odianana_uloha, tUloha)
                If uloha IsNot Nothing Then
                    zmazaneHS.Add(uloha)
                    ulohySet.Remove(uloha)
                End If
            Next

            For Each zmena_uloha As Object In uowSession.GetObjectsToSave()
                Dim uloha As tUloha = TryCast(zmena_uloha, tUloha)

                If uloha Is Nothing Then
                    Continue For
                End If

                If Not zmazaneHS.Contains(uloha) AndAlso uloha.Zariadenie Is Me Then
                    ulohySet.Add(uloha)
                Else
                    ulohySet.Remove(uloha)
                End If
            Next


        End If

        ' The caller's task is handled last, so its current Zariadenie overrides what the earlier
        ' passes concluded about it.
        If aktualnaUloha IsNot Nothing Then
            If Not zmazaneHS.Contains(aktualnaUloha) AndAlso aktualnaUloha.Zariadenie Is Me Then
                ulohySet.Add(aktualnaUloha)
            Else
                ulohySet.Remove(aktualnaUloha)
            End If
        End If

        Return New List(Of tUloha)(ulohySet)
    End Function

    ''' <summary>
    ''' Scans the tasks from DajUlohyNaAktualizaciu once. Date.MaxValue is the starting minimum for
    ''' the next term and is turned back into Date.MinValue when no open task with a term exists.
    ''' Example: tasks done on days 3 and 9 plus one open task with Termin on day 12 give
    ''' DatumPoslednejUlohy day 9 and DatumNasledujucejUlohy day 12. A single finished task gives
    ''' Date.MinValue as the next date.
    ''' </summary>
    Public Sub AktualizujUlohy(Optional aktualnaUloha As tUloha = Nothing)
        DatumPoslednejUlohy = Date.MinValue
        DatumNasledujucejUlohy = Date.MaxValue

        For Each uloha As tUloha In DajUlohyNaAktualizaciu(aktualnaUloha)
            ' Each task is flagged before any of its fields are read or changed below.
            uloha.PrebiehaAktualizaciaUloh = True

            ' A task counts as open while its Datum is unset. An open task without a Termin does
            ' not affect the next date.
            If uloha.Datum = Date.MinValue And uloha.Termin <> Date.MinValue Then
                If DatumNasledujucejUlohy > uloha.Termin Then
                    DatumNasledujucejUlohy = uloha.Termin
                End If
            End If

            If uloha.Datum <> Date.MinValue Then
                If DatumPoslednejUlohy < uloha.Datum Then
                    DatumPoslednejUlohy = uloha.Datum
                End If
            End If

            ' Unless UlohaNefiltrovatZariadenia is set, every task gets this device's Organizacia
            ' and Prevadzka. Each assignment is made only when the reference differs, which avoids
            ' needless change notifications.
            If Not CType(oAplikaciaData, AplikaciaDataEcoSun).Nastavenia.Global.UlohaNefiltrovatZariadenia Then
                If uloha.Organizacia IsNot Organizacia Then
                    uloha.Organizacia = Organizacia
                End If

                If uloha.Prevadzka IsNot Prevadzka Then
                    uloha.Prevadzka = Prevadzka
                End If
            End If

        Next


        If DatumNasledujucejUlohy = Date.MaxValue Then
            DatumNasledujucejUlohy = Date.MinValue
        End If

        ' Priznak1 is recomputed only with Nortaria: it becomes True when there is a finished
        ' task but no open one with a term. Without Nortaria it keeps its value.
        If oAplikaciaData.SpolocneAppData.Nortaria Then
            If DatumNasledujucejUlohy = Date.MinValue And DatumPoslednejUlohy <> Date.MinValue Then

                Priznak1 = True
            Else
                Priznak1 = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies Organizacia and Prevadzka to each case returned by the Pripady query, assigning only
    ''' where a reference differs.
    ''' </summary>
    Private Sub AktualizujPripady()
        If Uow.AplikaciaDataEcoSun.Nastavenia.Global.ZmenaOrgNaZariadeniNemeniPripad Then Exit Sub

        For Each pripad As tPripad In Pripady
            If pripad.Organizacia IsNot Organizacia Then
                pripad.Organizacia = Organizacia
            End If

            If pripad.Prevadzka IsNot Prevadzka Then
                pripad.Prevadzka = Prevadzka
            End If
        Next
    End Sub

    ''' <summary>
    ''' For the listed dependent types, the referencing member is cleared and that object's
    ''' KontrolovatReferencie is set to False before the base logic runs. Other types go straight to
    ''' the base. Because theObject is typed Object, the KontrolovatReferencie assignment is
    ''' resolved by late binding at run time.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As XPMemberInfo) As Object
        If TypeOf theObject Is tVtzPolozkaZariadenia OrElse
            TypeOf theObject Is tZariadenieDokumentacia OrElse
            TypeOf theObject Is tPriloha OrElse
            TypeOf theObject Is tPorucha OrElse
            TypeOf theObject Is tMeranie OrElse
            TypeOf theObject Is tPripad OrElse
            TypeOf theObject Is tUloha OrElse
            TypeOf theObject Is tMeranieVelicina OrElse
            TypeOf theObject Is tKontrola Then

            ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If

        Return MyBase.ClearReferences(theObject, member)
    End Function

#End Region

#Region "Plan servisu"
    ''' <summary>
    ''' Read-only to callers. GenerujPlanServisu and GenerujPlanovanieUdrzby write the backing field
    ''' _vygenerovane directly to report what their last run produced.
    ''' </summary>
    <MemberDesignTimeVisibility(False)>
    Public ReadOnly Property Vygenerovane As Integer

    ''' <summary>
    ''' Number of maintenance definitions the last GenerujPlanovanieUdrzby run processed, not
    ''' counting those skipped as duplicates.
    ''' </summary>
    <MemberDesignTimeVisibility(False)>
    Public ReadOnly Property MaVygenerovat As Integer

    ''' <summary>
    ''' Declared Private, so the iBilancia.Vynosy value is reachable only through the interface.
    ''' </summary>
    Private Property Vynosy As Decimal Implements iBilancia.Vynosy

    ''' <summary>
    ''' Creates exactly one task per PlanServisu entry, each dated by that plan's PrvyServis because
    ''' no previous date is passed, and then saves the device. A second run creates a second set of
    ''' tasks; MaVygenerovaneUlohyServisnehoPlanu lets a caller check for unfinished service tasks
    ''' first. An empty plan list leaves the counter at 0 and skips Save.
    ''' </summary>
    Public Sub GenerujPlanServisu()
        _vygenerovane = 0
        If PlanServisu.Count = 0 Then Exit Sub

        For index = 0 To PlanServisu.Count - 1
            Dim aktualnyPlanServisu As tPlanServisu = CType(PlanServisu(index), tPlanServisu)
            ' Each call saves one task and then runs DeepReload(False) on this device before the
            ' next index is read.
            NaplanujServisPodlaDatumu(aktualnyPlanServisu)
            _vygenerovane += 1
        Next
        Save()
    End Sub
#End Region




    ''' <summary>
    ''' Entry point for the next service after a known completion date. The new task's Termin is
    ''' that date plus one period of the plan.
    ''' </summary>
    Public Sub NaplanujServisPodlaDatumu(lPlanServisu As tPlanServisu, lDatumDokonceniaPoslednehoPlanu As Date)
        VygenerujUlohu(lPlanServisu, lDatumDokonceniaPoslednehoPlanu)
        DeepReload(False)
    End Sub

    Public Sub NaplanujServisPodlaDatumu(lPlanServisu As tPlanServisu)
        ' Nothing becomes the default Date, Date.MinValue, which NastavDatumServisu treats as "no
        ' previous service" and answers with PrvyServis.
        VygenerujUlohu(lPlanServisu, Nothing)
        DeepReload(False)
    End Sub

    ''' <summary>
    ''' Builds and saves a non-CMMS service task: Cmms and CmmsPeriodicka are False,
    ''' ServisZariadenia is True, and the plan's Oid goes into both PlanUdrzbyOid and PlanServisuID.
    ''' TerminDo is Termin plus Trvanie hours; for example, Termin at 08:00 with Trvanie 2 gives
    ''' 10:00. TechnikCmms becomes the responsible user and the unit's current user becomes Zadal.
    ''' </summary>
    Private Sub VygenerujUlohu(lPlanServisu As tPlanServisu, lDatumDokonceniaPoslednehoPlanu As Date)
        Dim zaciatokPracovnehoDna As Integer = Uow.AplikaciaDataEcoSun.Nastavenia.Global.ZaciatokPracDna
        Dim novyPlan = New tUloha(Uow)
        novyPlan.Cmms = False
        novyPlan.CmmsPeriodicka = False
        novyPlan.DatumVytvorenia = Today
        novyPlan.Termin = NastavDatumServisu(lDatumDokonceniaPoslednehoPlanu, lPlanServisu)
        novyPlan.TerminDo = novyPlan.Termin.AddHours(lPlanServisu.Trvanie)
        novyPlan.TypUdrzby = eTypUdrzby.Plánovaná
        novyPlan.PlanAktivita = lPlanServisu.PlanAktivita
        novyPlan.PlanovanyCasUdrzby = lPlanServisu.Trvanie
        novyPlan.PlanUdrzbyOid = lPlanServisu.Oid
        novyPlan.Zadal = Uow.AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)
        novyPlan.Zadanie = lPlanServisu.Zadanie
        novyPlan.Zariadenie = Me
        novyPlan.Zodpovedny = TechnikCmms
        novyPlan.Kalendar = lPlanServisu.Kalendar
        novyPlan.ServisZariadenia = True
        novyPlan.PlanServisuID = lPlanServisu.Oid
        novyPlan.Save()
    End Sub

    ''' <summary>
    ''' Example: Mierka Tyzdne with Periodicita 2 and a previous service on day D give D plus 14
    ''' days, and Mesiace with 3 gives D plus three months. A Mierka outside these three leaves the
    ''' result at its default, Date.MinValue.
    ''' </summary>
    Private Function NastavDatumServisu(lAktualnyDatum As Date, lPlanservisu As tPlanServisu) As Date

        Dim lNewDate As Date
        If lAktualnyDatum = Nothing Then
            lNewDate = lPlanservisu.PrvyServis
        Else
            Select Case lPlanservisu.Mierka
                Case eMierka.Dni
                    lNewDate = lAktualnyDatum.AddDays(lPlanservisu.Periodicita)
                Case eMierka.Tyzdne
                    lNewDate = lAktualnyDatum.AddDays(lPlanservisu.Periodicita * 7)
                Case eMierka.Mesiace
                    lNewDate = lAktualnyDatum.AddMonths(lPlanservisu.Periodicita)
            End Select
        End If

        Return lNewDate
    End Function

    ''' <summary>
    ''' True when at least one unfinished task of this device with ServisZariadenia set exists in
    ''' Uow's data source.
    ''' </summary>
    Public Function MaVygenerovaneUlohyServisnehoPlanu() As Boolean
        Dim pq As New XPQuery(Of tUloha)(Uow)
        Dim ulozenePlany = (From spu In pq Where spu.Zariadenie.Oid = Oid And spu.ServisZariadenia = True And spu.Dokoncene = False).ToList

        Return ulozenePlany.Count > 0
    End Function

#Region "Planovanie udrzby"

    ''' <summary>
    ''' Method generates maintenance tasks (1st step)
    ''' </summary>
    ''' <param name="KolekciaUdrzby">Maintenance task collection</param>
    Public Sub GenerujPlanovanieUdrzby(KolekciaUdrzby As XPCollectionSun(Of tUloha))
        ' Both counters restart on every run. _maVygenerovat counts the definitions that were not
        ' skipped as duplicates, and _vygenerovane those that produced at least one task.
        _maVygenerovat = 0
        _vygenerovane = 0
        If DefiniciaPlanuUdrzby.Count = 0 Then Exit Sub

        Dim pocetPridanychUloh As Integer
        ' The horizon is today plus ObdobiePlanovanejUdrzby months, and every definition schedules
        ' up to this day. Example: a setting of 6 allows tasks up to six months ahead.
        Dim hranicnyDatum As Date = GetHranicnyDatum(Today)

        For index = 0 To DefiniciaPlanuUdrzby.Count - 1
            Dim aktualnyPlanUdrzby As tDefinicaPlanuUdrzby = CType(DefiniciaPlanuUdrzby(index), tDefinicaPlanuUdrzby)

            ' A definition whose TypUdrzby already has a periodic CMMS task in KolekciaUdrzby is
            ' skipped. Calling this again with the same collection therefore does not duplicate
            ' tasks.
            If DuplicitaPlanovaniaUdrzby(aktualnyPlanUdrzby.TypUdrzby, KolekciaUdrzby) Then Continue For

            Dim datumUdrzby As Date
            ' Comparing with Nothing tests for Date.MinValue. The chosen date is only the starting
            ' point and is never scheduled itself, because PridajNovePlany advances one period
            ' before adding a task.
            If Nothing <> DatumNadobudnutia Then
                datumUdrzby = DatumNadobudnutia
            Else
                datumUdrzby = Today
            End If

            _maVygenerovat += 1
            pocetPridanychUloh = 0
            PridajNovePlany(pocetPridanychUloh, hranicnyDatum, aktualnyPlanUdrzby, datumUdrzby, KolekciaUdrzby)
            If pocetPridanychUloh > 0 Then
                _vygenerovane += 1
            End If
        Next
        Save()
    End Sub

    ''' <summary>
    ''' A finished task re-anchors the schedule on its completion Datum, an open one on its Termin.
    ''' lNeedCommit decides whether UpravTerminy commits Uow itself.
    ''' </summary>
    Public Sub UpravPlanovanieUdrzby(lUloha As tUloha, lNeedCommit As Boolean)
        If lUloha.Dokoncene Then
            UpravTerminy(lUloha, lUloha.Datum, lNeedCommit)
        Else
            UpravTerminy(lUloha, lUloha.Termin, lNeedCommit)
        End If
    End Sub

    ''' <summary>
    ''' Moves the later planned tasks of the same definition and device so they follow one period
    ''' apart from lDate, up to a horizon of lDate plus ObdobiePlanovanejUdrzby months. Example:
    ''' with a monthly plan and a task finished on day D, the following tasks move to D plus 1, 2
    ''' and 3 months until the next step would pass the horizon. When the given task is finished,
    ''' new tasks are then added from the last moved date up to the horizon.
    ''' </summary>
    Private Sub UpravTerminy(lAktualnyPlan As tUloha, lDate As Date, lNeedCommit As Boolean)
        Dim hranicnyDatum As Date = GetHranicnyDatum(lDate)
        Dim aktualnePlany As IQueryable(Of tUloha)
        Dim dokoncene As Boolean = lAktualnyPlan.Dokoncene
        Dim lNovyDatum As Date = lDate

        Dim ulohyQuery As New XPQuery(Of tUloha)(Uow)
        ' Only tasks with a Termin later than the given task's Termin are taken, earliest first,
        ' so the shift proceeds in schedule order.
        aktualnePlany = (From pq In ulohyQuery
                         Where pq.Cmms = True And pq.TypUdrzby = 0 And pq.PlanUdrzbyOid = lAktualnyPlan.PlanUdrzbyOid And pq.Zariadenie.Oid = lAktualnyPlan.Zariadenie.Oid And pq.Termin > lAktualnyPlan.Termin
                         Select pq
                         Order By pq.Termin)

        Dim definiciaPlanu As tDefinicaPlanuUdrzby = CType(Uow.FindObject(GetType(tDefinicaPlanuUdrzby), CriteriaOperator.Parse("Oid = ?", lAktualnyPlan.PlanUdrzbyOid)), tDefinicaPlanuUdrzby)

        ' Without a matching definition nothing changes and nothing is committed, even when
        ' lNeedCommit is True.
        If definiciaPlanu Is Nothing Then
            Exit Sub
        End If

        ' If any later task is already finished, the whole schedule is left as it is and no commit
        ' happens.
        If SkontrolujUlohy(aktualnePlany, lAktualnyPlan) Then
            For Each planUdrzby As tUloha In aktualnePlany
                lNovyDatum = NastavDatum(definiciaPlanu, lNovyDatum)

                ' Reaching the horizon ends the method. The remaining tasks keep their terms, and
                ' no new tasks are added, even for a finished task.
                If hranicnyDatum < lNovyDatum Then
                    If lNeedCommit Then Uow.CommitChanges()
                    Exit Sub
                End If

                ' Termin is replaced only when the calendar day differs, so a task already on the
                ' right day keeps its time of day. A replaced Termin takes the time part carried
                ' over from lDate.
                If planUdrzby.Termin.Date <> lNovyDatum.Date Then
                    planUdrzby.Termin = lNovyDatum
                End If
            Next

            If lAktualnyPlan.Dokoncene Then
                Dim pocetPridanychUloh As Integer = 0
                ' Continues from the last moved date, so the new tasks start one period after it.
                ' The collection passed is a fresh CmmsPlanyUdrzby instance that is not kept
                ' afterwards.
                PridajNovePlany(pocetPridanychUloh, hranicnyDatum, definiciaPlanu, lNovyDatum, CmmsPlanyUdrzby)
            End If

            If lNeedCommit Then Uow.CommitChanges()
        End If
    End Sub


    ''' <summary>
    ''' Returns False at the first finished task and True for an empty sequence. Enumerating the
    ''' IQueryable runs its query, and UpravTerminy enumerates it again afterwards.
    ''' </summary>
    Private Shared Function SkontrolujUlohy(lUlohy As IQueryable(Of tUloha), lAktualnyPlan As tUloha) As Boolean
        Dim pokracovat As Boolean = True
        For Each uloha As tUloha In lUlohy
            If uloha.Dokoncene Then
                pokracovat = False
                Exit For
            End If
        Next
        Return pokracovat
    End Function

    ''' <summary>
    ''' AddMonths clamps the day, so the 31st plus one month lands on the last day of a shorter
    ''' month.
    ''' </summary>
    Private Function GetHranicnyDatum(lFirstDate As Date) As Date
        Dim dlzkaObdobia As Integer = Uow.AplikaciaDataEcoSun.Nastavenia.Global.ObdobiePlanovanejUdrzby
        Return lFirstDate.AddMonths(dlzkaObdobia)
    End Function

    ''' <summary>
    ''' Builds a filtered copy of the given collection, matching PlanAktivita.Oid to the maintenance
    ''' type's Oid, with the periodic CMMS flag set and IsDeleted false. Any match counts as a
    ''' duplicate.
    ''' </summary>
    Private Function DuplicitaPlanovaniaUdrzby(lDruhUdrzby As tTypUdrzby, lKolekciaUdrzby As XPCollection(Of tUloha)) As Boolean
        Dim aktualneUlohy As XPCollection = New XPCollection(lKolekciaUdrzby, CriteriaOperator.Parse("PlanAktivita.Oid = ? And CmmsPeriodicka = True And IsDeleted = False", lDruhUdrzby.Oid))
        Return aktualneUlohy.Count > 0
    End Function

    ''' <summary>
    ''' Steps the date forward one period at a time while it is on or before the horizon. Past dates
    ''' are skipped, and each date from today up to the horizon becomes a task added to
    ''' KolekciaUdrzby. Example: starting today, monthly, with the horizon three months ahead, tasks
    ''' land one, two and three months ahead, and the step to four months ends the loop. The count
    ''' and the date are ByRef, so callers see both, and the final date lies past the horizon.
    ''' </summary>
    Private Sub PridajNovePlany(ByRef lPocetUloh As Integer, lHranicnyDatum As Date, lPlanUdrzby As tDefinicaPlanuUdrzby, ByRef lDatumUdrzby As Date,
        KolekciaUdrzby As XPCollectionSun(Of tUloha))
        Do While lDatumUdrzby.Date <= lHranicnyDatum.Date

            lDatumUdrzby = NastavDatum(lPlanUdrzby, lDatumUdrzby)

            ' A past date is skipped but the loop keeps stepping, so an old start such as a
            ' long-past DatumNadobudnutia catches up to today without creating overdue tasks.
            If lDatumUdrzby < Today Then Continue Do
            ' The date has just been advanced and may now lie beyond the horizon; this check keeps
            ' that last step from becoming a task.
            If lDatumUdrzby.Date <= lHranicnyDatum.Date Then
                Dim novyPlan As tUloha = NaplanujUdrzbuPodlaDatumu(lPlanUdrzby, lDatumUdrzby)

                KolekciaUdrzby.Add(novyPlan)
                lPocetUloh += 1
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Creates a periodic CMMS task in Uow without saving it here. Termin is the given day at hour
    ''' ZaciatokPracDna with zero minutes and seconds; for example, ZaciatokPracDna 7 with Trvanie 2
    ''' gives 07:00 to 09:00. An hour outside 0 to 23 makes the Date constructor throw
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Private Function NaplanujUdrzbuPodlaDatumu(lPlanUdrzby As tDefinicaPlanuUdrzby, lDateUdrzby As Date) As tUloha
        Dim zaciatokPracovnehoDna As Integer = Uow.AplikaciaDataEcoSun.Nastavenia.Global.ZaciatokPracDna
        Dim novyCasUdrzby As Date = New Date(lDateUdrzby.Year, lDateUdrzby.Month, lDateUdrzby.Day, zaciatokPracovnehoDna, 0, 0)

        Dim novyPlan = New tUloha(Uow)
        novyPlan.Cmms = True
        novyPlan.CmmsPeriodicka = True
        ' The task's AplikacnaLogikaVypnuta flag, which in this class makes OnChanged and OnSaving
        ' skip their logic, is on while Termin and TerminDo are set and again around the reminder
        ' and calendar fields. It is off for the other assignments.
        novyPlan.AplikacnaLogikaVypnuta = True
        novyPlan.DatumVytvorenia = Today
        novyPlan.Termin = novyCasUdrzby
        novyPlan.TerminDo = novyPlan.Termin.AddHours(lPlanUdrzby.Trvanie)
        novyPlan.AplikacnaLogikaVypnuta = False
        novyPlan.TypUdrzby = eTypUdrzby.Plánovaná
        novyPlan.PlanAktivita = lPlanUdrzby.TypUdrzby
        novyPlan.PlanovanyCasUdrzby = lPlanUdrzby.Trvanie
        novyPlan.PlanUdrzbyOid = lPlanUdrzby.Oid
        novyPlan.Zadal = Uow.AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)
        novyPlan.Zadanie = lPlanUdrzby.TypUdrzby.PopisUloha
        novyPlan.PopisUlohy = lPlanUdrzby.TypUdrzby.RozsirenyPopis
        novyPlan.Zariadenie = Me
        novyPlan.Zodpovedny = TechnikCmms
        novyPlan.ServisZariadenia = False



        Dim nastavenieUzivatel = Uow.AplikaciaDataEcoSun.Nastavenia.Uzivatel
        Dim cmmsPripomienky = nastavenieUzivatel.CmmsPripomienky
        Dim pocetDniPredPripomienka = nastavenieUzivatel.CmmsPripPocDniPred

        novyPlan.AplikacnaLogikaVypnuta = True
        ' Reminder fields are filled only when the current user's CmmsPripomienky setting is on;
        ' JePripomienka is then True.
        If cmmsPripomienky Then
            novyPlan.JePripomienka = cmmsPripomienky
            novyPlan.Pripomienka = lPlanUdrzby.TypUdrzby.Nazov

            ' Example: CmmsPripPocDniPred 3 with Termin at 07:00 on day D sets PripomienkaTermin
            ' to 07:00 three days before D. Zero or a negative setting leaves PripomienkaTermin
            ' unset.
            If pocetDniPredPripomienka > 0 Then
                pocetDniPredPripomienka = pocetDniPredPripomienka * -1
                novyPlan.PripomienkaTermin = novyPlan.Termin.AddDays(pocetDniPredPripomienka)
            End If
        End If

        ' With CmmsVKalendari set, the task is placed in the calendar as an all-day entry.
        If nastavenieUzivatel.CmmsVKalendari Then
            novyPlan.Kalendar = True
            novyPlan.CelyDen = True
        End If

        novyPlan.AplikacnaLogikaVypnuta = False

        Return novyPlan
    End Function


    ''' <summary>
    ''' Unlike NastavDatumServisu, any Mierka other than Dni or Tyzdne falls to months. Each step
    ''' adds to the previous result, so a day clamped by AddMonths stays clamped: a plan starting on
    ''' the 31st moves to the 28th in a short month and keeps the 28th afterwards.
    ''' </summary>
    Private Function NastavDatum(planUdrzby As tDefinicaPlanuUdrzby, lDatumUdrzby As Date) As Date
        Select Case planUdrzby.Mierka
            Case eMierka.Dni
                lDatumUdrzby = lDatumUdrzby.AddDays(planUdrzby.Periodicita)
            Case eMierka.Tyzdne
                lDatumUdrzby = lDatumUdrzby.AddDays(planUdrzby.Periodicita * 7)
            Case Else
                lDatumUdrzby = lDatumUdrzby.AddMonths(planUdrzby.Periodicita)
        End Select
        Return lDatumUdrzby
    End Function


    ''' <summary>
    ''' Builds a filtered copy of CmmsPoruchy with an extra criterion on Zariadenie, TypHlasenia
    ''' Havária and Dokoncene False. VPoruche receives lPorucha only when that copy is empty;
    ''' otherwise VPoruche keeps its value.
    ''' </summary>
    Public Sub NastavPriznakPoruchy(lPorucha As Boolean)
        Dim aktualnePoruchy As XPCollection = New XPCollection(CmmsPoruchy, CriteriaOperator.Parse("Zariadenie.Oid <> ? And TypHlasenia = ? And Dokoncene = False ", Me, eTypHlasenia.Havária))
        If aktualnePoruchy.Count = 0 Then
            VPoruche = lPorucha
        End If

    End Sub


#End Region

    ''' <summary>
    ''' Each property returns an operand, or a nested FieldsClass, whose path GetNestedName builds
    ''' by prefixing the path given to the constructor. Example: Fields.Organizacia yields operands
    ''' under the path 'Organizacia'.
    ''' </summary>
    Public Class FieldsClass : Inherits XPObjectBase.FieldsClass
        ''' <summary>
        ''' The parameterless constructor gives top-level paths and is the one the shared Fields
        ''' instance uses.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Vtz As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Vtz)))
            End Get
        End Property

        Public ReadOnly Property MamZoznamVtz As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(MamZoznamVtz)))
            End Get
        End Property

        Public ReadOnly Property DruhVtz As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(DruhVtz)))
            End Get
        End Property

        Public ReadOnly Property DruhMerania As tDruhMerania.FieldsClass
            Get
                Return New tDruhMerania.FieldsClass(GetNestedName(NameOf(DruhMerania)))
            End Get
        End Property

        Public ReadOnly Property Skupina As tSkupinaVtz.FieldsClass
            Get
                Return New tSkupinaVtz.FieldsClass(GetNestedName(NameOf(Skupina)))
            End Get
        End Property


        Public ReadOnly Property Umiestnenie As tUmiestnenie.FieldsClass
            Get
                Return New tUmiestnenie.FieldsClass(GetNestedName(NameOf(Umiestnenie)))
            End Get
        End Property

        ''' <summary>
        ''' The constants give callers the plain field names without building an operand, so each
        ''' must equal the name of the matching property on tZariadenie.
        ''' </summary>
        Public Const UmiestnenieTextFieldName As String = "UmiestnenieText"

        Public ReadOnly Property UmiestnenieText As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(UmiestnenieTextFieldName))
            End Get
        End Property

        Public ReadOnly Property DatumZaradenia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(DatumZaradenia)))
            End Get
        End Property

        Public ReadOnly Property DatumVyroby As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(DatumVyroby)))
            End Get
        End Property

        Public Const OsvedcenieFieldName As String = "Osvedcenie"

        Public ReadOnly Property Osvedcenie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(OsvedcenieFieldName))
            End Get
        End Property

        Public Const TypoveOznacenieFieldName As String = "TypoveOznacenie"

        Public ReadOnly Property TypoveOznacenie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(TypoveOznacenieFieldName))
            End Get
        End Property

        Public Const TypoveOznacenieZariadeniaFieldName As String = "TypoveOznacenieZariadenia"

        Public ReadOnly Property TypoveOznacenieZariadenia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(TypoveOznacenieZariadeniaFieldName))
            End Get
        End Property


        Public Const TypovaSkuskaFieldName As String = "TypovaSkuska"

        Public ReadOnly Property TypovaSkuska As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(TypovaSkuskaFieldName))
            End Get
        End Property

        Public Const DokumentaciaFieldName As String = "Dokumentacia"

        Public ReadOnly Property Dokumentacia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DokumentaciaFieldName))
            End Get
        End Property

        Public Const PoznamkaZariadeniaFieldName As String = "PoznamkaZariadenia"

        Public ReadOnly Property PoznamkaZariadenia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PoznamkaZariadeniaFieldName))
            End Get
        End Property


        Public ReadOnly Property Priloha As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Priloha)))
            End Get
        End Property

        Public ReadOnly Property Polozky As tVtzPolozkaZariadenia.FieldsClass
            Get
                Return New tVtzPolozkaZariadenia.FieldsClass(GetNestedName(NameOf(Polozky)))
            End Get
        End Property

        Public ReadOnly Property ZoznamDokumentacie As tZariadenieDokumentacia.FieldsClass
            Get
                Return New tZariadenieDokumentacia.FieldsClass(GetNestedName(NameOf(ZoznamDokumentacie)))
            End Get
        End Property

        Public ReadOnly Property RokVyroby As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(RokVyroby)))
            End Get
        End Property

        Public Const ZaznamFieldName As String = "Zaznam"

        Public ReadOnly Property Zaznam As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZaznamFieldName))
            End Get
        End Property

        Public Const SZFieldName As String = "SZ"

        Public ReadOnly Property SZ As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SZFieldName))
            End Get
        End Property

        Public ReadOnly Property Cena As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Cena)))
            End Get
        End Property

        Public ReadOnly Property Organizacia As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName(NameOf(Organizacia)))
            End Get
        End Property

        Public ReadOnly Property Prevadzka As tPrevadzka.FieldsClass
            Get
                Return New tPrevadzka.FieldsClass(GetNestedName(NameOf(Prevadzka)))
            End Get
        End Property

        Public ReadOnly Property SkupinaZariadeni As tSkupinaZariadeni.FieldsClass
            Get
                Return New tSkupinaZariadeni.FieldsClass(GetNestedName(NameOf(SkupinaZariadeni)))
            End Get
        End Property

        Public Const EvidencneCisloFieldName As String = "EvidencneCislo"

        Public ReadOnly Property EvidencneCislo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(EvidencneCisloFieldName))
            End Get
        End Property

        Public ReadOnly Property KatalogKarta As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(KatalogKarta)))
            End Get
        End Property

        Public Const PopisFieldName As String = "Popis"

        Public ReadOnly Property Popis As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PopisFieldName))
            End Get
        End Property

        Public Const NazovFieldName As String = "Nazov"

        Public ReadOnly Property Nazov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property

        Public ReadOnly Property DatumNadobudnutia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(DatumNadobudnutia)))
            End Get
        End Property

        Public Const CisloZmluvyFieldName As String = "CisloZmluvy"

        Public ReadOnly Property CisloZmluvy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CisloZmluvyFieldName))
            End Get
        End Property

        Public ReadOnly Property Kategoria As tKategoriaZariadenia.FieldsClass
            Get
                Return New tKategoriaZariadenia.FieldsClass(GetNestedName(NameOf(Kategoria)))
            End Get
        End Property

        Public ReadOnly Property Forma As tFormaZariadenia.FieldsClass
            Get
                Return New tFormaZariadenia.FieldsClass(GetNestedName(NameOf(Forma)))
            End Get
        End Property

        Public ReadOnly Property Priorita As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Priorita)))
            End Get
        End Property

        Public ReadOnly Property DatumVyradenia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(DatumVyradenia)))
            End Get
        End Property

        Public ReadOnly Property DovodVyradenia As tDovodVyradenia.FieldsClass
            Get
                Return New tDovodVyradenia.FieldsClass(GetNestedName(NameOf(DovodVyradenia)))
            End Get
        End Property

        Public Const VyrobcaFieldName As String = "Vyrobca"

        Public ReadOnly Property Vyrobca As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VyrobcaFieldName))
            End Get
        End Property

        Public ReadOnly Property VyrobcaZariadeni As tCisVyrobca.FieldsClass
            Get
                Return New tCisVyrobca.FieldsClass(GetNestedName(NameOf(VyrobcaZariadeni)))
            End Get
        End Property

        Public ReadOnly Property HS As tCisVyrobca.FieldsClass
            Get
                Return New tCisVyrobca.FieldsClass(GetNestedName(NameOf(HS)))
            End Get
        End Property

        Public Const SerioveCisloFieldName As String = "SerioveCislo"

        Public ReadOnly Property SerioveCislo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SerioveCisloFieldName))
            End Get
        End Property

        Public ReadOnly Property Technik As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass(GetNestedName(NameOf(Technik)))
            End Get
        End Property

        Public ReadOnly Property Stav As tStavZariadenia.FieldsClass
            Get
                Return New tStavZariadenia.FieldsClass(GetNestedName(NameOf(Stav)))
            End Get
        End Property

        Public ReadOnly Property Zaruka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Zaruka)))
            End Get
        End Property

        Public ReadOnly Property ZarukaZaciatok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(ZarukaZaciatok)))
            End Get
        End Property

        Public ReadOnly Property ZarukaKoniec As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(ZarukaKoniec)))
            End Get
        End Property

        Public Const PoznamkaFieldName As String = "Poznamka"

        Public ReadOnly Property Poznamka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PoznamkaFieldName))
            End Get
        End Property

        Public Const Tag1FieldName As String = "Tag1"

        Public ReadOnly Property Tag1 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(Tag1FieldName))
            End Get
        End Property

        Public Const PrilohyFieldName As String = "Prilohy"

        Public ReadOnly Property Prilohy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PrilohyFieldName))
            End Get
        End Property

        Public Const PoruchyFieldName As String = "Poruchy"

        Public ReadOnly Property Poruchy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PoruchyFieldName))
            End Get
        End Property

        Public Const MeraniaFieldName As String = "Merania"

        Public ReadOnly Property Merania As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MeraniaFieldName))
            End Get
        End Property

        Public Const CelyNazovFieldName As String = "CelyNazov"

        Public ReadOnly Property CelyNazov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CelyNazovFieldName))
            End Get
        End Property

        Public Const PripadyFieldName As String = "Pripady"

        Public ReadOnly Property Pripady As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PripadyFieldName))
            End Get
        End Property

        Public Const UlohyFieldName As String = "Ulohy"

        Public ReadOnly Property Ulohy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(UlohyFieldName))
            End Get
        End Property

        Public Const AktivityFieldName As String = "Aktivity"

        Public ReadOnly Property Aktivity As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(AktivityFieldName))
            End Get
        End Property

        Public Const LogStringFieldName As String = "LogString"

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property


        Public Const LogTextFieldName As String = "LogText"

        Public ReadOnly Property LogText As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogTextFieldName))
            End Get
        End Property
        Public ReadOnly Property CelkovaCena As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("CelkovaCena"))
            End Get
        End Property

        Public ReadOnly Property NezobrazovatCenu As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("NezobrazovatCenu"))
            End Get
        End Property

        Public ReadOnly Property DruhTechnickehoParametra As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("DruhTechnickehoParametra"))
            End Get
        End Property

        Public ReadOnly Property ObsluhaZariadenia As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("ObsluhaZariadenia"))
            End Get
        End Property

        Public ReadOnly Property BezpecnostnePrislusenstva As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("BezpecnostnePrislusenstva"))
            End Get
        End Property

        Public ReadOnly Property TechnickeParametre As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("TechnickeParametre"))
            End Get
        End Property
        ' VyhovujePrevadzke, PopisStavu, Prehliadky, DefiniciePrehliadok and UmiestnenieObjekt are declared by
        ' every device kind (IVtzZariadenie), so the callers take their names from the common Fields.
        Public ReadOnly Property VyhovujePrevadzke As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("VyhovujePrevadzke"))
            End Get
        End Property

        Public ReadOnly Property PopisStavu As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PopisStavu"))
            End Get
        End Property

        Public ReadOnly Property Prehliadky As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Prehliadky"))
            End Get
        End Property

        Public ReadOnly Property DefiniciePrehliadok As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("DefiniciePrehliadok"))
            End Get
        End Property

        Public ReadOnly Property UmiestnenieObjekt As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("UmiestnenieObjekt"))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Created on the first read and reused afterwards. It holds no per-object state, so one
    ''' instance serves every caller.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    Private Shared _Fields As FieldsClass = Nothing

End Class
