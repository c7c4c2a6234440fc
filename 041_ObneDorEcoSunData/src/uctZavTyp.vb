' Defines two persistent XPO objects: tUctZavVykaz is a report header and tUctZavRiadok is one of
' its rows. They are linked through the "UctZavVykaz-Riadky" association, and the header owns its
' rows, so they are deleted with it. Rows keep raw amounts next to separately stored rounded
' amounts, plus in-memory copies of earlier rounded values that the RZ properties subtract. The
' header exposes four lazily built row collections filtered by the definition's report kind,
' lazily created UctZavNapocet and UctZavNapocetOld helpers bound to itself, and alias-computed
' differences between its HV totals. On save it raises VymazatRiadkyVykazu when the HS generation
' settings change.
Option Explicit On


Imports System.Runtime.CompilerServices
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base


''' <summary>
''' One report row: each amount has a stored rounded twin, and the row can own detail records
''' through Detaily; every persistent setter goes through SetPropertyValue so XPO tracks the change
''' and saves the row with its unit of work.
''' </summary>
<Aplikacia(eAplikaciaTyp.RocnaUzivatelskaDataUct), NazovTabulky("Riadok účt.závierky", "Riadky účt.závierky")>
Public Class tUctZavRiadok
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Marked NonPersistent, so these are never written to the database and come back as 0 after
    ''' the row is reloaded; whatever fills them must do so again in each session before reading
    ''' them.
    ''' </summary>
    <GroupField("Doplnkové polia"), NonPersistent> Public MinRokBrutto As Decimal
    <GroupField("Doplnkové polia"), NonPersistent> Public MinRokKorekcia As Decimal

    ''' <summary>
    ''' Rounded values captured before a recalculation; BruttoRZ, KorekciaRZ and AktStavRZ subtract
    ''' the current rounded value from them, so if they are never filled they stay 0 and each RZ
    ''' property is simply the negated current rounded value.
    ''' </summary>
    <GroupField("Doplnkové polia"), ShowInGrid(InGrid.No), NonPersistent> Public BruttoZaokOld As Decimal
    <GroupField("Doplnkové polia"), ShowInGrid(InGrid.No), NonPersistent> Public KorekciaZaokOld As Decimal
    <GroupField("Doplnkové polia"), ShowInGrid(InGrid.No), NonPersistent> Public AktStavZaokOld As Decimal

    ''' <summary>
    ''' Not stored, so it reverts to False every time the row is loaded, regardless of what was set
    ''' earlier.
    ''' </summary>
    <GroupField("Doplnkové polia"), NonPersistent> Public KorigujKorekciu As Boolean = False   '"kopia" KorigujKorekciuRiadku

    Private _Vykaz As tUctZavVykaz
    Private _Definicia As tUctZavDefiniciaRiadok
    Private _brutto As Decimal
    Private _korekcia As Decimal
    Private _netto As Decimal
    Private _minRok As Decimal
    Private _obrat As Decimal
    Private _aktStav As Decimal
    Private _bruttoZaok As Decimal
    Private _korekciaZaok As Decimal
    Private _nettoZaok As Decimal
    Private _minRokZaok As Decimal
    Private _aktStavZaok As Decimal
    Private _plan As Decimal
    Private _suma1 As Decimal
    Private _hS As tHS

    ''' <summary>
    ''' Computed in memory on each read rather than stored. Example: BruttoZaokOld 1200 and
    ''' BruttoZaok 1199 give BruttoRZ = 1; a negative result means the new rounded value is higher
    ''' than the old one.
    ''' </summary>
    <GroupField("Doplnkové polia"), ShowInGrid(InGrid.No)>
    Public ReadOnly Property BruttoRZ As Decimal
        Get
            Return BruttoZaokOld - BruttoZaok
        End Get
    End Property

    <GroupField("Doplnkové polia"), ShowInGrid(InGrid.No)>
    Public ReadOnly Property KorekciaRZ As Decimal
        Get
            Return KorekciaZaokOld - KorekciaZaok
        End Get
    End Property

    <GroupField("Doplnkové polia"), ShowInGrid(InGrid.No)>
    Public ReadOnly Property AktStavRZ As Decimal
        Get
            Return AktStavZaokOld - AktStavZaok
        End Get
    End Property

    ''' <summary>
    ''' XPO needs this session constructor both to create new rows and to materialize loaded ones;
    ''' the session is handed straight to the base class.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.new(session)
    End Sub

    ''' <summary>
    ''' Reference end of the "UctZavVykaz-Riadky" association; XPO pairs it with tUctZavVykaz.Riadky
    ''' by the identical name, so renaming one side without the other breaks the link.
    ''' </summary>
    <Association("UctZavVykaz-Riadky")>
    <DXDisplayName(GetType(tDphVykazRiadok), "EcoSunDataRes", "Vykaz", "Výkaz")>
    Public Property Vykaz As tUctZavVykaz
        Get
            Return _Vykaz
        End Get
        Set
            SetPropertyValue(Of tUctZavVykaz)("Vykaz", _Vykaz, Value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated means the details are owned by this row and deleted together with it. The CType
    ''' cast assumes GetCollection returns an XPCollectionSun; if it returned another collection
    ''' type the cast would throw.
    ''' </summary>
    <Aggregated, Association("UctZavVykazRiadok-Detaily", GetType(tUctZavDetail))>
    <DXDisplayName(GetType(tDphVykazRiadok), "EcoSunDataRes", "Detaily", "Detaily")>
    Public ReadOnly Property Detaily() As XPCollectionSun
        Get
            Return CType(GetCollection("Detaily"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Plain reference without an Association attribute; the header's Suvaha, Vysledovka,
    ''' VlastnyVykaz and CashFlow filters reach through Definicia.Vykaz to decide which collection a
    ''' row appears in, so a row with no definition appears in none of them.
    ''' </summary>
    <DXDisplayName(GetType(tDphVykazRiadok), "EcoSunDataRes", "Definicia", "Definícia")>
    Public Property Definicia() As tUctZavDefiniciaRiadok
        Get
            Return _Definicia
        End Get
        Set
            SetPropertyValue(Of tUctZavDefiniciaRiadok)("Definicia", _Definicia, Value)
        End Set
    End Property

    ''' <summary>
    ''' Brutto hodnota
    ''' </summary>
    ''' <returns>Brutto</returns>
    Public Property Brutto() As Decimal
        Get
            Return _brutto
        End Get
        Set
            ' SetPropertyValue writes the backing field and raises the XPO change notification,
            ' which marks the row as modified; assigning _brutto directly would skip that and the
            ' new value would not be saved.
            SetPropertyValue(Of Decimal)("Brutto", _brutto, Value)
        End Set
    End Property

    ''' <summary>
    ''' Korekcie
    ''' </summary>
    ''' <returns>Korekcie</returns>
    Public Property Korekcia() As Decimal
        Get
            Return _korekcia
        End Get
        Set
            SetPropertyValue(Of Decimal)("Korekcia", _korekcia, Value)
        End Set
    End Property

    ''' <summary>
    ''' Netto hodnota
    ''' </summary>
    ''' <returns>Netto</returns>
    Public Property Netto() As Decimal
        Get
            Return _netto
        End Get
        Set
            SetPropertyValue(Of Decimal)("Netto", _netto, Value)
        End Set
    End Property

    ''' <summary>
    ''' Aktualne netto za minule roky
    ''' </summary>
    ''' <returns>MinRok</returns>
    <DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "MinRok", "Min.rok")>
    Public Property MinRok() As Decimal
        Get
            Return _minRok
        End Get
        Set
            SetPropertyValue(Of Decimal)("MinRok", _minRok, Value)
        End Set
    End Property

    ''' <summary>
    ''' Obrat za mesiac
    ''' </summary>
    ''' <returns>Obrat</returns>
    Public Property Obrat() As Decimal
        Get
            Return _obrat
        End Get
        Set
            SetPropertyValue(Of Decimal)("Obrat", _obrat, Value)
        End Set
    End Property

    ''' <summary>
    ''' Aktualny stav
    ''' </summary>
    ''' <returns>AktStav</returns>
    <DXDisplayName(GetType(tUctZavRiadok), "EcoSunDataRes", "AktStav", "Akt.stav")>
    Public Property AktStav() As Decimal
        Get
            Return _aktStav
        End Get
        Set
            SetPropertyValue(Of Decimal)("AktStav", _aktStav, Value)
        End Set
    End Property

    ''' <summary>
    ''' Zaokruhlené Brutto hodnota
    ''' </summary>
    ''' <returns>BruttoZaok</returns>
    <DXDisplayName(GetType(tUctZavRiadok), "EcoSunDataRes", "BruttoZaok", "Brutto zaok.")>
    Public Property BruttoZaok() As Decimal
        Get
            Return _bruttoZaok
        End Get
        Set
            ' Subtracted in BruttoRZ, so changing it also changes the rounding difference shown
            ' for the row.
            SetPropertyValue(Of Decimal)("BruttoZaok", _bruttoZaok, Value)
        End Set
    End Property

    ''' <summary>
    ''' Zaokruhlené Korekcie
    ''' </summary>
    ''' <returns>KorekciaZaok</returns>
    <DXDisplayName(GetType(tUctZavRiadok), "EcoSunDataRes", "KorekciaZaok", "Korekcia zaok.")>
    Public Property KorekciaZaok() As Decimal
        Get
            Return _korekciaZaok
        End Get
        Set
            SetPropertyValue(Of Decimal)("KorekciaZaok", _korekciaZaok, Value)
        End Set
    End Property

    ''' <summary>
    ''' Zaokruhlené Netto
    ''' </summary>
    ''' <returns>NettoZaok</returns>
    <DXDisplayName(GetType(tUctZavRiadok), "EcoSunDataRes", "NettoZaok", "Netto zaok.")>
    Public Property NettoZaok As Decimal
        Get
            Return _nettoZaok
        End Get
        Set
            SetPropertyValue(Of Decimal)("NettoZaok", _nettoZaok, Value)
        End Set
    End Property

    ''' <summary>
    ''' Aktualne netto za minule roky zaokruhlené
    ''' </summary>
    ''' <returns>MinRokZaok</returns>
    <DXDisplayName(GetType(tUctZavRiadok), "EcoSunDataRes", "MinRokZaok", "Min.rok zaok.")>
    Public Property MinRokZaok() As Decimal
        Get
            Return _minRokZaok
        End Get
        Set
            SetPropertyValue(Of Decimal)("MinRokZaok", _minRokZaok, Value)
        End Set
    End Property

    ''' <summary>
    ''' Aktualny stav zaokruhleny
    ''' </summary>
    ''' <returns>AktStavZaok</returns>
    <DXDisplayName(GetType(tUctZavRiadok), "EcoSunDataRes", "AktStavZaok", "Akt.stav zaok.")>
    Public Property AktStavZaok() As Decimal
        Get
            Return _aktStavZaok
        End Get
        Set
            SetPropertyValue(Of Decimal)("AktStavZaok", _aktStavZaok, Value)
        End Set
    End Property

    ''' <summary>
    ''' Plan
    ''' </summary>
    ''' <returns>Plan</returns>
    <DXDisplayName(GetType(tUctZavRiadok), "EcoSunDataRes", "Plan", "Plán")>
    Public Property Plan() As Decimal
        Get
            Return _plan
        End Get
        Set
            SetPropertyValue(Of Decimal)("Plan", _plan, Value)
        End Set
    End Property

    ''' <summary>
    ''' Súčet
    ''' </summary>
    ''' <returns>Suma1</returns>
    <DXDisplayName(GetType(tUctZavRiadok), "EcoSunDataRes", "Suma1", "Suma 1")>
    Public Property Suma1() As Decimal
        Get
            Return _suma1
        End Get
        Set
            SetPropertyValue(Of Decimal)("Suma1", _suma1, Value)
        End Set
    End Property

    ''' <summary>
    ''' HS
    ''' </summary>
    ''' <returns>HS</returns>
    <DXDisplayName(GetType(tUctZavRiadok), "EcoSunDataRes", "HS", "HS")>
    Public Property HS() As tHS
        Get
            Return _hS
        End Get
        Set
            SetPropertyValue(Of tHS)("HS", _hS, Value)
        End Set
    End Property

    ''' <summary>
    ''' XPO evaluates this alias from the stored columns, so it can also be used in criteria and
    ''' sorting. Example: AktStav 120 and Plan 100 give RozdielPlan = 20.
    ''' </summary>
    <PersistentAlias("AktStav-Plan"), DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "Suma1", "Rozdiel oproti plánu")>
    Public ReadOnly Property RozdielPlan() As Decimal
        Get
            Return CDec(EvaluateAlias("RozdielPlan"))
        End Get
    End Property

    ''' <summary>
    ''' The iif guards against division by zero: a row with Plan = 0 shows 0 instead of failing.
    ''' Example: AktStav 150 and Plan 200 give 150 / 200 * 100 = 75.
    ''' </summary>
    <PersistentAlias("iif(Plan=0,0,AktStav/Plan*100)"), DXDisplayName(GetType(tDphVykazDetail), "EcoSunDataRes", "Suma1", "% plnenie plánu")>
    Public ReadOnly Property PlneniePlanu() As Decimal
        Get
            Return CDec(EvaluateAlias("PlneniePlanu"))
        End Get
    End Property

    ''' <summary>
    ''' The null-conditional operator makes this Nothing, not an exception, for a row whose
    ''' Definicia has not been assigned.
    ''' </summary>
    <DXDisplayName(GetType(tDphVykazRiadok), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Definicia?.Popis
        End Get
    End Property
End Class

''' <summary>
''' Report header: holds the period range, status and dates, the HV totals and their rounded forms,
''' the HS generation settings and the owned rows; row collections and helpers are created on first
''' access and kept for the object's lifetime.
''' </summary>
<Aplikacia(eAplikaciaTyp.RocnaUzivatelskaDataUct)>
<NazovTabulky("Výkaz účt.závierky", "Výkazy účt.závierky")>
Public Class tUctZavVykaz
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Shared, so one value serves every instance in the application; assigning it for one report
    ''' changes it for all.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    ''' <summary>
    ''' Decimal places passed to Math.Round in HV_HlavnaKnihaZaok; not stored, so it starts at 0
    ''' (whole units) on every load until something sets it.
    ''' </summary>
    <NonPersistent> Public dm As Integer = 0
    ''' <summary>
    ''' In-memory flag that starts False on every construction or load.
    ''' </summary>
    <NonPersistent> Public TrebaNapocet As Boolean = False

    Private _popis As String
    Private _Definicia As tUctZavDefinicia
    Private _obdobieOd As Integer
    Private _obdobieDo As Integer
    Private _rokOd As Integer
    Private _rokDo As Integer
    Private _predObdobieOd As Integer
    Private _predObdobieDo As Integer
    Private _predRokOd As Integer
    Private _predRokDo As Integer
    Private _typVykazu As eUctZavTyp
    Private _stav As eUctZavStav
    Private _uctovnaJednotka As eUctZavJednotka
    Private _zostavenaK As Date
    Private _zostavenaDna As Date
    Private _schvalenaDna As Date
    Private _hV_Suvaha As Decimal
    Private _hV_SuvahaZaok As Decimal
    Private _hV_Vysledovka As Decimal
    Private _hV_VysledovkaZaok As Decimal
    Private _hV_HlavnaKniha As Decimal
    Private _zoznamHS As String
    Private _dorovnatRozdielZaok As Boolean
    Private _genRiadkyPoHS As Boolean
    Private _vymazatRiadkyVykazu As Boolean
    Private _zamknuty As Boolean
    Private _CestaNaUlozenieUctZav As String

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The validator actually wired in is the one returned by ValidatorGlobal.PridajValidator,
        ' not necessarily the instance created on this line, so validation rules come from
        ' whatever the global registry hands back.
        Dim val As ValidatorBase = ValidatorGlobal.PridajValidator(New tUctZavVykazValidator)
        InitValidator(val)
    End Sub

    <DXDisplayName(GetType(tDphVykaz), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set
            SetPropertyValue(Of String)("Popis", _popis, Value)
        End Set
    End Property

    ''' <summary>
    ''' Uses the report description as this object's log text; it is Nothing while Popis is unset.
    ''' </summary>
    <DXDisplayName(GetType(tDphVykaz), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Popis
        End Get
    End Property

    <DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "Definicia", "Definícia")>
    Public Property Definicia() As tUctZavDefinicia
        Get
            Return _Definicia
        End Get
        Set
            SetPropertyValue(Of tUctZavDefinicia)("Definicia", _Definicia, Value)
        End Set
    End Property

    ''' <summary>
    ''' Obdobie od
    ''' </summary>
    ''' <returns>Obdobie od</returns>
    <DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "ObdobieOd", "Od obdobia")>
    Public Property ObdobieOd() As Integer
        Get
            Return _obdobieOd
        End Get
        Set
            SetPropertyValue(Of Integer)("ObdobieOd", _obdobieOd, Value)
        End Set
    End Property

    ''' <summary>
    ''' Obdobie do
    ''' </summary>
    ''' <returns>Obdobie do</returns>
    <DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "ObdobieDo", "Do obdobia")>
    Public Property ObdobieDo() As Integer
        Get
            Return _obdobieDo
        End Get
        Set
            SetPropertyValue(Of Integer)("ObdobieDo", _obdobieDo, Value)
        End Set
    End Property

    ''' <summary>
    ''' Rok od
    ''' </summary>
    ''' <returns>Rok od</returns>
    <GroupField("Doplnkové polia"), DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "RokOd", "Od roku")>
    Public Property RokOd() As Integer
        Get
            Return _rokOd
        End Get
        Set
            SetPropertyValue(Of Integer)("RokOd", _rokOd, Value)
        End Set
    End Property

    ''' <summary>
    ''' Rok do
    ''' </summary>
    ''' <returns>Rok do</returns>
    <GroupField("Doplnkové polia"), DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "RokDo", "Do roku")>
    Public Property RokDo() As Integer
        Get
            Return _rokDo
        End Get
        Set
            SetPropertyValue(Of Integer)("RokDo", _rokDo, Value)
        End Set
    End Property

    ''' <summary>
    ''' Predchadzajuce obdobie od
    ''' </summary>
    ''' <returns>PredObdobieOd</returns>
    <GroupField("Doplnkové polia")> Public Property PredObdobieOd() As Integer
        Get
            Return _predObdobieOd
        End Get
        Set
            SetPropertyValue(Of Integer)("PredObdobieOd", _predObdobieOd, Value)
        End Set
    End Property

    ''' <summary>
    ''' Predchadzajuce obdobie do
    ''' </summary>
    ''' <returns>PredObdobieDo</returns>
    <GroupField("Doplnkové polia")> Public Property PredObdobieDo() As Integer
        Get
            Return _predObdobieDo
        End Get
        Set
            SetPropertyValue(Of Integer)("PredObdobieDo", _predObdobieDo, Value)
        End Set
    End Property

    ''' <summary>
    ''' Predchadzajuci rok od
    ''' </summary>
    ''' <returns>PredRokOd</returns>
    <GroupField("Doplnkové polia")> Public Property PredRokOd() As Integer
        Get
            Return _predRokOd
        End Get
        Set
            SetPropertyValue(Of Integer)("PredRokOd", _predRokOd, Value)
        End Set
    End Property

    ''' <summary>
    ''' Predchadzajuci rok do
    ''' </summary>
    ''' <returns>PredRokDo</returns>
    <GroupField("Doplnkové polia")> Public Property PredRokDo() As Integer
        Get
            Return _predRokDo
        End Get
        Set
            SetPropertyValue(Of Integer)("PredRokDo", _predRokDo, Value)
        End Set
    End Property

    ''' <summary>
    ''' Typ vykazu
    ''' </summary>
    ''' <returns>TypVykazu</returns>
    <DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "TypVykazu", "Typ výkazu")>
    Public Property TypVykazu() As eUctZavTyp
        Get
            Return _typVykazu
        End Get
        Set
            SetPropertyValue(Of eUctZavTyp)("TypVykazu", _typVykazu, Value)
        End Set
    End Property

    ''' <summary>
    ''' Stav vykazu
    ''' </summary>
    ''' <returns>Stav</returns>
    <DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "Stav", "Stav výkazu")>
    Public Property Stav() As eUctZavStav
        Get
            Return _stav
        End Get
        Set
            SetPropertyValue(Of eUctZavStav)("Stav", _stav, Value)
        End Set
    End Property

    ''' <summary>
    ''' Ucovnictvo jednoduche/podvojne
    ''' </summary>
    ''' <returns>UctovnaJednotka</returns>
    <DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "UctovnaJednotka", "Účtovná jednotka")>
    Public Property UctovnaJednotka() As eUctZavJednotka
        Get
            Return _uctovnaJednotka
        End Get
        Set
            SetPropertyValue(Of eUctZavJednotka)("UctovnaJednotka", _uctovnaJednotka, Value)
        End Set
    End Property

    ''' <summary>
    ''' Zostavena k
    ''' </summary>
    ''' <returns>ZostavenaK</returns>
    <DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "ZostavenaK", "Zostavená k")>
    Public Property ZostavenaK() As Date
        Get
            Return _zostavenaK
        End Get
        Set
            SetPropertyValue(Of Date)("ZostavenaK", _zostavenaK, Value)
        End Set
    End Property

    ''' <summary>
    ''' Zostavena dna
    ''' </summary>
    ''' <returns>ZostavenaDna</returns>
    <DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "ZostavenaDna", "Zostavená dňa")>
    Public Property ZostavenaDna() As Date
        Get
            Return _zostavenaDna
        End Get
        Set
            SetPropertyValue(Of Date)("ZostavenaDna", _zostavenaDna, Value)
        End Set
    End Property

    ''' <summary>
    ''' Schvalena dna
    ''' </summary>
    ''' <returns>SchvalenaDna</returns>
    <DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "SchvalenaDna", "Schválená dňa")>
    Public Property SchvalenaDna() As Date
        Get
            Return _schvalenaDna
        End Get
        Set
            SetPropertyValue(Of Date)("SchvalenaDna", _schvalenaDna, Value)
        End Set
    End Property

    ''' <summary>
    ''' HV zo suvahy
    ''' </summary>
    ''' <returns>HV HV_Suvaha</returns>
    <DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "HV_Suvaha", "HV zo súvahy")>
    Public Property HV_Suvaha() As Decimal
        Get
            Return _hV_Suvaha
        End Get
        Set
            SetPropertyValue(Of Decimal)("HV_Suvaha", _hV_Suvaha, Value)
        End Set
    End Property

    ''' <summary>
    ''' HV zo suvahy zaokruhleny
    ''' </summary>
    ''' <returns>HV HV_SuvahaZaok</returns>
    <DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "HV_SuvahaZaok", "HV zo súvahy zaok.")>
    Public Property HV_SuvahaZaok() As Decimal
        Get
            Return _hV_SuvahaZaok
        End Get
        Set
            SetPropertyValue(Of Decimal)("HV_SuvahaZaok", _hV_SuvahaZaok, Value)
        End Set
    End Property

    ''' <summary>
    ''' HV z vysledovky
    ''' </summary>
    ''' <returns>HV HV_Vysledovka</returns>
    <DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "HV_Vysledovka", "HV z výsledovky")>
    Public Property HV_Vysledovka() As Decimal
        Get
            Return _hV_Vysledovka
        End Get
        Set
            SetPropertyValue(Of Decimal)("HV_Vysledovka", _hV_Vysledovka, Value)
        End Set
    End Property

    ''' <summary>
    ''' HV z vysledovky zaokruhleny
    ''' </summary>
    ''' <returns>HV HV_VysledovkaZaok</returns>
    <DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "HV_VysledovkaZaok", "HV z výsledovky zaok.")>
    Public Property HV_VysledovkaZaok() As Decimal
        Get
            Return _hV_VysledovkaZaok
        End Get
        Set
            SetPropertyValue(Of Decimal)("HV_VysledovkaZaok", _hV_VysledovkaZaok, Value)
        End Set
    End Property

    ''' <summary>
    ''' Hlavna kniha
    ''' </summary>
    ''' <returns>HV HV_HlavnaKniha</returns>
    <DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "HV_HlavnaKniha", "HV z hl.knihy")>
    Public Property HV_HlavnaKniha() As Decimal
        Get
            Return _hV_HlavnaKniha
        End Get
        Set
            SetPropertyValue(Of Decimal)("HV_HlavnaKniha", _hV_HlavnaKniha, Value)
        End Set
    End Property
    ''' <summary>
    ''' Unlike HV_SuvahaZaok and HV_VysledovkaZaok this is computed on each call, not stored.
    ''' Math.Round uses round-half-to-even by default, so with dm = 0 a value of 1234.5 gives 1234
    ''' while 1235.5 gives 1236.
    ''' </summary>
    Public Function HV_HlavnaKnihaZaok() As Decimal
        Return Math.Round(HV_HlavnaKniha, dm)
    End Function

    ''' <summary>
    ''' Size(-1) maps the column to unlimited-length text. OnSaving compares its old and new text to
    ''' decide whether rows must be rebuilt.
    ''' </summary>
    <Size(-1)>
    Public Property ZoznamHS() As String
        Get
            Return _zoznamHS
        End Get
        Set
            SetPropertyValue(Of String)("ZoznamHS", _zoznamHS, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "DorovnatRozdielZaok", "Dorovnať zaok.rozdiel")>
    Public Property DorovnatRozdielZaok() As Boolean
        Get
            Return _dorovnatRozdielZaok
        End Get
        Set
            SetPropertyValue(Of Boolean)("DorovnatRozdielZaok", _dorovnatRozdielZaok, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "GenRiadkyPoHS", "Generovať výkaz po HS")>
    Public Property GenRiadkyPoHS() As Boolean
        Get
            Return _genRiadkyPoHS
        End Get
        Set
            SetPropertyValue(Of Boolean)("GenRiadkyPoHS", _genRiadkyPoHS, Value)
        End Set
    End Property

    ''' <summary>
    ''' Set to True by OnSaving when the HS generation settings change; nothing in this class sets
    ''' it back to False.
    ''' </summary>
    Public Property VymazatRiadkyVykazu() As Boolean
        Get
            Return _vymazatRiadkyVykazu
        End Get
        Set
            SetPropertyValue(Of Boolean)("VymazatRiadkyVykazu", _vymazatRiadkyVykazu, Value)
        End Set
    End Property

    ''' <summary>
    ''' Always rounded to 2 places, independent of dm. Example: HV_HlavnaKniha 1000.456 and
    ''' HV_Suvaha 1000.45 differ by 0.006, shown as 0.01.
    ''' </summary>
    <PersistentAlias("Round(HV_HlavnaKniha-HV_Suvaha,2)"), ShowInGrid(InGrid.No), DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "RozdielHKS", "Rozdiel HK-súvaha")>
    Public ReadOnly Property RozdielHKS() As Decimal
        Get
            Return CDec(EvaluateAlias("RozdielHKS"))
        End Get
    End Property

    ''' <summary>
    ''' Same check against the income-side total: 0 means the stored HV_Vysledovka agrees with
    ''' HV_HlavnaKniha to two decimals.
    ''' </summary>
    <PersistentAlias("Round(HV_HlavnaKniha-HV_Vysledovka,2)"), ShowInGrid(InGrid.No), DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "RozdielHKV", "Rozdiel HK-výsledovka")>
    Public ReadOnly Property RozdielHKV() As Decimal
        Get
            Return CDec(EvaluateAlias("RozdielHKV"))
        End Get
    End Property

    ''' <summary>
    ''' Riadky
    ''' </summary>
    ''' <returns>Riadky</returns>
    <Aggregated, Association("UctZavVykaz-Riadky", GetType(tUctZavRiadok))>
    <DXDisplayName(GetType(tDphVykaz), "EcoSunDataRes", "Riadky", "Riadky")>
    Public ReadOnly Property Riadky() As XPCollectionSun
        Get
            Return CType(GetCollection("Riadky"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Cache for Suvaha; stays Nothing until the first read.
    ''' </summary>
    Private Property _Suvaha As XPCollectionSun(Of tUctZavRiadok)

    Public ReadOnly Property Suvaha() As XPCollectionSun(Of tUctZavRiadok)
        Get
            ' The collection is built once with this report and the report kind as criteria
            ' parameters, then the same instance is returned on every later read; the Uow it is
            ' bound to is the one current at that first read.
            If _Suvaha Is Nothing Then _Suvaha = New XPCollectionSun(Of tUctZavRiadok)(Uow, CriteriaOperator.Parse("Vykaz=? and Definicia.Vykaz = ?", Me, eUctZavVykaz.Súvaha))
            Return _Suvaha
        End Get
    End Property

    Private Property _Vysledovka As XPCollectionSun(Of tUctZavRiadok)

    Public ReadOnly Property Vysledovka() As XPCollectionSun(Of tUctZavRiadok)
        Get
            ' Same pattern as Suvaha, selecting rows whose definition belongs to the Výsledovka
            ' kind.
            If _Vysledovka Is Nothing Then _Vysledovka = New XPCollectionSun(Of tUctZavRiadok)(Uow, CriteriaOperator.Parse("Vykaz=? and Definicia.Vykaz = ?", Me, eUctZavVykaz.Výsledovka))
            Return _Vysledovka
        End Get
    End Property

    Private Property _VlastnyVykaz As XPCollectionSun(Of tUctZavRiadok)

    Public ReadOnly Property VlastnyVykaz() As XPCollectionSun(Of tUctZavRiadok)
        Get
            ' Same pattern, for rows whose definition belongs to the Vlastný kind.
            If _VlastnyVykaz Is Nothing Then _VlastnyVykaz = New XPCollectionSun(Of tUctZavRiadok)(Uow, CriteriaOperator.Parse("Vykaz=? and Definicia.Vykaz = ?", Me, eUctZavVykaz.Vlastný))
            Return _VlastnyVykaz
        End Get
    End Property

    Private Property _CashFlow As XPCollectionSun(Of tUctZavRiadok)

    Public ReadOnly Property CashFlow() As XPCollectionSun(Of tUctZavRiadok)
        Get
            ' Same pattern, for rows whose definition belongs to the CashFlow kind.
            If _CashFlow Is Nothing Then _CashFlow = New XPCollectionSun(Of tUctZavRiadok)(Uow, CriteriaOperator.Parse("Vykaz=? and Definicia.Vykaz = ?", Me, eUctZavVykaz.CashFlow))
            Return _CashFlow
        End Get
    End Property

    ''' <summary>
    ''' Ci je v stave zamknuty na upravu
    ''' </summary>
    ''' <returns>Zamknuty</returns>
    <DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "Zamknuty", "Zamknutý")>
    Public Property Zamknuty() As Boolean
        Get
            Return _zamknuty
        End Get
        Set
            SetPropertyValue(Of Boolean)("Zamknuty", _zamknuty, Value)
        End Set
    End Property

    <Size(255), ShowInGrid(InGrid.No), DXDisplayName(GetType(tUctZavVykaz), "EcoSunDataRes", "CestaNaUlozenieUctZav", "Cesta na uloženie závierky")>
    Public Property CestaNaUlozenieUctZav() As String
        Get
            Return _CestaNaUlozenieUctZav
        End Get
        Set
            SetPropertyValue(Of String)("CestaNaUlozenieUctZav", _CestaNaUlozenieUctZav, Value)
        End Set
    End Property

    Private _Napocet As UctZavNapocet
    Private _NapocetOld As UctZavNapocetOld

    ''' <summary>
    ''' XPO calls AfterConstruction only for objects created in code, not for ones loaded from the
    ''' database; this override adds nothing beyond the base call.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Public ReadOnly Property Napocet() As UctZavNapocet
        Get
            ' VB's And evaluates both operands. If the object is already invalidated before first
            ' access, the property returns Nothing; a helper created earlier is kept and returned
            ' even after invalidation.
            If _Napocet Is Nothing And Not IsInvalidated Then
                _Napocet = New UctZavNapocet(Me.oAplikaciaData, Me)
            End If
            Return _Napocet
        End Get
    End Property

    Public ReadOnly Property NapocetOld() As UctZavNapocetOld
        Get
            ' Same lazy creation as Napocet: one UctZavNapocetOld per report, bound to this report
            ' and its application data.
            If _NapocetOld Is Nothing And Not IsInvalidated Then
                _NapocetOld = New UctZavNapocetOld(Me.oAplikaciaData, Me)
            End If
            Return _NapocetOld
        End Get
    End Property

    Protected Overrides Sub OnSaving()
        ' Raises the flag when GenRiadkyPoHS changed, or when it is on and the ZoznamHS text
        ' changed; changes to ZoznamHS are ignored while it is off. For a new object the old
        ' values come back as Nothing, which CBool turns into False and which VB string comparison
        ' treats as an empty string.
        If CBool(GetOldValue("GenRiadkyPoHS")) <> Me.GenRiadkyPoHS OrElse (Me.GenRiadkyPoHS And CStr(GetOldValue("ZoznamHS")) <> Me.ZoznamHS) Then
            Me.VymazatRiadkyVykazu = True
        End If
        ' The flag is set before the base OnSaving runs, so it is part of the values saved in this
        ' same save.
        MyBase.OnSaving()
    End Sub
End Class
