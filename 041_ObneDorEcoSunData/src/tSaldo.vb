' Keeps one ledger record for a source document, with totals rolled up from its tSaldoPol items in
' Polozky, one-character state flags, and expression-based aging and by-date figures that XPO can
' evaluate in memory or in queries. The record finds its source object through Tabulka, OidZdroj
' and RokZdroja, and opens and caches a unit of work per year when the source lives in another
' year. OnSaving runs SumujUhradene and then PrepocetPoslane. SumujUhradene classifies items,
' totals them and then calls SetU, SetUz and VybavSplatkovyKalendar in that order. OnSaved then
' updates the job, linked orders and the document's bank account. NapocitajPenale creates
' tSaldoPenale rows in the same Uow and leaves their sum in the non-persistent NapocitanePenale.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The attributes register the type for two application types and map it to the Saldo table. The
''' class is persisted through the XpoEcoSun base, which supplies the session, Uow and the
''' AplikacnaLogikaVypnuta switch that most methods below check before doing any work.
''' </summary>
<Aplikacia(eAplikaciaTyp.Ecosun), Aplikacia(eAplikaciaTyp.Jaldebex), NazovTabulky("Saldo", "Saldo"),
 VXOznac(VXOznacAttribute.TypOznacovaniaVX.OZ)>
Public Class tSaldo
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared fields hold one value per type, not per record, so every tSaldo in the process sees
    ''' the same form types.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
    ''' <summary>
    ''' Read only by SumujUhradene. When False, an item with no amounts is forced to Predpis and
    ''' left out of the totals. The exception is an item that is already an Úhrada on a record that
    ''' has been saved before.
    ''' </summary>
    <NonPersistent>
    Public PovolNulovePolozky As Boolean

    ''' <summary>
    ''' Each new instance registers a fresh tSaldoValidator with the global validator list and binds
    ''' the returned validator to itself through InitValidator.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim v As ValidatorBase = ValidatorGlobal.PridajValidator(New tSaldoValidator)
        MyBase.InitValidator(v)
    End Sub

    Public Overrides ReadOnly Property PodporujeDeleteBezVyhladaniaReferencii As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The base copy brings along all items. Every non-Predpis item in the copy is then cleared
    ''' with VynulujVsetkyProperty and deleted in the Uow, so the copy keeps only its Predpis items.
    ''' The items are gathered into a list first so that the deletion does not change the collection
    ''' while it is being enumerated.
    ''' </summary>
    Public Overrides Function Kopia() As XPObjectObneDor
        Dim kopiaSaldo As tSaldo = MyBase.Kopia
        Dim oidPolzosListu As New List(Of tSaldoPol)
        For Each sp As tSaldoPol In kopiaSaldo.Uhrady
            sp.VynulujVsetkyProperty()
            oidPolzosListu.Add(sp)
        Next
        ' The deletion goes through the same Uow as the copy, so it takes effect only when that
        ' unit of work is committed.
        Uow.Delete(oidPolzosListu)
        Return kopiaSaldo
    End Function

    Private _pohybClenenieOid As Guid

    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "PohybClenenie", "Pohyb členenie")>
    Public Property PohybClenenieOid As Guid
        Get
            Return _pohybClenenieOid
        End Get
        Set(value As Guid)
            SetPropertyValue("PohybClenenieOid", _pohybClenenieOid, value)
        End Set
    End Property

    Private _NovyRozpisUhradJU As Boolean

    Public Property NovyRozpisUhradJU As Boolean
        Get
            Return _NovyRozpisUhradJU
        End Get
        Set(value As Boolean)
            SetPropertyValue("NovyRozpisUhradJU", _NovyRozpisUhradJU, value)
        End Set
    End Property

    Private _ReviziaRozuctovaniaJU As Long

    Public Property ReviziaRozuctovaniaJU As Long
        Get
            Return _ReviziaRozuctovaniaJU
        End Get
        Set(value As Long)
            SetPropertyValue("ReviziaRozuctovaniaJU", _ReviziaRozuctovaniaJU, value)
        End Set
    End Property

    Private _formaUhrady As eFormaUhrady

    <DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "FormaUhrady", "Forma úhrady")>
    Public Property FormaUhrady As eFormaUhrady
        Get
            Return _formaUhrady
        End Get
        Set(value As eFormaUhrady)
            SetPropertyValue("FormaUhrady", _formaUhrady, value)
        End Set
    End Property

    Private _partner As tOrganizacia

    <GroupField("Kategorizácia"), DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Partner", "Partner")>
    Public Property Partner As tOrganizacia
        Get
            Return _partner
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue("Partner", _partner, value)
        End Set
    End Property

    Private _vfp_Apol As Boolean

    Public Property Vfp_Apol As Boolean
        Get
            Return _vfp_Apol
        End Get
        Set(value As Boolean)
            SetPropertyValue("Vfp_Apol", _vfp_Apol, value)
        End Set
    End Property

    ''' <summary>
    ''' The negated condition reduces to this: theObject is a tDokladVE, a tDokladPE or a tSaldoPol.
    ''' For those objects the member is cleared and KontrolovatReferencie is switched off before the
    ''' base call. That property is reached by late binding on Object, so it must exist on each of
    ''' those types at run time.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As XPMemberInfo) As Object
        If Not (Not TypeOf theObject Is tDokladVE AndAlso Not TypeOf theObject Is tDokladPE) OrElse TypeOf theObject Is tSaldoPol Then
            ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function

    Private _manualneZadane As Boolean

    Public Property ManualneZadane As Boolean
        Get
            Return _manualneZadane
        End Get
        Set(value As Boolean)
            SetPropertyValue("ManualneZadane", _manualneZadane, value)
        End Set
    End Property

    Private _zaz_hpr As String

    <Indexed, Size(8), DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Zaz_hpr", "Zaz_hpr"), GroupField("VFP")>
    Public Property Zaz_hpr As String
        Get
            Return _zaz_hpr
        End Get
        Set(value As String)
            SetPropertyValue("Zaz_hpr", _zaz_hpr, value)
        End Set
    End Property

#Region "Record Information"
    ''' <summary>
    ''' Poznamka holds the rich text. Its setter also refreshes PoznamkaText, so set Poznamka rather
    ''' than PoznamkaText to keep the two in step.
    ''' </summary>
    Private _poznamka As String

    <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka As String
        Set(value As String)
            MyBase.SetPropertyValue("Poznamka", _poznamka, value)
            ' SetRtfText writes the value given for Poznamka into the PoznamkaText member as well,
            ' after the rich-text value has been stored.
            MyBase.SetRtfText("PoznamkaText", value)
        End Set
        Get
            Return _poznamka
        End Get
    End Property

    Private _poznamkaText As String

    <Size(SizeAttribute.Unlimited)>
    Public Property PoznamkaText As String
        Get
            Return _poznamkaText
        End Get
        Set(value As String)
            SetPropertyValue("PoznamkaText", _poznamkaText, value)
        End Set
    End Property
#End Region


#Region "Flags"
    Private _dph68D As Boolean

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Dph68D", "DPH podľa par.68D"), GroupField("Príznaky"), ShowInGrid>
    Public Property Dph68D As Boolean
        Get
            Return _dph68D
        End Get
        Set(value As Boolean)
            SetPropertyValue("Dph68D", _dph68D, value)
        End Set
    End Property

    Private _jCD As Boolean

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "JCD", "JCD"), GroupField("Príznaky"), ShowInGrid>
    Public Property JCD As Boolean
        Get
            Return _jCD
        End Get
        Set(value As Boolean)
            SetPropertyValue("JCD", _jCD, value)
        End Set
    End Property

#End Region


#Region "Saldo identification fields"
    ''' <summary>
    ''' Typ decides the sign of RucneZadanaCiastkaZnamienko, the TypPlatby chosen in SumujUhradene,
    ''' the account used for closing exchange differences and OpravBuNaDoklade. It is indexed
    ''' because filters select on it.
    ''' </summary>
    Private _typ As eTypNorritec

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Typ", "Typ norritec"), Indexed>
    Public Property Typ As eTypNorritec
        Get
            Return _typ
        End Get
        Set(value As eTypNorritec)
            SetPropertyValue("Typ", _typ, value)
        End Set
    End Property

    ''' <summary>
    ''' Agenda feeds the Zavazok and Pohladavka aliases, which compare it with -1 and 1. It also
    ''' picks the text built in DajPoznamkuUhrady.
    ''' </summary>
    Private _agenda As eSaldoAgenda

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Agenda", "Agenda norritec"), Indexed>
    Public Property Agenda As eSaldoAgenda
        Get
            Return _agenda
        End Get
        Set(value As eSaldoAgenda)
            SetPropertyValue("Agenda", _agenda, value)
        End Set
    End Property

    Private _organizacia As tOrganizacia

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue("Organizacia", _organizacia, value)
        End Set
    End Property

    Private _varSymbol As String

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "VarSymbol", "Var.symbol"), Size(100)>
    Public Property VarSymbol As String
        Get
            Return _varSymbol
        End Get
        Set(value As String)
            SetPropertyValue("VarSymbol", _varSymbol, value)
        End Set
    End Property

    Private _konstantnySymbol As String

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "KonstantnySymbol", "Kon.symbol"), Size(100)>
    Public Property KonstantnySymbol As String
        Get
            Return _konstantnySymbol
        End Get
        Set(value As String)
            SetPropertyValue("KonstantnySymbol", _konstantnySymbol, value)
        End Set
    End Property

    Private _specifickySymbol As String

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "SpecifickySymbol", "Spec.symbol"), Size(100)>
    Public Property SpecifickySymbol As String
        Get
            Return _specifickySymbol
        End Get
        Set(value As String)
            SetPropertyValue("SpecifickySymbol", _specifickySymbol, value)
        End Set
    End Property

    Private _cisloDokladu As Long

    ''' <summary>
    ''' Zdrojový doklad 
    ''' </summary>
    <DevExpress.Utils.Filtering.FilterLookup>
    Public Property CisloDokladu As Long
        Get
            Return _cisloDokladu
        End Get
        Set(value As Long)
            SetPropertyValue("CisloDokladu", _cisloDokladu, value)
        End Set
    End Property

    Private _CisloOP As String

    <GroupField("Kategorizácia"), ShowInGrid, DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CisloOP", "Číslo OP"),
     Size(50)>
    Public Property CisloOP As String
        Get
            Return _CisloOP
        End Get
        Set(value As String)
            SetPropertyValue("CisloOP", _CisloOP, value)
        End Set
    End Property

    Private _datum As Date

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set(value As Date)
            SetPropertyValue("Datum", _datum, value)
        End Set
    End Property

    Private _datumSplatnosti As Date

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "DatumSplatnosti", "Dátum splatnosti"), Indexed>
    Public Property DatumSplatnosti As Date
        Get
            Return _datumSplatnosti
        End Get
        Set(value As Date)
            SetPropertyValue("DatumSplatnosti", _datumSplatnosti, value)
        End Set
    End Property
#End Region

#Region "SaldoProperty Agenda alebo DruhNorritec"

    Private _dobropis As Boolean

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Dobropis", "Dobropis"), HromadnaZmenaPovolena("")>
    Public Property Dobropis As Boolean
        Get
            Return _dobropis
        End Get
        Set(value As Boolean)
            SetPropertyValue("Dobropis", _dobropis, value)
        End Set
    End Property

#End Region

#Region "Sumačné polia"
    ''' <summary>
    ''' Predpis, CmPredpis, Uhrada, CmUhrada, UhradaBankou and CmUhradaBankou are overwritten from
    ''' Polozky on every SumujUhradene. Values set by hand survive only while SumujUhradene does not
    ''' run, for example when NepocitajUhrady is set or application logic is off.
    ''' </summary>
    Private _predpis As Decimal

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Predpis", "Predpis")>
    Public Property Predpis As Decimal
        Get
            Return _predpis
        End Get
        Set(value As Decimal)
            SetPropertyValue("Predpis", _predpis, value)
        End Set
    End Property

    Private _CmPredpis As Decimal

    <DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "CmPredpis", "Predpis v CM")>
    Public Property CmPredpis As Decimal
        Get
            Return _CmPredpis
        End Get
        Set(value As Decimal)
            SetPropertyValue("CmPredpis", _CmPredpis, value)
        End Set
    End Property

    ''' <summary>
    ''' This value is not stored in the database and is hidden from grids. It exists only on the
    ''' object in memory.
    ''' </summary>
    Private _rucneZadanaCiastka As Decimal

    <NonPersistent, ShowInGrid(InGrid.Nie), DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "RucneZadanaCiastka", "Ručne zadaná čiastka")>
    Public Property RucneZadanaCiastka As Decimal
        Get
            Return _rucneZadanaCiastka
        End Get
        Set(value As Decimal)
            SetPropertyValue("RucneZadanaCiastka", _rucneZadanaCiastka, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the default indexed property. The value keeps its sign for the two receivable Typ
    ''' values or when MenitZnamienko is False, and is negated otherwise. For example, with Typ
    ''' Záväzky, RucneZadanaCiastka 100 and MenitZnamienko True, the result is -100.
    ''' </summary>
    Default Public ReadOnly Property RucneZadanaCiastkaZnamienko(MenitZnamienko As Boolean) As Decimal
        Get
            If Typ = eTypNorritec.Pohľadávky Or Typ = eTypNorritec.PredfaktúryPohľadávky Or Not MenitZnamienko Then
                Return RucneZadanaCiastka
            Else
                Return RucneZadanaCiastka * -1
            End If
        End Get
    End Property

    Private _dph As Decimal

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DPH", "DPH")>
    Public Property Dph As Decimal
        Get
            Return _dph
        End Get
        Set(value As Decimal)
            SetPropertyValue("Dph", _dph, value)
        End Set
    End Property

    Private _CmDph As Decimal

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CmDph", "CM DPH")>
    Public Property CmDph As Decimal
        Get
            Return _CmDph
        End Get
        Set(value As Decimal)
            SetPropertyValue("CmDph", _CmDph, value)
        End Set
    End Property

    Private _uhrada As Decimal

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Uhrada", "Úhrada")>
    Public Property Uhrada As Decimal
        Get
            Return _uhrada
        End Get
        Set(value As Decimal)
            SetPropertyValue("Uhrada", _uhrada, value)
        End Set
    End Property

    Private _CmUhrada As Decimal

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "CmUhrada", "Úhrada v CM")>
    Public Property CmUhrada As Decimal
        Get
            Return _CmUhrada
        End Get
        Set(value As Decimal)
            SetPropertyValue("CmUhrada", _CmUhrada, value)
        End Set
    End Property

    Private _UhradaBankou As Decimal

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "UhradaBankou", "Uhrada bankou")>
    Public Property UhradaBankou As Decimal
        Get
            Return _UhradaBankou
        End Get
        Set(value As Decimal)
            SetPropertyValue("UhradaBankou", _UhradaBankou, value)
        End Set
    End Property

    Private _CmUhradaBankou As Decimal

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "CmUhradaBankou", "Uhrada bankou v CM")>
    Public Property CmUhradaBankou As Decimal
        Get
            Return _CmUhradaBankou
        End Get
        Set(value As Decimal)
            SetPropertyValue("CmUhradaBankou", _CmUhradaBankou, value)
        End Set
    End Property

    ''' <summary>
    ''' SumujUhradene resets this to Date.MinValue and then keeps the latest non-empty date among
    ''' the payment items. A record with no dated payments therefore holds MinValue.
    ''' </summary>
    Private _datumPoslednejUhrady As Date

    <ShowInGrid, DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "DatumPoslednejUhrady", "Dátum poslednej úhrady")>
    Public Property DatumPoslednejUhrady As Date
        Get
            Return _datumPoslednejUhrady
        End Get
        Set(value As Date)
            SetPropertyValue("DatumPoslednejUhrady", _datumPoslednejUhrady, value)
        End Set
    End Property

    ''' <summary>
    ''' Rozdiel is Predpis minus Uhrada as of the last SumujUhradene. SetU, the aging aliases,
    ''' Zavazok, Pohladavka and the closing exchange difference all read it.
    ''' </summary>
    Private _rozdiel As Decimal

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Rozdiel", "Rozdiel")>
    Public Property Rozdiel As Decimal
        Get
            Return _rozdiel
        End Get
        Set(value As Decimal)
            SetPropertyValue("Rozdiel", _rozdiel, value)
        End Set
    End Property

    Private _cmRozdiel As Decimal

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "CmRozdiel", "Rozdiel v CM")>
    Public Property CmRozdiel As Decimal
        Get
            Return _cmRozdiel
        End Get
        Set(value As Decimal)
            SetPropertyValue("CmRozdiel", _cmRozdiel, value)
        End Set
    End Property

    ''' <summary>
    ''' OnChanged fills this from the organisation's StavSaldo whenever Organizacia changes and that
    ''' organisation has one.
    ''' </summary>
    Private _stav As tStavSaldo

    <HromadnaZmenaPovolena("Nazov")>
    Public Property Stav As tStavSaldo
        Get
            Return _stav
        End Get
        Set(value As tStavSaldo)
            SetPropertyValue("Stav", _stav, value)
        End Set
    End Property


    ''' <summary>
    ''' When Rozdiel is 0, the bucket uses the days from DatumSplatnosti to DatumPoslednejUhrady.
    ''' Otherwise it uses the days from DatumSplatnosti to now. The bounds are at most 0, 14, 30, 60
    ''' and 90 days, then above. For example, due on the 1st, unpaid, read on the 20th gives 19 days
    ''' and 'Do 30 dní'. The leading space on ' V splatnosti' places that label before the others in
    ''' ordinal text order.
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "HranicaOmesk", "Hranica omeškania")>
    <PersistentAlias("iif(Rozdiel=0,iif(DateDiffDay(DatumSplatnosti, DatumPoslednejUhrady)<=0, ' V splatnosti', iif(DateDiffDay(DatumSplatnosti, DatumPoslednejUhrady)<=14, 'Do 14 dní', iif(DateDiffDay(DatumSplatnosti, DatumPoslednejUhrady)<=30, 'Do 30 dní', iif(DateDiffDay(DatumSplatnosti, DatumPoslednejUhrady)<=60, 'Do 60 dní', iif(DateDiffDay(DatumSplatnosti, DatumPoslednejUhrady)<=90, 'Do 90 dní', 'Nad 90 dní'))))),iif(DateDiffDay(DatumSplatnosti, Now())<=0, ' V splatnosti', iif(DateDiffDay(DatumSplatnosti, Now())<=14, 'Do 14 dní', iif(DateDiffDay(DatumSplatnosti, Now())<=30, 'Do 30 dní', iif(DateDiffDay(DatumSplatnosti, Now())<=60, 'Do 60 dní', iif(DateDiffDay(DatumSplatnosti, Now())<=90, 'Do 90 dní', 'Nad 90 dní'))))))")>
    Public ReadOnly Property HranicaOmesk() As String
        Get
            ' EvaluateAlias computes the PersistentAlias expression against this object. The same
            ' expression can also be used in criteria and sorting on the server.
            Return EvaluateAlias("HranicaOmesk")
        End Get

    End Property

    ''' <summary>
    ''' This uses the same choice of end date as HranicaOmesk but returns the day count, clamped at
    ''' 0. For example, a payment made 5 days before the due date gives 0 and not -5.
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Omeskanie", "Omeškanie")>
    <PersistentAlias("iif(Rozdiel=0,iif(DateDiffDay(DatumSplatnosti, DatumPoslednejUhrady)<=0, 0, DateDiffDay(DatumSplatnosti, DatumPoslednejUhrady)),iif(DateDiffDay(DatumSplatnosti, Now())<=0, 0, DateDiffDay(DatumSplatnosti, Now())))")>
    Public ReadOnly Property Omeskanie() As Integer
        Get
            Return EvaluateAlias("Omeskanie")

        End Get

    End Property


    ''' <summary>
    ''' This is the by-date variant of HranicaOmesk. Settlement is judged by RozdielkDatumu, and the
    ''' open case measures up to Custom('SaldoDatum'). In that open case each bound is one day
    ''' higher (1, 15, 31, 61, 91), so 15 days still reads 'Do 14 dní'.
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "HranicaOmeskaniaKDatumu", "Hranica omeškania k dátumu"), GroupField("Doplnkové polia")>
    <PersistentAlias("iif(RozdielkDatumu=0,iif(DateDiffDay(DatumSplatnosti, DatumPoslednejUhrady)<=0, ' V splatnosti', iif(DateDiffDay(DatumSplatnosti, DatumPoslednejUhrady)<=14, 'Do 14 dní', iif(DateDiffDay(DatumSplatnosti, DatumPoslednejUhrady)<=30, 'Do 30 dní', iif(DateDiffDay(DatumSplatnosti, DatumPoslednejUhrady)<=60, 'Do 60 dní', iif(DateDiffDay(DatumSplatnosti, DatumPoslednejUhrady)<=90, 'Do 90 dní', 'Nad 90 dní'))))),iif(DateDiffDay(DatumSplatnosti, Custom('SaldoDatum'))<=1, ' V splatnosti', iif(DateDiffDay(DatumSplatnosti, Custom('SaldoDatum'))<=15, 'Do 14 dní', iif(DateDiffDay(DatumSplatnosti, Custom('SaldoDatum'))<=31, 'Do 30 dní', iif(DateDiffDay(DatumSplatnosti, Custom('SaldoDatum',Datum))<=61, 'Do 60 dní', iif(DateDiffDay(DatumSplatnosti, Custom('SaldoDatum'))<=91, 'Do 90 dní', 'Nad 90 dní'))))))")>
    Public ReadOnly Property HranicaOmeskaniaKDatumu() As String
        Get
            Return EvaluateAlias("HranicaOmeskaniaKDatumu")
        End Get

    End Property

    ''' <summary>
    ''' When RozdielkDatumu is 0, the raw day difference is returned without clamping. Otherwise the
    ''' days up to Custom('SaldoDatum') are clamped at 0 and reduced by one, so 10 days gives 9.
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "OmeskanieKDatumu", "Omeškanie k dátumu"), GroupField("Doplnkové polia")>
    <PersistentAlias("iif(RozdielkDatumu=0,DateDiffDay(DatumSplatnosti, DatumPoslednejUhrady),iif(DateDiffDay(DatumSplatnosti, Custom('SaldoDatum'))<=0, 0, DateDiffDay(DatumSplatnosti, Custom('SaldoDatum'))-1))")>
    Public ReadOnly Property OmeskanieKDatumu() As Integer
        Get
            Return EvaluateAlias("OmeskanieKDatumu")
        End Get

    End Property

    ''' <summary>
    ''' This reads the flag written by SetU. 'U' and '+' count as paid, so an overpaid record is
    ''' both Uhradene and Nevyrovnane.
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Uhradene", "Uhradené")>
    <PersistentAlias("U='U' or U='+'")>
    Public ReadOnly Property Uhradene() As Boolean
        Get
            Return EvaluateAlias("Uhradene")
        End Get

    End Property

    ''' <summary>
    ''' '-', '+' and a single space count as not settled. 'U' is the only value from SetU that makes
    ''' this false.
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Nevyrovnane", "Nevyrovnané")>
    <PersistentAlias("U='-' or U='+' or U=' ' ")>
    Public ReadOnly Property Nevyrovnane() As Boolean
        Get
            Return EvaluateAlias("Nevyrovnane")
        End Get

    End Property

    ''' <summary>
    ''' This is true once today's date is later than DatumSplatnosti. It ignores whether the record
    ''' has been paid.
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "PoSplatnosti", "Po splatnosti")>
    <PersistentAlias("DateDiffDay(DatumSplatnosti, GetDate(Now()))>0")>
    Public ReadOnly Property PoSplatnosti() As Boolean
        Get
            Return EvaluateAlias("PoSplatnosti")
        End Get

    End Property

    ''' <summary>
    ''' Only records whose Agenda stores -1 report their Rozdiel here; all others report 0.
    ''' Pohladavka below does the same for Agenda 1.
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Zavazok", "Záväzok")>
    <PersistentAlias("iif(Agenda=-1,Rozdiel,0)")>
    Public ReadOnly Property Zavazok() As Decimal
        Get
            Return EvaluateAlias("Zavazok")
        End Get

    End Property

    <ShowInGrid, DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Pohladavka", "Pohľadávka")>
    <PersistentAlias("iif(Agenda=1,Rozdiel,0)")>
    Public ReadOnly Property Pohladavka() As Decimal
        Get
            Return EvaluateAlias("Pohladavka")
        End Get

    End Property


    <ShowInGrid, DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "PredpisBezDPH", "Predpis bez DPH")>
    <PersistentAlias("Predpis-Dph")>
    Public ReadOnly Property PredpisBezDPH() As Decimal
        Get
            Return EvaluateAlias("PredpisBezDPH")
        End Get

    End Property

    ''' <summary>
    ''' This takes the items dated on the latest date found in Polozky, Predpis items included, and
    ''' keeps those with a nonzero Uhrada. It returns the highest FormaUhrady among them. If no item
    ''' on that date has a payment, the aggregate yields no value.
    ''' </summary>
    <PersistentAlias("Polozky[Datum=^.Polozky.Max(Datum) And Uhrada <> 0].Max(FormaUhrady)")>
    Public ReadOnly Property FormaPoslednejUhrady() As eFormaUhrady
        Get
            Return EvaluateAlias("FormaPoslednejUhrady")
        End Get
    End Property

    ''' <summary>
    ''' This mirrors FormaPoslednejUhrady on the earliest item date and takes the lowest FormaUhrady
    ''' among the paying items on that date.
    ''' </summary>
    <PersistentAlias("Polozky[Datum=^.Polozky.Min(Datum) And Uhrada <> 0].Min(FormaUhrady)")>
    Public ReadOnly Property FormaPrvejUhrady() As eFormaUhrady
        Get
            Return EvaluateAlias("FormaPrvejUhrady")
        End Get
    End Property


    ''' <summary>
    ''' This joins the DruhDokladu.Druh of all items whose Typ equals 2 into one string separated by
    ''' ', '.
    ''' </summary>
    <PersistentAlias("[Polozky][Typ=2].LISTAGG(DruhDokladu.Druh,', ')")>
    Public ReadOnly Property DruhDokladuPredpisu() As String
        Get
            Return EvaluateAlias("DruhDokladuPredpisu")
        End Get
    End Property

    ''' <summary>
    ''' The text is left empty unless Polozky holds more than one item, so a record with a single
    ''' item shows no form of payment.
    ''' </summary>
    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "FormaPrvejUhrady", "Forma prvej úhrady")>
    Public ReadOnly Property FormaPrvejUhradyPopis() As String
        Get
            Dim tmpFormaUhrady = String.Empty
            ' Retazce.GetEnumDescription turns the enum value from FormaPrvejUhrady into its
            ' display text. That property evaluates its alias on every read.
            If Polozky.Count > 1 Then tmpFormaUhrady = Retazce.GetEnumDescription(FormaPrvejUhrady)
            Return tmpFormaUhrady
        End Get
    End Property

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "FormaPoslednejUhrady", "Forma poslednej úhrady")>
    Public ReadOnly Property FormaPoslednejUhradyPopis() As String
        Get
            Dim tmpFormaUhrady = String.Empty
            If Polozky.Count > 1 Then tmpFormaUhrady = Retazce.GetEnumDescription(FormaPoslednejUhrady)
            Return tmpFormaUhrady
        End Get
    End Property

    ''' <summary>
    ''' TypPlatby is derived in SumujUhradene from Typ and the sign of Predpis. PrepocetPoslane and
    ''' the final Poslane reset both depend on it.
    ''' </summary>
    Private _TypPlatby As eTypPlatbySaldo

    <Indexed>
    Public Property TypPlatby As eTypPlatbySaldo
        Get
            Return _TypPlatby
        End Get
        Set(value As eTypPlatbySaldo)
            SetPropertyValue("TypPlatby", _TypPlatby, value)
        End Set
    End Property

    ''' <summary>
    ''' Poslane is rebuilt by PrepocetPoslane, starting from PoslanePocStav, on every save. It is
    ''' adjusted between saves by AktualizujPoslane and zeroed by SumujUhradene once the record is
    ''' settled.
    ''' </summary>
    Private _Poslane As Decimal

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Poslane", "Poslané na úhradu")>
    Public Property Poslane As Decimal
        Get
            Return _Poslane
        End Get
        Set(value As Decimal)
            SetPropertyValue("Poslane", _Poslane, value)
        End Set
    End Property

    ''' <summary>
    ''' PoslanePocStav is the starting value of Poslane in PrepocetPoslane. Orders and payments
    ''' dated on or before PoslanePocstavDatum are ignored there, so this pair works as an opening
    ''' balance.
    ''' </summary>
    Private _poslanePocStav As Decimal

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "PoslanePocStav", "Poslané poč.stav")>
    Public Property PoslanePocStav As Decimal
        Get
            Return _poslanePocStav
        End Get
        Set(value As Decimal)
            SetPropertyValue("PoslanePocStav", _poslanePocStav, value)
        End Set
    End Property

    Private _poslanePocstavDatum As Date

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "PoslanePocstavDatum", "Poslané-dátum poč.stavu")>
    Public Property PoslanePocstavDatum As Date
        Get
            Return _poslanePocstavDatum
        End Get
        Set(value As Date)
            SetPropertyValue("PoslanePocstavDatum", _poslanePocstavDatum, value)
        End Set
    End Property

    Private _PoslaneCM As Decimal

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "_PoslaneCM", "Poslané na úhradu CM")>
    Public Property PoslaneCM As Decimal
        Get
            Return _PoslaneCM
        End Get
        Set(value As Decimal)
            SetPropertyValue("_PoslaneCM", _PoslaneCM, value)
        End Set
    End Property

    Private _poslanePocStavCM As Decimal

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "PoslanePocStavCM", "Poslané poč.stav CM")>
    Public Property PoslanePocStavCM As Decimal
        Get
            Return _poslanePocStavCM
        End Get
        Set(value As Decimal)
            SetPropertyValue("PoslanePocStavCM", _poslanePocStavCM, value)
        End Set
    End Property

    Private _poslaneZapocet As Decimal

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "PoslaneZapocet", "Poslané na zápočet")>
    Public Property PoslaneZapocet As Decimal
        Get
            Return _poslaneZapocet
        End Get
        Set(value As Decimal)
            SetPropertyValue("PoslaneZapocet", _poslaneZapocet, value)
        End Set
    End Property

    Private _cmPoslaneZapocet As Decimal

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "CmPoslaneZapocet", "Poslané na zápočet CM")>
    Public Property CmPoslaneZapocet As Decimal
        Get
            Return _cmPoslaneZapocet
        End Get
        Set(value As Decimal)
            SetPropertyValue("CmPoslaneZapocet", _cmPoslaneZapocet, value)
        End Set
    End Property

#End Region

    Private _cudziaMena As Boolean

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "CudziaMena", "Cudzia mena")>
    Public Property CudziaMena As Boolean
        Get
            Return _cudziaMena
        End Get
        Set(value As Boolean)
            SetPropertyValue("CudziaMena", _cudziaMena, value)
        End Set
    End Property

    Private _Mena As tMena

    <DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "Mena", "Mena"), ShowInGrid>
    Public Property Mena As tMena
        Get
            Return _Mena
        End Get
        Set(value As tMena)
            SetPropertyValue("Mena", _Mena, value)
        End Set
    End Property

    Private _kurz As Decimal

    <DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "Kurz", "Kurz")>
    Public Property Kurz As Decimal
        Get
            Return _kurz
        End Get
        Set(value As Decimal)
            SetPropertyValue("Kurz", _kurz, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the average rate implied by the totals, CmPredpis divided by Predpis. It returns 0
    ''' when Predpis is 0 to avoid a division by zero. For example, CmPredpis 1000 and Predpis 40
    ''' give 25.
    ''' </summary>
    Public ReadOnly Property KurzNezaokruhleny As Decimal
        Get
            If Predpis = 0 Then Return 0
            Return CmPredpis / Predpis
        End Get
    End Property

    Private _priUhradeGenerovatZavazok As Boolean

    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "PriUhradeGenerovatZavazok", "Pri úhrade generovať záväzok"), GroupField("Príznaky")>
    Public Property PriUhradeGenerovatZavazok As Boolean
        Get
            Return _priUhradeGenerovatZavazok
        End Get
        Set(value As Boolean)
            SetPropertyValue("PriUhradeGenerovatZavazok", _priUhradeGenerovatZavazok, value)
        End Set
    End Property

    ''' <summary>
    ''' Besides the lookup below, NapocitajZabezpekyNaZakazke uses this key to pair a record with a
    ''' payment item of another record on the same job. A non-empty value is enough to trigger that
    ''' recalculation on save.
    ''' </summary>
    Private _saldoPolZdrojOid As Guid

    <Indexed>
    Public Property SaldoPolZdrojOid As Guid
        Get
            Return _saldoPolZdrojOid
        End Get
        Set(value As Guid)
            SetPropertyValue("SaldoPolZdrojOid", _saldoPolZdrojOid, value)
        End Set
    End Property

    Private _saldoPolZdroj As tSaldoPol

    ''' <summary>
    ''' An empty Guid gives Nothing. Otherwise the item is loaded by key from this record's Uow, so
    ''' it must belong to the current year's database.
    ''' </summary>
    Public ReadOnly Property SaldoPolZdroj As tSaldoPol
        Get
            If _saldoPolZdrojOid = Nothing Then Return Nothing
            Return If(_saldoPolZdroj, Uow.GetObjectByKey(Of tSaldoPol)(_saldoPolZdrojOid))
        End Get
    End Property

    Private _Zdroj As XPObjectObneDor = Nothing

    ''' <summary>
    ''' The source object is resolved lazily from Tabulka, a class name looked up in this
    ''' application's assembly, and from OidZdroj. The result is cached in _Zdroj, so later changes
    ''' to Tabulka, OidZdroj or RokZdroja are not picked up by an instance that has already resolved
    ''' it. An empty RokZdroja or the current application year uses this Uow; any other year goes
    ''' through DajRokUow.
    ''' </summary>
    Public ReadOnly Property Zdroj As XPObjectObneDor
        Get
            Dim rokUow As UnitOfWorkEcoSun
            ' With an empty Tabulka nothing is looked up, and the property returns whatever
            ' SetZdroj stored, or Nothing.
            If _Zdroj Is Nothing AndAlso Not String.IsNullOrEmpty(Tabulka) Then
                Dim nazovAssembly As String = My.Application.Info.AssemblyName
                Dim objInfo As XPClassInfo

                If ExtensionsString.IsEmpty(RokZdroja) OrElse RokZdroja = Uow.AplikaciaData.ROT.AppRok.Rok Then
                    objInfo = Session.GetClassInfo(nazovAssembly, Tabulka)
                    _Zdroj = Uow.GetObjectByKey(objInfo, OidZdroj)
                Else
                    rokUow = DajRokUow()
                    objInfo = rokUow.GetClassInfo(nazovAssembly, Tabulka)
                    _Zdroj = rokUow.GetObjectByKey(objInfo, OidZdroj)
                End If
            End If
            Return _Zdroj
        End Get
    End Property

    ''' <summary>
    ''' This fills the cache directly, so Zdroj and Doklad return the given object without any
    ''' lookup or opening of another year's unit of work.
    ''' </summary>
    Public Sub SetZdroj(lZdroj As XPObjectObneDor)
        _Zdroj = lZdroj
    End Sub

    ''' <summary>
    ''' This keeps one unit of work per RokZdroja in a Dictionary stored in the session's
    ''' PomocnyObjekt. Every tSaldo sharing that session therefore reuses the same unit of work for
    ''' a given year. If PomocnyObjekt holds anything other than such a dictionary, it is replaced
    ''' by a new empty one.
    ''' </summary>
    Private Function DajRokUow() As UnitOfWorkEcoSun
        Dim tmpUow As UnitOfWorkEcoSun
        Dim slovnik As Dictionary(Of String, UnitOfWorkEcoSun)

        Dim obsah = CType(Session, UnitOfWorkEcoSun).PomocnyObjekt

        If obsah Is Nothing OrElse TryCast(obsah, Dictionary(Of String, UnitOfWorkEcoSun)) Is Nothing Then
            slovnik = New Dictionary(Of String, UnitOfWorkEcoSun)
            CType(Session, UnitOfWorkEcoSun).PomocnyObjekt = slovnik
        Else
            slovnik = TryCast(obsah, Dictionary(Of String, UnitOfWorkEcoSun))
        End If

        If Not slovnik.ContainsKey(RokZdroja) Then
            Dim lRok As AppRok = Nothing

            ' A year found in HlavneRoky that is not a calendar year is opened by its string key.
            ' Every other value goes through CInt, so RokZdroja must then be numeric text.
            If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(RokZdroja, lRok) AndAlso Not lRok.JeKalendarny Then
                tmpUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokZdroja, eAplikaciaTyp.Ekonomika, "1")
            Else
                tmpUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(RokZdroja), eAplikaciaTyp.Ekonomika, "1")
            End If

            ' The new unit of work is stored before it is returned, so the next record asking for
            ' the same year gets the same instance.
            slovnik.Add(RokZdroja, tmpUow)
        End If

        tmpUow = slovnik(RokZdroja)
        Return tmpUow
    End Function

    ''' <summary>
    ''' DatumV of the source document is preferred. Reading Doklad may resolve Zdroj and open
    ''' another year's unit of work. Without a document, the record's own Datum is used.
    ''' </summary>
    Public ReadOnly Property DatumVystavenia As Date
        Get
            If Not Doklad Is Nothing Then
                Return Doklad.DatumV
            Else
                Return Datum
            End If
        End Get
    End Property

    Private _oidZdroj As Guid

    <Indexed>
    Public Property OidZdroj As Guid
        Get
            Return _oidZdroj
        End Get
        Set(value As Guid)
            SetPropertyValue("OidZdroj", _oidZdroj, value)
        End Set
    End Property

    ''' <summary>
    ''' Tabulka holds the class name that Zdroj resolves through Session.GetClassInfo.
    ''' CisloObjDodavatela and VSOBJ search its lower-case form for fragments to decide whether to
    ''' query.
    ''' </summary>
    Private _tabulka As String

    Public Property Tabulka As String
        Get
            Return _tabulka
        End Get
        Set(value As String)
            SetPropertyValue("Tabulka", _tabulka, value)
        End Set
    End Property

    ''' <summary>
    ''' RokZdroja holds the year key as text of up to six characters. The same text is used as the
    ''' dictionary key in DajRokUow and as the key into HlavneRoky.
    ''' </summary>
    Private _rokZdroja As String

    <Size(6)>
    Public Property RokZdroja As String
        Get
            Return _rokZdroja
        End Get
        Set(value As String)
            SetPropertyValue("RokZdroja", _rokZdroja, value)
        End Set
    End Property

    ''' <summary>
    ''' PrepocetPoslane uses this as a working row. A row from an order item fills Prikaz, and a row
    ''' from a payment item fills UhradaBankou and FormaUhrady. Both kinds carry the Datum used for
    ''' grouping by day.
    ''' </summary>
    Private Class PoslaneTmp
        Friend Prikaz As Decimal
        Friend UhradaBankou As Decimal
        Friend Datum As Date
        Friend FormaUhrady As eFormaUhrady
    End Class

    Private _vlastnyBU As tBankovyUcet

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "VlastnyBU", "Vlastný BU")>
    Public Property VlastnyBU As tBankovyUcet
        Get
            Return _vlastnyBU
        End Get
        Set(value As tBankovyUcet)
            SetPropertyValue("VlastnyBU", _vlastnyBU, value)
        End Set
    End Property

    Private _bankovyUcet As tBankovyUcet

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "BankovyUcet", "Bankový účet")>
    Public Property BankovyUcet As tBankovyUcet
        Get
            Return _bankovyUcet
        End Get
        Set(value As tBankovyUcet)
            SetPropertyValue("BankovyUcet", _bankovyUcet, value)
        End Set
    End Property

    Private _ucet As tUcetAnalytika

    <DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "Ucet", "Účet"), HromadnaZmenaPovolena("Ucet", False)>
    Public Property Ucet As tUcetAnalytika
        Get
            Return _ucet
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue("Ucet", _ucet, value)
        End Set
    End Property

    Private _hS As tHS

    Public Property HS As tHS
        Get
            Return _hS
        End Get
        Set(value As tHS)
            SetPropertyValue("HS", _hS, value)
        End Set
    End Property

    Private _zakazka As tPripad

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Zakazka", "Zákazka")>
    Public Property Zakazka As tPripad
        Get
            Return _zakazka
        End Get
        Set(value As tPripad)
            SetPropertyValue("Zakazka", _zakazka, value)
        End Set
    End Property

    Private _typDokladu As String

    <Size(100), DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "TypDokladu", "Typ dokladu")>
    Public Property TypDokladu As String
        Get
            Return _typDokladu
        End Get
        Set(value As String)
            SetPropertyValue("TypDokladu", _typDokladu, value)
        End Set
    End Property

    ''' <summary>
    ''' SetU writes U and SetUz writes Uz. They hold ' ', '-', '+' or 'U'. The Uhradene and
    ''' Nevyrovnane aliases and the final step of SumujUhradene read U.
    ''' </summary>
    Private _u As String

    <Size(1), Indexed>
    Public Property U As String
        Get
            Return _u
        End Get
        Set(value As String)
            SetPropertyValue("U", _u, value)
        End Set
    End Property

    Private _uz As String

    <Size(1), Indexed>
    Public Property Uz As String
        Get
            Return _uz
        End Get
        Set(value As String)
            SetPropertyValue("Uz", _uz, value)
        End Set
    End Property

    ''' <summary>
    ''' SetUz compares Zaloha with Uhrada. A Zaloha of zero or less always gives Uz a single space.
    ''' </summary>
    Private _zaloha As Decimal

    Public Property Zaloha As Decimal
        Get
            Return _zaloha
        End Get
        Set(value As Decimal)
            SetPropertyValue("Zaloha", _zaloha, value)
        End Set
    End Property

    Private _zodpovedny As tUzivatel

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Zodpovedny", "Zodpovedný"), HromadnaZmenaPovolena("LoginMeno")>
    Public Property Zodpovedny As tUzivatel
        Get
            Return _zodpovedny
        End Get
        Set(value As tUzivatel)
            SetPropertyValue("Zodpovedny", _zodpovedny, value)
        End Set
    End Property

    ''' <summary>
    ''' This sums the Predpis of items whose Datum is strictly before Custom('SaldoDatum'). An item
    ''' dated exactly on that day is left out. UhradakDatumu and RozdielkDatumu below use the same
    ''' filter.
    ''' </summary>
    <PersistentAlias("[<tSaldoPol>][^.Oid = Saldo and Datum < Custom('SaldoDatum')].Sum(Predpis)"), DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "PredpiskDatumu", "Predpis k dátumu")>
    Public ReadOnly Property PredpiskDatumu() As Decimal
        Get
            Return EvaluateAlias("PredpiskDatumu")
        End Get
    End Property

    <PersistentAlias("[<tSaldoPol>][^.Oid = Saldo and Datum < Custom('SaldoDatum')].Sum(Uhrada)"), DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "UhradakDatumu", "Úhrada k dátumu")>
    Public ReadOnly Property UhradakDatumu() As Decimal
        Get
            Return EvaluateAlias("UhradakDatumu")
        End Get
    End Property

    ''' <summary>
    ''' DajPenaleNeuhradenaCast reads this value as the unpaid balance at the start of its penalty
    ''' period, after moving AplikaciaData.DatumSaldo to that date.
    ''' </summary>
    <PersistentAlias("[<tSaldoPol>][^.Oid = Saldo and Datum < Custom('SaldoDatum')].Sum(Rozdiel)"), DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "RozdielkDatumu", "Rozdiel k dátumu")>
    Public ReadOnly Property RozdielkDatumu() As Decimal
        Get
            Return EvaluateAlias("RozdielkDatumu")
        End Get
    End Property

    ''' <summary>
    ''' The association is aggregated, so the items are deleted together with the record.
    ''' SumujUhradene, DajRozdielBezAktualnehoKR and MaZavierkovyKR walk this collection directly.
    ''' </summary>
    <Association("Saldo-Polozka", GetType(tSaldoPol)), Aggregated>
    Public Overridable ReadOnly Property Polozky As XPCollectionSun
        Get
            Return GetCollection("Polozky")
        End Get
    End Property


    <Association("SaldoPenale-Saldo", GetType(tSaldoPenale))>
    <Nekopirovat>
    <Aggregated>
    Public Overridable ReadOnly Property PolozkyPenale As XPCollectionSun
        Get
            Return GetCollection("PolozkyPenale")
        End Get
    End Property

    ''' <summary>
    ''' The penalty methods create tSaldoPenale rows with ZdrojoveSaldo set to this record, and
    ''' those rows appear here. A row whose Saldo is also set counts as already charged when later
    ''' periods are computed.
    ''' </summary>
    <Association("SaldoPenale-ZdrojoveSaldo", GetType(tSaldoPenale))>
    <Nekopirovat>
    Public Overridable ReadOnly Property VygenerovanePenale As XPCollectionSun(Of tSaldoPenale)
        Get
            Return GetCollection(Of tSaldoPenale)("VygenerovanePenale")
        End Get
    End Property


    <Association("OpravnaPolozkaSaldo-Saldo", GetType(tOpravnaPolozkaSaldo)), Aggregated>
    Public Overridable ReadOnly Property OpravnePolozky As XPCollectionSun
        Get
            Return GetCollection("OpravnePolozky")
        End Get
    End Property

    ''' <summary>
    ''' This is true as soon as any tSaldoPenale is attached through PolozkyPenale.
    ''' </summary>
    Public ReadOnly Property PenalizacneSaldo As Boolean
        Get
            Return PolozkyPenale.Count > 0
        End Get
    End Property

#Region "Splatkový kalendár"
    Private _maSplatkovyKalendar As Boolean

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "MaSplatkovyKalendar", "Má splátkový kalendár")>
    Public Property MaSplatkovyKalendar As Boolean
        Get
            Return _maSplatkovyKalendar
        End Get
        Set(value As Boolean)
            SetPropertyValue("MaSplatkovyKalendar", _maSplatkovyKalendar, value)
        End Set
    End Property

    Private _nultaSplatka As Decimal

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "NultaSplatka", "Nultá splátka")>
    Public Property NultaSplatka As Decimal
        Get
            Return _nultaSplatka
        End Get
        Set(value As Decimal)
            SetPropertyValue("NultaSplatka", _nultaSplatka, value)
        End Set
    End Property

    Private _NultaSplatkaDatum As Date

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "NultaSplatkaDatum", "Dátum nultej splátky")>
    Public Property NultaSplatkaDatum As Date
        Get
            Return _NultaSplatkaDatum
        End Get
        Set(value As Date)
            SetPropertyValue("NultaSplatkaDatum", _NultaSplatkaDatum, value)
        End Set
    End Property

    Private _pocetSplatok As Integer

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "PocetSplatok", "Počet splátok")>
    Public Property PocetSplatok As Integer
        Get
            Return _pocetSplatok
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetSplatok", _pocetSplatok, value)
        End Set
    End Property

    Private _rocnaSplatka As Boolean

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "RocnaSplatka", "Ročná splátka")>
    Public Property RocnaSplatka As Boolean
        Get
            Return _rocnaSplatka
        End Get
        Set(value As Boolean)
            SetPropertyValue("RocnaSplatka", _rocnaSplatka, value)
        End Set
    End Property

    Private _mesiacSplatky As Integer

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "MesiacSplatky", "Mesiac splátky")>
    Public Property MesiacSplatky As Integer
        Get
            Return _mesiacSplatky
        End Get
        Set(value As Integer)
            SetPropertyValue("MesiacSplatky", _mesiacSplatky, value)
        End Set
    End Property

    Private _denSplatky As Integer

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "DenSplatky", "Deň splátky")>
    Public Property DenSplatky As Integer
        Get
            Return _denSplatky
        End Get
        Set(value As Integer)
            SetPropertyValue("DenSplatky", _denSplatky, value)
        End Set
    End Property
#End Region

    Private _nepocitatPenale As Boolean

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "NepocitatPenale", "Nepočítať penále"), GroupField("Príznaky"), ShowInGrid>
    Public Property NepocitatPenale As Boolean
        Get
            Return _nepocitatPenale
        End Get
        Set(value As Boolean)
            SetPropertyValue("NepocitatPenale", _nepocitatPenale, value)
        End Set
    End Property

    Private _nedavatDoPrikazu As Boolean

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "NedavatDoPrikazu", "Nedávať do príkazu")>
    Public Property NedavatDoPrikazu As Boolean
        Get
            Return _nedavatDoPrikazu
        End Get
        Set(value As Boolean)
            SetPropertyValue("NedavatDoPrikazu", _nedavatDoPrikazu, value)
        End Set
    End Property

    Private _marzaDokladu As Decimal

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "MarzaDokladu", "Marža dokladu"), ShowInGrid>
    Public Property MarzaDokladu As Decimal
        Get
            Return _marzaDokladu
        End Get
        Set(value As Decimal)
            SetPropertyValue("MarzaDokladu", _marzaDokladu, value)
        End Set
    End Property

    ''' <summary>
    ''' The value is the day count from today to DatumSplatnosti with the sign flipped. It is
    ''' negative before the due date and positive after it. For example, a due date five days ago
    ''' gives 5.
    ''' </summary>
    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "DniSplatnosti", "Dni splatnosti"), ShowInGrid>
    Public ReadOnly Property DniSplatnosti As Long
        Get
            Return DateDiff(DateInterval.Day, Today, DatumSplatnosti.Date) * -1
        End Get
    End Property

    ''' <summary>
    ''' VybavSplatkovyKalendar re-sorts this collection by Datum and writes Splatene on each entry.
    ''' </summary>
    <Association("Saldo-SplKalendar", GetType(tSplatkovyKalendar)), Aggregated>
    Public Overridable ReadOnly Property SplatkovyKalendar As XPCollectionSun
        Get
            Return GetCollection("SplatkovyKalendar")
        End Get
    End Property

    ''' <summary>
    ''' A new collection is built on every read. It holds the events whose DokladOid equals this
    ''' record's Oid, with security filtering switched off. A record without an Oid returns Nothing.
    ''' </summary>
    Public ReadOnly Property UdalostiDokladu As XPCollectionSun(Of tUdalostZaznam)
        Get
            If Oid = Nothing Then Return Nothing

            Dim xpc As New XPCollectionSun(Of tUdalostZaznam)(Session, CriteriaOperator.Parse("DokladOid = ?", Oid))
            xpc.NoSecurity = True
            Return xpc
        End Get
    End Property

#Region "Colection List"
    ''' <summary>
    ''' Each read builds a new filtered view over Polozky. Its content depends on the Typ values
    ''' that SumujUhradene or DajRozdielBezAktualnehoKR assigned last.
    ''' </summary>
    Public Overridable ReadOnly Property Predpisy As XPCollectionSun(Of tSaldoPol)
        Get
            Return New XPCollectionSun(Of tSaldoPol)(Polozky, CriteriaOperator.Parse("Typ=?", eSaldoPolTyp.Predpis))
        End Get
    End Property

    ''' <summary>
    ''' This returns the first Predpis item in the order of the view, or Nothing when there is none.
    ''' </summary>
    Public ReadOnly Property PrvyPredpis As tSaldoPol
        Get
            If Predpisy.Count = 0 Then Return Nothing
            Return Predpisy.Object(0)
        End Get
    End Property

    Public Overridable ReadOnly Property Uhrady As XPCollectionSun(Of tSaldoPol)
        Get
            ' During loading this returns Nothing, so callers must not use it from loading code.
            ' Otherwise the view is kept in _Uhrady and rebuilt only after a reload.
            If IsLoading Then Return Nothing
            If _Uhrady Is Nothing OrElse IsReloaded Then _Uhrady = New XPCollectionSun(Of tSaldoPol)(Polozky, CriteriaOperator.Parse("Typ<>?", eSaldoPolTyp.Predpis))
            Return _Uhrady
        End Get
    End Property

    Private _Uhrady As XPCollectionSun(Of tSaldoPol)
#End Region

    Private _predpisSkonto As Decimal

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "PredpisSkonto", "Predpis so skontom"), ShowInGrid>
    Public Property PredpisSkonto As Decimal
        Get
            Return _predpisSkonto
        End Get
        Set(value As Decimal)
            SetPropertyValue("PredpisSkonto", _predpisSkonto, value)
        End Set
    End Property

    Private _skontoDni As Integer

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "SkontoDni", "Skonto – počet dní"), ShowInGrid>
    Public Property SkontoDni As Integer
        Get
            Return _skontoDni
        End Get
        Set(value As Integer)
            SetPropertyValue("SkontoDni", _skontoDni, value)
        End Set
    End Property

    Private _skontoDatum As eSkontoDatum

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "SkontoDatum", "Skonto – podľa dátumu"), ShowInGrid>
    Public Property SkontoDatum As eSkontoDatum
        Get
            Return _skontoDatum
        End Get
        Set(value As eSkontoDatum)
            SetPropertyValue("SkontoDatum", _skontoDatum, value)
        End Set
    End Property

    Private _OznacVx As String

    <ShowInGrid, Size(100), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "OznacVx", "Označ V"),
     Indexed, GroupField("Príznaky")>
    Public Property OznacVx() As String
        Get
            Return _OznacVx
        End Get
        Set(value As String)
            SetPropertyValue("OznacVx", _OznacVx, value)
        End Set
    End Property

    Private _oznacX As String

    <ShowInGrid, Size(1), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "OznacX", "Označ X"),
     Indexed, GroupField("Príznaky")>
    Public Property OznacX() As String
        Get
            Return _oznacX
        End Get
        Set(value As String)
            SetPropertyValue("OznacX", _oznacX, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return VarSymbol & " " & Organizacia?.Nazov
        End Get
    End Property

    ''' <summary>
    ''' The base handler always runs first. Nothing else happens while application logic is switched
    ''' off.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta Then Exit Sub

        Select Case propertyName
            ' The category and responsible-person references are copied onto the source document
            ' to keep the two records consistent.
            Case "Kategoria1", "Kategoria2", "Kategoria3", "Zodpovedny"
                ZapisKategoriuNaDoklad(propertyName)
            Case "Organizacia"
                If Organizacia?.StavSaldo IsNot Nothing Then Stav = Organizacia.StavSaldo
            Case "U"
                ' Under the shared application flag tested here, marking the record 'U' moves a
                ' linked tDokladODPFV order from Prijata to Potvrdena. Orders in any other state
                ' are left alone.
                If oAplikaciaData.SpolocneAppData.Roofing Then
                    If newValue = "U" Then
                        If Doklad IsNot Nothing AndAlso TypeOf Doklad Is tDokladODPFV Then
                            Dim d As tDokladODPFV = CType(Doklad, tDokladODPFV)
                            If d.StavOBJ = tDokladOPF.eStavObjednavky.Prijata Then
                                d.StavOBJ = tDokladOPF.eStavObjednavky.Potvrdena
                            End If
                        End If
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' New records are skipped. The copy is also skipped when the document already holds an equal
    ''' non-null value. Otherwise the referenced object is fetched again through the document's own
    ''' unit of work, so the reference belongs to that session. The document's application logic is
    ''' switched on to off here and is not switched back.
    ''' </summary>
    Private Sub ZapisKategoriuNaDoklad(propertyName As String)
        If NovyZaznam Then Exit Sub
        If Doklad IsNot Nothing Then
            If Not IsNothing(Doklad.GetMemberValue(propertyName)) AndAlso
               Doklad.GetMemberValue(propertyName).Equals(GetMemberValue(propertyName)) Then Exit Sub
            Doklad.AplikacnaLogikaVypnuta = True
            Doklad.SetMemberValue(propertyName, Doklad.Uow.GetObjectByOid(GetMemberValue(propertyName)))
        End If
    End Sub

    ''' <summary>
    ''' This relies on Rozdiel having been computed just before, as SumujUhradene does. For example,
    ''' with Predpis 100: Uhrada 0 gives ' ', Uhrada 40 gives '-', Uhrada 120 gives '+', and Uhrada
    ''' 99.996 (Rozdiel 0.004) gives 'U'. With Predpis 0 and Uhrada 50, the result is '+'.
    ''' </summary>
    Private Sub SetU()
        ' With no payments the flag is a single space whenever Predpis exceeds zero in size or
        ' equals zero. So a record with no amounts at all is ' ' unless the setting checked below
        ' changes it.
        If (Math.Abs(Predpis) > Math.Abs(Uhrada) Or Predpis = 0) And Uhrada = 0 Then
            U = " "
        ElseIf Math.Abs(Predpis) > Math.Abs(Uhrada) And Uhrada <> 0 And Math.Abs(Rozdiel) >= 0.005 Then
            U = "-"
        ElseIf Math.Abs(Predpis) < Math.Abs(Uhrada) And Math.Abs(Rozdiel) >= 0.005 Then
            U = "+"
        ElseIf Predpis = Uhrada Or Math.Abs(Rozdiel) < 0.005 Then
            U = "U"
        End If
        ' Under this setting or either of the two flags, a record with no charge and no payment
        ' counts as paid.
        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NastavitPriznakUPriNulovomPredpise Or AplikaciaDataEcoSun.SpolocneAppData.Jaldebex Or
           AplikaciaDataEcoSun.SpolocneAppData.Evvevio Then
            If Predpis = 0 And Uhrada = 0 Then U = "U"
        End If
    End Sub

    ''' <summary>
    ''' This applies only when Zaloha is positive. For example, with Zaloha 100: Uhrada 30 gives
    ''' '-', Uhrada 100 gives 'U', Uhrada 150 gives '+', and Uhrada 0 falls through to ' '.
    ''' </summary>
    Private Sub SetUz()
        If Zaloha > 0 Then
            If Math.Abs(Zaloha) > Math.Abs(Uhrada) And Uhrada <> 0 Then
                Uz = "-"
            ElseIf Zaloha = Uhrada Then
                Uz = "U"
            ElseIf Zaloha < Uhrada Then
                Uz = "+"
            Else
                Uz = " "
            End If
        Else
            Uz = " "

        End If

    End Sub

    ''' <summary>
    ''' The method resets NapocitanePenale first, so a record with NepocitatPenale reports 0. The
    ''' tSaldoPenale rows created by the chosen method stay uncommitted in the Uow, and the caller
    ''' decides whether to commit them.
    ''' </summary>
    Public Sub NapocitajPenale(percentoPenale As Decimal, sposobPenalizacie As eSposobPenalizacieSaldo,
                               kDatumu As Date)
        NapocitanePenale = 0

        If NepocitatPenale Then Exit Sub

        Dim novaSuma As Decimal = 0

        ' Any method other than the two named ones combines both calculations through
        ' DajPenaleCelaSuma.
        Select Case sposobPenalizacie
            Case eSposobPenalizacieSaldo.UhradyPoSplatnosti
                novaSuma = DajPenaleUhrady(percentoPenale, DatumSplatnosti, kDatumu)

            Case eSposobPenalizacieSaldo.NeuhradenaCastPohladavky
                novaSuma = DajPenaleNeuhradenaCast(percentoPenale, DatumSplatnosti, kDatumu)

            Case Else
                novaSuma = DajPenaleCelaSuma(percentoPenale, DatumSplatnosti, kDatumu)
        End Select

        NapocitanePenale = novaSuma
    End Sub

    ''' <summary>
    ''' This counts the days from datumOd to kDatumu. It leaves out whatever part of the first 14
    ''' days after DatumSplatnosti that datumOd has not yet passed. For example, due on the 1st,
    ''' datumOd on the 1st and kDatumu on the 31st give 30 - 14 = 16. With datumOd on the 10th (9
    ''' days in), 21 - 5 = 16. The result is never negative.
    ''' </summary>
    Private Function DajPocetDniPenaleObrarel(datumOd As Date, kDatumu As Date) As Integer
        Dim pocetDni As Integer = (datumOd.Date - DatumSplatnosti.Date).Days
        Dim predslzka As Integer = Math.Max(0, 14 - pocetDni)
        Return Math.Max(0, (kDatumu.Date - datumOd.Date).Days - predslzka)
    End Function

    ''' <summary>
    ''' This returns 0 and creates nothing when a charged penalty (Saldo set) already reaches
    ''' kDatumu. Otherwise every payment is measured from the same starting day, not from the
    ''' previous payment. The starting day is DatumSplatnosti, moved up to the latest earlier
    ''' charged KDatumu.
    ''' </summary>
    Private Function DajPenaleUhrady(percentoPenale As Decimal, datumOd As Date, kDatumu As Date) As Decimal
        Dim vratit As Decimal = 0

        If Uow.FindObject(Of tSaldoPenale)(CriteriaOperator.Parse("ZdrojoveSaldo = ? And Not IsNull(Saldo) And KDatumu >= ?", Me, kDatumu.Date)) _
            Is Nothing Then

            Dim datumOdMenej As Date = DatumSplatnosti

            Dim penale As tSaldoPenale = Uow.FindObject(Of tSaldoPenale)(CriteriaOperator.Parse("ZdrojoveSaldo = ? And Not IsNull(Saldo) And KDatumu < ?", Me, kDatumu.Date))
            If penale IsNot Nothing Then
                'Nájdem najvyšší KDatumu minulého výpočtu.
                Dim datumPoslednejPenale As Date = (From sp In New XPQuery(Of tSaldoPenale)(Uow)
                     Where sp.ZdrojoveSaldo.Oid = Oid AndAlso Not sp.Saldo Is Nothing AndAlso sp.KDatumu.Date < kDatumu.Date
                     Order By sp.KDatumu Descending).First().KDatumu


                If datumPoslednejPenale > datumOdMenej Then
                    datumOdMenej = datumPoslednejPenale
                End If

            End If


            ' Only Úhrada items with a positive Dal count, dated after the starting day and no
            ' later than kDatumu, taken in date order.
            For Each polUhrada As tSaldoPol In Uhrady.Where(Function(pol) pol.Typ = eSaldoPolTyp.Úhrada).Where(
                                    Function(pol) pol.Datum.Date > datumOdMenej.Date).Where(
                                    Function(pol) pol.Datum.Date <= kDatumu.Date).Where(Function(pol) pol.Dal > 0).OrderBy(
                                    Function(pol) pol.Datum.Date)
                Dim vypocitanePenale As Decimal = 0

                If AplikaciaDataEcoSun.SpolocneAppData.ObrarelCentrala Then
                    vypocitanePenale = polUhrada.Dal * (percentoPenale / 100) * DajPocetDniPenaleObrarel(datumOdMenej, polUhrada.Datum)
                Else
                    ' penalty = Dal × percent / 100 × days. For example, Dal 1000 at 0.05 percent
                    ' paid 20 days after the start gives 1000 × 0.0005 × 20 = 10. A negative
                    ' result is clamped to 0 in both branches.
                    vypocitanePenale = polUhrada.Dal * (percentoPenale / 100) * (polUhrada.Datum.Date - datumOdMenej.Date).Days
                End If
                If vypocitanePenale < 0 Then vypocitanePenale = 0

                ' One tSaldoPenale is created for each payment, recording the base amount, the day
                ' count and the rate actually used.
                Dim penaleItem As New tSaldoPenale(Uow)
                penaleItem.ZdrojoveSaldo = Me
                penaleItem.DatumVytvorenia = DateTime.Now
                penaleItem.KDatumu = polUhrada.Datum.Date
                penaleItem.SposobPenalizacie = eSposobPenalizacieSaldo.UhradyPoSplatnosti
                penaleItem.PocetDniVypoctu =
                    If(AplikaciaDataEcoSun.SpolocneAppData.ObrarelCentrala, DajPocetDniPenaleObrarel(datumOdMenej, polUhrada.Datum), (polUhrada.Datum.Date - datumOdMenej.Date).Days)
                penaleItem.ZCiastky = polUhrada.Dal
                penaleItem.Penale = vypocitanePenale
                penaleItem.PercentoPenale = percentoPenale
                vratit += vypocitanePenale
            Next

            Return vratit
        Else
            Return vratit
        End If
    End Function

    ''' <summary>
    ''' This uses the same guard and starting-day rule as DajPenaleUhrady but starts from datumOd.
    ''' The penalty applies to the unpaid balance: each segment between payments charges the balance
    ''' then outstanding, and the balance then drops by that payment's Dal. For example, 1000 open,
    ''' 0.1 percent, 400 paid after 10 days and kDatumu 10 days later give 1000×0.001×10 +
    ''' 600×0.001×10 = 16.
    ''' </summary>
    Private Function DajPenaleNeuhradenaCast(percentoPenale As Decimal, datumOd As Date, kDatumu As Date) _
        As Decimal
        Dim vratit As Decimal = 0

        If Uow.FindObject(Of tSaldoPenale)(CriteriaOperator.Parse("ZdrojoveSaldo = ? And Not IsNull(Saldo) And KDatumu >= ?", Me, kDatumu.Date)) _
            Is Nothing Then

            Dim datumOdMenej As Date = datumOd

            Dim penale As tSaldoPenale = Uow.FindObject(Of tSaldoPenale)(CriteriaOperator.Parse("ZdrojoveSaldo = ? And Not IsNull(Saldo) And KDatumu < ?", Me, kDatumu.Date))
            If penale IsNot Nothing Then
                Dim datumPoslednejPenale As Date = (From sp In New XPQuery(Of tSaldoPenale)(Uow)
                                                    Where sp.ZdrojoveSaldo.Oid = Oid AndAlso Not sp.Saldo Is Nothing _
                                                    AndAlso sp.KDatumu.Date < kDatumu.Date
                                                    Order By sp.KDatumu Descending).First().KDatumu
                If datumPoslednejPenale > datumOdMenej Then
                    datumOdMenej = datumPoslednejPenale
                End If
            End If

            ' The shared DatumSaldo is moved to the starting day only long enough to read
            ' RozdielkDatumu, and then restored, so other readers see the previous value again.
            Dim aktDatumDocu As Date = ObneDor.Fw.Data.AplikaciaData.DatumSaldo
            ObneDor.Fw.Data.AplikaciaData.DatumSaldo = datumOdMenej.Date
            Dim neuhradenaCast As Decimal = Me.RozdielkDatumu
            ObneDor.Fw.Data.AplikaciaData.DatumSaldo = aktDatumDocu
            Dim datumVypoctu As Date = datumOdMenej

            ' Unlike DajPenaleUhrady, this does not filter on a positive Dal, so a negative Dal
            ' raises the balance for later segments.
            For Each polUhrada As tSaldoPol In Uhrady.Where(Function(pol) pol.Typ = eSaldoPolTyp.Úhrada).Where(Function(pol) pol.Datum.Date > datumOdMenej.Date).Where(Function(pol) pol.Datum.Date <= kDatumu.Date).OrderBy(Function(pol) pol.Datum.Date)
                Dim vypocitanePenale As Decimal = 0

                If AplikaciaDataEcoSun.SpolocneAppData.ObrarelCentrala Then
                    vypocitanePenale = neuhradenaCast * (percentoPenale / 100) * DajPocetDniPenaleObrarel(datumVypoctu, polUhrada.Datum)
                    ' The result is clamped at 0 only in this day-count branch. The plain branch
                    ' can produce a negative segment when the balance is negative.
                    If vypocitanePenale < 0 Then vypocitanePenale = 0
                Else
                    vypocitanePenale = neuhradenaCast * (percentoPenale / 100) * (polUhrada.Datum.Date - datumVypoctu.Date).Days
                End If

                Dim penaleItem As New tSaldoPenale(Uow)
                penaleItem.ZdrojoveSaldo = Me
                penaleItem.DatumVytvorenia = DateTime.Now
                penaleItem.KDatumu = polUhrada.Datum.Date
                penaleItem.SposobPenalizacie = eSposobPenalizacieSaldo.NeuhradenaCastPohladavky
                penaleItem.PocetDniVypoctu =
                    If(AplikaciaDataEcoSun.SpolocneAppData.ObrarelCentrala, DajPocetDniPenaleObrarel(datumVypoctu, polUhrada.Datum), (polUhrada.Datum.Date - datumVypoctu.Date).Days)
                penaleItem.ZCiastky = neuhradenaCast
                penaleItem.Penale = vypocitanePenale
                penaleItem.PercentoPenale = percentoPenale
                vratit += vypocitanePenale

                neuhradenaCast -= polUhrada.Dal
                datumVypoctu = polUhrada.Datum
            Next

            'ešte dopočítam neuhradenú časť  ostatných uhrád do KDatumu
            If datumVypoctu <> kDatumu Then
                Dim vypocitanePenale As Decimal = 0

                If AplikaciaDataEcoSun.SpolocneAppData.ObrarelCentrala Then
                    vypocitanePenale = neuhradenaCast * (percentoPenale / 100) * DajPocetDniPenaleObrarel(datumVypoctu, kDatumu)
                    If vypocitanePenale < 0 Then vypocitanePenale = 0
                Else
                    vypocitanePenale = neuhradenaCast * (percentoPenale / 100) * (kDatumu.Date - datumVypoctu.Date).Days
                End If

                Dim penaleItem As New tSaldoPenale(Uow)
                penaleItem.ZdrojoveSaldo = Me
                penaleItem.DatumVytvorenia = DateTime.Now
                penaleItem.KDatumu = kDatumu.Date
                penaleItem.SposobPenalizacie = eSposobPenalizacieSaldo.NeuhradenaCastPohladavky
                penaleItem.PocetDniVypoctu =
                    If(AplikaciaDataEcoSun.SpolocneAppData.ObrarelCentrala, DajPocetDniPenaleObrarel(datumVypoctu, kDatumu), (kDatumu.Date - datumVypoctu.Date).Days)
                penaleItem.ZCiastky = neuhradenaCast
                penaleItem.Penale = vypocitanePenale
                penaleItem.PercentoPenale = percentoPenale
                vratit += vypocitanePenale
            End If

            Return vratit
        Else
            Return vratit
        End If
    End Function

    ''' <summary>
    ''' The two calculations are added together. The unpaid-part calculation starts from the date of
    ''' the latest payment-side item between datumOd and kDatumu, or from datumOd when there is
    ''' none. This keeps it from charging again the days already priced per payment.
    ''' </summary>
    Private Function DajPenaleCelaSuma(percentoPenale As Decimal, datumOd As Date, kDatumu As Date) As Decimal
        Dim vratit As Decimal = 0

        vratit += DajPenaleUhrady(percentoPenale, datumOd, kDatumu)

        Dim datumUzUhradenePohladavky As Date = datumOd.Date

        Dim poslednaUhrada As tSaldoPol = Uhrady.OrderBy(Function(pol) pol.Datum.Date).Where(
            Function(pol) pol.Datum.Date >= datumOd.Date AndAlso pol.Datum.Date <= kDatumu).LastOrDefault()

        If poslednaUhrada IsNot Nothing Then
            datumUzUhradenePohladavky = poslednaUhrada.Datum.Date
        End If

        vratit += DajPenaleNeuhradenaCast(percentoPenale, datumUzUhradenePohladavky, kDatumu)
        Return vratit
    End Function

    ''' <summary>
    ''' NapocitanePenale is kept only in memory. Its setter writes the field directly, without
    ''' change notification.
    ''' </summary>
    Private _napocitanePenale As Decimal

    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "PenaleVEUR", "Penále v EUR"), ShowInGrid, NonPersistent>
    Public Property NapocitanePenale As Decimal
        Get
            Return _napocitanePenale
        End Get
        Set(value As Decimal)
            _napocitanePenale = value
        End Set
    End Property

    ''' <summary>
    ''' While application logic is off, the totals are recomputed only when VyvolajVypocet is True.
    ''' Each item's Typ is reassigned from its amounts before it is summed, so Predpisy and Uhrady
    ''' change after this runs.
    ''' </summary>
    Public Sub SumujUhradene(Optional VyvolajVypocet As Boolean = False)
        If AplikacnaLogikaVypnuta Then
            If VyvolajVypocet Then
            Else
                Exit Sub
            End If

        End If
        Uhrada = 0
        CmUhrada = 0
        Predpis = 0
        CmPredpis = 0
        UhradaBankou = 0
        CmUhradaBankou = 0
        DatumPoslednejUhrady = Date.MinValue

        For Each sp As tSaldoPol In Polozky
            If sp.Predpis <> 0 Or sp.CmPredpis <> 0 Then
                sp.Typ = eSaldoPolTyp.Predpis
            ElseIf sp.Uhrada <> 0 Or sp.CmUhrada <> 0 Or sp.FormaUhrady = eFormaUhrady.ZKR Then
                sp.Typ = eSaldoPolTyp.Úhrada
            ElseIf Not PovolNulovePolozky And Not (Not NovyZaznam And sp.Typ = eSaldoPolTyp.Úhrada) Then
                sp.Typ = eSaldoPolTyp.Predpis
                Continue For
            End If

            If sp.Typ = eSaldoPolTyp.Predpis Then
                Predpis += sp.Predpis
                CmPredpis += sp.CmPredpis
            Else
                Uhrada += sp.Uhrada
                CmUhrada += sp.CmUhrada
                ' UhradaBankou counts only PP payments, and it includes PP amounts of either sign.
                If sp.FormaUhrady = eFormaUhrady.PP Then
                    UhradaBankou += sp.Uhrada
                    CmUhradaBankou += sp.CmUhrada
                End If
                ' A Date compared with Nothing means Date.MinValue, so undated payments are
                ' skipped, and the first dated one replaces the reset value.
                If sp.Datum = Nothing Then
                ElseIf DatumPoslednejUhrady = Nothing Then
                    DatumPoslednejUhrady = sp.Datum
                ElseIf sp.Datum > DatumPoslednejUhrady Then
                    DatumPoslednejUhrady = sp.Datum
                End If
            End If
            sp.NaplSumuPreddavku()

        Next
        ' Rozdiel must be set before SetU, because SetU reads it. SetUz and the schedule come
        ' after the totals for the same reason.
        Rozdiel = Predpis - Uhrada
        CmRozdiel = CmPredpis - CmUhrada
        SetU()
        SetUz()
        VybavSplatkovyKalendar()

        ' A receivable with a negative charge, such as Predpis -200, and a payable with a positive
        ' charge both become Výdaj. Everything else, including a zero charge, becomes Príjem.
        If (Typ = eTypNorritec.Pohľadávky Or Typ = eTypNorritec.PredfaktúryPohľadávky) And Predpis < 0 Then
            TypPlatby = eTypPlatbySaldo.Výdaj
        ElseIf (Typ = eTypNorritec.Záväzky Or Typ = eTypNorritec.PredfaktúryZáväzky) And Predpis > 0 Then
            TypPlatby = eTypPlatbySaldo.Výdaj
        Else
            TypPlatby = eTypPlatbySaldo.Príjem
        End If

        If Not Doklad Is Nothing Then
            ' When the setting puts jobs on items for this kind of document, the header Zakazka is
            ' cleared. In the header modes, including the value 0, the header Zakazka is copied
            ' onto every Predpis item. Without a source document it is always copied.
            If (AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZakazkyNaPolozkachN = eZakazkyNaPolozkach.naPolozkachDoslychDokladovInakNaHlavickach AndAlso (
                   Doklad.Tpoh = eTpoh.PE OrElse Doklad.Tpoh = eTpoh.OV_PFD)) OrElse (
                   AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZakazkyNaPolozkachN = eZakazkyNaPolozkach.naPolozkachVsetkychDokladov) OrElse (
                   AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZakazkyNaPolozkachN = eZakazkyNaPolozkach.naPolozkachVystavenychDokladovInakNaHlavickach AndAlso (
                   Doklad.Tpoh = eTpoh.VE OrElse Doklad.Tpoh = eTpoh.OD_PFV
                   )) Then
                Zakazka = Nothing
            ElseIf (AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZakazkyNaPolozkachN = eZakazkyNaPolozkach.naPolozkachDoslychDokladovInakNaHlavickach AndAlso (
                       Doklad.Tpoh <> eTpoh.PE AndAlso Doklad.Tpoh <> eTpoh.OV_PFD)) OrElse (
                       AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZakazkyNaPolozkachN = 0) OrElse (
                       AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZakazkyNaPolozkachN = eZakazkyNaPolozkach.naPolozkachVystavenychDokladovInakNaHlavickach AndAlso (
                       Doklad.Tpoh <> eTpoh.VE AndAlso Doklad.Tpoh <> eTpoh.OD_PFV
                       )) Then
                For Each p As tSaldoPol In Predpisy
                    p.Zakazka = Zakazka
                Next
            End If

        Else
            For Each p As tSaldoPol In Predpisy
                p.Zakazka = Zakazka
            Next
        End If
        ' A settled record, or an overpaid one of type Výdaj, has nothing left to send, so Poslane
        ' is zeroed after the flags are set.
        If U = "U" Or (U = "+" And TypPlatby = eTypPlatbySaldo.Výdaj) Then
            Poslane = 0
        End If
    End Sub

    ''' <summary>
    ''' This returns Predpis minus every payment except kr, with kr matched by reference. For
    ''' example, Predpis 1000, payments of 600 and kr 50 give 400. Like SumujUhradene it rewrites
    ''' each item's Typ, but items without amounts become Žiadny here. Only the CM result is rounded
    ''' to two places.
    ''' </summary>
    Public Function DajRozdielBezAktualnehoKR(kr As tSaldoPol, Optional cm As Boolean = False) As Decimal
        Dim spUhrada As [Decimal] = 0
        Dim spPredpis As Decimal = 0

        Dim akRozdiel As Decimal = 0

        Dim spCmUhrada As [Decimal] = 0
        Dim spCmPredpis As Decimal = 0

        Dim akCmRozdiel As Decimal = 0

        For Each sp As tSaldoPol In Polozky
            If sp.Predpis <> 0 Or sp.CmPredpis <> 0 Then
                sp.Typ = eSaldoPolTyp.Predpis
            ElseIf sp.Uhrada <> 0 Or sp.CmUhrada <> 0 Or sp.FormaUhrady = eFormaUhrady.ZKR Then
                sp.Typ = eSaldoPolTyp.Úhrada
            Else
                sp.Typ = eSaldoPolTyp.Žiadny
            End If

            If sp.Typ = eSaldoPolTyp.Predpis Then
                spPredpis += sp.Predpis
                spCmPredpis += sp.CmPredpis
            Else
                If Not kr Is sp Then
                    spUhrada += sp.Uhrada
                    spCmUhrada += sp.CmUhrada
                End If
            End If
        Next

        akRozdiel = spPredpis - spUhrada

        akCmRozdiel = spCmPredpis - spCmUhrada

        If cm Then
            Return Math.Round(akCmRozdiel, 2)
        Else
            Return akRozdiel
        End If

    End Function


    ''' <summary>
    ''' Payments first cover the part of Predpis outside the schedule, and the rest goes to the
    ''' installments in date order. For example, Predpis 1000, three installments of 300 and Uhrada
    ''' 500 leave 400. The first installment is fully paid, the second cannot be covered fully, and
    ''' the leftover 100 is later placed on it as the first unpaid installment.
    ''' </summary>
    Public Sub VybavSplatkovyKalendar()
        If MaSplatkovyKalendar = True Then
            Dim sumaSplatky As Decimal = 0
            Dim uhradeneNaSplatky As Decimal = 0

            For Each s As tSplatkovyKalendar In SplatkovyKalendar
                sumaSplatky += s.Ciastka
            Next

            uhradeneNaSplatky = Math.Max(0, Uhrada - (Predpis - sumaSplatky))

            ' The sort is set on the association collection itself, so it stays in force for any
            ' other code enumerating SplatkovyKalendar afterwards.
            Dim sort As New SortingCollection
            sort.Add(New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))
            SplatkovyKalendar.Sorting = sort

            Dim prvaVolna As tSplatkovyKalendar = Nothing
            Dim posledna As tSplatkovyKalendar = Nothing

            For Each s As tSplatkovyKalendar In SplatkovyKalendar
                s.Splatene = 0

                If s.Ciastka <= uhradeneNaSplatky Then
                    s.Splatene = s.Ciastka
                    uhradeneNaSplatky -= s.Ciastka
                End If

                If s.Splatene = 0 And prvaVolna Is Nothing Then
                    prvaVolna = s
                End If

                posledna = s
            Next

            ' Money left after the loop goes to the first installment left at 0. When every
            ' installment is covered, the surplus is added on top of the last one.
            If uhradeneNaSplatky <> 0 Then
                If prvaVolna IsNot Nothing Then
                    prvaVolna.Splatene = uhradeneNaSplatky
                ElseIf posledna IsNot Nothing Then
                    posledna.Splatene = posledna.Ciastka + uhradeneNaSplatky
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The integer value of Operacia is used as the multiplier of Hodnota. The enum members
    ''' therefore decide whether Poslane grows, shrinks or stays.
    ''' </summary>
    Public Sub AktualizujPoslane(Hodnota As Decimal, Operacia As eOperacia)
        Poslane += CType(CInt(Operacia), Decimal) * Hodnota
    End Sub

    ''' <summary>
    ''' A record without Mena changes PoslaneZapocet. A record with a currency changes
    ''' CmPoslaneZapocet instead.
    ''' </summary>
    Public Sub AktualizujPoslaneZapocet(pHodnota As Decimal, pOperacia As eOperacia)
        If Mena Is Nothing Then
            PoslaneZapocet += CType(CInt(pOperacia), Decimal) * pHodnota
        Else
            CmPoslaneZapocet += CType(CInt(pOperacia), Decimal) * pHodnota
        End If
    End Sub

    Private _nepocitajUhrady As Boolean

    <NonPersistent>
    Public Property NepocitajUhrady As Boolean
        Get
            Return _nepocitajUhrady
        End Get
        Set(value As Boolean)
            SetPropertyValue("NepocitajUhrady", _nepocitajUhrady, value)
        End Set
    End Property

    ''' <summary>
    ''' With application logic off, only the base save runs. Otherwise SumujUhradene has to come
    ''' first, because PrepocetPoslane reads TypPlatby, Predpis, Uhrada and the item types that
    ''' SumujUhradene sets.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If

        If Not NepocitajUhrady Then SumujUhradene()
        ' False makes PrepocetPoslane read payments from the in-memory Uhrady, so unsaved items in
        ' this unit of work are counted.
        PrepocetPoslane(False)

        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Po uplácaní faktúry sa musí prefarkovať objednávka vybavená/nie vybavená
    ''' </summary>
    Friend Sub NastavVybaveneNaObjednavky()

        ' This runs only under the shared flag, for a paid record whose source is a tDokladVE.
        If Not Uow.AplikaciaDataEcoSun.SpolocneAppData.Miverio Then Exit Sub

        If Not Uhradene Then Exit Sub

        If Doklad Is Nothing Then Exit Sub

        If TypeOf Doklad Is tDokladVE Then

            ' Documents dated before the year threshold written here are left unchanged.
            If CType(Doklad, tDokladVE).Datum.Year < 2024 Then Exit Sub

            ' Each linked order's ZdrojDokladOpf is marked Vybavena with its own logic switched
            ' off, and then cloned to its source year through KlonujDoRoku. The commit runs only
            ' when that source is the order object itself.
            For Each t As tDokladOPF2FS In CType(Doklad, tDokladVE).Objednavky
                Dim obju As tDokladOPF = t.Objednavka
                If obju?.ZdrojDokladOpf IsNot Nothing Then
                    obju.ZdrojDokladOpf.AplikacnaLogikaVypnuta = True
                    obju.ZdrojDokladOpf.StavOBJ = tDokladOPF.eStavObjednavky.Vybavena
                    obju.ZdrojDokladOpf.KlonujDoRoku(False, obju.ZdrojRok)
                    If obju.ZdrojDokladOpf Is obju Then obju.Uow.CommitChanges()
                End If
            Next

        End If

    End Sub

    Protected Overrides Sub OnDeleting()
        ' Under this flag, the first item whose SuvisiaceSaldoOid points to the deleted record has
        ' the link cleared. Only that first match is changed.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Baz Then
            Dim suvisiaceSP As tSaldoPol = (
                            From x In New XPQuery(Of tSaldoPol)(Uow)
                            Where x.SuvisiaceSaldoOid = Me.Oid).FirstOrDefault

            If suvisiaceSP IsNot Nothing Then suvisiaceSP.SuvisiaceSaldoOid = Guid.Empty
        End If
        MyBase.OnDeleting()
    End Sub

    ''' <summary>
    ''' The source object resolved by Zdroj, or Nothing when it is not a tDoklad.
    ''' </summary>
    <ShowInGrid>
    Public ReadOnly Property Doklad As tDoklad
        Get
            Return TryCast(Zdroj, tDoklad)
        End Get
    End Property

    <ShowInGrid, DXDisplayName(GetType(tDokladPE), "EcoSunDataRes", "VS_OBJV", "Číslo OBJ od dodávateľa")>
    Public ReadOnly Property CisloObjDodavatela As String
        Get
            ' The value is cached only once a non-empty one is found. Sources whose Tabulka does
            ' not contain "ovpfd" in any letter case return the cached field without querying.
            If ExtensionsString.IsEmpty(_vS_OBJV) AndAlso Not [String].IsNullOrEmpty(Tabulka) AndAlso Tabulka.ToLower().Contains("ovpfd") Then
                Dim nazovAssembly As String = My.Application.Info.AssemblyName
                Dim objInfo As XPClassInfo

                ' The current year is queried through this Uow. Other years open a temporary unit
                ' of work that the Using block disposes right after the single-value query.
                If RokZdroja = Uow.AplikaciaData.ROT.AppRok.Rok Then
                    objInfo = Session.GetClassInfo(nazovAssembly, Tabulka)
                    _vS_OBJV =
                        (From p In New XPQuery(Of tDokladOVPFD)(Uow) Where p.Oid = OidZdroj Select p.VS_OBJV).
                            FirstOrDefault
                Else
                    Dim lRok As AppRok = Nothing

                    If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(RokZdroja, lRok) AndAlso Not lRok.JeKalendarny Then
                        Using rokUow As UnitOfWorkEcoSun = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokZdroja, eAplikaciaTyp.Ekonomika, "1")
                            objInfo = Session.GetClassInfo(nazovAssembly, Tabulka)
                            _vS_OBJV =
                                (From p In New XPQuery(Of tDokladOVPFD)(rokUow) Where p.Oid = OidZdroj Select p.VS_OBJV).
                                    FirstOrDefault
                        End Using
                    Else
                        Using rokUow As UnitOfWorkEcoSun = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(RokZdroja), eAplikaciaTyp.Ekonomika, "1")
                            objInfo = Session.GetClassInfo(nazovAssembly, Tabulka)
                            _vS_OBJV =
                                (From p In New XPQuery(Of tDokladOVPFD)(rokUow) Where p.Oid = OidZdroj Select p.VS_OBJV).
                                    FirstOrDefault
                        End Using
                    End If
                End If
            End If

            Return _vS_OBJV
        End Get
    End Property

    Private _vS_OBJV As String

    <ShowInGrid, DXDisplayName(GetType(tDokladPE), "EcoSunDataRes", "VS_OBJ", "VS OBJ")>
    Public ReadOnly Property VSOBJ As String
        Get
            ' This is like CisloObjDodavatela but reads VS_OBJ from tDokladOPF, for Tabulka
            ' containing "odpfv" or "ovpfd".
            If ExtensionsString.IsEmpty(_vS_OBJ) AndAlso Not [String].IsNullOrEmpty(Tabulka) AndAlso (Tabulka.ToLower().Contains("odpfv") Or Tabulka.ToLower().Contains("ovpfd")) Then
                Dim nazovAssembly As String = My.Application.Info.AssemblyName
                Dim objInfo As XPClassInfo

                If RokZdroja = Uow.AplikaciaData.ROT.AppRok.Rok Then
                    objInfo = Session.GetClassInfo(nazovAssembly, Tabulka)
                    _vS_OBJ =
                        (From p In New XPQuery(Of tDokladOPF)(Uow) Where p.Oid = OidZdroj Select p.VS_OBJ).FirstOrDefault
                Else
                    Dim lRok As AppRok = Nothing

                    If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(RokZdroja, lRok) AndAlso Not lRok.JeKalendarny Then
                        Using rokUow As UnitOfWorkEcoSun = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokZdroja, eAplikaciaTyp.Ekonomika, "1")
                            objInfo = Session.GetClassInfo(nazovAssembly, Tabulka)
                            _vS_OBJ =
                                (From p In New XPQuery(Of tDokladOPF)(rokUow) Where p.Oid = OidZdroj Select p.VS_OBJ).
                                    FirstOrDefault
                        End Using
                    Else
                        Using rokUow As UnitOfWorkEcoSun = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(RokZdroja), eAplikaciaTyp.Ekonomika, "1")
                            objInfo = Session.GetClassInfo(nazovAssembly, Tabulka)
                            _vS_OBJ =
                                (From p In New XPQuery(Of tDokladOPF)(rokUow) Where p.Oid = OidZdroj Select p.VS_OBJ).
                                    FirstOrDefault
                        End Using
                    End If
                End If
            End If
            Return _vS_OBJ
        End Get
    End Property

    Private _vS_OBJ As String

    ''' <summary>
    ''' The items of the source document, or Nothing when there is none.
    ''' </summary>
    Public ReadOnly Property PolozkyDokladu As XPCollectionSun
        Get
            Return Doklad?.PolozkyBase
        End Get
    End Property

#Region "Kategórie na doklade"

    'Kategória sa ukladá aj na doklad. Kvôli konzistencii 

    Private _kategoria1 As tKategoriaDokladu

    ''' <summary>
    ''' Kategória 1 dokladu
    ''' </summary>
    ''' <value>tKategoriaDokladu</value>
    ''' <returns>tKategoriaDokladu</returns>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Kategoria1", "Kategória 1")>
    <GroupField("Kategorizácia")>
    <Persistent("Kat1")>
    Public Property Kategoria1 As tKategoriaDokladu
        Get
            Return _kategoria1
        End Get
        Set(value As tKategoriaDokladu)
            SetPropertyValue("Kategoria1", _kategoria1, value)
        End Set
    End Property

    Private _kategoria2 As tKategoriaDokladu

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Kategoria2", "Kategória 2")>
    <GroupField("Kategorizácia")>
    <Persistent("Kat2")>
    Public Property Kategoria2 As tKategoriaDokladu
        Get
            Return _kategoria2
        End Get
        Set(value As tKategoriaDokladu)
            SetPropertyValue("Kategoria2", _kategoria2, value)
        End Set
    End Property

    Private _kategoria3 As tKategoriaDokladu

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Kategoria3", "Kategória 3")>
    <GroupField("Kategorizácia")>
    <Persistent("Kat3")>
    Public Property Kategoria3 As tKategoriaDokladu
        Get
            Return _kategoria3
        End Get
        Set(value As tKategoriaDokladu)
            SetPropertyValue("Kategoria3", _kategoria3, value)
        End Set
    End Property

#End Region


    ''' <summary>
    ''' The text names the kind of document by Agenda. It adds "dobropisu " when Predpis is negative
    ''' and appends VS for the received and payable agendas. For example, FaktúryVystavené with
    ''' Predpis -50 and CisloDokladu 123 gives "Úhrada dobropisu FV 123". An Agenda not listed keeps
    ''' the plain "Úhrada ".
    ''' </summary>
    Public Function DajPoznamkuUhrady() As String
        Dim vratit = "Úhrada "

        Dim textDobropis As String = If(Predpis < 0, "dobropisu ", String.Empty)

        Select Case Agenda
            Case eSaldoAgenda.FaktúryPrijaté
                vratit = $"Úhrada {textDobropis}FD {CisloDokladu}, VS: {VarSymbol}"
            Case eSaldoAgenda.FaktúryVystavené
                vratit = $"Úhrada {textDobropis}FV {CisloDokladu}"
            Case eSaldoAgenda.PredfaktúryPrijaté
                vratit = $"Úhrada {textDobropis}FD {CisloDokladu}, VS: {VarSymbol}"
            Case eSaldoAgenda.PredfaktúryVystavené
                vratit = $"Úhrada {textDobropis}PFV {CisloDokladu}"
            Case eSaldoAgenda.PreddavkovéFaktúryPrijaté
                vratit = $"Úhrada {textDobropis}preddavkovej FD {CisloDokladu}, VS: {VarSymbol}"
            Case eSaldoAgenda.PreddavkovéFaktúryVystavené
                vratit = $"Úhrada {textDobropis}preddavkovej FV {CisloDokladu}"
            Case eSaldoAgenda.InéPohľadávky
                vratit = $"Úhrada {textDobropis}inej pohľadávky {CisloDokladu}"
            Case eSaldoAgenda.InéZaväzky
                vratit = $"Úhrada {textDobropis}iného záväzku {CisloDokladu}, VS: {VarSymbol}"
        End Select

        Return vratit
    End Function

    Private _servisnaSprava As String

    <Size(SizeAttribute.Unlimited), ShowInGrid(InGrid.Nie), DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "ServisnaSprava", "Servisná správa")>
    Public Property ServisnaSprava As String
        Get
            Return _servisnaSprava
        End Get
        Set(value As String)
            SetPropertyValue("ServisnaSprava", _servisnaSprava, value)
        End Set
    End Property


    ''' <summary>
    ''' For example, a receivable with Predpis 100 and Uhrada 120 has Rozdiel -20, so the result is
    ''' True. A negative Predpis never qualifies.
    ''' </summary>
    Public ReadOnly Property JePreuhradenaPohladavka As Boolean
        Get
            Return (Typ = eTypNorritec.Pohľadávky Or Typ = eTypNorritec.PredfaktúryPohľadávky) And
                   Predpis > 0 And
                   Rozdiel < 0
        End Get
    End Property

    ''' <summary>
    ''' When no year is found for the date, or the year is a calendar year, the check falls back to
    ''' the Integer overload. A nonzero RokKontrolyZKR reports True for any earlier year without
    ''' looking at the items. Otherwise the result is True when a non-Predpis ZKR item falls within
    ''' the fiscal year's start and end dates.
    ''' </summary>
    Public Function MaZavierkovyKR(datumUzavierky As Date, Optional RokKontrolyZKR As Integer = Nothing) As Boolean
        Dim rot = Uow.AplikaciaData.ROTDict.RokPreDatum(datumUzavierky)
        If rot Is Nothing OrElse rot.JeKalendarny Then Return MaZavierkovyKR(datumUzavierky.Year, RokKontrolyZKR)

        If RokKontrolyZKR > 0 And datumUzavierky.Year < RokKontrolyZKR Then Return True

        Return Aggregate sp As tSaldoPol In Polozky
               Where sp.Typ <> eSaldoPolTyp.Predpis AndAlso
                     sp.FormaUhrady = eFormaUhrady.ZKR AndAlso
                     sp.Datum.Date >= rot.RokuZaciatok.Date AndAlso
                     sp.Datum.Date <= rot.RokuKoniec.Date
               Into Any()
    End Function

    ''' <summary>
    ''' The omitted RokKontrolyZKR is 0, which turns the early return off. The item check then
    ''' matches ZKR payments by calendar year only.
    ''' </summary>
    Public Function MaZavierkovyKR(rok As Integer, Optional RokKontrolyZKR As Integer = Nothing) As Boolean
        If RokKontrolyZKR > 0 And rok < RokKontrolyZKR Then Return True

        Return Aggregate sp As tSaldoPol In Polozky
               Where Not sp.Typ = eSaldoPolTyp.Predpis And
                     sp.FormaUhrady = eFormaUhrady.ZKR And
                     sp.Datum.Year = rok
               Into Any()
    End Function

    ''' <summary>
    ''' Mena must be set, because the rate is read from it on the next line. The rate is the one for
    ''' the day after the closing date, and a rate of 0 gives Nothing. For example, Rozdiel 1000,
    ''' CmRozdiel 26000 and a rate of 25 give 1000 - 1040 = -40. The new item stays in the Uow and
    ''' does not change the totals until SumujUhradene runs.
    ''' </summary>
    Public Function GenerujZavierkovyKR(datumUzavierky As Date, CisloDokladu As Long) As tSaldoPol
        Dim datumSaldo As Date = datumUzavierky.Date
        Dim kurzKR = Mena.DajKurzPreDatum(datumSaldo.AddDays(1))

        If kurzKR = 0 Then Return Nothing
        Dim ciastkaKR = Math.Round(Rozdiel - (CmRozdiel / kurzKR), 2)

        ' A record that already has a ZKR item in that fiscal year gets no second one.
        If MaZavierkovyKR(datumSaldo) = True Then Return Nothing

        Dim ZKR = New tSaldoPol(Uow)
        ZKR.Saldo = Me
        ZKR.KurzovyRozdiel = True
        ZKR.Kurz = kurzKR
        ZKR.Datum = datumSaldo
        ZKR.DruhDokladu = Uow.GetObjectByOid(Of tDruhUctDokladu)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DruhDokladuZavKR)
        ZKR.FormaUhrady = eFormaUhrady.ZKR
        ZKR.Typ = eSaldoPolTyp.Úhrada
        ZKR.OidZdroj = OidZdroj
        ZKR.Poznamka = $"Závierkový kurzový rozdiel {Mena?.KodMeny} VS: {VarSymbol}"
        ZKR.RokZdroja = RokZdroja
        ZKR.Tabulka = Tabulka
        ZKR.HS = PrvyPredpis?.HS
        ZKR.Uhrada = ciastkaKR

        ' For receivables, a negative difference is booked to the UcetZavKrZisk account and a
        ' positive one to UcetZavKrStrata. For all other types the mapping is reversed.
        If Typ = eTypNorritec.Pohľadávky Then
            If ZKR.Uhrada < 0 Then
                ZKR.Ucet = Uow.GetObjectByOid(Of tUcetAnalytika)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UcetZavKrZisk)
            Else
                ZKR.Ucet = Uow.GetObjectByOid(Of tUcetAnalytika)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UcetZavKrStrata)
            End If
        Else
            If ZKR.Uhrada < 0 Then
                ZKR.Ucet = Uow.GetObjectByOid(Of tUcetAnalytika)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UcetZavKrStrata)
            Else
                ZKR.Ucet = Uow.GetObjectByOid(Of tUcetAnalytika)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UcetZavKrZisk)
            End If
        End If

        ZKR.CisloDokladu = CisloDokladu
        Return ZKR
    End Function

    ''' <summary>
    ''' This is the calendar-year form. The closing date is 31 December of rok, so the rate used is
    ''' the one for 1 January of the next year. The rest matches the Date overload.
    ''' </summary>
    Public Function GenerujZavierkovyKR(rok As Integer, CisloDokladu As Long) As tSaldoPol
        Dim datumSaldo As Date = New Date(rok, 12, 31)
        Dim kurzKR = Mena.DajKurzPreDatum(datumSaldo.AddDays(1))
        If kurzKR = 0 Then Return Nothing
        Dim ciastkaKR = Math.Round(Rozdiel - (CmRozdiel / kurzKR), 2)

        If MaZavierkovyKR(rok) = True Then Return Nothing

        Dim ZKR = New tSaldoPol(Uow)
        ZKR.Saldo = Me
        ZKR.KurzovyRozdiel = True
        ZKR.Kurz = kurzKR
        ZKR.Datum = datumSaldo
        ZKR.DruhDokladu = Uow.GetObjectByOid(Of tDruhUctDokladu)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DruhDokladuZavKR)
        ZKR.FormaUhrady = eFormaUhrady.ZKR
        ZKR.Typ = eSaldoPolTyp.Úhrada
        ZKR.OidZdroj = OidZdroj
        ZKR.Poznamka = $"Závierkový kurzový rozdiel {Mena?.KodMeny} VS: {VarSymbol}"
        ZKR.RokZdroja = RokZdroja
        ZKR.Tabulka = Tabulka
        ZKR.HS = PrvyPredpis?.HS
        ZKR.Uhrada = ciastkaKR

        If Typ = eTypNorritec.Pohľadávky Then
            If ZKR.Uhrada < 0 Then
                ZKR.Ucet = Uow.GetObjectByOid(Of tUcetAnalytika)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UcetZavKrZisk)
            Else
                ZKR.Ucet = Uow.GetObjectByOid(Of tUcetAnalytika)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UcetZavKrStrata)
            End If
        Else
            If ZKR.Uhrada < 0 Then
                ZKR.Ucet = Uow.GetObjectByOid(Of tUcetAnalytika)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UcetZavKrStrata)
            Else
                ZKR.Ucet = Uow.GetObjectByOid(Of tUcetAnalytika)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UcetZavKrZisk)
            End If
        End If

        ZKR.CisloDokladu = CisloDokladu
        Return ZKR
    End Function

    ''' <summary>
    ''' New records are skipped. Order items and PP payments, plus HOT payments under the shared
    ''' flag, are merged. Entries dated after PoslanePocstavDatum are grouped per day, and a day
    ''' counts as HOT if any entry is HOT. They are then replayed from PoslanePocStav. For example,
    ''' an order of 500, then payments of 300 and 400 on later days, gives 500, then 200, then 0.
    ''' </summary>
    Friend Sub PrepocetPoslane(NacitatUhrady As Boolean)

        If NovyZaznam Then Exit Sub

        ' These are order items from orders written from norritec (eOdkialZapis.Norritec) whose
        ' OidPracPomeru holds this saldo's Oid. Their Ciastka counts as sent.
        Dim tmpPrikazy = (
                    From p In New XPQuery(Of tPrikazPolozka)(Uow)
                    Where p.PrikazHlavicka.eOdkialZapis = eTypOdkialHbZapis.Oasis And
                          p.OidPracPomeru = Me.Oid
                    Select New PoslaneTmp() With {.Prikaz = p.Ciastka, .Datum = p.Datum}).ToList

        Dim tmpUhrady As List(Of PoslaneTmp)

        ' True reads the items from the database through a query. False uses the in-memory Uhrady,
        ' which includes unsaved changes.
        If NacitatUhrady Then
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Allero Then
                tmpUhrady = (
                        From pol In New XPQuery(Of tSaldoPol)(Uow)
                        Where pol.Saldo Is Me And (pol.FormaUhrady = eFormaUhrady.PP Or pol.FormaUhrady = eFormaUhrady.HOT)
                        Select New PoslaneTmp() With
                            {.UhradaBankou = pol.Uhrada, .Datum = pol.Datum.Date, .FormaUhrady = pol.FormaUhrady}).ToList
            Else
                tmpUhrady = (
                        From pol In New XPQuery(Of tSaldoPol)(Uow)
                        Where pol.Saldo Is Me And pol.FormaUhrady = eFormaUhrady.PP
                        Select New PoslaneTmp() With
                            {.UhradaBankou = pol.Uhrada, .Datum = pol.Datum.Date, .FormaUhrady = pol.FormaUhrady}).ToList
            End If
        Else
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Allero Then
                tmpUhrady = Uhrady.Where(Function(pol) pol.FormaUhrady = eFormaUhrady.PP Or pol.FormaUhrady = eFormaUhrady.HOT).Select(
                    Function(pol) New PoslaneTmp() With {.UhradaBankou = pol.Uhrada, .Datum = pol.Datum.Date, .FormaUhrady = pol.FormaUhrady}).ToList
            Else
                tmpUhrady = Uhrady.Where(Function(pol) pol.FormaUhrady = eFormaUhrady.PP).Select(
                    Function(pol) New PoslaneTmp() With {.UhradaBankou = pol.Uhrada, .Datum = pol.Datum.Date, .FormaUhrady = pol.FormaUhrady}).ToList
            End If
        End If

        Dim tmpAll As New List(Of PoslaneTmp)

        tmpAll.AddRange(tmpPrikazy)
        tmpAll.AddRange(tmpUhrady)
        tmpAll = tmpAll.Where(Function(x) x.Datum.Date > PoslanePocstavDatum.Date).ToList

        tmpAll =
            (From t In tmpAll Group t By Datum = t.Datum Into g = Group
                Select New PoslaneTmp() With
                   {.UhradaBankou = g.Sum(Function(x) x.UhradaBankou), .Prikaz = g.Sum(Function(x) x.Prikaz),
                       .Datum = Datum,
                       .FormaUhrady = If(g.Any(Function(x) x.FormaUhrady = eFormaUhrady.HOT), eFormaUhrady.HOT,
                                         eFormaUhrady.PP)}).ToList

        tmpAll = (From x In tmpAll Order By x.Datum.Date).ToList

        Poslane = PoslanePocStav

        Dim poslapPink As New PoslaneTmp() With {.Datum = Nothing}
        Dim poslanePink As PoslaneTmp = Nothing
        ' For an overpaid incoming record (Uhrada > Predpis > 0), only days with a negative
        ' payment sum or some order amount are kept, so positive payments alone no longer reduce
        ' Poslane.
        If TypPlatby = eTypPlatbySaldo.Príjem And Predpis > 0 And Uhrada > Predpis Then
            tmpAll = (
                        From t In tmpAll
                        Where (t.UhradaBankou < 0 Or t.Prikaz <> 0)).ToList
        Else

        End If

        For i As Integer = 0 To tmpAll.Count - 1
            poslanePink = tmpAll(i)
            ' For Allero, cash offsets only what was already sent before that day. Example:
            ' Poslane 0, with an order of 500 and cash of 800 on the same day, gives 0 + 500 -
            ' min(800, 0) = 500. A PP day with the same figures would end at 0.
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Allero AndAlso poslanePink.FormaUhrady = eFormaUhrady.HOT Then
                Dim hotovost = Math.Abs(poslanePink.UhradaBankou)
                Dim uhradenaHotovost = Math.Min(hotovost, Poslane)
                Poslane = Poslane + poslanePink.Prikaz - uhradenaHotovost
            Else
                Poslane = Poslane + poslanePink.Prikaz - Math.Abs(poslanePink.UhradaBankou)
            End If

            ' Poslane is clamped at zero after each day, so a large payment cannot carry a
            ' negative balance into a later order.
            If Poslane < 0 Then Poslane = 0
        Next
    End Sub

    ''' <summary>
    ''' The base runs first, then the job securities, the order states and the bank account on the
    ''' document. Each of the three may commit a unit of work.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        NapocitajZabezpekyNaZakazke()
        NastavVybaveneNaObjednavky()
        OpravBuNaDoklade()
    End Sub


    ''' <summary>
    ''' New records are skipped. For payable types, when the document's bank account differs from
    ''' this record's, the record's account is copied onto the document through the document's own
    ''' unit of work. That copy is committed with the document's logic briefly switched off.
    ''' </summary>
    Private Sub OpravBuNaDoklade()
        If NovyZaznam Then Exit Sub

        If Typ = eTypNorritec.Záväzky Or Typ = eTypNorritec.PredfaktúryZáväzky Then
            If Doklad IsNot Nothing Then
                If Doklad.BankovyUcet?.Oid <> BankovyUcet?.Oid Then
                    Doklad.AplikacnaLogikaVypnuta = True
                    Doklad.BankovyUcet = Doklad.Uow.GetObjectByKey(Of tBankovyUcet)(BankovyUcet.Oid)
                    Doklad.Uow.CommitChanges()
                    Doklad.AplikacnaLogikaVypnuta = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a completed run this is True, so the next NapocitajZabezpekyNaZakazke call only resets
    ''' it and returns. A save triggered by the commit inside that method therefore does not
    ''' recompute the job again.
    ''' </summary>
    Private BolaZmenaZabezpeky As Boolean = False

    Private Sub NapocitajZabezpekyNaZakazke()
        If BolaZmenaZabezpeky Then
            BolaZmenaZabezpeky = False
            Exit Sub
        End If

        ' The recalculation needs a Zakazka and either PriUhradeGenerovatZavazok or a non-empty
        ' SaldoPolZdrojOid.
        If Not (Not Zakazka Is Nothing And (PriUhradeGenerovatZavazok Or SaldoPolZdrojOid.IsNotEmpty)) Then Exit Sub

        ' Received means the sum of payment items on norritec of the same job that have
        ' PriUhradeGenerovatZavazok set.
        Dim skontrolovaneDokladySaldoPol As List(Of tSaldoPol) = (From s In New XPQuery(Of tSaldoPol)(Uow)
                                                                  Where s.Saldo.Zakazka Is Zakazka And s.Typ = eSaldoPolTyp.Úhrada And
                                                                        s.Saldo.PriUhradeGenerovatZavazok
                                                                  Select s).ToList

        Dim prijate As [Decimal] = 0
        Dim vratene As [Decimal] = 0
        Dim zabezpekaPrijataDatum As Date
        Dim zabezpekaVratenaDatum As Date
        If skontrolovaneDokladySaldoPol.Count > 0 Then
            ' Returns are payment items of records whose SaldoPolZdrojOid points to one of the
            ' received items just found. Their sum and latest date are taken as returned.
            Dim oidSaldoPolZabezpeky As List(Of Guid) = skontrolovaneDokladySaldoPol.Select(Function(x) x.Oid).ToList
            'Prijatie záruky
            prijate = skontrolovaneDokladySaldoPol.Sum(Function(x) x.Uhrada)
            zabezpekaPrijataDatum = skontrolovaneDokladySaldoPol.Max(Function(x) x.Datum)

            'Vratenie záruky
            Dim skontrolovaneVratenieZabezpeky As List(Of tSaldoPol) =
                    (From s In New XPQuery(Of tSaldoPol)(Uow)
                     Where (oidSaldoPolZabezpeky.Contains(s.Saldo.SaldoPolZdrojOid)) And s.Typ = eSaldoPolTyp.Úhrada
                     Select s).ToList

            If skontrolovaneVratenieZabezpeky.Count > 0 Then
                vratene = skontrolovaneVratenieZabezpeky.Sum(Function(x) x.Uhrada)
                zabezpekaVratenaDatum = skontrolovaneVratenieZabezpeky.Max(Function(x) x.Datum)
            End If
        End If

        ' When nothing is found, the job gets zero amounts and default dates, so earlier values
        ' are overwritten rather than kept.
        Zakazka.ZabezpekaPrijata = prijate
        Zakazka.ZabezpekaVratena = vratene
        Zakazka.ZabezpekaDatumPrijatia = zabezpekaPrijataDatum
        Zakazka.ZabezpekaDatumVratenia = zabezpekaVratenaDatum
        Uow.CommitChanges()
        BolaZmenaZabezpeky = True
    End Sub

End Class
