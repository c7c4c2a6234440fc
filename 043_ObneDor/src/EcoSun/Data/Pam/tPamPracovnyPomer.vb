' Defines the persisted employment-relationship object of the payroll module, with its stored
' fields, many read-only values computed for the working period in the session's application data,
' lazily built helper collections, and save and delete hooks. Those hooks keep registration lists
' (tPamRegistracnyListFO) and health-insurance notices (tPamOznamenieZP) in step with the start
' and end dates. The constructor fixes the period bounds once, while many computed properties run
' a fresh query on every read. OnSaving records an occupation-code change that OnSaved turns into
' a change list. OnDeleting may stash register lists in a Shared field, and the following OnSaved
' of the deleted object copies them back. The nested FieldsClass builds criteria operands, and
' ZakladnePolozkyMzdy exposes base wage values by item code.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Namespace EcoSun.Data.Pam
<TypTabulky(TypTabulkyAttribute.Ciselnik.Objektovy)>
<NazovTabulky("Pracovný pomer", "Pracovné pomery")>
<Aplikacia(eAplikaciaTyp.EcoSunPrac)>
Public Class tPamPracovnyPomer
    Inherits XpoEcoSun
    '** Beh programu
    ' Insert
    '1. NEW objektu sa vola pri zadani (OnCreated)
    '     pomocny objekt 
    '         - Vykonava na server strane Uz Event Klient strane vypadne
    '2. SAVING
    '     Novy zaznam     - NovyZaznam = True
    '     Oprava zaznamu  - NovyZaznam = False
    '               original - originalna hodnota na DB
    '               current - prebera do formulara
    '3. Saved
    '4. Commit 

    Public Const STR_Statistika = "Štatistika"
    <NonPersistent()>
    Public Shared EditForm As System.Type
    <NonPersistent()>
    Public Shared GridForm As System.Type
    ''' <summary>
    ''' Shared override of the validity date used by Parametre. While it holds a value, every
    ''' instance looks up and creates parameter records for that date instead of the first day of
    ''' the working period. Whoever sets it must set it back to Nothing to restore the period date
    ''' for all instances.
    ''' </summary>
    <NonPersistent()>
    Public Shared Platnost As Object

    ''' <summary>
    ''' Shared hand-off from OnDeleting to OnSaved. OnDeleting stores a List(Of
    ''' tPamRegistracnyListFO) here, and the next OnSaved of a deleted object copies each entry and
    ''' resets the field to Nothing. Because the field is Shared, the list is not tied to the
    ''' instance that filled it. The two hooks must therefore run for the same object, with no other
    ''' deletion in between.
    ''' </summary>
    Private Shared lPomocnyObjekt As Object


    ''' <summary>
    ''' First day of the working period at midnight. OnSaving sets it, and OnSaved uses it as the
    ''' date of an analytic change register list.
    ''' </summary>
    Private lDatumZmenyAnalyt As Date
    ''' <summary>
    ''' Set by OnSaving when an existing record that has not ended before the period gets a
    ''' different ISCO-08 occupation reference. OnSaved reads it and adds a change register list if
    ''' the relationship started before lDatumZmenyAnalyt.
    ''' </summary>
    Private lZmenaAnalytiky As Boolean

    ''' <summary>
    ''' Reads the working year (converted with ToInteger) and month from the session's application
    ''' data once. PrvyDenMesiaca, PoslednyDenMesiaca, AktualnyMesiac and AktualnyRok therefore keep
    ''' these values even if the period changes later. The last day is the first day plus one month
    ''' minus one day, so month 2 of a leap year gives day 29 and month 4 gives day 30.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' aktualne obdobie
        _prvyDenMesiaca = New DateTime(Fw.Base.ExtensionsString.ToInteger(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1)
        _poslednyDenMesiaca = (New DateTime(Fw.Base.ExtensionsString.ToInteger(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1).AddMonths(1)).AddDays(-1)
        AktualnyMesiac = Uow.AplikaciaData.ROT.Obdobie
        AktualnyRok = Fw.Base.ExtensionsString.ToInteger(Uow.AplikaciaData.ROT.AppRok.Rok)

        ' PridajValidator registers a tPamPracovnyPomerValidator in ValidatorGlobal and returns
        ' it, and InitValidator attaches that returned validator to this instance.
        Dim Validator = ValidatorGlobal.PridajValidator(New tPamPracovnyPomerValidator)
        InitValidator(Validator)
    End Sub

    Private _cislo As Integer
    ''' <summary>
    ''' Relationship number, indexed and shown in every grid; the aliases MenoOSC and CelyNazovPP
    ''' convert it to text with ToStr.
    ''' </summary>
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Cislo", "Číslo prac. pomeru")>
    <Indexed()>
    Public Property Cislo As Integer
        Get
            Return _cislo
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Cislo), _cislo, value)
        End Set
    End Property

    Private _iCPVznec As String
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "ICPVznec", "IČPV zamestnanca")>
    <Indexed()>
    Public Property ICPVznec As String
        Get
            Return _iCPVznec
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ICPVznec), _iCPVznec, value)
        End Set
    End Property

    ''' <summary>
    ''' Not stored: on every read it returns the own organisation from the global settings. It
    ''' returns Nothing when the settings or their Global part are missing. Each check casts the
    ''' session's application data to AplikaciaDataEcosun, so the session must carry that type.
    ''' </summary>
    <NonPersistent()>
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Zamestnavatel", "Zamestnávateľ")>
    Public ReadOnly Property Zamestnavatel As tOrganizacia
        Get
            Dim Org As tOrganizacia = Nothing
            If CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia IsNot Nothing AndAlso CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global IsNot Nothing Then Org = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            Return Org
        End Get
    End Property

    ''' <summary>
    ''' Returns the whole global settings object on each read, or Nothing when Nastavenia or its
    ''' Global part is missing.
    ''' </summary>
    <NonPersistent()>
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "GlobalParam", "GlobalParam")>
    Public ReadOnly Property GlobalParam As tNastaveniaEcoSunGlobal
        Get
            Dim vysledok As tNastaveniaEcoSunGlobal = Nothing
            If CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia IsNot Nothing AndAlso CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global IsNot Nothing Then vysledok = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
            Return vysledok
        End Get
    End Property

    ''' <summary>
    ''' Falls back to a single space, not an empty string, when no first statutory representative is
    ''' configured. Otherwise it returns that person's full name without function.
    ''' </summary>
    <NonPersistent()>
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Statutar1", "Štatutár 1")>
    Public ReadOnly Property Statutar1 As String
        Get
            Dim statutar As String = Space(1)
            If CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia IsNot Nothing AndAlso CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global IsNot Nothing AndAlso CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VOStatutar1 IsNot Nothing Then
                statutar = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VOStatutar1.CeleMenoBezFunkcie
            End If

            Return statutar
        End Get
    End Property

    ''' <summary>
    ''' Like Statutar1, this yields a single space when the settings are missing or the register
    ''' text is null or empty, so bound outputs receive a non-empty string.
    ''' </summary>
    <NonPersistent()>
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "ObchodnyRegister", "ObchodnyRegister")>
    Public ReadOnly Property ObchodnyRegister As String
        Get
            Dim register As String = Space(1)
            If CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia IsNot Nothing AndAlso CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global IsNot Nothing AndAlso Not String.IsNullOrEmpty(CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.ObchodnyRegister) Then
                register = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.ObchodnyRegister
            End If

            Return register
        End Get
    End Property

    ''' <summary>
    ''' Cache for the parameter record valid on the requested date. The getter reuses it while its
    ''' PlatnostOd equals that date and reloads or re-dates it otherwise.
    ''' </summary>
    Private _parametre As tPamPracovnyPomerParametre
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Parametre", "Parametre")>
    Public Property Parametre As tPamPracovnyPomerParametre
        Get
            ' During an export, and when the session has no application data, the getter returns
            ' Nothing. Callers that dereference the result, such as PoistenecPFP and OnSaved,
            ' depend on neither state being active.
            If Uow.PrebiehaExport Then Return Nothing

            If CType(Session, UnitOfWorkEcoSun).AplikaciaData Is Nothing Then Return Nothing

            ' The requested date is the Shared Platnost when set, otherwise the first day of the
            ' working period. IIf evaluates both branches, so the period date is built even when
            ' Platnost wins.
            Dim aktualnyDatum As Date
            'ak je naviazanie platnosti "formulara" na iny zaznam, aktualnyDatum berie hodnotu platnosti od ineho zaznamu
            aktualnyDatum = CDate(IIf(Not IsNothing(Platnost), CDate(Platnost), New DateTime(CType(Session, UnitOfWorkEcoSun).AplikaciaData.ROT.AppRok.Rok, CType(Session, UnitOfWorkEcoSun).AplikaciaData.ROT.Obdobie, 1)))


            ' Fast path: the cached record already belongs to the requested date, so no query
            ' runs.
            If Not IsNothing(_parametre) AndAlso _parametre.PlatnostOd = aktualnyDatum Then
                Return _parametre
            End If

            ' Outside a transaction, the record valid on the date for this parent (criterion Rodic
            ' = Oid) is looked up again. Inside a transaction, a lookup happens only when a cached
            ' record with another date exists. With no cached record, nothing is looked up and a
            ' new record is created below.
            If (Not Session.InTransaction()) Then
                _parametre = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamPracovnyPomerParametre), Session, aktualnyDatum, CriteriaOperator.Parse("Rodic=?", Oid), Nothing), tPamPracovnyPomerParametre)
            Else
                If Not IsNothing(_parametre) AndAlso _parametre.PlatnostOd <> aktualnyDatum Then
                    _parametre = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamPracovnyPomerParametre), Session, aktualnyDatum, CriteriaOperator.Parse("Rodic=?", Oid), Nothing), tPamPracovnyPomerParametre)
                End If
            End If

            ' No record was found, so a new parameter object is created for this parent. An empty
            ' Oid is first replaced with a new Guid before Rodic is set. PlatnostOd, Mesiac and
            ' Rok all come from the requested date; the first day of month 5 gives Mesiac 5.
            If IsNothing(_parametre) Then
                _parametre = New tPamPracovnyPomerParametre(CType(Session, UnitOfWorkEcoSun))
                If Oid = Guid.Empty Then Oid = Guid.NewGuid()
                _parametre.Rodic = Me
                _parametre.PlatnostOd = aktualnyDatum
                _parametre.Mesiac = aktualnyDatum.Month
                _parametre.Rok = aktualnyDatum.Year
            Else
                'ak je nalezeny platny zaznam ale platnost je iny datum ako uzivatel chce editovat ako iny zaznam sa zmeni na nove
                If _parametre.PlatnostOd <> aktualnyDatum Then
                    _parametre.PlatnostOd = aktualnyDatum
                    _parametre.Mesiac = aktualnyDatum.Month
                    _parametre.Rok = aktualnyDatum.Year
                    _parametre.Oid = Guid.NewGuid()
                End If
            End If
            Return _parametre
        End Get
        Set(ByVal value As tPamPracovnyPomerParametre)
            ' Assigning replaces the cache directly. The next read still returns it only if its
            ' PlatnostOd equals the requested date; otherwise the getter reloads or re-dates it.
            SetPropertyValue(NameOf(Parametre), _parametre, value)
        End Set
    End Property


    Private _pracovnyPomerPodlaZakona As EnumPracovnyPomerPodlaZakona
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PracovnyPomerPodlaZakona", "PracovnyPomerPodlaZakona")>
    Public Property PracovnyPomerPodlaZakona As EnumPracovnyPomerPodlaZakona
        Get
            Return _pracovnyPomerPodlaZakona
        End Get
        Set(ByVal value As EnumPracovnyPomerPodlaZakona)
            SetPropertyValue(NameOf(PracovnyPomerPodlaZakona), _pracovnyPomerPodlaZakona, value)
        End Set
    End Property
    ''' <summary>
    ''' Date.MinValue means no start. OnSaved uses this when choosing a register list, and
    ''' NaplnSpolocneUdajeRLFO copies the value into both start dates of a list.
    ''' </summary>
    Private _zaciatok As Date
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Zaciatok", "Začiatok prac. pomeru")>
    <Indexed()>
    Public Property Zaciatok As Date
        Get
            Return _zaciatok
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(Zaciatok), _zaciatok, value)
        End Set
    End Property

    ''' <summary>
    ''' Date.MinValue marks an open-ended relationship. AktivnyPPMesiac counts it as active, and
    ''' OnSaved uses it to choose between the Prihláška and Odhláška register list types and the
    ''' notice date.
    ''' </summary>
    Private _koniec As Date
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Koniec", "Koniec prac. pomeru")>
    Public Property Koniec As Date
        Get
            Return _koniec
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(Koniec), _koniec, value)
        End Set
    End Property


    Private _neplatitNevycerpanuDov As Boolean
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "NeplatitNevycerpanuDov", "Neprep. nevyč. dov.")>
    Public Property NeplatitNevycerpanuDov As Boolean
        Get
            Return _neplatitNevycerpanuDov
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(NeplatitNevycerpanuDov), _neplatitNevycerpanuDov, value)
        End Set
    End Property

    Private _pracPomerNaDobu As EnumPracovnyPomerNaDobu
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PracPomerNaDobu", "Pracovný pomer na dobu")>
    Public Property PracPomerNaDobu As EnumPracovnyPomerNaDobu
        Get
            Return _pracPomerNaDobu
        End Get
        Set(ByVal value As EnumPracovnyPomerNaDobu)
            SetPropertyValue(NameOf(PracPomerNaDobu), _pracPomerNaDobu, value)
        End Set
    End Property


    ''' <summary>
    ''' One of four fields grouped under STR_Statistika. OnSaving compares its Oid with the stored
    ''' value to detect an analytic change on existing records.
    ''' </summary>
    Private _statisISCO08 As tSKISCO08
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "StatisISCO08", "Zamestnanie")>
    <GroupField(STR_Statistika)>
    Public Property StatisISCO08 As tSKISCO08
        Get
            Return _statisISCO08
        End Get
        Set(ByVal value As tSKISCO08)
            SetPropertyValue(NameOf(StatisISCO08), _statisISCO08, value)
        End Set
    End Property

    Private _statisNazovPracPozicie As String
    ''' <summary>
    ''' Size(100) limits the stored position name to 100 characters.
    ''' </summary>
    <ShowInGrid(InGrid.Allways)>
    <Size(100)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "StatisNazovPracPozicie", "Názov prac. pozície")>
    <GroupField(STR_Statistika)>
    Public Property StatisNazovPracPozicie As String
        Get
            Return _statisNazovPracPozicie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(StatisNazovPracPozicie), _statisNazovPracPozicie, value)
        End Set
    End Property

    Private _statisObecPracoviska As tObce
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "StatisObecPracoviska", "Miesto pracoviska")>
    <GroupField(STR_Statistika)>
    Public Property StatisObecPracoviska As tObce
        Get
            Return _statisObecPracoviska
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue(NameOf(StatisObecPracoviska), _statisObecPracoviska, value)
        End Set
    End Property

    Private _statisDoplnkovyKod As enumStatistObecUrad
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "StatisDoplnkovyKod", "Doplnkový kód")>
    <GroupField(STR_Statistika)>
    Public Property StatisDoplnkovyKod As enumStatistObecUrad
        Get
            Return _statisDoplnkovyKod
        End Get
        Set(ByVal value As enumStatistObecUrad)
            SetPropertyValue(NameOf(StatisDoplnkovyKod), _statisDoplnkovyKod, value)
        End Set
    End Property

    ''' <summary>
    ''' Its DruhZamestnania code drives several rules. PPnaZmluvu and PPnaDohodu compare it with
    ''' '009', and PoistenecPFP requires '000'. OnSaved stops on '031', treats '009' with a
    ''' health-state check, and maps '009' to notice code 2D.
    ''' </summary>
    Private _druhZamestnania As tcisDruhZamestnania
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "DruhZamestnania", "Druh zamestnania")>
    Public Property DruhZamestnania As tcisDruhZamestnania
        Get
            Return _druhZamestnania
        End Get
        Set(ByVal value As tcisDruhZamestnania)
            SetPropertyValue(NameOf(DruhZamestnania), _druhZamestnania, value)
        End Set
    End Property


    ''' <summary>
    ''' PoistenecPFP accepts only the Pracovný_pomer and Profesionálny_športovec values of this
    ''' field.
    ''' </summary>
    Private _typPracovnehoPomeru As EnumPracovnyPomerTyp
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "TypPracovnehoPomeru", "Typ prac. pomeru")>
    Public Property TypPracovnehoPomeru As EnumPracovnyPomerTyp
        Get
            Return _typPracovnehoPomeru
        End Get
        Set(ByVal value As EnumPracovnyPomerTyp)
            SetPropertyValue(NameOf(TypPracovnehoPomeru), _typPracovnehoPomeru, value)
        End Set
    End Property


    Private _nepravidelnyPrijem As Boolean
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "NepravidelnyPrijem", "Nepravidelný príjem")>
    Public Property NepravidelnyPrijem As Boolean
        Get
            Return _nepravidelnyPrijem
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(NepravidelnyPrijem), _nepravidelnyPrijem, value)
        End Set
    End Property

    Private _sledovatKontoPracCasu As Boolean
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "SledovatKontoPracCasu", "Sledovať konto prac. času")>
    Public Property SledovatKontoPracCasu As Boolean
        Get
            Return _sledovatKontoPracCasu
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(SledovatKontoPracCasu), _sledovatKontoPracCasu, value)
        End Set
    End Property

    ''' <summary>
    ''' PredchRoky and PredchDni are stored as plain integers, with no conversion between days and
    ''' years in this class.
    ''' </summary>
    Private _predchRoky As Integer
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PredchRoky", "Odpracované roky u predch.zam.")>
    Public Property PredchRoky As Integer
        Get
            Return _predchRoky
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(PredchRoky), _predchRoky, value)
        End Set
    End Property

    Private _predchDni As Integer
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PredchDni", "Odpracované dni u predch.zam.")>
    Public Property PredchDni As Integer
        Get
            Return _predchDni
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(PredchDni), _predchDni, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as independent integers; FieldsClass exposes ZapocitaneMesiace through the
    ''' ZapocitaneDni operand name.
    ''' </summary>
    Private _ZapocitaneRoky As Integer
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "ZapocitaneRoky", "Započítané roky")>
    Public Property ZapocitaneRoky As Integer
        Get
            Return _ZapocitaneRoky
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(ZapocitaneRoky), _ZapocitaneRoky, value)
        End Set
    End Property

    Private _ZapocitaneMesiace As Integer
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "ZapocitaneMesiace", "Započítané mesiace")>
    Public Property ZapocitaneMesiace As Integer
        Get
            Return _ZapocitaneMesiace
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(ZapocitaneMesiace), _ZapocitaneMesiace, value)
        End Set
    End Property

    Private _PracObuv As String
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PracObuv", "Pracovná obuv")>
    Public Property PracObuv As String
        Get
            Return _PracObuv
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(PracObuv), _PracObuv, value)
        End Set
    End Property

    Private _PracOdev As String
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PracOdev", "Pracovný odev")>
    Public Property PracOdev As String
        Get
            Return _PracOdev
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(PracOdev), _PracOdev, value)
        End Set
    End Property

    Private _DovodSkoncenia As tDovodSkonceniaPP
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "DovodSkoncenia", "Dôvod skončenia prac.pomeru")>
    Public Property DovodSkoncenia As tDovodSkonceniaPP
        Get
            Return _DovodSkoncenia
        End Get
        Set(ByVal value As tDovodSkonceniaPP)
            SetPropertyValue(NameOf(DovodSkoncenia), _DovodSkoncenia, value)
        End Set
    End Property

    Private _dobaUrcitaDo As Date
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "DobaUrcitaDo", "Doba určitá do")>
    Public Property DobaUrcitaDo As Date
        Get
            Return _dobaUrcitaDo
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DobaUrcitaDo), _dobaUrcitaDo, value)
        End Set
    End Property

    Private _skusobnaDobaDo As Date
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "SkusobnaDobaDo", "Skúšobná doba do")>
    Public Property SkusobnaDobaDo As Date
        Get
            Return _skusobnaDobaDo
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(SkusobnaDobaDo), _skusobnaDobaDo, value)
        End Set
    End Property

    Private _neodhlasovatZPDohoda As Boolean
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "NeodhlasovatZPDohoda", "Neodhlasovať dohody")>
    Public Property NeodhlasovatZPDohoda As Boolean
        Get
            Return _neodhlasovatZPDohoda
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(NeodhlasovatZPDohoda), _neodhlasovatZPDohoda, value)
        End Set
    End Property


    Private _nepocitajSocialnyFond As Boolean
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "NepocitajSocialnyFond", "Nepočitať do SF")>
    Public Property NepocitajSocialnyFond As Boolean
        Get
            Return _nepocitajSocialnyFond
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(NepocitajSocialnyFond), _nepocitajSocialnyFond, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO evaluates the alias expression. It yields 'X' when the employee's Pohlavie is 1 and a
    ''' single space otherwise; Zena does the same for value 2.
    ''' </summary>
    <PersistentAlias("iif(Zamestnanec.Pohlavie = 1, 'X', ' ')")>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Muz", "Muz")>
    <ShowInGrid(InGrid.Allways)>
    Public ReadOnly Property Muz As String
        Get
            Return EvaluateAlias(NameOf(Muz)).ToString
        End Get
    End Property

    <PersistentAlias("iif(Zamestnanec.Pohlavie = 2, 'X', ' ')")>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Zena", "Žena")>
    <ShowInGrid(InGrid.Allways)>
    Public ReadOnly Property Zena As String
        Get
            Return EvaluateAlias(NameOf(Zena)).ToString
        End Get
    End Property

    ''' <summary>
    ''' PPnaZmluvu and PPnaDohodu are complementary marks on the code '009'. When a code is present,
    ''' exactly one of them is 'X'.
    ''' </summary>
    <PersistentAlias("iif(DruhZamestnania.DruhZamestnania <> '009' , 'X', ' ')")>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PPnaZmluvu", "PP na zmluvu")>
    <ShowInGrid(InGrid.Allways)>
    Public ReadOnly Property PPnaZmluvu As String
        Get
            Return EvaluateAlias(NameOf(PPnaZmluvu)).ToString
        End Get
    End Property

    <PersistentAlias("iif(DruhZamestnania.DruhZamestnania = '009' , 'X', ' ')")>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PPnaDohodu", "PP na dohodu")>
    <ShowInGrid(InGrid.Allways)>
    Public ReadOnly Property PPnaDohodu As String
        Get
            Return EvaluateAlias(NameOf(PPnaDohodu)).ToString
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


    ''' <summary>
    ''' Name first, then number: an employee named "A B" with Cislo 7 gives "A B 7". CelyNazovPP
    ''' uses the reverse order, "7 A B".
    ''' </summary>
    <PersistentAlias("Concat(Zamestnanec.CeleMeno,' ',ToStr(Cislo))")>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "MenoOSC", "Meno a OSC")>
    <ShowInGrid(InGrid.AllwaysDbNull)>
    Public ReadOnly Property MenoOSC() As String
        Get
            Return EvaluateAlias(NameOf(MenoOSC)).ToString
        End Get
    End Property

    <PersistentAlias("Concat(ToStr(Cislo),' ',Zamestnanec.CeleMeno)")>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "CelyNazovPP", "Celý názov pracovného pomeru")>
    <ShowInGrid(InGrid.AllwaysDbNull)>
    Public ReadOnly Property CelyNazovPP() As String
        Get
            Return EvaluateAlias(NameOf(CelyNazovPP))
        End Get
    End Property

    ''' <summary>
    ''' Compares dates without time against today, not the working period. A relationship ending
    ''' today counts as inactive, because the end must be strictly later.
    ''' </summary>
    <PersistentAlias("IIF((IsNull(Koniec) Or GetDate(Koniec)>GetDate(Today())), True, False)")>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "AktivnyPP", "Aktívny PP")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property AktivnyPP As Boolean
        Get
            Return EvaluateAlias(NameOf(AktivnyPP))
        End Get
    End Property

    ''' <summary>
    ''' Year-level variant returning 1 or 0: a relationship that ends at any point in the current
    ''' calendar year still yields 1.
    ''' </summary>
    <PersistentAlias("IIF((IsNull(Koniec) Or GetYear(Koniec)>=GetYear(Today())), 1, 0)")>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "AktivnyPPpreML", "Aktívny PP pre ML")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property AktivnyPPpreML As Integer
        Get
            Return EvaluateAlias(NameOf(AktivnyPPpreML))
        End Get
    End Property

    ''' <summary>
    ''' The constructor captures these bounds, and they are not recomputed. AktivnyPPMesiac instead
    ''' rebuilds the same bounds from the current period on each read.
    ''' </summary>
    <NonPersistent()>
    <ShowInGrid(InGrid.AllwaysDbNull)>
    Public ReadOnly Property PrvyDenMesiaca() As DateTime
        Get
            Return _prvyDenMesiaca
        End Get
    End Property

    Private _prvyDenMesiaca As Date

    <NonPersistent()>
    <ShowInGrid(InGrid.AllwaysDbNull)>
    Public ReadOnly Property PoslednyDenMesiaca() As DateTime
        Get
            Return _poslednyDenMesiaca
        End Get
    End Property

    Private _poslednyDenMesiaca As Date

    ''' <summary>
    ''' True when the relationship overlaps the working month: it must start on or before the last
    ''' day, and either end on or after the first day or have no end. Example for a 30-day month: a
    ''' start on day 20 with no end gives True, and an end on the last day of the previous month
    ''' gives False. Without application data the answer is False.
    ''' </summary>
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "AktivnyPPMesiac", "Aktívny PP v mesiaci")>
    Public ReadOnly Property AktivnyPPMesiac As Boolean
        Get
            If Not IsNothing(Uow.AplikaciaData) Then
                Dim prvyDen As New DateTime(Fw.Base.ExtensionsString.ToInteger(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1)
                Dim poslednyDen As DateTime = prvyDen.AddMonths(1)
                poslednyDen = poslednyDen.AddDays(-1)

                If Zaciatok <= poslednyDen And (Koniec >= prvyDen Or Koniec = Date.MinValue) Then Return True
                Return False
            Else
                Return False
            End If
        End Get
    End Property


    ''' <summary>
    ''' Flags a month fully covered by a maternity absence. It counts Materské absences whose
    ''' ObdobieOd is on or before the first day and whose ObdobieDo is on or after the last day or
    ''' empty, so a partial-month absence is not counted. It then sums vacation plus worked hours in
    ''' this month's payroll calculation. The flag is True only when such an absence exists and that
    ''' sum is zero; both queries run on every read.
    ''' </summary>
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "MaterskaDovolenka", "Materská dovolenka")>
    Public ReadOnly Property MaterskaDovolenka As Boolean
        Get
            Dim prvyDen As New DateTime(Uow.AplikaciaData.ROT.AppRok.Rok, Uow.AplikaciaData.ROT.Obdobie, 1)
            Dim poslednyDen As DateTime = prvyDen.AddMonths(1).AddDays(-1)
            Dim aktMesiac As Integer = Uow.AplikaciaData.ROT.Obdobie
            Dim aktRok As Integer = Fw.Base.ExtensionsString.ToInteger(Uow.AplikaciaData.ROT.AppRok.Rok)
            Dim pocetDniMaterskej As Integer = Uow.Evaluate(GetType(tPamNepritomnost), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(Oid)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)} >=? Or Isnull({NameOf(tPamNepritomnost.ObdobieDo)})) And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=?", Oid, prvyDen, poslednyDen, enumDruhNepritomnosti.Materské))
            Dim poDniMaterskej As Decimal = Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.PocetHodinDovolenka)}+{NameOf(tPamMzdyVypocet.OdpracovaneHodiny)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(Oid)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)} =?", Oid, aktMesiac, aktRok))
            Dim vysl As Boolean = False
            If pocetDniMaterskej > 0 AndAlso poDniMaterskej = 0 Then vysl = True
            Return vysl
        End Get
    End Property

    ''' <summary>
    ''' Same rule and queries as MaterskaDovolenka, only with the absence type Rodičovská_dovolenka.
    ''' The local names mention maternity but hold this type's counts.
    ''' </summary>
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "RodicovskaDovolenka", "Rodičovská dovolenka")>
    Public ReadOnly Property RodicovskaDovolenka As Boolean
        Get
            Dim aktMesiac As Integer = Uow.AplikaciaData.ROT.Obdobie
            Dim aktRok As Integer = Fw.Base.ExtensionsString.ToInteger(Uow.AplikaciaData.ROT.AppRok.Rok)
            Dim prvyDen As New DateTime(Uow.AplikaciaData.ROT.AppRok.Rok, Uow.AplikaciaData.ROT.Obdobie, 1)
            Dim poslednyDen As DateTime = prvyDen.AddMonths(1).AddDays(-1)

            Dim pocetDniMaterskej As Integer = Uow.Evaluate(GetType(tPamNepritomnost), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(Oid)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)} >=? Or Isnull({NameOf(tPamNepritomnost.ObdobieDo)})) And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=?", Oid, prvyDen, poslednyDen, enumDruhNepritomnosti.Rodičovská_dovolenka))
            Dim poDniMaterskej As Decimal = Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.PocetHodinDovolenka)}+{NameOf(tPamMzdyVypocet.OdpracovaneHodiny)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(Oid)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)} =?", Oid, aktMesiac, aktRok))
            Dim vysl As Boolean = False
            If pocetDniMaterskej > 0 AndAlso poDniMaterskej = 0 Then vysl = True
            Return vysl
        End Get
    End Property

    ''' <summary>
    ''' Same whole-month test as MaterskaDovolenka, for the absence type Väzba_a_odňatie_slobody:
    ''' True only when such an absence spans the month and no vacation or worked hours are recorded.
    ''' </summary>
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OdnatieSlobody", "Odňatie slobody")>
    Public ReadOnly Property OdnatieSlobody As Boolean
        Get
            Dim aktMesiac As Integer = Uow.AplikaciaData.ROT.Obdobie
            Dim aktRok As Integer = Fw.Base.ExtensionsString.ToInteger(Uow.AplikaciaData.ROT.AppRok.Rok)
            Dim prvyDen As New DateTime(Uow.AplikaciaData.ROT.AppRok.Rok, Uow.AplikaciaData.ROT.Obdobie, 1)
            Dim poslednyDen As DateTime = prvyDen.AddMonths(1).AddDays(-1)

            Dim pocetDniMaterskej As Integer = Uow.Evaluate(GetType(tPamNepritomnost), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(Oid)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)} >=? Or Isnull({NameOf(tPamNepritomnost.ObdobieDo)})) And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=?", Oid, prvyDen, poslednyDen, enumDruhNepritomnosti.Väzba_a_odňatie_slobody))
            Dim poDniMaterskej As Decimal = Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.PocetHodinDovolenka)}+{NameOf(tPamMzdyVypocet.OdpracovaneHodiny)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(Oid)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)} =?", Oid, aktMesiac, aktRok))
            Dim vysl As Boolean = False
            If pocetDniMaterskej > 0 AndAlso poDniMaterskej = 0 Then vysl = True
            Return vysl
        End Get
    End Property

    ''' <summary>
    ''' Same whole-month test again, for the absence type Výkon_funkcie.
    ''' </summary>
    <ShowInGrid(InGrid.Allways)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VykonFunkcie", "Výkon funkcie")>
    Public ReadOnly Property VykonFunkcie As Boolean
        Get
            Dim aktMesiac As Integer = Uow.AplikaciaData.ROT.Obdobie
            Dim aktRok As Integer = Fw.Base.ExtensionsString.ToInteger(Uow.AplikaciaData.ROT.AppRok.Rok)
            Dim prvyDen As New DateTime(Uow.AplikaciaData.ROT.AppRok.Rok, Uow.AplikaciaData.ROT.Obdobie, 1)
            Dim poslednyDen As DateTime = prvyDen.AddMonths(1).AddDays(-1)

            Dim pocetDniMaterskej As Integer = Uow.Evaluate(GetType(tPamNepritomnost), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(Oid)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)} >=? Or Isnull({NameOf(tPamNepritomnost.ObdobieDo)})) And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=?", Oid, prvyDen, poslednyDen, enumDruhNepritomnosti.Výkon_funkcie))
            Dim poDniMaterskej As Decimal = Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.PocetHodinDovolenka)}+{NameOf(tPamMzdyVypocet.OdpracovaneHodiny)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(Oid)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)} =?", Oid, aktMesiac, aktRok))
            Dim vysl As Boolean = False
            If pocetDniMaterskej > 0 AndAlso poDniMaterskej = 0 Then vysl = True
            Return vysl
        End Get
    End Property

    Private _datumVypoctu As DateTime
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "DatumVypoctu", "Posledny dátum výpočtu")>
    <ShowInGrid(InGrid.InExport)>
    Public Property DatumVypoctu() As DateTime
        Get
            Return _datumVypoctu
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(NameOf(DatumVypoctu), _datumVypoctu, value)
        End Set
    End Property
    ''' <summary>
    ''' Adds two sums for the current month and year: worked hours from tPamMzdyVypocet, and the
    ''' Ciastka of calculated items whose wage item code is M917, M918 or M2917. Example: 160 worked
    ''' hours plus items of 8 and 4 give 172. Without application data, Return Nothing in this
    ''' Decimal property yields 0.
    ''' </summary>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "OdpracHodAktMesiac", "Hodiny akt. mesiac")>
    <ShowInGrid(InGrid.InExport)>
    Public ReadOnly Property OdpracHodAktMesiac() As Decimal
        Get
            If Not IsNothing(Uow.AplikaciaData) Then
                Dim odpracovaneHodiny As Decimal = Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.OdpracovaneHodiny)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(Oid)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)}=?", Oid, Uow.AplikaciaData.ROT.Obdobie, Fw.Base.ExtensionsString.ToInteger(Uow.AplikaciaData.ROT.AppRok.Rok)))
                odpracovaneHodiny += Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tPamMzdove.Kod)} IN('M917', 'M918', 'M2917')", Oid, Uow.AplikaciaData.ROT.Obdobie, Fw.Base.ExtensionsString.ToInteger(Uow.AplikaciaData.ROT.AppRok.Rok)))
                Return odpracovaneHodiny
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Sum of HrubaMzda over this relationship's calculation rows for the current working month and
    ''' year. Without application data it returns 0, because Nothing converts to a zero Decimal.
    ''' </summary>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "HrubaMzdaAktMesiac", "Hrubá mzda akt. mesiac")>
    <ShowInGrid(InGrid.AllwaysDbNull)>
    Public ReadOnly Property HrubaMzdaAktMesiac() As Decimal
        Get
            If Not IsNothing(Uow.AplikaciaData) Then
                Dim hrubaMzda As Decimal = Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.HrubaMzda)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(Oid)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)}=?", Oid, Uow.AplikaciaData.ROT.Obdobie, Fw.Base.ExtensionsString.ToInteger(Uow.AplikaciaData.ROT.AppRok.Rok)))
                Return hrubaMzda
            End If
            Return Nothing
        End Get
    End Property

    Private _cipID As Integer
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "CisID", "Čip číslo")>
    <ShowInGrid(InGrid.AllwaysDbNull)>
    Public Property CisID As Integer
        Get
            Return _cipID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(CisID), _cipID, value)
        End Set
    End Property

    Private _cipInterneID As String
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "CipInterneID", "Čip interné číslo")>
    <ShowInGrid(InGrid.AllwaysDbNull)>
    Public Property CipInterneID As String
        Get
            Return _cipInterneID
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CipInterneID), _cipInterneID, value)
        End Set
    End Property

    Private _cipInterneID2 As String
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "CipInterneID2", "Čip interné číslo 2")>
    <ShowInGrid(InGrid.AllwaysDbNull)>
    Public Property CipInterneID2 As String
        Get
            Return _cipInterneID2
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CipInterneID2), _cipInterneID2, value)
        End Set
    End Property


    Private _sadzbaZaPriechod As Decimal
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "SadzbaZaPriechod", "Sadzba za priechod")>
    <ShowInGrid(InGrid.AllwaysDbNull)>
    Public Property SadzbaZaPriechod As Decimal
        Get
            Return _sadzbaZaPriechod
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(SadzbaZaPriechod), _sadzbaZaPriechod, value)
        End Set
    End Property

    Private _skupinaStravnika As Integer
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "SkupinaStravnika", "Skupina stravníka")>
    <ShowInGrid(InGrid.AllwaysDbNull)>
    Public Property SkupinaStravnika As Integer
        Get
            Return _skupinaStravnika
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(SkupinaStravnika), _skupinaStravnika, value)
        End Set
    End Property

    Private _prispevokZPtel As Double
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PrispevokZPtel", "Príspevok na ŽP zamestnávateľ")>
    <ShowInGrid(InGrid.Allways)>
    Public Property PrispevokZPtel As Double
        Get
            Return _prispevokZPtel
        End Get
        Set(ByVal value As Double)
            SetPropertyValue(NameOf(PrispevokZPtel), _prispevokZPtel, value)
        End Set
    End Property

    Private _prispevokZPtelPerc As Decimal
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PrispevokZPtelPerc", "Príspevok na ŽP % zamestnávateľ")>
    <ShowInGrid(InGrid.Allways)>
    Public Property PrispevokZPtelPerc As Decimal
        Get
            Return _prispevokZPtelPerc
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(PrispevokZPtelPerc), _prispevokZPtelPerc, value)
        End Set
    End Property

    Public ReadOnly Property PoistenecPFP As Boolean
        Get
            If Uow.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac >= 202203 AndAlso Parametre.DruhRLFO.TypZamestnancaSPcislo = 1 AndAlso DruhZamestnania.DruhZamestnania = "000" Then
                If TypPracovnehoPomeru = EnumPracovnyPomerTyp.Pracovný_pomer OrElse TypPracovnehoPomeru = EnumPracovnyPomerTyp.Profesionálny_športovec Then
                    If Not (Parametre.DruhPracovnehoPomeru <> enumDruhPracovnehoPomeru.Mesačne_odmeňovaný AndAlso Parametre.DruhPracovnehoPomeru <> enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný) OrElse Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Jednicovo_odmeňovaný Then
                        Return True
                    End If
                End If
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Size(100) caps the card number at 100 characters.
    ''' </summary>
    Private _gastroKartaCislo As String
    <Size(100)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "GastroKartaCislo", "Gastro karta číslo")>
    <ShowInGrid(InGrid.Allways)>
    Public Property GastroKartaCislo As String
        Get
            Return _gastroKartaCislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(GastroKartaCislo), _gastroKartaCislo, value)
        End Set
    End Property

    Private _oznUplatnenieOOP As Date
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "OznUplatnenieOOP", "Oznamenie uplatnenia OOP")>
    <ShowInGrid(InGrid.AllwaysDbNull)>
    Public Property OznUplatnenieOOP As Date
        Get
            Return _oznUplatnenieOOP
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(OznUplatnenieOOP), _oznUplatnenieOOP, value)
        End Set
    End Property

    Private _oznUkoncUplatnenieOOP As Date
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "OznUkoncUplatnenieOOP", "Oznamenie ukončenia uplatnenia OOP")>
    <ShowInGrid(InGrid.AllwaysDbNull)>
    Public Property OznUkoncUplatnenieOOP As Date
        Get
            Return _oznUkoncUplatnenieOOP
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(OznUkoncUplatnenieOOP), _oznUkoncUplatnenieOOP, value)
        End Set
    End Property

    '*** Písomné info ***
    '**********************
    <PersistentAlias("Iif(InfoMiestoVykonuPrace=True Or InfoPracovnyCas=True Or InfoVymeraDovolenky=True Or InfoSplatnostMzdy=True Or InfoSkonceniePP=True Or InfoOstatne=True,True, False)")>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "TlacitPisomneInfo", "Tlač písomných info")>
    Public ReadOnly Property TlacitPisomneInfo As Boolean
        Get
            ' True when any of the six Info flags is set. Each flag has a matching InfoText field
            ' holding the text to print.
            Return EvaluateAlias(NameOf(TlacitPisomneInfo))
        End Get
    End Property

    Private _infoMiestoVykonuPrace As Boolean
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoMiestoVykonuPrace", "InfoMiestoVykonuPrace")>
    <ShowInGrid(InGrid.Allways)>
    Public Property InfoMiestoVykonuPrace As Boolean
        Get
            Return _infoMiestoVykonuPrace
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(InfoMiestoVykonuPrace), _infoMiestoVykonuPrace, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) makes these InfoText columns unlimited in length, unlike the fixed sizes used
    ''' elsewhere in this class.
    ''' </summary>
    Private _infoTextMiestoVykPrace As String
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoTextMiestoVykPrace", "InfoTextMiestoVykPrace")>
    <Size(-1)>
    Public Property InfoTextMiestoVykPrace As String
        Get
            Return _infoTextMiestoVykPrace
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(InfoTextMiestoVykPrace), _infoTextMiestoVykPrace, value)
        End Set
    End Property

    Private _infoPracovnyCas As Boolean
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoPracovnyCas", "InfoPracovnyCas")>
    <ShowInGrid(InGrid.Allways)>
    Public Property InfoPracovnyCas As Boolean
        Get
            Return _infoPracovnyCas
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(InfoPracovnyCas), _infoPracovnyCas, value)
        End Set
    End Property

    Private _infoTextPracovnyCas As String
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoTextPracovnyCas", "InfoTextPracovnyCas")>
    <Size(-1)>
    Public Property InfoTextPracovnyCas As String
        Get
            Return _infoTextPracovnyCas
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(InfoTextPracovnyCas), _infoTextPracovnyCas, value)
        End Set
    End Property

    Private _infoVymeraDovolenky As Boolean
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoVymeraDovolenky", "InfoVymeraDovolenky")>
    <ShowInGrid(InGrid.Allways)>
    Public Property InfoVymeraDovolenky As Boolean
        Get
            Return _infoVymeraDovolenky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(InfoVymeraDovolenky), _infoVymeraDovolenky, value)
        End Set
    End Property

    Private _infoTextVymeraDovolenky As String
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoTextVymeraDovolenky", "InfoTextVymeraDovolenky")>
    <Size(-1)>
    Public Property InfoTextVymeraDovolenky As String
        Get
            Return _infoTextVymeraDovolenky
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(InfoTextVymeraDovolenky), _infoTextVymeraDovolenky, value)
        End Set
    End Property

    Private _infoSplatnostMzdy As Boolean
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoSplatnostMzdy", "InfoSplatnostMzdy")>
    <ShowInGrid(InGrid.Allways)>
    Public Property InfoSplatnostMzdy As Boolean
        Get
            Return _infoSplatnostMzdy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(InfoSplatnostMzdy), _infoSplatnostMzdy, value)
        End Set
    End Property

    Private _infoTextSplatnostMzdy As String
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoTextSplatnostMzdy", "InfoTextSplatnostMzdy")>
    <Size(-1)>
    Public Property InfoTextSplatnostMzdy As String
        Get
            Return _infoTextSplatnostMzdy
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(InfoTextSplatnostMzdy), _infoTextSplatnostMzdy, value)
        End Set
    End Property

    Private _infoSkonceniePP As Boolean
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoSkonceniePP", "InfoSkonceniePP")>
    <ShowInGrid(InGrid.AllwaysDbNull)>
    Public Property InfoSkonceniePP As Boolean
        Get
            Return _infoSkonceniePP
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(InfoSkonceniePP), _infoSkonceniePP, value)
        End Set
    End Property

    Private _infoTextSkonceniePP As String
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoTextSkonceniePP", "InfoTextSkonceniePP")>
    <Size(-1)>
    Public Property InfoTextSkonceniePP As String
        Get
            Return _infoTextSkonceniePP
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(InfoTextSkonceniePP), _infoTextSkonceniePP, value)
        End Set
    End Property

    Private _infoOstatne As Boolean
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoOstatne", "InfoOstatne")>
    <ShowInGrid(InGrid.Allways)>
    Public Property InfoOstatne As Boolean
        Get
            Return _infoOstatne
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(InfoOstatne), _infoOstatne, value)
        End Set
    End Property

    Private _infoTextOstatne As String
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoTextOstatne", "InfoTextOstatne")>
    <Size(-1)>
    Public Property InfoTextOstatne As String
        Get
            Return _infoTextOstatne
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(InfoTextOstatne), _infoTextOstatne, value)
        End Set
    End Property


    Private _polozkyMzdy As Fw.Data.XPCollectionSun(Of ZakladnePolozkyMzdy)
    ''' <summary>
    ''' After each read the collection holds exactly one element. It is created once, emptied on
    ''' later reads, and refilled with a fresh ZakladnePolozkyMzdy for this Oid and the current
    ''' working month and year. The values therefore follow the period at the time of reading.
    ''' </summary>
    Public ReadOnly Property PolozkyMzdy2 As Fw.Data.XPCollectionSun(Of ZakladnePolozkyMzdy)
        Get
            If _polozkyMzdy Is Nothing Then
                _polozkyMzdy = New XPCollectionSun(Of ZakladnePolozkyMzdy)(Session, False)
            Else
                _polozkyMzdy.RemoveAll()
            End If
            Dim polozky As New ZakladnePolozkyMzdy(CType(Session, UnitOfWorkEcoSun), Oid, oAplikaciaData.ROT.Obdobie, Fw.Base.ExtensionsString.ToInteger(oAplikaciaData.ROT.AppRok.Rok))
            _polozkyMzdy.Add(polozky)
            Return _polozkyMzdy
        End Get
    End Property

    ''' <summary>
    ''' Takes element 0 of PolozkyMzdy2, which is always present after that getter runs. Without
    ''' application data nothing is built and Nothing is returned.
    ''' </summary>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "ZaklMzdovePolozky", "Základné mzdové položky")>
    Public ReadOnly Property ZaklMzdovePolozky As ZakladnePolozkyMzdy
        Get
            Dim z As ZakladnePolozkyMzdy = Nothing
            If oAplikaciaData IsNot Nothing Then
                z = PolozkyMzdy2(0)
            End If
            Return z
        End Get
    End Property

    ''' <summary>
    ''' Rebuilt on each read, but only when the session's PomocnyObjekt is a PomPamObdobieAIne,
    ''' which fills it through NaplnKolekciuPreMzdovyList. Otherwise the last built list is returned
    ''' unchanged, or Nothing if none was ever built.
    ''' </summary>
    Private _mzdovyList As Fw.Data.XPCollectionSun(Of tPamPracMzdovyList)
    Public ReadOnly Property MzdovyList As Fw.Data.XPCollectionSun(Of tPamPracMzdovyList)
        Get
            Dim uowEcoSun As UnitOfWorkEcoSun = CType(Me.Session, UnitOfWorkEcoSun)
            If uowEcoSun.PomocnyObjekt IsNot Nothing Then
                If TypeOf uowEcoSun.PomocnyObjekt Is PomPamObdobieAIne Then
                    Dim pomObdobia = CType(uowEcoSun.PomocnyObjekt, PomPamObdobieAIne)
                    _mzdovyList = pomObdobia.NaplnKolekciuPreMzdovyList(uowEcoSun, Me)
                End If
            End If

            Return _mzdovyList
        End Get
    End Property

    ''' <summary>
    ''' Built once per object on first read. The criterion keeps this Oid and the working year of
    ''' that moment, and the rows come sorted by DniOd ascending.
    ''' </summary>
    Private _nahradaPrijmuMZL As Fw.Data.XPCollectionSun(Of tPamNemocVypocet)
    Public ReadOnly Property NahradaPrijmuMZL As Fw.Data.XPCollectionSun(Of tPamNemocVypocet)
        Get
            If _nahradaPrijmuMZL Is Nothing Then
                _nahradaPrijmuMZL = New XPCollectionSun(Of tPamNemocVypocet)(Session, CriteriaOperator.Parse($"{NameOf(tPamNemocVypocet.PracovnyPomer)}=? And {NameOf(tPamNemocVypocet.Rok)}=?", Oid, CInt(AplikaciaDataEcoSun.ROT.AppRok.Rok)), New SortProperty() {New SortProperty(NameOf(tPamNemocVypocet.DniOd), DevExpress.Xpo.DB.SortingDirection.Ascending)})
            End If
            Return _nahradaPrijmuMZL
        End Get
    End Property

    ''' <summary>
    ''' Filters by the employee (PamKmen = Zamestnanec) rather than by this relationship, so it
    ''' includes family members listed for the person, sorted by birth date. The employee is
    ''' captured at first read.
    ''' </summary>
    Private _rodinaMZL As Fw.Data.XPCollectionSun(Of tPamRodina)
    Public ReadOnly Property RodinaMZL As Fw.Data.XPCollectionSun(Of tPamRodina)
        Get
            If _rodinaMZL Is Nothing Then
                _rodinaMZL = New XPCollectionSun(Of tPamRodina)(Session, CriteriaOperator.Parse($"{NameOf(tPamRodina.PamKmen)}=?", Zamestnanec), New SortProperty() {New DevExpress.Xpo.SortProperty(NameOf(tPamRodina.DatumNarodenia), DevExpress.Xpo.DB.SortingDirection.Ascending)})
            End If
            Return _rodinaMZL
        End Get
    End Property

    ''' <summary>
    ''' Absences that overlap the working year: they start on or before the year's last day and end
    ''' on or after its first day or have no end. Only non-hourly absences whose DruhNepritomnosti
    ''' is in the fixed code list are included, sorted by start date. The year is fixed at first
    ''' read.
    ''' </summary>
    Private _nepritomnostMZL As Fw.Data.XPCollectionSun(Of tPamNepritomnost)
    Public ReadOnly Property NepritomnostMZL As Fw.Data.XPCollectionSun(Of tPamNepritomnost)
        Get
            If _nepritomnostMZL Is Nothing Then
                Dim prvyDenObdobia As New DateTime(AplikaciaDataEcoSun.ROT.AppRok.Rok, 1, 1)
                Dim poslednyDenObdobia As New DateTime(AplikaciaDataEcoSun.ROT.AppRok.Rok, 12, 31)

                _nepritomnostMZL = New XPCollectionSun(Of tPamNepritomnost)(Session, CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}=? And {NameOf(tPamNepritomnost.HodinovaNepritomnost)}=? And {NameOf(tPamNepritomnost.DruhNepritomnosti)} IN('1','514','590','5','1017','1014','1015','17','18','61','221','72') And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)}>=? Or Isnull({NameOf(tPamNepritomnost.ObdobieDo)}))", Oid, False, poslednyDenObdobia, prvyDenObdobia), New SortProperty() {New SortProperty(NameOf(tPamNepritomnost.ObdobieOd), DevExpress.Xpo.DB.SortingDirection.Ascending)})

            End If
            Return _nepritomnostMZL
        End Get
    End Property

    ''' <summary>
    ''' Wage components of this relationship whose validity overlaps the working year: PlatnostOd on
    ''' or before the year's last day, and PlatnostDo on or after its first day or empty. They are
    ''' sorted by PlatnostOd and fixed at first read.
    ''' </summary>
    Private _mzdoveZlozkyMZL As Fw.Data.XPCollectionSun(Of tPamMzdove)
    Public ReadOnly Property MzdoveZlozkyMZL As Fw.Data.XPCollectionSun(Of tPamMzdove)
        Get
            If _mzdoveZlozkyMZL Is Nothing Then
                Dim prvyDenObdobia As New DateTime(AplikaciaDataEcoSun.ROT.AppRok.Rok, 1, 1)
                Dim poslednyDenObdobia As New DateTime(AplikaciaDataEcoSun.ROT.AppRok.Rok, 12, 31)

                _mzdoveZlozkyMZL = New XPCollectionSun(Of tPamMzdove)(Session, CriteriaOperator.Parse($"{NameOf(tPamMzdove.PamPracovnyPomer)}=? And {NameOf(tPamMzdove.PlatnostOd)}<=? And ({NameOf(tPamMzdove.PlatnostDo)}>=? Or Isnull({NameOf(tPamMzdove.PlatnostDo)}))", Oid, poslednyDenObdobia, prvyDenObdobia), New SortProperty() {New SortProperty(NameOf(tPamMzdove.PlatnostOd), DevExpress.Xpo.DB.SortingDirection.Ascending)})
            End If
            Return _mzdoveZlozkyMZL
        End Get
    End Property

    ''' <summary>
    ''' Stored in the column Zamestnanec and paired with the tPamKmen side of the association.
    ''' OnSaving saves the employee before this object, and OnSaved stops early when it is Nothing.
    ''' </summary>
    Private _pamKmen As tPamKmen
    <Association("Zamestnanec-PracovnyVztah", GetType(tPamKmen))>
    <Persistent("Zamestnanec")>
    Public Property Zamestnanec As tPamKmen
        Get
            Return _pamKmen
        End Get
        Set(ByVal value As tPamKmen)
            SetPropertyValue(NameOf(Zamestnanec), _pamKmen, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated, so XPO treats the tPamMzdove rows of this association as owned parts of the
    ''' relationship.
    ''' </summary>
    <Aggregated()>
    <Association("PracovnyPomer-ZakladneMzdovePolozky", GetType(tPamMzdove))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "ZakladneMzdovePolozky", "Základné mzdové položky")>
    Public ReadOnly Property ZakladneMzdovePolozky As Fw.Data.XPCollectionSun
        Get
            Return GetCollection(NameOf(ZakladneMzdovePolozky))
        End Get
    End Property

    ''' <summary>
    ''' Returns the component collection filtered to components valid on any day of the working
    ''' month. The month's last day is built by hand rather than with AddMonths.
    ''' </summary>
    <MemberDesignTimeVisibility()>
    <NonPersistent()>
    <Aggregated()>
    <Association("PracovnyPomer-ZakladneMzdovePolozkyMesiac", GetType(tPamMzdove))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "ZakladneMzdovePolozkyMesiac", "ZakladneMzdovePolozkyMesiac")>
    Public ReadOnly Property ZakladneMzdovePolozkyMesiac As Fw.Data.XPCollectionSun
        Get
            Dim col = ZakladneMzdovePolozky
            Dim prvyDenObdobia As New DateTime(oAplikaciaData.ROT.AppRok.Rok, oAplikaciaData.ROT.Obdobie, 1)
            ' The first day of the following month is built first, rolling month 12 into month 1
            ' of Rok + 1, and then one day is subtracted. For period month 12 this gives month 1
            ' of the next year, minus one day, which is the last day of month 12.
            Dim poslednyDenObdobia As New DateTime(IIf(oAplikaciaData.ROT.Obdobie = 12, CInt(oAplikaciaData.ROT.AppRok.Rok) + 1, CInt(oAplikaciaData.ROT.AppRok.Rok)), IIf(oAplikaciaData.ROT.Obdobie = 12, 1, oAplikaciaData.ROT.Obdobie + 1), 1)
            poslednyDenObdobia = poslednyDenObdobia.AddDays(-1)
            ' Keeps components with PlatnostOd on or before the month's last day and PlatnostDo on
            ' or after its first day or empty. One valid on a single day of the month therefore
            ' stays in.
            Dim f As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tPamMzdove.PlatnostOd)}<=? And({NameOf(tPamMzdove.PlatnostDo)}>=? Or Isnull({NameOf(tPamMzdove.PlatnostDo)}))", poslednyDenObdobia, prvyDenObdobia)
            col.Filter = f
            Return col
        End Get
    End Property

    ''' <summary>
    ''' The aggregated association collections from here on share one pattern: GetCollection
    ''' resolves the rows of the named association for this relationship.
    ''' </summary>
    <Aggregated()>
    <Association("PracovnyPomer-PamNemoc", GetType(tPamNemocVypocet))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Nemoc", "Onemocnenia")>
    Public ReadOnly Property Nemoc As Fw.Data.XPCollectionSun
        Get
            Return GetCollection(NameOf(Nemoc))
        End Get
    End Property

    <Aggregated()>
    <Association("PracovnyPomer-RodinaVypocet", GetType(tPamRodinaVypocet))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "RodinaVypocet", "Rodina výpočet")>
    Public ReadOnly Property RodinaVypocet As Fw.Data.XPCollectionSun
        Get
            Return GetCollection(NameOf(RodinaVypocet))
        End Get
    End Property

    <Aggregated()>
    <Association("PracovnyPomer-VypocitaneMzdovePolozky", GetType(tPamMzdyVypocetPolozky))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "VypocitaneMzdovePolozky", "Vypočítané mzdové položky")>
    Public ReadOnly Property VypocitaneMzdovePolozky As Fw.Data.XPCollectionSun
        Get
            Return GetCollection(NameOf(VypocitaneMzdovePolozky))
        End Get
    End Property

    <MemberDesignTimeVisibility()>
    <NonPersistent()>
    <Aggregated()>
    <Association("PracovnyPomer-VypocitaneMzdovePolozkyMesiac", GetType(tPamMzdyVypocetPolozky))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "VypocitaneMzdovePolozkyMesiac", "VypocitaneMzdovePolozkyMesiac")>
    Public ReadOnly Property VypocitaneMzdovePolozkyMesiac As Fw.Data.XPCollectionSun
        Get
            ' Filters the calculated items by Mesiac equal to the working month from
            ' oAplikaciaData on each read.
            Dim col = VypocitaneMzdovePolozky
            col.Filter = CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.Mesiac)}=?", oAplikaciaData.ROT.Obdobie)
            Return col
        End Get
    End Property

    ''' <summary>
    ''' Not persisted. The constructor sets it, and the three item-count aliases reference it as
    ''' ^.AktualnyMesiac, so assigning another month changes what those counts cover.
    ''' </summary>
    Private _aktualnyMesiac As Integer
    <NonPersistent()>
    Public Property AktualnyMesiac As Integer
        Get
            Return _aktualnyMesiac
        End Get
        Set(value As Integer)
            _aktualnyMesiac = value
        End Set
    End Property

    Private _aktualnyRok As Integer
    ''' <summary>
    ''' Not persisted; set by the constructor from the working year and used as ^.AktualnyRok in the
    ''' item-count aliases.
    ''' </summary>
    <NonPersistent()>
    Public Property AktualnyRok As Integer
        Get
            Return _aktualnyRok
        End Get
        Set(value As Integer)
            _aktualnyRok = value
        End Set
    End Property

    ''' <summary>
    ''' Counts this relationship's calculated items in AktualnyMesiac and AktualnyRok whose wage
    ''' item Poradie lies between 1 and 9999. The two aliases below split Poradie 10000 and above by
    ''' whether SkupinaZobrazenia is 0, so the three counts never overlap.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][PracovnyPomer=^.Oid And Mesiac=^.AktualnyMesiac And Rok=^.AktualnyRok And MzdovaPolozka.Poradie<10000 And MzdovaPolozka.Poradie>0].Count()")>
    Public ReadOnly Property PocetCasovychPoloziek As Integer
        Get
            Return EvaluateAlias(NameOf(PocetCasovychPoloziek))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][PracovnyPomer=^.Oid And Mesiac=^.AktualnyMesiac And Rok=^.AktualnyRok And MzdovaPolozka.SkupinaZobrazenia=0 And MzdovaPolozka.Poradie>=10000].Count()")>
    Public ReadOnly Property PocetCiastkovychPoloziek As Integer
        Get
            Return EvaluateAlias(NameOf(PocetCiastkovychPoloziek))
        End Get
    End Property

    <PersistentAlias("[<tPamMzdyVypocetPolozky>][PracovnyPomer=^.Oid And Mesiac=^.AktualnyMesiac And Rok=^.AktualnyRok And MzdovaPolozka.SkupinaZobrazenia<>0 And MzdovaPolozka.Poradie>=10000].Count()")>
    Public ReadOnly Property PocetDoplnujucichPoloziek As Integer
        Get
            Return EvaluateAlias(NameOf(PocetDoplnujucichPoloziek))
        End Get
    End Property

    <Aggregated()>
    <Association("PracPomer-Odchylky", GetType(tPamOdchylky))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Odchylky", "Odchýlky")>
    Public ReadOnly Property Odchylky As Fw.Data.XPCollectionSun
        Get
            Return GetCollection(NameOf(Odchylky))
        End Get
    End Property


    <Aggregated()>
    <Association("PracPomer-PamNepritomnost", GetType(tPamNepritomnost))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Nepritomnost", "Neprítomnosť")>
    Public ReadOnly Property Nepritomnost As Fw.Data.XPCollectionSun
        Get
            Return GetCollection(NameOf(Nepritomnost))
        End Get
    End Property

    <Aggregated()>
    <Association("PracovnyPomer-RegistracneListyFO", GetType(tPamRegistracnyListFO))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "RegistracneListyFO", "Registračné listy FO")>
    Public ReadOnly Property RegistracneListyFO As Fw.Data.XPCollectionSun
        Get
            Return GetCollection(NameOf(RegistracneListyFO))
        End Get
    End Property

    <Aggregated()>
    <Association("PracPomer-MzdyVypocet", GetType(tPamMzdyVypocet))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "MzdyVypocet", "Mzdy výpočet")>
    Public ReadOnly Property MzdyVypocet As Fw.Data.XPCollectionSun
        Get
            Return GetCollection(NameOf(MzdyVypocet))
        End Get
    End Property

    <Aggregated()>
    <Association("PracPomer-PamDDS", GetType(tPamDDS))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PamDDS", "DDS")>
    Public ReadOnly Property PamDDS As Fw.Data.XPCollectionSun
        Get
            Return GetCollection(NameOf(PamDDS))
        End Get
    End Property

    <Aggregated()>
    <Association("PracPomer-PamSOLLATRA", GetType(tPamSOLLATRA))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PamSOLLATRA", "SOLLATRA")>
    Public ReadOnly Property PamSOLLATRA As Fw.Data.XPCollectionSun
        Get
            Return GetCollection(NameOf(PamSOLLATRA))
        End Get
    End Property

    <Aggregated()>
    <Association("PracPomer-PamELDP", GetType(tPamELDP))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PamELDP", "EL dôch.poistenia")>
    Public ReadOnly Property PamELDP As Fw.Data.XPCollectionSun
        Get
            Return GetCollection(NameOf(PamELDP))
        End Get
    End Property

    <Aggregated()>
    <Association("PracPomer-Prilohy", GetType(tPamPriloha))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Prilohy", "Prílohy")>
    Public ReadOnly Property Prilohy As Fw.Data.XPCollectionSun
        Get
            Return GetCollection(NameOf(Prilohy))
        End Get
    End Property

    ''' <summary>
    ''' Holds parameter records of every validity date for this relationship; Parametre picks the
    ''' one valid on the requested date from among them.
    ''' </summary>
    <Aggregated()>
    <Association("PracPomer-Parametre", GetType(tPamPracovnyPomerParametre))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "VsetkyParametre", "Všetky parametre")>
    Public ReadOnly Property VsetkyParametre As Fw.Data.XPCollectionSun
        Get
            Return GetCollection(NameOf(VsetkyParametre))
        End Get
    End Property


    <Aggregated()>
    <Association("PracPomer-PamInfoKartaObcanEU", GetType(tPamInfoKartaObcanEU))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoKartaObcanEU", "Informačná karta občana EÚ")>
    Public ReadOnly Property InfoKartaObcanEU As Fw.Data.XPCollectionSun
        Get
            Return GetCollection(NameOf(InfoKartaObcanEU))
        End Get
    End Property

    ''' <summary>
    ''' Shown only in exports.
    ''' </summary>
    Private _importOid As String
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "ImportOid", "Pomocné OID pre import")>
    <ShowInGrid(InGrid.InExport)>
    Public Property ImportOid As String
        Get
            Return _importOid
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(ImportOid), _importOid, value)
        End Set
    End Property

    <Aggregated()>
    <Association("PracPomer-HsPrerozdelenieUvazku", GetType(tPamPracPomerHS))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "UvazokRozdeleniaNaHS", "Uväzok rozd. na HS")>
    Public ReadOnly Property UvazokRozdeleniaNaHS As Fw.Data.XPCollectionSun
        Get
            Return GetCollection(NameOf(UvazokRozdeleniaNaHS))
        End Get
    End Property

    ''' <summary>
    ''' Runs after the object is written. Unless application logic is switched off, it creates a
    ''' health-insurance notice and register lists that mirror the start and end dates, commits
    ''' them, and ends editing. Each early return below calls EndEdit first, but the
    ''' AplikacnaLogikaVypnuta return does not.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        '***  Manipulácia Registračného listu FO ***
        '***************************************************************
        MyBase.OnSaved()
        If AplikacnaLogikaVypnuta Then Return
        Dim existujeZmenaRlfo As Boolean = False
        ' Without an employee no notice or list is produced, so editing ends here.
        If Zamestnanec Is Nothing Then
            EndEdit()
            Return
        End If
        ' Code '031' skips all notice and register list handling.
        If DruhZamestnania.DruhZamestnania = "031" Then
            EndEdit()
            Return
        End If
        ' For code '009', processing continues only when the employee's ZdravotnyStav is one of
        ' the nine listed states. Any other state ends here.
        If DruhZamestnania.DruhZamestnania = "009" Then
            If Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Invalidný_dôchodca_40_70_percent AndAlso
                Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Invalidný_dôchodca_do_70_percent_dovŕšil_dôchodkový_vek AndAlso
                Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent AndAlso
                Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Poberateľ_výsluhového_dôchodku AndAlso
                Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Poberateľ_výsluhového_dôchodku_dovŕšil_dôchodkový_vek AndAlso
                Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Predčasný_starobný_dôchodca AndAlso
                Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Starobný_dôchodca AndAlso
                Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou AndAlso
                Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Žiak_škola_v_prírode_zo_zámorských_krajín Then

                EndEdit()
                Return
            End If
        End If

        Dim oznamenieZP As tPamOznamenieZP = Nothing
        Dim kodOPZP As String = String.Empty
        Dim platnostOZ As String = String.Empty
        Dim datumOZP As Date = Date.MinValue
        Dim zaciatokMesiaca As Date
        ' Upper bound for notice dates: the first day of the working month, plus two months, minus
        ' one day, which is the last day of the following month. For period month 11 that is the
        ' last day of month 12. For month 12, AddMonths rolls into the next year and gives the
        ' last day of its month 1.
        Dim konciecMesiaca As Date = New Date(oAplikaciaData.ROT.AppRok.Rok, oAplikaciaData.ROT.Obdobie, 1)
        konciecMesiaca = konciecMesiaca.AddMonths(2)
        konciecMesiaca = konciecMesiaca.AddDays(-1)
        ' A notice is considered only when DruhRLFO is set and its TypZamestnancaSP is not in the
        ' pipe-delimited list. Wrapping the value in pipes makes the test exact: 'ZECD3N' matches
        ' its own entry, while 'ZECD' does not match inside 'ZECD3'.
        If DruhZamestnania IsNot Nothing AndAlso Parametre.DruhRLFO IsNot Nothing AndAlso Not "|ZECD3|ZECD3N|ZECD4|ZECD4N|ZECDDPP|ZECDDPN|ZECODV|".Contains($"|{Parametre.DruhRLFO.TypZamestnancaSP}|") Then
            existujeZmenaRlfo = True
            ' Notice code: '2D' for DruhZamestnania '009'. Otherwise it is '1W' when
            ' TypZamestnancaSP starts with the five characters ZECDN, and '2' for everything else.
            Select Case DruhZamestnania.DruhZamestnania
                Case "009"
                    kodOPZP = "2D"
                Case Else
                    If Left(Parametre.DruhRLFO.TypZamestnancaSP, 5) = "ZECDN" Then 'ZECDNN, ZECDNP, ZECDNPN, ZECDNPO, ZECDNPZ
                        kodOPZP = "1W"
                    Else
                        kodOPZP = "2"
                    End If
            End Select
            ' LogDatumZmeny still at Date.MinValue is taken as a record never changed before,
            ' which yields a Z notice. A changed record yields a K notice only once Koniec is
            ' filled, and no notice otherwise.
            If LogDatumZmeny = Date.MinValue Then 'Nové zamestnané
                platnostOZ = "Z"
                ' With irregular income and no end, the notice date is the last day of the start
                ' month. A start on day 10 of month 3 becomes day 1 of month 3, then day 1 of
                ' month 4, minus one day. With an end, the end date is used; with regular income,
                ' the start date.
                If DruhZamestnania.NepravidelnyPrijem Then
                    If Koniec = Date.MinValue Then
                        zaciatokMesiaca = Zaciatok
                        zaciatokMesiaca = New Date(zaciatokMesiaca.Year, zaciatokMesiaca.Month, 1)
                        zaciatokMesiaca = zaciatokMesiaca.AddMonths(1)
                        datumOZP = zaciatokMesiaca.AddDays(-1)
                    Else
                        datumOZP = Koniec
                    End If
                Else
                    datumOZP = Zaciatok
                End If
            Else
                If Koniec <> Date.MinValue Then
                    platnostOZ = "K"
                    datumOZP = Koniec
                End If
            End If
            ' A K notice with code '2' is suppressed when the employee has a Rodičovská_dovolenka
            ' absence, under any of their relationships, that ends exactly on the notice date.
            Dim vytvoritOperou As Boolean = True
            If platnostOZ = "K" AndAlso kodOPZP = "2" Then
                Dim rodOP = CType(Uow.FindObject(GetType(tPamNepritomnost), CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(Zamestnanec)}.{NameOf(Oid)}=? And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=? And {NameOf(tPamNepritomnost.ObdobieDo)}=? ", Zamestnanec.Oid, enumDruhNepritomnosti.Rodičovská_dovolenka, datumOZP)), tPamNepritomnost)
                If rodOP IsNot Nothing Then
                    vytvoritOperou = False
                End If
            End If
            ' A notice is created only when not suppressed, when a Z or K value was chosen, and
            ' when its date lies before the upper bound. An existing notice with the same
            ' employee, code, validity and date prevents a duplicate.
            If vytvoritOperou AndAlso Not String.IsNullOrEmpty(platnostOZ) AndAlso datumOZP < konciecMesiaca Then
                oznamenieZP = CType(Uow.FindObject(GetType(tPamOznamenieZP), CriteriaOperator.Parse($"{NameOf(tPamOznamenieZP.Zamestnanec)}.{NameOf(Oid)}=? And {NameOf(tPamOznamenieZP.Kod)}=? And {NameOf(tPamOznamenieZP.Platnost)}=? And {NameOf(tPamOznamenieZP.Datum)}=?", Zamestnanec.Oid, kodOPZP, platnostOZ, datumOZP)), tPamOznamenieZP)
                If oznamenieZP Is Nothing Then
                    ' Besides code, validity and date, the notice takes its month and year from
                    ' that date and links both this relationship and the employee by reference and
                    ' by Oid. It also copies the employee's health insurer and marks the entry as
                    ' made through the relationship.
                    Dim OpzpZ As New tPamOznamenieZP(Uow) With {.Datum = datumOZP,
                            .DatumVytvoreniaZaznamu = Today(),
                            .Identifikator = Nothing,
                            .Kod = kodOPZP,
                            .iMesiac = datumOZP.Month,
                            .Platnost = platnostOZ,
                            .PracovnyPomer = Me,
                            .PracPomerOid = Oid,
                            .iRok = datumOZP.Year,
                            .SposobZadania = enumSposobZadaniaOznameniaZP.Zadanim_PP,
                            .Typ = 1,
                            .Zamestnanec = Zamestnanec,
                            .ZamestnanecOid = Zamestnanec.Oid,
                            .ZdravotnaPoistovna = Zamestnanec.PamKmenParametre.ZdravotnaPoist}
                    ' For code '1W', a second notice with code '2' and otherwise the same values
                    ' is constructed in the same unit of work.
                    If kodOPZP = "1W" Then
                        OpzpZ = New tPamOznamenieZP(Uow) With {.Datum = datumOZP,
                            .DatumVytvoreniaZaznamu = Today(),
                            .Identifikator = Nothing,
                            .Kod = "2",
                            .iMesiac = datumOZP.Month,
                            .Platnost = platnostOZ,
                            .PracovnyPomer = Me,
                            .PracPomerOid = Oid,
                            .iRok = datumOZP.Year,
                            .SposobZadania = enumSposobZadaniaOznameniaZP.Zadanim_PP,
                            .Typ = 1,
                            .Zamestnanec = Zamestnanec,
                            .ZamestnanecOid = Zamestnanec.Oid,
                            .ZdravotnaPoistovna = Zamestnanec.PamKmenParametre.ZdravotnaPoist}
                    End If
                End If
            End If
        End If
        ' On a deleted object, the register lists stashed by OnDeleting are written back as new
        ' copies with the listed fields transferred. The Shared slot is then cleared so the next
        ' deletion starts empty, and the changes are committed. This branch does not call EndEdit.
        If IsDeleted Then
            If Not IsNothing(lPomocnyObjekt) Then
                For Each z In CType(lPomocnyObjekt, List(Of tPamRegistracnyListFO))
                    Dim rlfonov = New tPamRegistracnyListFO(Uow) With {.TypRLFO = z.TypRLFO,
                        .PorCis = z.PorCis,
                        .iMesiac = z.iMesiac,
                        .iRok = z.iRok,
                        .Zamestnanec = z.Zamestnanec,
                        .PracovnyPomer = z.PracovnyPomer,
                        .Identifikator = z.Identifikator,
                        .Personalista = z.Personalista,
                        .DatumVznikuPoistenia = z.DatumVznikuPoistenia,
                        .DatumZanikuPoistenia = z.DatumZanikuPoistenia,
                        .DatumVznikuPravnehoVztahu = z.DatumVznikuPravnehoVztahu,
                        .LogDatumVytvorenia = z.LogDatumVytvorenia,
                        .LogVytvorilLogin = z.LogVytvorilLogin,
                        .DatumVvytvorenia = z.DatumVvytvorenia}
                    Uow.Save(rlfonov)
                Next
                lPomocnyObjekt = Nothing
                Uow.CommitChanges()
            End If
        Else
            Dim rlfo As tPamRegistracnyListFO = Nothing
            Dim aktFlagNeulozilRlfo As Boolean = False
            Dim aktFlagTypRlfo As enumTypRLFO = 0
            'ak pracovny pomer nema hranice (nema datum do) tak je novy. Vytvori mu registracny list s typom prihlaska
            '     Ak je novy s datumom "do" vytvori ešte druhý rlfo, ktory je odhlaska
            '     ak je pracovny pomer zmazany a má len datum do  a nema databazu riesim rlfo oboch aj zmazanie aj prihlasku
            If Koniec = Date.MinValue And NovyZaznam Then
                aktFlagTypRlfo = enumTypRLFO.Prihláška
                existujeZmenaRlfo = True
            ElseIf Koniec <> Date.MinValue And Not NovyZaznam Then
                aktFlagTypRlfo = enumTypRLFO.Odhláška
                existujeZmenaRlfo = True
            ElseIf Koniec <> Date.MinValue And NovyZaznam Then
                aktFlagTypRlfo = enumTypRLFO.Prihláška
                aktFlagNeulozilRlfo = True
                existujeZmenaRlfo = True
            ElseIf Not NovyZaznam And Zaciatok <> Date.MinValue Then
                If Zaciatok >= New DateTime(AplikaciaDataEcoSun.ROT.AppRok.Rok, AplikaciaDataEcoSun.ROT.Obdobie, 1) Then
                    'tento blok je zrejme zle zatial nezrusime
                Else
                    'len zmengujem zaciatok PP
                    aktFlagTypRlfo = enumTypRLFO.Prihláška
                    existujeZmenaRlfo = True
                End If
            End If
            'ak neexistuje registracny list a koncil alebo od zaciatka zrusil pravny vztah tak bude uKON
            If aktFlagTypRlfo <> 0 Then
                rlfo = CType(Uow.FindObject(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Identifikator=? And TypRLFO=?", Oid, aktFlagTypRlfo)), tPamRegistracnyListFO)
                If rlfo Is Nothing Then
                    rlfo = New tPamRegistracnyListFO(Uow) With {.DatumVvytvorenia = Now().Date}
                    ' PorCis is the count of all register lists in the table plus one, for every
                    ' employee alike; 41 existing lists give 42.
                    rlfo.PorCis = CInt(Uow.Evaluate(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Count()"), Nothing)) + 1
                    NaplnSpolocneUdajeRLFO(rlfo, aktFlagTypRlfo, Me, Uow)

                    'vytvorim rlfo prihlaska aj pre OdhlaskaP
                    If aktFlagNeulozilRlfo Then
                        rlfo = CType(Uow.FindObject(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Identifikator=? And TypRLFO=?", Oid, enumTypRLFO.Odhláška)), tPamRegistracnyListFO)
                        If rlfo Is Nothing Then
                            rlfo = New tPamRegistracnyListFO(Uow) With {.DatumVvytvorenia = Now().Date}
                            rlfo.PorCis = CInt(Uow.Evaluate(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Count()"), Nothing)) + 1
                            NaplnSpolocneUdajeRLFO(rlfo, aktFlagTypRlfo, Me, Uow)
                        End If
                    End If
                Else
                    'tento blok slúzi pre dpripad ze pracpomer sa zmeni napr. bol platny odsunul sa o mesiac dozadu
                    ' tu by sa nemal naplnat rlfo ale zrusit
                    If aktFlagNeulozilRlfo Then
                        rlfo = CType(Uow.FindObject(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Identifikator=? And TypRLFO=?", Oid, enumTypRLFO.Odhláška)), tPamRegistracnyListFO)
                        If rlfo Is Nothing Then
                            rlfo = New tPamRegistracnyListFO(Uow) With {.DatumVvytvorenia = Now().Date}
                            rlfo.PorCis = CInt(Uow.Evaluate(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Count()"), Nothing)) + 1
                            NaplnSpolocneUdajeRLFO(rlfo, 4, Me, Uow)
                        End If
                    End If
                End If
            End If

            ' The flag comes from OnSaving. A change list dated the first day of the working month
            ' is added only when the relationship started before that day.
            If lZmenaAnalytiky Then 'ak zmena prihlašovacieho údaju a v registracnom liste sa este neprihlasuje poistenec
                If Zaciatok <> Date.MinValue AndAlso Zaciatok < lDatumZmenyAnalyt Then
                    VytvorRlfoZmenaAnalytickeUdaje(lDatumZmenyAnalyt, Uow, Nothing, Me, Nothing)
                End If
            End If

            ' Commits only when one of the branches above set existujeZmenaRlfo, including the
            ' notice branch. The explicit Save covers the list last assigned to rlfo.
            If existujeZmenaRlfo Then
                If rlfo IsNot Nothing Then Uow.Save(rlfo)
                Uow.CommitChanges()
            End If
            EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Finds or creates a Zmena register list for the relationship dated in_DatumZmeny and hands it
    ''' back through the ByRef in_Rlfo. Matching on relationship, type and DatumVznikuZmeny keeps
    ''' one such list per date. A new list is marked AnalytickeZmeny, numbered as count plus one,
    ''' and filled by NaplnSpolocneUdajeRLFO. OnSaved passes Nothing for in_Rlfo and discards the
    ''' result.
    ''' </summary>
    Public Shared Sub VytvorRlfoZmenaAnalytickeUdaje(ByVal in_DatumZmeny As Date, ByRef in_UOW As UnitOfWorkEcoSun, ByRef in_Rlfo As tPamRegistracnyListFO, ByRef in_PP As tPamPracovnyPomer, Optional ByRef in_PPParametre As tPamPracovnyPomerParametre = Nothing)
        in_Rlfo = in_UOW.FindObject(Of tPamRegistracnyListFO)(CriteriaOperator.Parse($"{NameOf(tPamRegistracnyListFO.PracovnyPomer)}=? And {NameOf(tPamRegistracnyListFO.TypRLFO)}=? And {NameOf(tPamRegistracnyListFO.DatumVznikuZmeny)}=?", in_PP.Oid, enumTypRLFO.Zmena, in_DatumZmeny))
        If in_Rlfo Is Nothing Then
            in_Rlfo = New tPamRegistracnyListFO(in_UOW) With {.DatumVvytvorenia = Now().Date, .DatumVznikuZmeny = in_DatumZmeny, .AnalytickeZmeny = True}
            in_Rlfo.PorCis = CInt(in_UOW.Evaluate(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Count()"), Nothing)) + 1
            NaplnSpolocneUdajeRLFO(in_Rlfo, enumTypRLFO.Zmena, in_PP, in_UOW)
        End If
    End Sub

    ''' <summary>
    ''' Fills the fields every register list shares: the relationship's Oid as Identifikator plus
    ''' the reference, the employee, and the current user as Personalista. Zaciatok becomes both
    ''' insurance start and legal-relationship start, Koniec becomes insurance end (Date.MinValue
    ''' when open), and the given type is set. Month and year come from the working period, not from
    ''' the relationship's dates.
    ''' </summary>
    Public Shared Sub NaplnSpolocneUdajeRLFO(ByRef in_RegListFO As tPamRegistracnyListFO, ByVal in_TypRLFO As enumTypRLFO, ByRef in_PracPomer As tPamPracovnyPomer, ByRef in_Uow As UnitOfWorkEcoSun)
        in_RegListFO.Identifikator = in_PracPomer.Oid
        in_RegListFO.PracovnyPomer = in_PracPomer
        in_RegListFO.iMesiac = in_Uow.AplikaciaData.ROT.Obdobie
        in_RegListFO.iRok = in_Uow.AplikaciaData.ROT.AppRok.Rok
        in_RegListFO.Zamestnanec = in_PracPomer.Zamestnanec
        in_RegListFO.Personalista = CType(in_Uow.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatelFromUnit(in_Uow)
        in_RegListFO.DatumVznikuPoistenia = in_PracPomer.Zaciatok
        in_RegListFO.DatumZanikuPoistenia = in_PracPomer.Koniec
        in_RegListFO.DatumVznikuPravnehoVztahu = in_PracPomer.Zaciatok
        in_RegListFO.TypRLFO = in_TypRLFO
    End Sub

    ''' <summary>
    ''' Before deletion, looks up this relationship's Prihláška list. An unsent one (DatumOdoslania
    ''' still at its default) is deleted and committed at once. A sent one with no Odhláška list
    ''' leads to a new Zrušenie_prihlásenia list; both it and the sent Prihláška go into the Shared
    ''' lPomocnyObjekt for the following OnSaved. When an Odhláška exists, nothing happens.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        Dim rlfo As tPamRegistracnyListFO = CType(Uow.FindObject(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Identifikator=? And TypRLFO=? ", Oid, enumTypRLFO.Prihláška)), tPamRegistracnyListFO)
        If Not IsNothing(rlfo) Then
            If rlfo.DatumOdoslania = Nothing Then
                Uow.Delete(rlfo)
                Uow.CommitChanges()
                EndEdit()
            Else
                Dim rlfoOdhlaska As tPamRegistracnyListFO = CType(Uow.FindObject(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Identifikator=? And TypRLFO=? ", Oid, enumTypRLFO.Odhláška)), tPamRegistracnyListFO)
                If IsNothing(rlfoOdhlaska) Then
                    lPomocnyObjekt = New List(Of tPamRegistracnyListFO)
                    Dim rlfoZrusOdhlasku = New tPamRegistracnyListFO(Uow) With {.TypRLFO = enumTypRLFO.Zrušenie_prihlásenia,
                        .iMesiac = Uow.AplikaciaData.ROT.Obdobie,
                        .iRok = Uow.AplikaciaData.ROT.AppRok.Rok,
                        .Zamestnanec = Zamestnanec,
                        .PracovnyPomer = Me,
                        .Identifikator = Oid,
                        .Personalista = CType(Uow.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatelFromUnit(Uow),
                        .DatumVznikuPoistenia = Zaciatok,
                        .DatumZanikuPoistenia = Koniec,
                        .DatumVznikuPravnehoVztahu = Zaciatok,
                        .DatumVvytvorenia = Now()}
                    ' Sum(1) adds one per register list row, so PorCis is the row count plus one,
                    ' the same numbering as the Count()-based lines in OnSaved.
                    rlfoZrusOdhlasku.PorCis = CInt(Uow.Evaluate(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Sum(1)"), Nothing)) + 1
                    CType(lPomocnyObjekt, List(Of tPamRegistracnyListFO)).Add(rlfoZrusOdhlasku)
                    CType(lPomocnyObjekt, List(Of tPamRegistracnyListFO)).Add(rlfo)
                    Uow.Save(rlfoZrusOdhlasku)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' When calculated payroll rows exist, the unit of work's Nemazat flag is raised before the
    ''' base Delete runs. The base call is made in both cases.
    ''' </summary>
    Public Overrides Sub Delete()
        If MzdyVypocet.Count > 0 Then
            Uow.Nemazat = True
        End If
        MyBase.Delete()
    End Sub
    ''' <summary>
    ''' Saves the linked employee first, then resets the analytic-change state for this save. Only
    ''' an existing record with an occupation code, and with an end that is empty or not before the
    ''' first day of the working month, is checked. A missing old value or a different Oid marks the
    ''' change. An end on the last day of the previous month skips the check.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If Zamestnanec IsNot Nothing Then Zamestnanec.Save()
        lDatumZmenyAnalyt = New Date(CInt(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1, 0, 0, 0) 'od prveho den o 0:00
        lZmenaAnalytiky = False
        If NovyZaznam = False Then 'editacia existujuceho pracovneho pomeru
            If StatisISCO08 IsNot Nothing Then
                If (Koniec = Date.MinValue OrElse Koniec >= lDatumZmenyAnalyt) Then
                    If GetOldValue(NameOf(StatisISCO08), Nothing) Is Nothing OrElse CType(GetOldValue(NameOf(StatisISCO08), Nothing), tSKISCO08).Oid <> StatisISCO08.Oid Then
                        lZmenaAnalytiky = True
                    End If
                End If
            End If
        End If

        MyBase.OnSaving()
    End Sub


#Region "Class Fields"
    ''' <summary>
    ''' Created on the first read of Fields and then shared by every caller.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Builds typed criteria operands. Each property returns an OperandProperty, or a nested
    ''' FieldsClass of the referenced type, named through GetNestedName, so a path from the string
    ''' constructor is carried into the operands.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass


#Region "Generated Fields"
        ''' <summary>
        ''' Member names used by the operand properties below.
        ''' </summary>
        Public Const CisloFieldName As String = "Cislo"
        Public Const ZamestnavatelFieldName As String = "Zamestnavatel"
        Public Const ParametreFieldName As String = "Parametre"
        Public Const ZaciatokFieldName As String = "Zaciatok"
        Public Const KoniecFieldName As String = "Koniec"
        Public Const StatisISCO08FieldName As String = "StatisISCO08"
        Public Const StatisNazovPracPozicieFieldName As String = "StatisNazovPracPozicie"
        Public Const StatisObecPracoviskaFieldName As String = "StatisObecPracoviska"
        Public Const ZamestnanecFieldName As String = "Zamestnanec"
        Public Const ZakladneMzdovePolozkyFieldName As String = "ZakladneMzdovePolozky"
        Public Const RegistracneListyFOFieldName As String = "RegistracneListyFO"
        Public Const PracPomerNaDobuFieldName As String = "PracPomerNaDobu"
        Public Const DatumDobaUrcitaFieldName As String = "DatumDobaUrcita"
        Public Const DruhZamestnaniaFieldName As String = "DruhZamestnania"
        Public Const TypPracovnehoPomeruFieldName As String = "TypPracovnehoPomeru"
        Public Const NepravidelnyPrijemFieldName As String = "NepravidelnyPrijem"
        Public Const SledovatKontoPracCasuFieldName As String = "SledovatKontoPracCasu"
        Public Const NepritomnostFieldName As String = "Nepritomnost"
        Public Const OdchylkyFieldName As String = "Odchylky"
        Public Const VypocitaneMzdovePolozkyFieldName As String = "VypocitaneMzdovePolozky"
        Public Const MzdyVypocetFieldName As String = "MzdyVypocet"
        Public Const PracovnyPomerPodlaZakonaFieldName As String = "PracovnyPomerPodlaZakona"
        Public Const PamDDSFieldName As String = "PamDDS"
        Public Const PamSOLLATRAFieldName As String = "PamSOLLATRA"
        Public Const PamELDPFieldName As String = "PamELDP"
        Public Const CelyNazovPPFieldName As String = "CelyNazovPP"
        Public Const PrilohyFieldName As String = "Prilohy"
        Public Const DovodSkonceniaFieldName As String = "DovodSkoncenia"
        Public Const PredchRokyFieldName As String = "PredchRoky"
        Public Const PredchDniFieldName As String = "PredchDni"
        Public Const ZapocitaneRokyFieldName As String = "ZapocitaneRoky"
        Public Const ZapocitaneMesiaceFieldName As String = "ZapocitaneMesiace"
        Public Const PracObuvFieldName As String = "PracObuv"
        Public Const PracOdevFieldName As String = "PracOdev"

#End Region

        ''' <summary>
        ''' Parameterless form: operands are produced without an outer path.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Path form: propertyName is passed to the base class, and GetNestedName uses it for every
        ''' operand built by this instance.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

#Region "Generated Properties"
        Public ReadOnly Property Cislo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CisloFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Reference members return the referenced class's FieldsClass, so a path can continue into
        ''' that type, for example from Zamestnavatel into a tOrganizacia member.
        ''' </summary>
        Public ReadOnly Property Zamestnavatel As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName(ZamestnavatelFieldName))
            End Get
        End Property

        Public ReadOnly Property Parametre As tPamPracovnyPomerParametre.FieldsClass
            Get
                Return New tPamPracovnyPomerParametre.FieldsClass(GetNestedName(ParametreFieldName))
            End Get
        End Property

        Public ReadOnly Property Zaciatok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZaciatokFieldName))
            End Get
        End Property

        Public ReadOnly Property Koniec As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(KoniecFieldName))
            End Get
        End Property

        Public ReadOnly Property StatisISCO08 As tSKISCO08.FieldsClass
            Get
                Return New tSKISCO08.FieldsClass(GetNestedName(StatisISCO08FieldName))
            End Get
        End Property

        Public ReadOnly Property StatisNazovPracPozicie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(StatisNazovPracPozicieFieldName))
            End Get
        End Property

        Public ReadOnly Property StatisObecPracoviska As tObce.FieldsClass
            Get
                Return New tObce.FieldsClass(GetNestedName(StatisObecPracoviskaFieldName))
            End Get
        End Property

        Public ReadOnly Property Zamestnanec As tPamKmen.FieldsClass
            Get
                Return New tPamKmen.FieldsClass(GetNestedName(ZamestnanecFieldName))
            End Get
        End Property

        Public ReadOnly Property ZakladneMzdovePolozky As tPamMzdove.FieldsClass
            Get
                Return New tPamMzdove.FieldsClass(GetNestedName(ZakladneMzdovePolozkyFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Collection members such as this one, as well as Koniec and similar scalars, come back as
        ''' plain OperandProperty values with no nested type.
        ''' </summary>
        Public ReadOnly Property RegistracneListyFO As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(RegistracneListyFOFieldName))
            End Get
        End Property

        Public ReadOnly Property PracPomerNaDobu As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PracPomerNaDobuFieldName))
            End Get
        End Property

        Public ReadOnly Property DatumDobaUrcita As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DatumDobaUrcitaFieldName))
            End Get
        End Property

        Public ReadOnly Property DruhZamestnania As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DruhZamestnaniaFieldName))
            End Get
        End Property

        Public ReadOnly Property TypPracovnehoPomeru As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(TypPracovnehoPomeruFieldName))
            End Get
        End Property

        Public ReadOnly Property NepravidelnyPrijem As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NepravidelnyPrijemFieldName))
            End Get
        End Property

        Public ReadOnly Property SledovatKontoPracCasu As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SledovatKontoPracCasuFieldName))
            End Get
        End Property

        Public ReadOnly Property Nepritomnost As tPamNepritomnost.FieldsClass
            Get
                Return New tPamNepritomnost.FieldsClass(GetNestedName(NepritomnostFieldName))
            End Get
        End Property

        Public ReadOnly Property Odchylky As tPamOdchylky.FieldsClass
            Get
                Return New tPamOdchylky.FieldsClass(GetNestedName(OdchylkyFieldName))
            End Get
        End Property

        Public ReadOnly Property VypocitaneMzdovePolozky As tPamMzdyVypocetPolozky.FieldsClass
            Get
                Return New tPamMzdyVypocetPolozky.FieldsClass(GetNestedName(VypocitaneMzdovePolozkyFieldName))
            End Get
        End Property

        Public ReadOnly Property MzdyVypocet As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(MzdyVypocetFieldName))
            End Get
        End Property

        Public ReadOnly Property PracovnyPomerPodlaZakona As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PracovnyPomerPodlaZakonaFieldName))
            End Get
        End Property

        Public ReadOnly Property PamDDS As tPamDDS.FieldsClass
            Get
                Return New tPamDDS.FieldsClass(GetNestedName(PamDDSFieldName))
            End Get
        End Property

        Public ReadOnly Property PamSOLLATRA As tPamSOLLATRA.FieldsClass
            Get
                Return New tPamSOLLATRA.FieldsClass(GetNestedName(PamSOLLATRAFieldName))
            End Get
        End Property

        Public ReadOnly Property PamELDP As tPamELDP.FieldsClass
            Get
                Return New tPamELDP.FieldsClass(GetNestedName(PamELDPFieldName))
            End Get
        End Property

        Public ReadOnly Property CelyNazovPP As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CelyNazovPPFieldName))
            End Get
        End Property

        Public ReadOnly Property Prilohy As tPrilohaNpBase.FieldsClass
            Get
                Return New tPrilohaNpBase.FieldsClass(GetNestedName(PrilohyFieldName))
            End Get
        End Property

        Public ReadOnly Property DovodSkoncenia As tDovodSkonceniaPP.FieldsClass
            Get
                Return New tDovodSkonceniaPP.FieldsClass(GetNestedName(DovodSkonceniaFieldName))
            End Get
        End Property

        Public ReadOnly Property PredchRoky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PredchRokyFieldName))
            End Get
        End Property

        Public ReadOnly Property PredchDni As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PredchDniFieldName))
            End Get
        End Property

        Public ReadOnly Property ZapocitaneRoky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZapocitaneRokyFieldName))
            End Get
        End Property

        Public ReadOnly Property ZapocitaneDni As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZapocitaneMesiaceFieldName))
            End Get
        End Property

        Public ReadOnly Property PracObuv As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PracObuvFieldName))
            End Get
        End Property

        Public ReadOnly Property PracOdev As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PracOdevFieldName))
            End Get
        End Property

#End Region
    End Class
#End Region


    ''' <summary>
    ''' Non-persistent view of one relationship's base wage components. Each property asks
    ''' DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku for the value under its code for the
    ''' stored Oid. Nothing is cached, so every read queries again.
    ''' </summary>
    <TypTabulky(TypTabulkyAttribute.Ciselnik.Objektovy)>
    <NonPersistent>
    <Aplikacia(eAplikaciaTyp.EcoSunPrac)>
    Public Class ZakladnePolozkyMzdy
        Inherits XpoEcoSun
        ''' <summary>
        ''' Oid of the relationship this view reads, set only by the constructor; PolozkyMzdy2
        ''' passes the owning relationship's Oid.
        ''' </summary>
        Dim lOid As Guid

        ''' <summary>
        ''' Receives the unit of work, the relationship Oid and the working month and year from
        ''' PolozkyMzdy2, and stores them in private fields.
        ''' </summary>
        Public Sub New(ByVal session As UnitOfWorkEcoSun, in_Oid As Guid, in_Mesiac As Integer, in_Rok As Integer)
            MyBase.New(session)
            lOid = in_Oid
            lMesiac = in_Mesiac
            lRok = in_Rok

        End Sub

        Dim lMesiac As Integer
        Dim lRok As Integer

        ''' <summary>
        ''' Each property passes a code string equal to its own name, M002 here, and returns the
        ''' Decimal the helper yields.
        ''' </summary>
        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M002", "M002 Zákl.mzda")>
        Public ReadOnly Property M002 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M002")
                Return hodnota
            End Get
        End Property

        ''' <summary>
        ''' Daily base wage code. ZakladnaMzdaTarif uses it when M002 is zero.
        ''' </summary>
        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M002Den", "M002Den Zákl.mzda/deň")>
        Public ReadOnly Property M002Den As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M002Den")
                Return hodnota
            End Get
        End Property

        ''' <summary>
        ''' Hourly tariff code, the last fallback of ZakladnaMzdaTarif.
        ''' </summary>
        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M003", "M003 Hodinová tarifa")>
        Public ReadOnly Property M003 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M003")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M005", "M005 Osobné ohodnotenie")>
        Public ReadOnly Property M005 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M005")
                Return hodnota
            End Get
        End Property

        ''' <summary>
        ''' Picks the first non-zero value among M002, M002Den and M003. For M002 0, M002Den 45 and
        ''' M003 6 the result is 45, and all zeros give 0. IIf evaluates every argument, so each
        ''' read looks up M002 twice, M002Den twice and M003 once.
        ''' </summary>
        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "ZakladnaMzdaTarif", "Zákl. mzda/tarif")>
        Public ReadOnly Property ZakladnaMzdaTarif As Decimal
            Get
                Dim hodnota As Decimal = CType(IIf(M002 <> 0, M002, IIf(M002Den <> 0, M002Den, M003)), Decimal)
                Return hodnota
            End Get
        End Property

        ''' <summary>
        ''' M006 and M0061 carry percentage values per their captions, read through the same lookup
        ''' as the amount codes.
        ''' </summary>
        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M006", "M006 Zvýšenie za So %")>
        Public ReadOnly Property M006 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M006")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0061", "M0061 Zvýšenie za Ne %")>
        Public ReadOnly Property M0061 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0061")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M007", "M007 Iné hod. prípl.")>
        Public ReadOnly Property M007 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M007")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0072", "M0072 Prémiový prípl./hod.")>
        Public ReadOnly Property M0072 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0072")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M008", "M008 Iné mesačné prípl.")>
        Public ReadOnly Property M008 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M008")
                Return hodnota
            End Get
        End Property

        ''' <summary>
        ''' M011 and M012 are separate codes, an amount and a percentage per their captions; nothing
        ''' here combines them.
        ''' </summary>
        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M011", "M011 Prémie")>
        Public ReadOnly Property M011 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M011")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M012", "M012 Prémie v %")>
        Public ReadOnly Property M012 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M012")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0160", "M0160 Prípl. za vedenie mot. voz.")>
        Public ReadOnly Property M0160 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0160")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0177", "M0177 Odmena spoločník")>
        Public ReadOnly Property M0177 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0177")
                Return hodnota
            End Get
        End Property

        ''' <summary>
        ''' M0187 and M0187S share a caption stem, monthly and hourly per their captions, but are
        ''' looked up independently.
        ''' </summary>
        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0187", "M0187 DoPČ/DoBPŠ - mes. odmena")>
        Public ReadOnly Property M0187 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0187")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0187S", "M0187S DoPČ/DoBPŠ - hod odmena")>
        Public ReadOnly Property M0187S As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0187S")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M02177", "M02177 Odmena konateľ")>
        Public ReadOnly Property M02177 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M02177")
                Return hodnota
            End Get
        End Property

        ''' <summary>
        ''' Same single lookup as the other codes: no month or year is passed, so the value depends
        ''' only on the helper and the stored Oid.
        ''' </summary>
        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M027", "M027 Riadne záloha")>
        Public ReadOnly Property M027 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M027")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M02_0116", "M02_0116 Dochádz. prémia/deň")>
        Public ReadOnly Property M02_0116 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M02_0116")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M02_20115", "M02_20115 Prítomnostná prémia/deň")>
        Public ReadOnly Property M02_20115 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M02_20115")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0341", "M0341 Odmena dozorná rada")>
        Public ReadOnly Property M0341 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0341")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M045", "M045 Osobné ohodnotenie v %")>
        Public ReadOnly Property M045 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M045")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M062", "M062 Prípl. za riadenie")>
        Public ReadOnly Property M062 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M062")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0622", "M0622 Prípl. za riadenie 2")>
        Public ReadOnly Property M0622 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0622")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M063", "M063 Prípl. za nepodnikanie")>
        Public ReadOnly Property M063 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M063")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M064", "M064 Osobitný príplatok")>
        Public ReadOnly Property M064 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M064")
                Return hodnota
            End Get
        End Property

        ''' <summary>
        ''' M0787 and M0787H form another monthly and hourly pair; ZakladnaMzdaTarif does not
        ''' consider either.
        ''' </summary>
        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0787", "M0787 Zákl. mes. odmena OV")>
        Public ReadOnly Property M0787 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0787")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0787H", "M0787H Zákl. hod. odmena OV")>
        Public ReadOnly Property M0787H As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0787H")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M090", "M090 Podnikové štipendium")>
        Public ReadOnly Property M090 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M090")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M092", "M092 Odmena - duálne vzdel.")>
        Public ReadOnly Property M092 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M092")
                Return hodnota
            End Get
        End Property

        ''' <summary>
        ''' Codes with an M1_ to M7_ prefix follow the same pattern; the code string is passed
        ''' exactly as written, underscore included.
        ''' </summary>
        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M1_002", "M1_002 Osobný plat")>
        Public ReadOnly Property M1_002 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M1_002")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M1_009", "M1_009 Prípl. triedny učiteľ")>
        Public ReadOnly Property M1_009 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M1_009")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M1_010", "M1_010 Zvýš. tarif. platu")>
        Public ReadOnly Property M1_010 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M1_010")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M1_011", "M1_011 Prípl. uvádzaj. PZ a OZ")>
        Public ReadOnly Property M1_011 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M1_011")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M1_012", "M1_012 Prípl. kreditový")>
        Public ReadOnly Property M1_012 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M1_012")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M1_013", "M1_013 Vyrovnanie funkčného platu")>
        Public ReadOnly Property M1_013 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M1_013")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M1_029", "M1_029 Odmena z funkč. platu")>
        Public ReadOnly Property M1_029 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M1_029")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M1_0501", "M1_0501 Pohyblivá zložka")>
        Public ReadOnly Property M1_0501 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M1_0501")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M1_091", "M1_091 Prípl.sťaž a zdr.škod.pr.")>
        Public ReadOnly Property M1_091 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M1_091")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M2_012", "M2_012 Prípl. za profes. rozvoj")>
        Public ReadOnly Property M2_012 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M2_012")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M2_091", "M2_091 Odmena na zmluvu")>
        Public ReadOnly Property M2_091 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M2_091")
                Return hodnota
            End Get
        End Property

        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M3_011", "M3_011 Prípl. začínajúceho PZ a OZ")>
        Public ReadOnly Property M3_011 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M3_011")
                Return hodnota
            End Get
        End Property

        ''' <summary>
        ''' Last code-based value of this view; adding a code means adding one more property of this
        ''' shape.
        ''' </summary>
        <ShowInGrid(InGrid.Allways)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M7_0310", "M7_0310 Vernostný benefit")>
        Public ReadOnly Property M7_0310 As Decimal
            Get
                Dim hodnota As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M7_0310")
                Return hodnota
            End Get
        End Property
        ''' <summary>
        ''' Returns an empty string for this view, matching the outer class, which also returns an
        ''' empty LogString.
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
            Get
                Return ""
            End Get
        End Property


    End Class

End Class

End Namespace
