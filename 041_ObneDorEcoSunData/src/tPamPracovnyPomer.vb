' Stores one employment relationship of an employee as an XPO persistent object, together with its
' dates, statistics codes, chip and meal data, written-info texts and aggregated child
' collections. Many read-only members work out month figures for the current application period
' (year and Obdobie from Uow.AplikaciaData.ROT) through Uow.Evaluate queries or lazily built
' collections. Saving runs in two steps: OnSaving records whether analytic fields changed, and
' OnSaved uses that state to create health-insurance notices and registration lists, then commits.
' OnDeleting and OnSaved hand registration lists to each other through a shared list. The nested
' ZakladnePolozkyMzdy exposes basic salary items by code, and FieldsClass builds criteria
' operands.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' State carried between overrides lives in instance fields: OnSaving fills lDatumZmenyAnalyt and
''' lZmenaAnalytiky, and OnSaved of the same object reads them. Most derived members read the
''' current year and month from Uow.AplikaciaData.ROT. They therefore assume AplikaciaData is set,
''' and only some of them check it for Nothing first.
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Zaznamy)>
<NazovTabulkyAttribute("Pracovný pomer", "Pracovné pomery")>
<Aplikacia(eAplikaciaTyp.PAM)>
Public Class tPamPracovnyPomer
    Inherits XpoEcoSun
    ''' <summary>
    ''' Group caption passed to GroupField on the four Statis… properties, so they appear together
    ''' under one heading.
    ''' </summary>
    Public Const STR_Statistika As String = "Štatistika"
    ''' <summary>
    ''' EditForm and GridForm are Shared, so they hold one Type per class rather than per record,
    ''' and NonPersistent keeps them out of the table.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Shared date override for the Parametre getter. When it is not Nothing, every instance
    ''' resolves its parameters for CDate(Platnost) instead of the first day of the application
    ''' period. The value must therefore be convertible to Date, and it stays in force until reset.
    ''' </summary>
    <NonPersistent> Public Shared Platnost As Object
    ''' <summary>
    ''' Shared list that carries registration lists from OnDeleting to OnSaved of a deleted record.
    ''' OnDeleting fills it with the new cancellation record and the sent application. OnSaved then
    ''' re-creates a copy of each and sets it back to Nothing. Because it is Shared, a single
    ''' pending list serves all instances.
    ''' </summary>
    Private Shared lPomocnyObjekt As Object
    ''' <summary>
    ''' First day of the application month, set in OnSaving. OnSaved uses it as the change date for
    ''' an analytic change list and only acts when Zaciatok lies before it.
    ''' </summary>
    Private lDatumZmenyAnalyt As DateTime
    ''' <summary>
    ''' Zero means no analytic change. OnSaving sets 3, 21 or 22 when StatisISCO08 or one of the two
    ''' OOP dates changed. OnSaved only tests for a value above zero, so the particular value does
    ''' not alter what it does.
    ''' </summary>
    Private lZmenaAnalytiky As Integer = 0

    ''' <summary>
    ''' Caches the period boundaries once, at construction. Later changes to the application period
    ''' are therefore not reflected in PrvyDenMesiaca, PoslednyDenMesiaca, AktualnyMesiac or
    ''' AktualnyRok of an already created object.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The last day is found by adding a month to the first and stepping back one day, so month
        ' lengths and leap years come out right. Example: Rok 2024 and Obdobie 2 give 2024-02-01
        ' and 2024-02-29.
        _prvyDenMesiaca = New DateTime(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), Uow.AplikaciaData.ROT.Obdobie, 1)
        _poslednyDenMesiaca = New DateTime(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), Uow.AplikaciaData.ROT.Obdobie, 1).AddMonths(1).AddDays(-1)
        ' AktualnyMesiac and AktualnyRok are read by the PersistentAlias counts of salary items
        ' (^.AktualnyMesiac, ^.AktualnyRok), so these two values decide which month those counts
        ' cover.
        _aktualnyMesiac = Uow.AplikaciaData.ROT.Obdobie
        _aktualnyRok = Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger()
        ' Registers a tPamPracovnyPomerValidator through ValidatorGlobal and attaches the returned
        ' validator to this object.
        InitValidator(ValidatorGlobal.PridajValidator(New tPamPracovnyPomerValidator))
    End Sub


    ''' <summary>
    ''' Indexed in the database. The grid shows it, and MenoOSC and CelyNazovPP build their text
    ''' from it.
    ''' </summary>
    Dim _cislo As Integer
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Cislo", "Číslo prac. pomeru")>
    <Indexed>
    <Nekopirovat>
    Public Property Cislo As Integer
        Get
            Return _cislo
        End Get
        Set(ByVal value As Integer)
            ' The name passed to SetPropertyValue must equal the property name. XPO uses it for
            ' change tracking, and OnSaving reads old values back by the same strings
            ' ("StatisISCO08", "OznUplatnenieOOP").
            SetPropertyValue(Of Integer)("Cislo", _cislo, value)
        End Set
    End Property

    Dim _iCPVznec As String
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "ICPVznec", "IČPV zamestnanca")>
    <Indexed>
    <Nekopirovat>
    Public Property ICPVznec As String
        Get
            Return _iCPVznec
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ICPVznec", _iCPVznec, value)
        End Set
    End Property

    ''' <summary>
    ''' Not stored. It reads the own organisation from the global settings of the current
    ''' application data on every access.
    ''' </summary>
    <NonPersistent>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Zamestnavatel", "Zamestnávateľ")>
    <ShowInGrid>
    Public ReadOnly Property Zamestnavatel As tOrganizacia
        Get
            Dim nZamestnavatel As tOrganizacia = Nothing
            ' Returns Nothing unless both Nastavenia and Nastavenia.Global exist. The cast to
            ' AplikaciaDataEcosun is repeated in each sub-expression and fails if AplikaciaData is
            ' of another type.
            If CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia IsNot Nothing AndAlso CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global IsNot Nothing Then
                nZamestnavatel = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            End If
            Return nZamestnavatel
        End Get
    End Property

    ''' <summary>
    ''' Not stored. It exposes the whole global settings object so that grids and reports can reach
    ''' its fields through this record.
    ''' </summary>
    <NonPersistent>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "GlobalParam", "GlobalParam")>
    <ShowInGrid()>
    Public ReadOnly Property GlobalParam As tNastaveniaEcoSunGlobal
        Get
            Dim nGlobalParam As tNastaveniaEcoSunGlobal = Nothing
            If CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia IsNot Nothing AndAlso CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global IsNot Nothing Then
                nGlobalParam = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
            End If
            Return nGlobalParam
        End Get
    End Property


    ''' <summary>
    ''' Not stored. It returns the full name without function of the first statutory person from the
    ''' global settings.
    ''' </summary>
    <NonPersistent>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Statutar1", "Štatutár 1")>
    <ShowInGrid()>
    Public ReadOnly Property Statutar1 As String
        Get
            ' A single space, not an empty string, is returned whenever Nastavenia, Global or
            ' VOStatutar1 is missing.
            Dim nStatutar1 As String = Space(1)
            If CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia IsNot Nothing AndAlso CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global IsNot Nothing AndAlso CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VOStatutar1 IsNot Nothing Then
                nStatutar1 = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VOStatutar1.CeleMenoBezFunkcie
            End If

            Return nStatutar1
        End Get
    End Property

    ''' <summary>
    ''' Not stored. It returns the commercial-register text from the global settings.
    ''' </summary>
    <NonPersistent>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "ObchodnyRegister", "ObchodnyRegister")>
    <ShowInGrid()>
    Public ReadOnly Property ObchodnyRegister As String
        Get
            ' As in Statutar1, a single space is returned when the settings are absent or the
            ' register text is Nothing or empty.
            Dim nObchodnyRegister As String = Space(1)
            If CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia IsNot Nothing AndAlso CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global IsNot Nothing AndAlso Not String.IsNullOrEmpty(CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.ObchodnyRegister) Then
                nObchodnyRegister = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.ObchodnyRegister
            End If


            Return nObchodnyRegister
        End Get
    End Property

    ''' <summary>
    ''' Returns the date-versioned parameter record (tPamPracovnyPomerParametre) valid for the
    ''' resolved date. The result is cached in _parametre and reused while its PlatnostOd equals
    ''' that date. When no record is found, a new one is built, so callers outside an export get a
    ''' non-Nothing object whenever AplikaciaData is set.
    ''' </summary>
    Dim _parametre As tPamPracovnyPomerParametre
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Parametre", "Parametre")>
    <Nekopirovat>
    Public Property Parametre() As tPamPracovnyPomerParametre
        Get
            ' During an export, and without application data, it returns Nothing. Callers such as
            ' PoistenecPFP and OnSaved then fail when they dereference Parametre.
            If Uow.PrebiehaExport Then Return Nothing
            If CType(Session, UnitOfWorkEcoSun).AplikaciaData Is Nothing Then Return Nothing
            ' The target date is the shared Platnost when set, otherwise the first day of the
            ' period. Example: no Platnost, Rok 2024 and Obdobie 5 give 2024-05-01.
            Dim nPlatnyKDatumu As Date = IIf(Not IsNothing(Platnost), CDate(Platnost), New Date(CInt(CType(Session, UnitOfWorkEcoSun).AplikaciaData.ROT.AppRok.Rok), CType(Session, UnitOfWorkEcoSun).AplikaciaData.ROT.Obdobie, 1))
            ' A cached record whose PlatnostOd equals the target date is returned without a query,
            ' so repeated reads in the same period cost nothing.
            If Not IsNothing(_parametre) AndAlso _parametre.PlatnostOd = nPlatnyKDatumu Then Return _parametre

            ' Outside a transaction the valid record is always looked up again through
            ' XpoEcoSunPlatnyOd.PlatnyZaznam, filtered on Rodic equal to this Oid.
            If Not Session.InTransaction Then
                _parametre = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamPracovnyPomerParametre), Session, nPlatnyKDatumu, CriteriaOperator.Parse(String.Format("{0}=?", "Rodic"), Oid), Nothing), tPamPracovnyPomerParametre)
            Else
                ' Inside a transaction it queries only when a cached record exists with a
                ' different date. With nothing cached, the lookup is skipped and a new parameter
                ' record is created below.
                If Not IsNothing(_parametre) AndAlso _parametre.PlatnostOd <> nPlatnyKDatumu Then
                    _parametre = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamPracovnyPomerParametre), Session, nPlatnyKDatumu, CriteriaOperator.Parse(String.Format("{0}=?", "Rodic"), Oid), Nothing), tPamPracovnyPomerParametre)
                End If
            End If
            ' Nothing found: a new parameter record is created for this relationship and stamped
            ' with the target date, its month and its year.
            If IsNothing(_parametre) Then
                _parametre = New tPamPracovnyPomerParametre(CType(Session, UnitOfWorkEcoSun))
                ' The parent needs an Oid before the child's Rodic reference is set, so an empty
                ' Oid is replaced with a new Guid first.
                If Oid = Guid.Empty Then Oid = Guid.NewGuid
                _parametre.Rodic = Me
                _parametre.PlatnostOd = nPlatnyKDatumu
                _parametre.Mesiac = nPlatnyKDatumu.Month
                _parametre.Rok = nPlatnyKDatumu.Year
            ElseIf _parametre.PlatnostOd <> nPlatnyKDatumu Then
                _parametre.PlatnostOd = nPlatnyKDatumu
                _parametre.Mesiac = nPlatnyKDatumu.Month
                _parametre.Rok = nPlatnyKDatumu.Year
                _parametre.Oid = Guid.NewGuid()
            End If
            Return _parametre
        End Get
        Set(ByVal value As tPamPracovnyPomerParametre)
            ' Setting replaces the cache. The next get still re-checks PlatnostOd against the
            ' target date and may replace the value.
            Me.SetPropertyValue(Of tPamPracovnyPomerParametre)("Parametre", _parametre, value)
        End Set
    End Property

    Private _pracovnyPomerPodlaZakona As EnumPracovnyPomerPodlaZakona
    <ShowInGrid>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PracovnyPomerPodlaZakona", "PracovnyPomerPodlaZakona")>
    Public Property PracovnyPomerPodlaZakona() As EnumPracovnyPomerPodlaZakona
        Get
            Return _pracovnyPomerPodlaZakona
        End Get
        Set(ByVal value As EnumPracovnyPomerPodlaZakona)
            SetPropertyValue(Of EnumPracovnyPomerPodlaZakona)("PracovnyPomerPodlaZakona", _pracovnyPomerPodlaZakona, value)
        End Set
    End Property
    ''' <summary>
    ''' Indexed start date. It feeds the registration lists, the notice date and the month activity
    ''' test, and OnSaved compares it with the analytic change date.
    ''' </summary>
    Dim _zaciatok As Date
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Zaciatok", "Začiatok prac. pomeru")>
    <Indexed>
    <Nekopirovat>
    Public Property Zaciatok() As Date
        Get
            Return _zaciatok
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("Zaciatok", _zaciatok, value)
        End Set
    End Property
    ''' <summary>
    ''' Nullable end date. Throughout the class, both Nothing and Date.MinValue count as no end, so
    ''' either one keeps the relationship active.
    ''' </summary>
    Dim _koniec As Nullable(Of Date)
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Koniec", "Koniec prac. pomeru")>
    <Nekopirovat>
    Public Property Koniec() As Nullable(Of Date)
        Get
            Return _koniec
        End Get
        Set(ByVal value As Nullable(Of Date))
            SetPropertyValue(Of Nullable(Of Date))("Koniec", _koniec, value)
        End Set
    End Property
    ''' <summary>
    ''' Stored flag. No member of this class reads it.
    ''' </summary>
    Dim _neplatitNevycerpanuDov As Boolean
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "NeplatitNevycerpanuDov", "Neprep. nevyč. dov.")>
    <Nekopirovat>
    Public Property NeplatitNevycerpanuDov() As Boolean
        Get
            Return _neplatitNevycerpanuDov
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("NeplatitNevycerpanuDov", _neplatitNevycerpanuDov, value)
        End Set
    End Property

    Dim _pracPomerNaDobu As EnumPracovnyPomerNaDobu
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PracPomerNaDobu", "Pracovný pomer na dobu")>
    Public Property PracPomerNaDobu() As EnumPracovnyPomerNaDobu
        Get
            Return _pracPomerNaDobu
        End Get
        Set(ByVal value As EnumPracovnyPomerNaDobu)
            SetPropertyValue(Of EnumPracovnyPomerNaDobu)("PracPomerNaDobu", _pracPomerNaDobu, value)
        End Set
    End Property
    ''' <summary>
    ''' Statistics occupation code. OnSaving compares its Oid with the old value, and a change for
    ''' an active relationship triggers an analytic change list.
    ''' </summary>
    Dim _statisISCO08 As tSKISCO08
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "StatisISCO08", "Zamestnanie")>
    <GroupField(STR_Statistika)>
    Public Property StatisISCO08() As tSKISCO08
        Get
            Return _statisISCO08
        End Get
        Set(ByVal value As tSKISCO08)
            SetPropertyValue(Of tSKISCO08)("StatisISCO08", _statisISCO08, value)
        End Set
    End Property
    ''' <summary>
    ''' Limited to 100 characters in the database.
    ''' </summary>
    Dim _statisNazovPracPozicie As String
    <ShowInGrid()>
    <Size(100)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "StatisNazovPracPozicie", "Názov prac. pozície")>
    <GroupField(STR_Statistika)>
    Public Property StatisNazovPracPozicie() As String
        Get
            Return _statisNazovPracPozicie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("StatisNazovPracPozicie", _statisNazovPracPozicie, value)
        End Set
    End Property
    Dim _statisObecPracoviska As tObce
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "StatisObecPracoviska", "Miesto pracoviska")>
    <GroupField(STR_Statistika)>
    Public Property StatisObecPracoviska() As tObce
        Get
            Return _statisObecPracoviska
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue(Of tObce)("StatisObecPracoviska", _statisObecPracoviska, value)
        End Set
    End Property
    Dim _statisDoplnkovyKod As enumStatistObecUrad
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "StatisDoplnkovyKod", "Doplnkový kód")>
    <GroupField(STR_Statistika)>
    Public Property StatisDoplnkovyKod() As enumStatistObecUrad
        Get
            Return _statisDoplnkovyKod
        End Get
        Set(ByVal value As enumStatistObecUrad)
            SetPropertyValue(Of enumStatistObecUrad)("StatisDoplnkovyKod", _statisDoplnkovyKod, value)
        End Set
    End Property
    ''' <summary>
    ''' Reference whose DruhZamestnania code drives the PPnaZmluvu and PPnaDohodu aliases, the
    ''' PoistenecPFP test and the notice logic in OnSaved (codes "009" and "031"). Its
    ''' NepravidelnyPrijem flag also chooses the notice date.
    ''' </summary>
    Dim _druhZamestnania As tcisDruhZamestnania
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "DruhZamestnania", "Druh zamestnania")>
    Public Property DruhZamestnania() As tcisDruhZamestnania
        Get
            Return _druhZamestnania
        End Get
        Set(ByVal value As tcisDruhZamestnania)
            SetPropertyValue(Of tcisDruhZamestnania)("DruhZamestnania", _druhZamestnania, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaved does not read this. PoistenecPFP accepts only the Pracovný_pomer and
    ''' Profesionálny_športovec values.
    ''' </summary>
    Dim _typPracovnehoPomeru As EnumPracovnyPomerTyp

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "TypPracovnehoPomeru", "Typ prac. pomeru")>
    Public Property TypPracovnehoPomeru() As EnumPracovnyPomerTyp
        Get
            Return _typPracovnehoPomeru
        End Get
        Set(ByVal value As EnumPracovnyPomerTyp)
            SetPropertyValue(Of EnumPracovnyPomerTyp)("TypPracovnehoPomeru", _typPracovnehoPomeru, value)
        End Set
    End Property

    Dim _nepravidelnyPrijem As Boolean
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "NepravidelnyPrijem", "Nepravidelný príjem")>
    Public Property NepravidelnyPrijem() As Boolean
        Get
            Return _nepravidelnyPrijem
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("NepravidelnyPrijem", _nepravidelnyPrijem, value)
        End Set
    End Property
    Dim _sledovatKontoPracCasu As Boolean
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "SledovatKontoPracCasu", "Sledovať konto prac. času")>
    Public Property SledovatKontoPracCasu() As Boolean
        Get
            Return _sledovatKontoPracCasu
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("SledovatKontoPracCasu", _sledovatKontoPracCasu, value)
        End Set
    End Property
    Dim _predchRoky As Integer
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PredchRoky", "Odpracované roky u predch.zam.")>
    <Nekopirovat>
    Public Property PredchRoky() As Integer
        Get
            Return _predchRoky
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PredchRoky", _predchRoky, value)
        End Set
    End Property

    Dim _predchDni As Integer
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PredchDni", "Odpracované dni u predch.zam.")>
    <Nekopirovat>
    Public Property PredchDni() As Integer
        Get
            Return _predchDni
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PredchDni", _predchDni, value)
        End Set
    End Property
    ''' <summary>
    ''' Here SetPropertyValue is called without an explicit type argument; the type is inferred from
    ''' the field.
    ''' </summary>
    Dim _ZapocitaneRoky As Integer
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "ZapocitaneRoky", "Započítané roky")>
    <Nekopirovat>
    Public Property ZapocitaneRoky() As Integer
        Get
            Return _ZapocitaneRoky
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ZapocitaneRoky", _ZapocitaneRoky, value)
        End Set
    End Property
    Dim _ZapocitaneMesiace As Integer
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "ZapocitaneMesiace", "Započítané mesiace")>
    <Nekopirovat>
    Public Property ZapocitaneMesiace() As Integer
        Get
            Return _ZapocitaneMesiace
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ZapocitaneMesiace", _ZapocitaneMesiace, value)
        End Set
    End Property
    Dim _PracObuv As String
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PracObuv", "Pracovná obuv")>
    Public Property PracObuv() As String
        Get
            Return _PracObuv
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PracObuv", _PracObuv, value)
        End Set
    End Property

    Dim _PracOdev As String
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PracOdev", "Pracovný odev")>
    Public Property PracOdev() As String
        Get
            Return _PracOdev
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PracOdev", _PracOdev, value)
        End Set
    End Property

    Dim _DovodSkoncenia As tDovodSkonceniaPP
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "DovodSkoncenia", "Dôvod skončenia prac.pomeru")>
    <Nekopirovat>
    Public Property DovodSkoncenia() As tDovodSkonceniaPP
        Get
            Return _DovodSkoncenia
        End Get
        Set(ByVal value As tDovodSkonceniaPP)
            SetPropertyValue(Of tDovodSkonceniaPP)("DovodSkoncenia", _DovodSkoncenia, value)
        End Set
    End Property
    ''' <summary>
    ''' A plain Date, not nullable, so an unset value reads as Date.MinValue rather than Nothing.
    ''' </summary>
    Dim _dobaUrcitaDo As Date
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "DobaUrcitaDo", "Doba určitá do")>
    <Nekopirovat>
    Public Property DobaUrcitaDo() As Date
        Get
            Return _dobaUrcitaDo
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("DobaUrcitaDo", _dobaUrcitaDo, value)
        End Set
    End Property
    Dim _skusobnaDobaDo As Date
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "SkusobnaDobaDo", "Skúšobná doba do")>
    <Nekopirovat>
    Public Property SkusobnaDobaDo() As Date
        Get
            Return _skusobnaDobaDo
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("SkusobnaDobaDo", _skusobnaDobaDo, value)
        End Set
    End Property
    Dim _neodhlasovatZPDohoda As Boolean
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "NeodhlasovatZPDohoda", "Neodhlasovať dohody")>
    Public Property NeodhlasovatZPDohoda() As Boolean
        Get
            Return _neodhlasovatZPDohoda
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("NeodhlasovatZPDohoda", _neodhlasovatZPDohoda, value)
        End Set
    End Property
    ''' <summary>
    ''' Stored flag. No member of this class reads it.
    ''' </summary>
    Dim _nepocitajSocialnyFond As Boolean
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "NepocitajSocialnyFond", "Nepočitať do SF")>
    Public Property NepocitajSocialnyFond() As Boolean
        Get
            Return _nepocitajSocialnyFond
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("NepocitajSocialnyFond", _nepocitajSocialnyFond, value)
        End Set
    End Property
    ''' <summary>
    ''' Evaluated by XPO from the referenced employee. It yields 'X' when Zamestnanec.Pohlavie
    ''' equals 1 and a space otherwise, which suits a tick-style grid column.
    ''' </summary>
    <PersistentAlias("iif(Zamestnanec.Pohlavie = 1, 'X', ' ')")>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Muz", "Muz")>
    Public ReadOnly Property Muz As String
        Get
            Return EvaluateAlias("Muz").ToString
        End Get
    End Property

    ''' <summary>
    ''' Counterpart of Muz: 'X' only when Pohlavie equals 2. A value other than 1 or 2 leaves both
    ''' columns blank.
    ''' </summary>
    <PersistentAlias("iif(Zamestnanec.Pohlavie = 2, 'X', ' ')")>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Zena", "Žena")>
    Public ReadOnly Property Zena As String
        Get
            Return EvaluateAlias("Zena").ToString
        End Get
    End Property

    ''' <summary>
    ''' PPnaZmluvu and PPnaDohodu test the same code "009" with opposite operators, so on a record
    ''' with a DruhZamestnania exactly one of them shows 'X'.
    ''' </summary>
    <PersistentAlias("iif(DruhZamestnania.DruhZamestnania <> '009' , 'X', ' ')")>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PPnaZmluvu", "PP na zmluvu")>
    Public ReadOnly Property PPnaZmluvu As String
        Get
            Return EvaluateAlias("PPnaZmluvu").ToString
        End Get
    End Property

    <PersistentAlias("iif(DruhZamestnania.DruhZamestnania = '009' , 'X', ' ')")>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PPnaDohodu", "PP na dohodu")>
    Public ReadOnly Property PPnaDohodu As String
        Get
            Return EvaluateAlias("PPnaDohodu").ToString
        End Get
    End Property

    ''' <summary>
    ''' Returns an empty log text for this type.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Employee full name, a space, then Cislo as text. Example: Cislo 12 gives the name followed
    ''' by " 12". CelyNazovPP uses the opposite order, "12 " followed by the name.
    ''' </summary>
    <PersistentAlias("Concat(Zamestnanec.CeleMeno,' ',ToStr(Cislo))")>
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "MenoOSC", "Meno a OSC")>
    Public ReadOnly Property MenoOSC As String
        Get
            Return EvaluateAlias("MenoOSC").ToString
        End Get
    End Property

    <PersistentAlias("Concat(ToStr(Cislo),' ',Zamestnanec.CeleMeno)")>
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "CelyNazovPP", "Celý názov pracovného pomeru")>
    Public ReadOnly Property CelyNazovPP As String
        Get
            ' EvaluateAlias returns Object, and VB converts it implicitly to String here. MenoOSC
            ' calls ToString instead.
            Return EvaluateAlias("CelyNazovPP")
        End Get
    End Property

    ''' <summary>
    ''' True when Koniec is null or its date part is after today's date. Koniec equal to today
    ''' already counts as inactive. Example: on 2024-06-10, Koniec 2024-06-10 gives False and
    ''' 2024-06-11 gives True.
    ''' </summary>
    <PersistentAlias("IIF((IsNull(Koniec) Or GetDate(Koniec)>GetDate(Today())), True, False)")>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "AktivnyPP", "Aktívny PP")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property AktivnyPP As Boolean
        Get
            Return EvaluateAlias("AktivnyPP")
        End Get
    End Property

    ''' <summary>
    ''' Integer 1 or 0, compared by year only. Example: during 2024, Koniec 2024-01-15 gives 1 and
    ''' Koniec 2023-12-31 gives 0.
    ''' </summary>
    <PersistentAlias("IIF((IsNull(Koniec) Or GetYear(Koniec)>=GetYear(Today())), 1, 0)")>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "AktivnyPPpreML", "Aktívny PP pre ML")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property AktivnyPPpreML As Integer
        Get
            Return EvaluateAlias("AktivnyPPpreML")
        End Get
    End Property

    ''' <summary>
    ''' Filled only in the constructor. Its read-only property is hidden in the grid and never
    ''' recalculated.
    ''' </summary>
    Dim _prvyDenMesiaca As DateTime
    <NonPersistent()>
    <ShowInGrid(InGrid.Skryty)>
    Public ReadOnly Property PrvyDenMesiaca() As Date
        Get
            Return _prvyDenMesiaca
        End Get
    End Property

    Dim _poslednyDenMesiaca As DateTime
    <NonPersistent()>
    <ShowInGrid(InGrid.Skryty)>
    Public ReadOnly Property PoslednyDenMesiaca() As Date
        Get
            Return _poslednyDenMesiaca
        End Get
    End Property


    ''' <summary>
    ''' Unlike the cached PrvyDenMesiaca, this works out the period boundaries on every read from
    ''' the current application data. It returns False when no application data exists.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "AktivnyPPMesiac", "Aktívny PP v mesiaci")>
    Public ReadOnly Property AktivnyPPMesiac As Boolean
        Get
            If Not IsNothing(Uow.AplikaciaData) Then
                Dim nPrvyDenMesiaca As New DateTime(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), Uow.AplikaciaData.ROT.Obdobie, 1)
                Dim nPoslednyDenMesiaca As DateTime = nPrvyDenMesiaca.AddMonths(1).AddDays(-1)
                ' The relationship overlaps the month when there is no end, the end falls on or
                ' after the first day, or the end is Date.MinValue, and the start falls on or
                ' before the last day. Example: March 2024 with Zaciatok 2023-01-10 and Koniec
                ' 2024-03-15 gives True.
                Dim Aktivny As Boolean? = (Not Koniec.HasValue OrElse Koniec >= nPrvyDenMesiaca OrElse
                                                                (Koniec = DateTime.MinValue)) And Zaciatok <= nPoslednyDenMesiaca
                ' The comparison yields Boolean?, so a Nothing result is treated as False.
                If Aktivny = True Then Return True Else Return False
            Else
                Return False
            End If

        End Get
    End Property

    ''' <summary>
    ''' Flags a month in which the employee spent the whole period on absence of kind Materské and
    ''' has no holiday or worked hours in the payroll calculation for that month. Every read runs
    ''' two database aggregates.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "MaterskaDovolenka", "Materská dovolenka")>
    Public ReadOnly Property MaterskaDovolenka As Boolean
        Get
            Dim nPrvyDenMes As New DateTime(CInt(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1)
            Dim nPoslednyDenMes As DateTime = nPrvyDenMes.AddMonths(1).AddDays(-1)
            Dim rokMes As Integer = Uow.AplikaciaData.ROT.Obdobie
            Dim rokAppRok As Integer = Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger()
            ' The criteria require ObdobieOd on or before the first day and ObdobieDo on or after
            ' the last day, or no ObdobieDo. The absence must therefore cover the whole month; a
            ' mere overlap is not enough. Example: for March 2024, an absence from 2024-03-05 is
            ' not counted.
            Dim SumaNepritomnost As Integer = CInt(Uow.Evaluate(GetType(tPamNepritomnost), CriteriaOperator.Parse("Count()"),
                                            CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)} >=? Or Isnull({NameOf(tPamNepritomnost.ObdobieDo)})) And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=?", Oid, nPrvyDenMes, nPoslednyDenMes, enumDruhNepritomnosti.Materské)))
            ' Sums PocetHodinDovolenka plus OdpracovaneHodiny of the payroll rows for this
            ' relationship, month and year. With no rows the aggregate is Nothing, and CDec turns
            ' it into 0.
            Dim VyplatenePN As Decimal = CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.PocetHodinDovolenka)}+{NameOf(tPamMzdyVypocet.OdpracovaneHodiny)})"),
                                                CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)} =?", Oid, rokMes, rokAppRok)))
            Dim PriznakMaterskaDovolenka As Boolean = False
            ' At least one covering absence and a zero hour sum are both needed. A month with any
            ' paid holiday or worked hours returns False.
            If SumaNepritomnost > 0 AndAlso VyplatenePN = 0 Then PriznakMaterskaDovolenka = True
            Return PriznakMaterskaDovolenka
        End Get
    End Property

    ''' <summary>
    ''' Same rule as MaterskaDovolenka for absence kind Rodičovská_dovolenka. The result variable
    ''' keeps the name used there.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "RodicovskaDovolenka", "Rodičovská dovolenka")>
    Public ReadOnly Property RodicovskaDovolenka As Boolean
        Get
            Dim rokMes As Integer = Uow.AplikaciaData.ROT.Obdobie
            Dim rokAppRok As Integer = Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger()
            Dim nPrvyDenMes As New Date(CInt(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1)
            Dim nPoslednyDenMes As DateTime = nPrvyDenMes.AddMonths(1).AddDays(-1)

            'žiadosti o dovolenku v aktuálnom mesiaci
            Dim SumaNepritomnost As Integer = CInt(Uow.Evaluate(GetType(tPamNepritomnost), CriteriaOperator.Parse("Count()"),
                                            CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)} >=? Or Isnull({NameOf(tPamNepritomnost.ObdobieDo)})) And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=?",
                                                                   Oid, nPrvyDenMes, nPoslednyDenMes, enumDruhNepritomnosti.Rodičovská_dovolenka)))

            Dim VyplatenePN As Decimal = CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.PocetHodinDovolenka)}+{NameOf(tPamMzdyVypocet.OdpracovaneHodiny)})"),
                                                CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)} =?", Oid, rokMes, rokAppRok)))
            Dim PriznakMaterskaDovolenka As Boolean = False
            If SumaNepritomnost > 0 AndAlso VyplatenePN = 0 Then PriznakMaterskaDovolenka = True
            Return PriznakMaterskaDovolenka
        End Get
    End Property

    ''' <summary>
    ''' Same rule as MaterskaDovolenka for absence kind Väzba_a_odňatie_slobody: a whole-month
    ''' absence and no holiday or worked hours.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "OdnatieSlobody", "Odňatie slobody")>
    Public ReadOnly Property OdnatieSlobody As Boolean
        Get
            Dim rokMes As Integer = Uow.AplikaciaData.ROT.Obdobie
            Dim rokAppRok As Integer = Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger()
            Dim nPrvyDenMes As New Date(CInt(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1)
            Dim nPoslednyDenMes As DateTime = nPrvyDenMes.AddMonths(1).AddDays(-1)

            Dim SumaNepritomnost As Integer = CInt(Uow.Evaluate(GetType(tPamNepritomnost), CriteriaOperator.Parse("Count()"),
                                                CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)} >=? Or Isnull({NameOf(tPamNepritomnost.ObdobieDo)})) And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=?",
                                                                   Oid, nPrvyDenMes, nPoslednyDenMes, enumDruhNepritomnosti.Väzba_a_odňatie_slobody)))

            Dim VyplatenePN As Decimal = CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.PocetHodinDovolenka)}+{NameOf(tPamMzdyVypocet.OdpracovaneHodiny)})"),
                                                CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)} =?", Oid, rokMes, rokAppRok)))
            Dim PriznakMaterskaDovolenka As Boolean = False
            If SumaNepritomnost > 0 AndAlso VyplatenePN = 0 Then PriznakMaterskaDovolenka = True
            Return PriznakMaterskaDovolenka
        End Get
    End Property


    ''' <summary>
    ''' Same rule as MaterskaDovolenka for absence kind Výkon_funkcie.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "VykonFunkcie", "Výkon funkcie")>
    Public ReadOnly Property VykonFunkcie As Boolean
        Get
            Dim rokMes As Integer = Uow.AplikaciaData.ROT.Obdobie
            Dim rokAppRok As Integer = Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger()
            Dim nPrvyDenMes As New Date(CInt(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1)
            Dim nPoslednyDenMes As DateTime = nPrvyDenMes.AddMonths(1).AddDays(-1)

            Dim SumaNepritomnost As Integer = CInt(Uow.Evaluate(GetType(tPamNepritomnost), CriteriaOperator.Parse("Count()"),
                                                CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)} >=? Or Isnull({NameOf(tPamNepritomnost.ObdobieDo)})) And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=?",
                                                                   Oid, nPrvyDenMes, nPoslednyDenMes, enumDruhNepritomnosti.Výkon_funkcie)))

            Dim VyplatenePN As Decimal = CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.PocetHodinDovolenka)}+{NameOf(tPamMzdyVypocet.OdpracovaneHodiny)})"),
                                                CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)} =?", Oid, rokMes, rokAppRok)))
            Dim PriznakMaterskaDovolenka As Boolean = False
            If SumaNepritomnost > 0 AndAlso VyplatenePN = 0 Then PriznakMaterskaDovolenka = True
            Return PriznakMaterskaDovolenka
        End Get
    End Property


    ''' <summary>
    ''' Stored date, never shown in the grid.
    ''' </summary>
    Dim _datumVypoctu As Date
    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "DatumVypoctu", "Posledny dátum výpočtu")>
    <Nekopirovat>
    Public Property DatumVypoctu() As Date
        Get
            Return _datumVypoctu
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("DatumVypoctu", _datumVypoctu, value)
        End Set
    End Property

    ''' <summary>
    ''' Worked hours of the current month. It adds the OdpracovaneHodiny sum from the payroll rows
    ''' to the Ciastka sum of the calculated items whose salary-item code is one of the four listed
    ''' codes.
    ''' </summary>
    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "OdpracHodAktMesiac", "Hodiny akt. mesiac")>
    Public ReadOnly Property OdpracHodAktMesiac As Decimal
        Get
            Dim nOdpracHod As Decimal
            If Not IsNothing(Uow.AplikaciaData) Then
                Dim sumaHodinAktMes As Decimal = CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.OdpracovaneHodiny)})"),
                CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)}=?",
                    Oid, Uow.AplikaciaData.ROT.Obdobie, Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger())))
                ' Both aggregates go through CDec, so a month without rows or matching items
                ' contributes 0 rather than failing.
                sumaHodinAktMes = sumaHodinAktMes + CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"),
                CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tPamMzdovaPolozka.Kod)} IN('M917', 'M918', 'M3918', 'M2917')",
                    Oid, Uow.AplikaciaData.ROT.Obdobie, Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger())))
                nOdpracHod = sumaHodinAktMes
            Else
                ' Assigning Nothing to a Decimal stores 0, so without application data the
                ' property returns 0.
                nOdpracHod = Nothing
            End If

            Return nOdpracHod
        End Get
    End Property

    ''' <summary>
    ''' Sum of HrubaMzda over the payroll rows of this relationship for the application month and
    ''' year. Without rows or application data it is 0.
    ''' </summary>
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "HrubaMzdaAktMesiac", "Hrubá mzda akt. mesiac")>
    Public ReadOnly Property HrubaMzdaAktMesiac As Decimal
        Get
            Dim nHrubaMzda As Decimal
            If Not IsNothing(Uow.AplikaciaData) Then
                Dim calcSumaHrubaMesiac As Decimal
                calcSumaHrubaMesiac = CDec(Uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.HrubaMzda)})"),
                CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)}=?",
                    Oid, Uow.AplikaciaData.ROT.Obdobie, Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger())))
                nHrubaMzda = calcSumaHrubaMesiac
            Else
                nHrubaMzda = Nothing
            End If

            Return nHrubaMzda
        End Get
    End Property

    ''' <summary>
    ''' Backing field named _cipID serving the property CisID.
    ''' </summary>
    Dim _cipID As Integer
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "CisID", "Čip číslo")>
    Public Property CisID() As Integer
        Get
            Return _cipID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("CisID", _cipID, value)
        End Set
    End Property
    Dim _cipInterneID As String
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "CipInterneID", "Čip interné číslo")>
    Public Property CipInterneID() As String
        Get
            Return _cipInterneID
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("CipInterneID", _cipInterneID, value)
        End Set
    End Property
    Dim _cipInterneID2 As String
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "CipInterneID2", "Čip interné číslo 2")>
    Public Property CipInterneID2() As String
        Get
            Return _cipInterneID2
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("CipInterneID2", _cipInterneID2, value)
        End Set
    End Property
    ''' <summary>
    ''' Decimal rate, hidden in the grid by default. No member of this class reads it.
    ''' </summary>
    Dim _sadzbaZaPriechod As Decimal
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "SadzbaZaPriechod", "Sadzba za priechod")>
    Public Property SadzbaZaPriechod() As Decimal
        Get
            Return _sadzbaZaPriechod
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("SadzbaZaPriechod", _sadzbaZaPriechod, value)
        End Set
    End Property
    Dim _skupinaStravnika As Integer
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "SkupinaStravnika", "Skupina stravníka")>
    Public Property SkupinaStravnika() As Integer
        Get
            Return _skupinaStravnika
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("SkupinaStravnika", _skupinaStravnika, value)
        End Set
    End Property

    ''' <summary>
    ''' PrispevokZPtel is a Double, while its percentage companion below is a Decimal.
    ''' </summary>
    Dim _prispevokZPtel As Double
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PrispevokZPtel", "Príspevok na ŽP zamestnávateľ")>
    <Nekopirovat>
    Public Property PrispevokZPtel() As Double
        Get
            Return _prispevokZPtel
        End Get
        Set(ByVal value As Double)
            SetPropertyValue(Of Double)("PrispevokZPtel", _prispevokZPtel, value)
        End Set
    End Property

    Dim _prispevokZPtelPerc As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PrispevokZPtelPerc", "Príspevok na ŽP % zamestnávateľ")>
    <Nekopirovat>
    Public Property PrispevokZPtelPerc() As Decimal
        Get
            Return _prispevokZPtelPerc
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PrispevokZPtelPerc", _prispevokZPtelPerc, value)
        End Set
    End Property

    ''' <summary>
    ''' True only from period 202203 onward, for parameters whose DruhRLFO has TypZamestnancaSPcislo
    ''' 1, DruhZamestnania code "000", type Pracovný_pomer or Profesionálny_športovec, and a
    ''' qualifying DruhPracovnehoPomeru. It dereferences Parametre, DruhRLFO and DruhZamestnania
    ''' without null checks.
    ''' </summary>
    Public ReadOnly Property PoistenecPFP As Boolean
        Get
            Dim vyhovujeTypPP As Boolean
            If Uow.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac >= 202203 AndAlso Parametre.DruhRLFO.TypZamestnancaSPcislo = 1 AndAlso DruhZamestnania.DruhZamestnania = "000" AndAlso
                (TypPracovnehoPomeru = EnumPracovnyPomerTyp.Pracovný_pomer OrElse TypPracovnehoPomeru = EnumPracovnyPomerTyp.Profesionálny_športovec) Then
                ' Not(A ≠ Mes AndAlso A ≠ Hod) is true when the kind is Mesačne_odmeňovaný or
                ' Hodinovo_odmeňovaný, and the OrElse adds Jednicovo_odmeňovaný. Any other kind
                ' gives False.
                vyhovujeTypPP = Not (Parametre.DruhPracovnehoPomeru <> enumDruhPracovnehoPomeru.Mesačne_odmeňovaný AndAlso
                            Parametre.DruhPracovnehoPomeru <> enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný) OrElse Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Jednicovo_odmeňovaný
            Else
                vyhovujeTypPP = False
            End If
            If vyhovujeTypPP Then Return True Else Return False
        End Get

    End Property

    Dim _gastroKartaCislo As String
    <ShowInGrid()>
    <Size(100)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "GastroKartaCislo", "Gastro karta číslo")>
    Public Property GastroKartaCislo() As String
        Get
            Return _gastroKartaCislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("GastroKartaCislo", _gastroKartaCislo, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaving compares this date and OznUkoncUplatnenieOOP with their old values. A change on a
    ''' relationship still active in the period marks an analytic change. OznZacOOPRodic and
    ''' OznKonOOPRodic are not compared.
    ''' </summary>
    Dim _oznUplatnenieOOP As Date
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "OznUplatnenieOOP", "Oznamenie uplatnenia OOP")>
    <Nekopirovat>
    Public Property OznUplatnenieOOP() As Date
        Get
            Return _oznUplatnenieOOP
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("OznUplatnenieOOP", _oznUplatnenieOOP, value)
        End Set
    End Property

    Dim _oznUkoncUplatnenieOOP As Date
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "OznUkoncUplatnenieOOP", "Oznamenie ukončenia uplatnenia OOP")>
    <Nekopirovat>
    Public Property OznUkoncUplatnenieOOP() As Date
        Get
            Return _oznUkoncUplatnenieOOP
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("OznUkoncUplatnenieOOP", _oznUkoncUplatnenieOOP, value)
        End Set
    End Property
    Dim _oznZacOOPRodic As Date
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "OznZacOOPRodic", "Ozn. upl. OOP rodič")>
    <Nekopirovat>
    Public Property OznZacOOPRodic() As Date
        Get
            Return _oznZacOOPRodic
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("OznZacOOPRodic", _oznZacOOPRodic, value)
        End Set
    End Property

    Dim _oznKonOOPRodic As Date
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "OznKonOOPRodic", "Ozn. ukonč. upl. OOP rodič")>
    <Nekopirovat>
    Public Property OznKonOOPRodic() As Date
        Get
            Return _oznKonOOPRodic
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("OznKonOOPRodic", _oznKonOOPRodic, value)
        End Set
    End Property

    Dim _trenerRFO As Boolean
    <ShowInGrid(InGrid.Skryty)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "TrenerRFO", "Tréner v RFO v športe")>
    <Nekopirovat>
    Public Property TrenerRFO() As Boolean
        Get
            Return _trenerRFO
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("TrenerRFO", _trenerRFO, value)
        End Set
    End Property

    ''' <summary>
    ''' _NacitanyVypocitane records that the query ran once. The result is then kept for the life of
    ''' the object, so a calculation added later is not seen.
    ''' </summary>
    Dim _NacitanyVypocitane As Boolean
    Dim _Vypocitane As Boolean
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Vypocitane", "Vypočítaná mzda")>
    Public ReadOnly Property Vypocitane() As Boolean
        Get
            ' The loaded flag is set before the application data check. If AplikaciaData is
            ' Nothing on the first read, the property stays False for good.
            If Not _NacitanyVypocitane Then
                _NacitanyVypocitane = True
                If Not IsNothing(Uow.AplikaciaData) Then
                    ' Any() asks only whether at least one tPamMzdyVypocet exists for this
                    ' relationship in the application year and month.
                    _Vypocitane = Uow.Query(Of tPamMzdyVypocet)().Where(Function(p) p.PracPomer.Oid = Oid And p.Rok = CInt(Uow.AplikaciaData.ROT.AppRok.Rok) And p.Mesiac = Uow.AplikaciaData.ROT.Obdobie).Any()
                End If
            End If
            Return _Vypocitane
        End Get
    End Property

    ''' <summary>
    ''' NczdPlatiOd and NczdPlatiDo are stored as strings, not dates.
    ''' </summary>
    Dim _nczdPlatiOd As String
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "NczdPlatiOd", "NČZD OD")>
    Public Property NczdPlatiOd() As String
        Get
            Return _nczdPlatiOd
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("NczdPlatiOd", _nczdPlatiOd, value)
        End Set
    End Property

    Dim _nczdPlatiDo As String
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "NczdPlatiDo", "NČZD DO")>
    Public Property NczdPlatiDo() As String
        Get
            Return _nczdPlatiDo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("NczdPlatiDo", _nczdPlatiDo, value)
        End Set
    End Property

    ''' <summary>
    ''' True when at least one of the six Info… flags is set. It is evaluated by XPO from the stored
    ''' flags.
    ''' </summary>
    <PersistentAlias("Iif(InfoMiestoVykonuPrace=True Or InfoPracovnyCas=True Or InfoVymeraDovolenky=True Or InfoSplatnostMzdy=True Or InfoSkonceniePP=True Or InfoOstatne=True,True, False)")>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "TlacitPisomneInfo", "Tlač písomných info")>
    Public ReadOnly Property TlacitPisomneInfo As Boolean
        Get
            Return EvaluateAlias("TlacitPisomneInfo")
        End Get
    End Property

    ''' <summary>
    ''' Each Info flag is paired with an unlimited-size text property below it. TlacitPisomneInfo
    ''' combines the six flags.
    ''' </summary>
    Dim _infoMiestoVykonuPrace As Boolean
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoMiestoVykonuPrace", "InfoMiestoVykonuPrace")>
    <Nekopirovat>
    <ShowInGrid()>
    Public Property InfoMiestoVykonuPrace() As Boolean
        Get
            Return _infoMiestoVykonuPrace
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("InfoMiestoVykonuPrace", _infoMiestoVykonuPrace, value)
        End Set
    End Property

    ''' <summary>
    ''' SizeAttribute.Unlimited maps the text to an unbounded column.
    ''' </summary>
    Dim _infoTextMiestoVykPrace As String
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoTextMiestoVykPrace", "InfoTextMiestoVykPrace")>
    <Nekopirovat>
    <Size(SizeAttribute.Unlimited)>
    Public Property InfoTextMiestoVykPrace() As String
        Get
            Return _infoTextMiestoVykPrace
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("InfoTextMiestoVykPrace", _infoTextMiestoVykPrace, value)
        End Set
    End Property

    Dim _infoPracovnyCas As Boolean
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoPracovnyCas", "InfoPracovnyCas")>
    <Nekopirovat>
    <ShowInGrid()>
    Public Property InfoPracovnyCas() As Boolean
        Get
            Return _infoPracovnyCas
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("InfoPracovnyCas", _infoPracovnyCas, value)
        End Set
    End Property

    Dim _infoTextPracovnyCas As String
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoTextPracovnyCas", "InfoTextPracovnyCas")>
    <Nekopirovat>
    <Size(SizeAttribute.Unlimited)>
    Public Property InfoTextPracovnyCas() As String
        Get
            Return _infoTextPracovnyCas
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("InfoTextPracovnyCas", _infoTextPracovnyCas, value)
        End Set
    End Property

    Dim _infoVymeraDovolenky As Boolean
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoVymeraDovolenky", "InfoVymeraDovolenky")>
    <Nekopirovat>
    <ShowInGrid()>
    Public Property InfoVymeraDovolenky() As Boolean
        Get
            Return _infoVymeraDovolenky
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("InfoVymeraDovolenky", _infoVymeraDovolenky, value)
        End Set
    End Property

    Dim _infoTextVymeraDovolenky As String
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoTextVymeraDovolenky", "InfoTextVymeraDovolenky")>
    <Nekopirovat>
    <Size(SizeAttribute.Unlimited)>
    Public Property InfoTextVymeraDovolenky() As String
        Get
            Return _infoTextVymeraDovolenky
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("InfoTextVymeraDovolenky", _infoTextVymeraDovolenky, value)
        End Set
    End Property

    Dim _infoSplatnostMzdy As Boolean
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoSplatnostMzdy", "InfoSplatnostMzdy")>
    <Nekopirovat>
    <ShowInGrid()>
    Public Property InfoSplatnostMzdy() As Boolean
        Get
            Return _infoSplatnostMzdy
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("InfoSplatnostMzdy", _infoSplatnostMzdy, value)
        End Set
    End Property

    Dim _infoTextSplatnostMzdy As String
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoTextSplatnostMzdy", "InfoTextSplatnostMzdy")>
    <Nekopirovat>
    <Size(SizeAttribute.Unlimited)>
    Public Property InfoTextSplatnostMzdy() As String
        Get
            Return _infoTextSplatnostMzdy
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("InfoTextSplatnostMzdy", _infoTextSplatnostMzdy, value)
        End Set
    End Property

    ''' <summary>
    ''' The only Info flag hidden in the grid by default. The other five use plain ShowInGrid.
    ''' </summary>
    Dim _infoSkonceniePP As Boolean
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoSkonceniePP", "InfoSkonceniePP")>
    <Nekopirovat>
    <ShowInGrid(InGrid.Skryty)>
    Public Property InfoSkonceniePP() As Boolean
        Get
            Return _infoSkonceniePP
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("InfoSkonceniePP", _infoSkonceniePP, value)
        End Set
    End Property

    Dim _infoTextSkonceniePP As String
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoTextSkonceniePP", "InfoTextSkonceniePP")>
    <Nekopirovat>
    <Size(SizeAttribute.Unlimited)>
    Public Property InfoTextSkonceniePP() As String
        Get
            Return _infoTextSkonceniePP
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("InfoTextSkonceniePP", _infoTextSkonceniePP, value)
        End Set
    End Property

    Dim _infoOstatne As Boolean
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoOstatne", "InfoOstatne")>
    <Nekopirovat>
    <ShowInGrid()>
    Public Property InfoOstatne() As Boolean
        Get
            Return _infoOstatne
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("InfoOstatne", _infoOstatne, value)
        End Set
    End Property

    Dim _infoTextOstatne As String
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoTextOstatne", "InfoTextOstatne")>
    <Nekopirovat>
    <Size(SizeAttribute.Unlimited)>
    Public Property InfoTextOstatne() As String
        Get
            Return _infoTextOstatne
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("InfoTextOstatne", _infoTextOstatne, value)
        End Set
    End Property

    ''' <summary>
    ''' Backing collection for PolozkyMzdy2. It is created once and then cleared and refilled on
    ''' each read.
    ''' </summary>
    Dim _PolozkyMzdy As XPCollectionSun(Of ZakladnePolozkyMzdy)
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PlatovaKategoria", "Platová kategória")>
    Public ReadOnly Property PlatovaKategoria As tPamPlatovaKategoria
        Get
            ' Gets the pay category from DatoveFunkciePAM for this Oid with both extra arguments
            ' set to 0. A new query runs on every read.
            Return DatoveFunkciePAM.DajPlatovuKategoriu(Uow, Oid, 0, 0)
        End Get
    End Property
    ''' <summary>
    ''' Returns a non-persistent collection holding exactly one ZakladnePolozkyMzdy for the current
    ''' period. Since every read refills the same instance, earlier references see the new content.
    ''' </summary>
    Public ReadOnly Property PolozkyMzdy2 As XPCollectionSun(Of ZakladnePolozkyMzdy)
        Get
            If _PolozkyMzdy Is Nothing Then
                _PolozkyMzdy = New XPCollectionSun(Of ZakladnePolozkyMzdy)(Session, False)
            Else
                ' RemoveAll empties the reused collection so it never holds more than the one item
                ' added below.
                _PolozkyMzdy.RemoveAll()
            End If
            ' The holder gets this Oid plus the month and year of oAplikaciaData. Its values are
            ' computed lazily by its own properties.
            Dim nZakladnePolozkyMzdy As ZakladnePolozkyMzdy = New ZakladnePolozkyMzdy(CType(Session, UnitOfWorkEcoSun), Oid, oAplikaciaData.ROT.Obdobie, oAplikaciaData.ROT.AppRok.Rok.ToInteger())
            _PolozkyMzdy.Add(nZakladnePolozkyMzdy)
            Return _PolozkyMzdy
        End Get
    End Property

    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "ZaklMzdovePolozky", "Základné mzdové položky")>
    Public ReadOnly Property ZaklMzdovePolozky As ZakladnePolozkyMzdy
        Get
            Dim nZakladnePolozkyMzdy As ZakladnePolozkyMzdy = Nothing
            ' Returns the single item built by PolozkyMzdy2, or Nothing when oAplikaciaData is
            ' missing.
            If Not oAplikaciaData Is Nothing Then nZakladnePolozkyMzdy = PolozkyMzdy2.Object(0)
            Return nZakladnePolozkyMzdy
        End Get
    End Property

    Dim _MzdovyList As XPCollectionSun(Of tPamPracMzdovyList)
    ''' <summary>
    ''' Refills only when Uow.PomocnyObjekt is a PomPamObdobieAIne. Otherwise it returns whatever
    ''' the last successful fill left, which is Nothing before any fill.
    ''' </summary>
    Public ReadOnly Property MzdovyList As XPCollectionSun(Of tPamPracMzdovyList)
        Get
            Dim pomUow As UnitOfWorkEcoSun = CType(Session, UnitOfWorkEcoSun)
            If Not pomUow.PomocnyObjekt Is Nothing Then
                If TypeOf pomUow.PomocnyObjekt Is PomPamObdobieAIne Then
                    Dim PomMzdList As PomPamObdobieAIne = CType(pomUow.PomocnyObjekt, PomPamObdobieAIne)
                    ' The collection is built by PomPamObdobieAIne.NaplnKolekciuPreMzdovyList for
                    ' this relationship on every read that passes the type check.
                    _MzdovyList = (PomMzdList.NaplnKolekciuPreMzdovyList(pomUow, Me))
                End If
            End If
            Return _MzdovyList
        End Get
    End Property

    Dim _NahradaPrijmuMZL As XPCollectionSun(Of tPamNemocVypocet)
    Public ReadOnly Property NahradaPrijmuMZL As XPCollectionSun(Of tPamNemocVypocet)
        Get
            If _NahradaPrijmuMZL Is Nothing Then
                ' Built once: sickness calculations of this relationship for the application year,
                ' sorted by DniOd ascending. A later year change does not rebuild it.
                _NahradaPrijmuMZL = New XPCollectionSun(Of tPamNemocVypocet)(Session, CriteriaOperator.Parse($"{NameOf(tPamNemocVypocet.PracovnyPomer)}=? And {NameOf(tPamNemocVypocet.Rok)}=?", Oid, CInt(AplikaciaDataEcoSun.ROT.AppRok.Rok)), New SortProperty("DniOd", DevExpress.Xpo.DB.SortingDirection.Ascending))
            End If
            Return _NahradaPrijmuMZL
        End Get
    End Property

    Dim _rodinaMZL As XPCollectionSun(Of tPamRodina)
    Public ReadOnly Property RodinaMZL As XPCollectionSun(Of tPamRodina)
        Get
            If _rodinaMZL Is Nothing Then
                ' Filtered by the employee (Zamestnanec), not by this relationship, and sorted by
                ' DatumNarodenia. Built once per object.
                _rodinaMZL = New XPCollectionSun(Of tPamRodina)(Session, CriteriaOperator.Parse($"{NameOf(tPamRodina.PamKmen)}=?", Zamestnanec), New SortProperty(NameOf(tPamRodina.DatumNarodenia), DevExpress.Xpo.DB.SortingDirection.Ascending))
            End If
            Return _rodinaMZL
        End Get
    End Property

    Dim _nepritomnostMZL As XPCollectionSun(Of tPamNepritomnost)
    Public ReadOnly Property NepritomnostMZL As XPCollectionSun(Of tPamNepritomnost)
        Get
            If _nepritomnostMZL Is Nothing Then
                Dim prvyDenRoku As New Date(CType(AplikaciaDataEcoSun.ROT.AppRok.Rok, Integer), 1, 1)
                Dim poslednyDenRoku As New Date(CType(AplikaciaDataEcoSun.ROT.AppRok.Rok, Integer), 12, 31)
                ' Built once: non-hourly absences of the listed kinds that overlap the application
                ' year, meaning they start by 31 Dec and end on or after 1 Jan or have no end.
                ' Sorted by ObdobieOd.
                _nepritomnostMZL = New XPCollectionSun(Of tPamNepritomnost)(Session, CriteriaOperator.Parse("PracPomer=? And HodinovaNepritomnost=? And DruhNepritomnosti IN('1','514','590','5','1017','1014','1015','17','18','61','221','72','4850') And ObdobieOd<=? And (ObdobieDo>=? Or Isnull(ObdobieDo))", Oid, False, poslednyDenRoku, prvyDenRoku), New SortProperty("ObdobieOd", DevExpress.Xpo.DB.SortingDirection.Ascending))
            End If
            Return _nepritomnostMZL
        End Get
    End Property

    Dim _mzdoveZlozkyMZL As XPCollectionSun(Of tPamMzdove)
    Public ReadOnly Property MzdoveZlozkyMZL As XPCollectionSun(Of tPamMzdove)
        Get
            If _mzdoveZlozkyMZL Is Nothing Then
                Dim prvyDenRoku As New Date(CType(AplikaciaDataEcoSun.ROT.AppRok.Rok, Integer), 1, 1)
                Dim poslednyDenRoku As New Date(CType(AplikaciaDataEcoSun.ROT.AppRok.Rok, Integer), 12, 31)
                ' Built once: salary components of this relationship whose validity overlaps the
                ' application year, with an open PlatnostDo counting as overlapping. Sorted by
                ' PlatnostOd.
                _mzdoveZlozkyMZL = New XPCollectionSun(Of tPamMzdove)(Session, CriteriaOperator.Parse($"{NameOf(tPamMzdove.PamPracovnyPomer)}=? And {NameOf(tPamMzdove.PlatnostOd)}<=? And ({NameOf(tPamMzdove.PlatnostDo)}>=? Or Isnull({NameOf(tPamMzdove.PlatnostDo)}))", Oid, poslednyDenRoku, prvyDenRoku), New SortProperty(NameOf(tPamMzdove.PlatnostOd), DevExpress.Xpo.DB.SortingDirection.Ascending))
            End If
            Return _mzdoveZlozkyMZL
        End Get
    End Property

    Dim _pamKmen As tPamKmen
    ''' <summary>
    ''' Many-to-one link to the employee through the association "Zamestnanec-PracovnyVztah", stored
    ''' in the column Zamestnanec.
    ''' </summary>
    <Association("Zamestnanec-PracovnyVztah", GetType(tPamKmen))>
    <Persistent("Zamestnanec")>
    Public Property Zamestnanec() As tPamKmen
        Get
            Return _pamKmen
        End Get
        Set(ByVal value As tPamKmen)
            SetPropertyValue(Of tPamKmen)("Zamestnanec", _pamKmen, value)
        End Set
    End Property
    ''' <summary>
    ''' Aggregated association: XPO treats these children as owned by this record. The other
    ''' Aggregated collections below follow the same pattern, each read through GetCollection under
    ''' its property name.
    ''' </summary>
    <Aggregated()>
    <Association("PracovnyPomer-ZakladneMzdovePolozky", GetType(tPamMzdove))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "ZakladneMzdovePolozky", "Základné mzdové položky")>
    Public ReadOnly Property ZakladneMzdovePolozky As XPCollectionSun
        Get
            Return GetCollection(NameOf(ZakladneMzdovePolozky))
        End Get
    End Property
    ''' <summary>
    ''' Reuses the ZakladneMzdovePolozky collection and sets its Filter to the components valid in
    ''' the application month. The filter stays on that collection object after the call.
    ''' </summary>
    <MemberDesignTimeVisibility()>
    <NonPersistent()>
    <Aggregated()>
    <Association("PracovnyPomer-ZakladneMzdovePolozkyMesiac", GetType(tPamMzdove))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "ZakladneMzdovePolozkyMesiac", "ZakladneMzdovePolozkyMesiac")>
    <Nekopirovat>
    Public ReadOnly Property ZakladneMzdovePolozkyMesiac As XPCollectionSun
        Get
            Dim coll As XPCollectionSun = ZakladneMzdovePolozky
            Dim platnostOd As New Date(CInt(oAplikaciaData.ROT.AppRok.Rok), oAplikaciaData.ROT.Obdobie, 1)
            ' The last day of the month is found as day 1 of the next month minus one day, with
            ' December rolling over. Example: Obdobie 12 in 2024 gives 2025-01-01 minus one day,
            ' which is 2024-12-31.
            Dim platnostDo As Date = New Date(IIf(oAplikaciaData.ROT.Obdobie = 12, CInt(oAplikaciaData.ROT.AppRok.Rok) + 1, CInt(oAplikaciaData.ROT.AppRok.Rok)), IIf(oAplikaciaData.ROT.Obdobie = 12, 1, oAplikaciaData.ROT.Obdobie + 1), 1).AddDays(-1)
            ' A component counts when PlatnostOd is on or before the last day and PlatnostDo is on
            ' or after the first day or empty.
            coll.Filter = CriteriaOperator.Parse($"{NameOf(tPamMzdove.PlatnostOd)}<=? And({NameOf(tPamMzdove.PlatnostDo)}>=? Or Isnull({NameOf(tPamMzdove.PlatnostDo)}))", platnostDo, platnostOd)
            Return coll
        End Get
    End Property
    <Aggregated()>
    <Association("PracovnyPomer-Odmenovanie", GetType(tPamOdmenovanie))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Odmenovanie", "Odmeňovanie")>
    Public ReadOnly Property Odmenovanie As XPCollectionSun
        Get
            Return GetCollection(NameOf(Odmenovanie))
        End Get
    End Property
    <Aggregated()>
    <Association("PracovnyPomer-Hodnotenie", GetType(tPamHodnotenie))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Hodnotenie", "Hodnotenie")>
    Public ReadOnly Property Hodnotenie As XPCollectionSun
        Get
            Return GetCollection(NameOf(Hodnotenie))
        End Get
    End Property
    <Aggregated()>
    <Association("PracovnyPomer-PamNemoc", GetType(tPamNemocVypocet))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Nemoc", "Onemocnenia")>
    <Nekopirovat>
    Public ReadOnly Property Nemoc As XPCollectionSun
        Get
            Return GetCollection(NameOf(Nemoc))
        End Get
    End Property
    <Aggregated()>
    <Association("PracovnyPomer-RodinaVypocet", GetType(tPamRodinaVypocet))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "RodinaVypocet", "Rodina výpočet")>
    <Nekopirovat>
    Public ReadOnly Property RodinaVypocet As XPCollectionSun
        Get
            Return GetCollection(NameOf(RodinaVypocet))
        End Get
    End Property
    <Aggregated()>
    <Association("PracovnyPomer-VypocitaneMzdovePolozky", GetType(tPamMzdyVypocetPolozky))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "VypocitaneMzdovePolozky", "Vypočítané mzdové položky")>
    <Nekopirovat>
    Public ReadOnly Property VypocitaneMzdovePolozky As XPCollectionSun
        Get
            Return GetCollection(NameOf(VypocitaneMzdovePolozky))
        End Get
    End Property
    <MemberDesignTimeVisibility()>
    <NonPersistent()>
    <Aggregated()>
    <Association("PracovnyPomer-VypocitaneMzdovePolozkyMesiac", GetType(tPamMzdyVypocetPolozky))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "VypocitaneMzdovePolozkyMesiac", "VypocitaneMzdovePolozkyMesiac")>
    <Nekopirovat>
    Public ReadOnly Property VypocitaneMzdovePolozkyMesiac As XPCollectionSun
        Get
            ' Reuses VypocitaneMzdovePolozky and filters it by Mesiac only. Items from the same
            ' month of other years stay in the view.
            Dim coll As XPCollectionSun = VypocitaneMzdovePolozky
            coll.Filter = CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.Mesiac)}=?", oAplikaciaData.ROT.Obdobie)
            Return coll
        End Get
    End Property

    ''' <summary>
    ''' Non-persistent month and year set by the constructor. They can be overwritten to make the
    ''' three Pocet… aliases count another period.
    ''' </summary>
    Dim _aktualnyMesiac As Integer
    Dim _aktualnyRok As Integer
    <NonPersistent()>
    Public Property AktualnyMesiac As Integer
        Get
            Return _aktualnyMesiac
        End Get
        Set(ByVal value As Integer)
            _aktualnyMesiac = value
        End Set
    End Property
    <NonPersistent()>
    Public Property AktualnyRok As Integer
        Get
            Return _aktualnyRok
        End Get
        Set(ByVal value As Integer)
            _aktualnyRok = value
        End Set
    End Property

    ''' <summary>
    ''' Counts the calculated items for AktualnyMesiac and AktualnyRok whose salary-item Poradie
    ''' lies between 1 and 9999.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][PracovnyPomer=^.Oid And Mesiac=^.AktualnyMesiac And Rok=^.AktualnyRok And MzdovaPolozka.Poradie<10000 And MzdovaPolozka.Poradie>0].Count()")>
    Public ReadOnly Property PocetCasovychPoloziek As Integer
        Get
            Return EvaluateAlias("PocetCasovychPoloziek")
        End Get
    End Property
    ''' <summary>
    ''' Counts items with Poradie 10000 or more and SkupinaZobrazenia 0. Together with the previous
    ''' and next count, this splits every item with Poradie above 0 into exactly one group.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][PracovnyPomer=^.Oid And Mesiac=^.AktualnyMesiac And Rok=^.AktualnyRok And MzdovaPolozka.SkupinaZobrazenia=0 And MzdovaPolozka.Poradie>=10000].Count()")>
    Public ReadOnly Property PocetCiastkovychPoloziek As Integer
        Get
            Return EvaluateAlias("PocetCiastkovychPoloziek")
        End Get
    End Property
    ''' <summary>
    ''' Counts items with Poradie 10000 or more and a non-zero SkupinaZobrazenia.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][PracovnyPomer=^.Oid And Mesiac=^.AktualnyMesiac And Rok=^.AktualnyRok And MzdovaPolozka.SkupinaZobrazenia<>0 And MzdovaPolozka.Poradie>=10000].Count()")>
    Public ReadOnly Property PocetDoplnujucichPoloziek As Integer
        Get
            Return EvaluateAlias("PocetDoplnujucichPoloziek")
        End Get
    End Property

    <Aggregated()>
    <Association("PracPomer-Odchylky", GetType(tPamOdchylky))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Odchylky", "Odchýlky")>
    <Nekopirovat>
    Public ReadOnly Property Odchylky As XPCollectionSun
        Get
            Return GetCollection(NameOf(Odchylky))
        End Get
    End Property

    <Aggregated()>
    <Association("PracPomer-PamNepritomnost", GetType(tPamNepritomnost))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Nepritomnost", "Neprítomnosť")>
    <Nekopirovat>
    Public ReadOnly Property Nepritomnost As XPCollectionSun
        Get
            Return GetCollection(NameOf(Nepritomnost))
        End Get
    End Property

    <Aggregated()>
    <Association("PracovnyPomer-RegistracneListyFO", GetType(tPamRegistracnyListFO))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "RegistracneListyFO", "Registračné listy FO")>
    <Nekopirovat>
    Public ReadOnly Property RegistracneListyFO As XPCollectionSun
        Get
            Return GetCollection(NameOf(RegistracneListyFO))
        End Get
    End Property

    <Aggregated()>
    <Association("PracPomer-MzdyVypocet", GetType(tPamMzdyVypocet))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "MzdyVypocet", "Mzdy výpočet")>
    <Nekopirovat>
    Public ReadOnly Property MzdyVypocet As XPCollectionSun
        Get
            Return GetCollection(NameOf(MzdyVypocet))
        End Get
    End Property

    <Aggregated()>
    <Association("PracPomer-PamDDS", GetType(tPamDDS))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PamDDS", "DDS")>
    <Nekopirovat>
    Public ReadOnly Property PamDDS As XPCollectionSun
        Get
            Return GetCollection(NameOf(PamDDS))
        End Get
    End Property

    <Aggregated()>
    <Association("PracPomer-PamSOLLATRA", GetType(tPamSOLLATRA))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PamSOLLATRA", "SOLLATRA")>
    <Nekopirovat>
    Public ReadOnly Property PamSOLLATRA As XPCollectionSun
        Get
            Return GetCollection(NameOf(PamSOLLATRA))
        End Get
    End Property

    <Aggregated()>
    <Association("PracPomer-PamELDP", GetType(tPamELDP))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PamELDP", "EL dôch.poistenia")>
    <Nekopirovat>
    Public ReadOnly Property PamELDP As XPCollectionSun
        Get
            Return GetCollection(NameOf(PamELDP))
        End Get
    End Property
    <Aggregated()>
    <Association("PracPomer-Prilohy", GetType(tPamPriloha))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Prilohy", "Prílohy")>
    <Nekopirovat>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return GetCollection(NameOf(Prilohy))
        End Get
    End Property
    <Aggregated()>
    <Association("PracPomer-Parametre", GetType(tPamPracovnyPomerParametre))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "VsetkyParametre", "Všetky parametre")>
    <Nekopirovat>
    Public ReadOnly Property VsetkyParametre As XPCollectionSun
        Get
            Return GetCollection(NameOf(VsetkyParametre))
        End Get
    End Property
    <Aggregated()>
    <Association("PracPomer-PamInfoKartaObcanEU", GetType(tPamInfoKartaObcanEU))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "InfoKartaObcanEU", "Informačná karta občana EÚ")>
    <Nekopirovat>
    Public ReadOnly Property InfoKartaObcanEU As XPCollectionSun
        Get
            Return GetCollection(NameOf(InfoKartaObcanEU))
        End Get
    End Property


    ''' <summary>
    ''' Stored text used to match records during import, never shown in the grid.
    ''' </summary>
    Dim _importOid As String
    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "ImportOid", "Pomocné OID pre import")>
    <Nekopirovat>
    Public Property ImportOid As String
        Get
            Return _importOid
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ImportOid", _importOid, value)
        End Set
    End Property

    <Aggregated()>
    <Association("PracPomer-HsPrerozdelenieUvazku", GetType(tPamPracPomerHS))>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "UvazokRozdeleniaNaHS", "Uväzok rozd. na HS")>
    <Nekopirovat>
    Public ReadOnly Property UvazokRozdeleniaNaHS As XPCollectionSun
        Get
            Return GetCollection(NameOf(UvazokRozdeleniaNaHS))
        End Get
    End Property
    ''' <summary>
    ''' Number of tPamPracPomerHS rows pointing at this relationship. A value above 0 means the
    ''' workload is split.
    ''' </summary>
    <PersistentAlias("[<tPamPracPomerHS>][PamPracovnyPomer=^.Oid].Count()")>
    Public ReadOnly Property MaRozdelenyUvazok As Integer
        Get
            Return EvaluateAlias(NameOf(MaRozdelenyUvazok))
        End Get
    End Property

    Dim _PlatoveKategorie As XPCollectionSun(Of tPamPlatovaKategoria)

    ''' <summary>
    ''' Built once from the tPamOdmenovanie rows whose PlatovaKategoria Oid equals this record's
    ''' Oid. The category of each row is added, duplicates included.
    ''' </summary>
    Public ReadOnly Property PlatovaKategorie() As XPCollectionSun(Of tPamPlatovaKategoria)
        Get
            If _PlatoveKategorie Is Nothing Then
                Dim nKategorie As New XPCollectionSun(Of tPamPlatovaKategoria)(Uow, False)
                Dim plist As New List(Of tPamPlatovaKategoria)
                Dim dnes = New Date(Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger(), Uow.AplikaciaDataEcoSun.ROT.Obdobie, 1)
                Dim nPoslednyDenMes As DateTime = dnes.AddMonths(1).AddDays(-1)
                Dim oddmeny As New XPQuery(Of tPamOdmenovanie)(Uow)
                oddmeny = oddmeny.Where(Function(x) x.PlatovaKategoria.Oid = Oid)
                If oddmeny.Count > 0 Then
                    For Each od In oddmeny
                        plist.Add(od.PlatovaKategoria)
                    Next
                End If
                nKategorie.AddRange(plist)
                _PlatoveKategorie = nKategorie
            End If
            Return _PlatoveKategorie
        End Get
    End Property

    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Lazily creates one shared FieldsClass on first use and returns the same instance afterwards.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If (Object.ReferenceEquals(_Fields, Nothing)) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' After a save it creates health-insurance notices and registration lists for this
    ''' relationship and commits them. It does nothing while application logic is switched off, and
    ''' it only calls EndEdit when the employee or employment kind is missing or the kind code is
    ''' "031".
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        If AplikacnaLogikaVypnuta Then Exit Sub
        Dim zmena As Boolean = False

        ' Both later branches dereference Zamestnanec and DruhZamestnania. With either one
        ' missing, all notice and registration-list work is skipped, including the handling of a
        ' deleted record.
        If Zamestnanec Is Nothing OrElse DruhZamestnania Is Nothing Then
            EndEdit()
        ElseIf DruhZamestnania.DruhZamestnania = "031" Then
            EndEdit()
        Else
            ' With code "009" and a ZdravotnyStav equal to one of the seven listed states or to
            ' Starobný_dôchodca_zo_zachovanou_invaliditou, the empty Then branch skips notice
            ' creation. The registration-list part below still runs.
            If DruhZamestnania.DruhZamestnania = "009" AndAlso (Not (Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Invalidný_dôchodca_40_70_percent AndAlso
                    Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Invalidný_dôchodca_do_70_percent_dovŕšil_dôchodkový_vek AndAlso
                    Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent AndAlso
                    Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Poberateľ_výsluhového_dôchodku AndAlso
                    Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Poberateľ_výsluhového_dôchodku_dovŕšil_dôchodkový_vek AndAlso
                    Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Predčasný_starobný_dôchodca AndAlso
                    Zamestnanec.PamKmenParametre.ZdravotnyStav <> enumZdravotnyStav.Starobný_dôchodca) OrElse
                    Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou) Then
            Else
                Dim kodzm As String = String.Empty
                Dim platnost As String = String.Empty
                Dim nDatumMzdove As Date = Date.MinValue
                ' Upper limit for notice dates: the last day of the month after the application
                ' month. Example: application period 2024-03 gives 2024-03-01 plus two months
                ' minus one day, which is 2024-04-30.
                Dim nKoniecMzdGranica As Date = New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), Uow.AplikaciaData.ROT.Obdobie, 1).AddMonths(2).AddDays(-1)

                ' Pipes wrap both the list and the tested value so only whole codes match.
                ' Example: "ZECD3N" matches "|ZECD3N|" but "ZECD3" cannot match inside it. Kinds
                ' on the list produce no notice.
                If DruhZamestnania IsNot Nothing AndAlso Parametre.DruhRLFO IsNot Nothing AndAlso
                        Not "|ZECD3|ZECD3N|ZECD4|ZECD4N|ZECDDPP|ZECDDPN|ZECODV|".Contains("|" & Parametre.DruhRLFO.TypZamestnancaSP & "|") Then
                    zmena = True

                    ' Notice code: "2D" for code "009", "1W" when TypZamestnancaSP starts with
                    ' "ZECDN", otherwise "2".
                    If DruhZamestnania.DruhZamestnania = "009" Then
                        kodzm = "2D"
                    Else
                        If Left(Parametre.DruhRLFO.TypZamestnancaSP, 5) = "ZECDN" Then
                            kodzm = "1W"
                        Else
                            kodzm = "2"
                        End If
                    End If

                    ' When LogDatumZmeny is Date.MinValue the notice validity is "Z" and a date is
                    ' always chosen. Otherwise a notice is made only when an end date exists, with
                    ' validity "K" on Koniec.
                    If LogDatumZmeny = Date.MinValue Then
                        platnost = "Z"
                        If DruhZamestnania.NepravidelnyPrijem Then
                            ' For irregular income without an end, the date is the last day of the
                            ' start month. Example: Zaciatok 2024-03-10 gives 2024-03-31. With an
                            ' end, Koniec is used. Regular income uses Zaciatok itself.
                            If Koniec Is Nothing OrElse Koniec = Date.MinValue Then
                                nDatumMzdove = New Date(Zaciatok.Year, Zaciatok.Month, 1).AddMonths(1).AddDays(-1)
                            Else
                                nDatumMzdove = Koniec.Value
                            End If
                        Else
                            nDatumMzdove = Zaciatok
                        End If

                    Else
                        If Koniec IsNot Nothing AndAlso Koniec <> Date.MinValue Then
                            platnost = "K"
                            nDatumMzdove = Koniec.Value
                        End If
                    End If

                    ' Notice creation is on by default and switched off only by the parental-leave
                    ' check below.
                    Dim vytvor_oznam As Boolean = True

                    ' For an ending notice with code "2", an existing Rodičovská_dovolenka absence
                    ' of the same employee (on any relationship) that ends exactly on the notice
                    ' date suppresses the notice.
                    If platnost = "K" AndAlso kodzm = "2" Then

                        Dim nRodicVypoc As tPamNepritomnost

                        nRodicVypoc = CType(Uow.FindObject(GetType(tPamNepritomnost), CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=? And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=? And {NameOf(tPamNepritomnost.ObdobieDo)}=? ",
                                                                       Zamestnanec.Oid, enumDruhNepritomnosti.Rodičovská_dovolenka, nDatumMzdove)), tPamNepritomnost)

                        If nRodicVypoc IsNot Nothing Then
                            vytvor_oznam = False
                        End If

                    End If

                    ' Needs an open flag, a chosen validity and a date before the monthly limit.
                    ' An empty platnost, meaning no end date on a changed record, creates nothing.
                    If vytvor_oznam AndAlso Not String.IsNullOrEmpty(platnost) AndAlso nDatumMzdove < nKoniecMzdGranica Then
                        Dim Uplny_rozpad As tPamOznamenieZP

                        ' Duplicate guard: a notice with the same employee, code, validity and
                        ' date already in the database or unit of work prevents a second one.
                        Uplny_rozpad = CType(Uow.FindObject(GetType(tPamOznamenieZP), CriteriaOperator.Parse($"{NameOf(tPamOznamenieZP.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=? And {NameOf(tPamOznamenieZP.Kod)}=? And {NameOf(tPamOznamenieZP.Platnost)}=? And {NameOf(tPamOznamenieZP.Datum)}=?",
                                                         Zamestnanec.Oid, kodzm, platnost, nDatumMzdove)), tPamOznamenieZP)
                        If Uplny_rozpad Is Nothing Then
                            ' The new notice is created in Uow and linked to this relationship and
                            ' the employee, with the employee's health insurer and the month and
                            ' year of the notice date.
                            Dim pom_uplny_rozpad As New tPamOznamenieZP(Uow) With {.Datum = nDatumMzdove, .DatumVytvoreniaZaznamu = Today, .Identifikator = Nothing, .Kod = kodzm, .iMesiac = nDatumMzdove.Month, .Platnost = platnost, .PracovnyPomer = Me, .PracPomerOid = Oid, .iRok = nDatumMzdove.Year,
                                    .SposobZadania = enumSposobZadaniaOznameniaZP.Zadanim_PP, .Typ = enumTypOznameniaZP.Ziadne, .Zamestnanec = Zamestnanec, .ZamestnanecOid = Zamestnanec.Oid, .ZdravotnaPoistovna = Zamestnanec.PamKmenParametre.ZdravotnaPoist}
                            ' For code "1W", a second notice with code "2" and the same data is
                            ' created as well. Both objects are created in Uow, but the variable
                            ' then refers only to the second.
                            If kodzm = "1W" Then
                                ' vytvorenie novej vety pre necinnost
                                pom_uplny_rozpad = New tPamOznamenieZP(Uow) With {.Datum = nDatumMzdove, .DatumVytvoreniaZaznamu = Today, .Identifikator = Nothing, .Kod = "2", .iMesiac = nDatumMzdove.Month, .Platnost = platnost, .PracovnyPomer = Me, .PracPomerOid = Oid, .iRok = nDatumMzdove.Year,
                                    .SposobZadania = enumSposobZadaniaOznameniaZP.Zadanim_PP, .Typ = enumTypOznameniaZP.Ziadne, .Zamestnanec = Zamestnanec, .ZamestnanecOid = Zamestnanec.Oid, .ZdravotnaPoistovna = Zamestnanec.PamKmenParametre.ZdravotnaPoist}
                            End If
                        End If
                    End If
                End If
            End If


            ' A deleted record re-creates each registration list saved aside by OnDeleting. The
            ' copy takes all listed fields but gets a new identity, and it is saved and committed
            ' before the shared list is cleared.
            If IsDeleted Then
                If Not IsNothing(lPomocnyObjekt) Then
                    For Each r In CType(lPomocnyObjekt, IList(Of tPamRegistracnyListFO))
                        Dim rlfo As New tPamRegistracnyListFO(Uow) With {.TypRLFO = r.TypRLFO, .PorCis = r.PorCis,
                           .iMesiac = r.iMesiac, .iRok = r.iRok, .Zamestnanec = r.Zamestnanec, .PracovnyPomer = r.PracovnyPomer,
                              .Identifikator = r.Identifikator, .Personalista = r.Personalista, .DatumVznikuPoistenia = r.DatumVznikuPoistenia,
                           .DatumZanikuPoistenia = r.DatumZanikuPoistenia, .DatumVznikuPravnehoVztahu = r.DatumVznikuPravnehoVztahu,
                           .LogDatumVytvorenia = r.LogDatumVytvorenia, .LogVytvorilLogin = r.LogVytvorilLogin, .DatumVvytvorenia = r.DatumVvytvorenia}
                        Uow.Save(rlfo)
                    Next
                    ' The list is cleared before CommitChanges, so a commit that triggers saving
                    ' again does not re-create the same lists.
                    lPomocnyObjekt = Nothing
                    Uow.CommitChanges()
                End If
            Else

                Dim pom_rlfo As tPamRegistracnyListFO = Nothing
                Dim csn As Boolean = False
                Dim typ As enumTypRLFO = Nothing
                ' New record without an end: application (Prihláška). The first test uses And, so
                ' both sides are evaluated.
                If (Koniec Is Nothing OrElse Koniec = Date.MinValue) And NovyZaznam Then
                    typ = enumTypRLFO.Prihláška
                    zmena = True
                ElseIf (Koniec IsNot Nothing AndAlso Koniec <> Date.MinValue) AndAlso Not NovyZaznam Then
                    typ = enumTypRLFO.Odhláška
                    zmena = True
                ElseIf (Koniec IsNot Nothing AndAlso Koniec <> Date.MinValue) And NovyZaznam Then
                    typ = enumTypRLFO.Prihláška
                    csn = True
                    zmena = True
                ElseIf Not NovyZaznam And Zaciatok <> Date.MinValue AndAlso Not (Zaciatok < New Date(AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger(), AplikaciaDataEcoSun.ROT.Obdobie, 1)) Then
                    typ = enumTypRLFO.Prihláška
                    zmena = True
                End If
                ' typ keeps its default when no case matched, and then no list is looked up or
                ' created.
                If typ <> Nothing Then
                    ' Looks for a list of the chosen type whose Identifikator is this Oid. A found
                    ' one is not changed here.
                    pom_rlfo = CType(Uow.FindObject(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Identifikator=? And TypRLFO=?",
                                                 Oid, typ)), tPamRegistracnyListFO)
                    If pom_rlfo Is Nothing Then
                        Dim pom_novyrlfo As New tPamRegistracnyListFO(Uow) With {.DatumVvytvorenia = Now.Date}
                        pom_rlfo = pom_novyrlfo
                        ' PorCis is one more than the count of registration lists returned by
                        ' Evaluate. Example: 57 existing lists give PorCis 58.
                        pom_rlfo.PorCis = CInt(Uow.Evaluate(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Count()"), Nothing)) + 1
                        NaplnSpolocneUdajeRLFO(pom_rlfo, typ, Me, Uow)
                        ' For csn the variable then moves on to the deregistration, creating one
                        ' when none exists. The application created just before stays in Uow.
                        If csn Then
                            pom_rlfo = CType(Uow.FindObject(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Identifikator=? And TypRLFO=?",
                                         Oid, enumTypRLFO.Odhláška)), tPamRegistracnyListFO)
                            If pom_rlfo Is Nothing Then
                                Dim pom_novyrlfo2 As New tPamRegistracnyListFO(Uow) With {.DatumVvytvorenia = Now.Date}
                                pom_rlfo = pom_novyrlfo2
                                pom_rlfo.PorCis = CInt(Uow.Evaluate(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Count()"), Nothing)) + 1
                                NaplnSpolocneUdajeRLFO(pom_rlfo, typ, Me, Uow)
                            End If
                        End If

                    Else
                        If csn Then
                            pom_rlfo = CType(Uow.FindObject(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Identifikator=? And TypRLFO=?",
                                         Oid, enumTypRLFO.Odhláška)), tPamRegistracnyListFO)
                            If pom_rlfo Is Nothing Then
                                Dim pom_novyrlfo2 As New tPamRegistracnyListFO(Uow) With {.DatumVvytvorenia = Now.Date}
                                pom_rlfo = pom_novyrlfo2
                                pom_rlfo.PorCis = CInt(Uow.Evaluate(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Count()"), Nothing)) + 1
                                NaplnSpolocneUdajeRLFO(pom_rlfo, enumTypRLFO.Odhláška, Me, Uow)
                            End If
                        End If
                    End If
                End If

                ' Runs only when OnSaving recorded an analytic change and the relationship started
                ' before the first day of the application month. A start inside the current month
                ' creates no change list.
                If lZmenaAnalytiky > 0 AndAlso Zaciatok <> Nothing AndAlso Zaciatok < lDatumZmenyAnalyt Then

                    Dim zmRlfo As Boolean = VytvorRlfoZmenaAnalytickeUdaje(lDatumZmenyAnalyt, Uow, Nothing, Me, Parametre)
                    ' The popup callback is invoked only when a new change list was created and
                    ' FuncZobrazVyskakovacieOknoZDat is set.
                    If zmRlfo AndAlso FuncZobrazVyskakovacieOknoZDat IsNot Nothing Then FuncZobrazVyskakovacieOknoZDat.Invoke(False, "Vytvorený RLFO - zmena!")
                End If

                ' Saves the last list held in pom_rlfo and commits Uow. Any notice created earlier
                ' also sets zmena and so leads to a commit.
                If zmena Then
                    If pom_rlfo IsNot Nothing Then Uow.Save(pom_rlfo)
                    Uow.CommitChanges()
                End If
                EndEdit()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when it creates a new change list (Zmena) for the relationship and change
    ''' date. It looks first among the unit of work's pending objects, then in the database within
    ''' the transaction, so repeated saves in one unit of work reuse the same list. The found or
    ''' created list is handed back through in_Rlfo.
    ''' </summary>
    Public Shared Function VytvorRlfoZmenaAnalytickeUdaje(in_DatumZmeny As Date, ByRef in_UOW As UnitOfWorkEcoSun, ByRef in_Rlfo As tPamRegistracnyListFO, ByRef in_PP As tPamPracovnyPomer,
                                                          ByRef in_PPParametre As tPamPracovnyPomerParametre) As Boolean
        Dim DatumZmeny As Date = in_DatumZmeny
        VytvorRlfoZmenaAnalytickeUdaje = False
        Dim pomPP As Guid = in_PP.Oid
        ' Pending lists are checked first because objects not yet committed may not be found by a
        ' database query. Deleted ones are skipped.
        in_Rlfo = in_UOW.GetObjectsToSave().OfType(Of tPamRegistracnyListFO)().FirstOrDefault(
                  Function(p) Not p.IsDeleted AndAlso Not p.PracovnyPomer Is Nothing AndAlso p.PracovnyPomer.Oid = pomPP _
                      AndAlso p.TypRLFO = enumTypRLFO.Zmena AndAlso p.DatumVznikuZmeny = DatumZmeny)
        ' InTransaction evaluation lets FindObject also see changes made in this unit of work that
        ' are not yet committed.
        If in_Rlfo Is Nothing Then in_Rlfo = in_UOW.FindObject(Of tPamRegistracnyListFO)(PersistentCriteriaEvaluationBehavior.InTransaction,
                                      CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", NameOf(tPamRegistracnyListFO.PracovnyPomer), NameOf(tPamRegistracnyListFO.TypRLFO), NameOf(tPamRegistracnyListFO.DatumVznikuZmeny)), in_PP.Oid, enumTypRLFO.Zmena, DatumZmeny))
        If in_Rlfo Is Nothing Then
            'ak existuje tak sa doplnia udaje a ak sa nepodari najst tak sa vytvara novy RLFO a vypln sa hlavicka a udaje zamestnanca
            in_Rlfo = New tPamRegistracnyListFO(in_UOW) With {.DatumVvytvorenia = Now.Date, .DatumVznikuZmeny = DatumZmeny,
                                                              .AnalytickeZmeny = True, .PorCis = CInt(in_UOW.Evaluate(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Count()"), Nothing)) + 1}
            NaplnSpolocneUdajeRLFO(in_Rlfo, enumTypRLFO.Zmena, in_PP, in_UOW)
            ' A list that already existed leaves the result False, so the caller shows its popup
            ' only for newly created lists.
            VytvorRlfoZmenaAnalytickeUdaje = True
        End If
    End Function

    ''' <summary>
    ''' Copies the identity, period, employee, current user and dates from the relationship onto a
    ''' registration list and sets its type. The period comes from the application data, not from
    ''' the relationship dates.
    ''' </summary>
    Public Shared Sub NaplnSpolocneUdajeRLFO(ByRef in_RegListFO As tPamRegistracnyListFO, in_TypRLFO As enumTypRLFO,
                                             ByRef in_PracPomer As tPamPracovnyPomer, ByRef in_Uow As UnitOfWorkEcoSun)
        in_RegListFO.Identifikator = in_PracPomer.Oid
        in_RegListFO.PracovnyPomer = in_PracPomer
        in_RegListFO.iMesiac = in_Uow.AplikaciaData.ROT.Obdobie
        in_RegListFO.iRok = in_Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger()
        in_RegListFO.Zamestnanec = in_PracPomer.Zamestnanec
        in_RegListFO.Personalista = in_Uow.AplikaciaData.AktualnyUzivatelFromUnit(in_Uow)
        in_RegListFO.DatumVznikuPoistenia = in_PracPomer.Zaciatok
        ' DatumZanikuPoistenia is set only when Koniec has a value; otherwise the list keeps its
        ' previous value.
        If in_PracPomer.Koniec IsNot Nothing Then in_RegListFO.DatumZanikuPoistenia = in_PracPomer.Koniec.Value
        in_RegListFO.DatumVznikuPravnehoVztahu = in_PracPomer.Zaciatok
        in_RegListFO.TypRLFO = in_TypRLFO
    End Sub

    ''' <summary>
    ''' Before a saved relationship is deleted, it handles its application list. An unsent
    ''' application is deleted outright. For a sent one without a deregistration, a cancellation
    ''' list is created and both are parked in lPomocnyObjekt for OnSaved.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
        ' New or id-less records have no registration lists yet, so nothing needs handling.
        If Me.NovyZaznam OrElse Me.Oid = Guid.Empty Then Exit Sub
        Dim rlfo As tPamRegistracnyListFO = CType(Uow.FindObject(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Identifikator=? And TypRLFO=? ",
                                           Oid, enumTypRLFO.Prihláška)), tPamRegistracnyListFO)
        If Not IsNothing(rlfo) Then
            ' An empty DatumOdoslania marks the application as not sent. It is deleted, and the
            ' method ends without creating a cancellation.
            If rlfo.DatumOdoslania = Nothing Then
                Uow.Delete(rlfo) 'bola to omyl, takže sa zmaže
                EndEdit()
                Exit Sub
            Else 'halt už bola odoslaná
                'ak nieje vytvorení RLFO - zrušenie prihlásenia, tak sa vytvorí

                Dim rlfodel As tPamRegistracnyListFO = CType(Uow.FindObject(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Identifikator=? And TypRLFO=? ",
                                                               Oid, enumTypRLFO.Odhláška)), tPamRegistracnyListFO)
                ' When a deregistration already exists, no cancellation is created and the shared
                ' list stays untouched.
                If IsNothing(rlfodel) Then
                    lPomocnyObjekt = New List(Of tPamRegistracnyListFO)

                    Dim nZrusPrihlHalt As New tPamRegistracnyListFO(Uow) With {
                    .TypRLFO = enumTypRLFO.Zrušenie_prihlásenia,
                    .iMesiac = Uow.AplikaciaData.ROT.Obdobie,
                    .iRok = Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(),
                    .Zamestnanec = Zamestnanec,
                    .PracovnyPomer = Me,
                    .Identifikator = Oid,
                    .Personalista = Uow.AplikaciaData.AktualnyUzivatelFromUnit(Uow),
                    .DatumVznikuPoistenia = Zaciatok,
                    .DatumVznikuPravnehoVztahu = Zaciatok,
                    .DatumVvytvorenia = Now}
                    If Koniec IsNot Nothing Then nZrusPrihlHalt.DatumZanikuPoistenia = Koniec.Value

                    ' Uses Sum(1) + 1 over all registration lists as the order number, which
                    ' behaves like Count() + 1. Example: 40 lists give 41.
                    nZrusPrihlHalt.PorCis = CInt(Uow.Evaluate(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Sum(1)"), Nothing)) + 1

                    ' The cancellation and the original application go into the shared list in
                    ' this order. OnSaved re-creates a copy of each after the deletion is saved.
                    CType(lPomocnyObjekt, List(Of tPamRegistracnyListFO)).Add(nZrusPrihlHalt)
                    CType(lPomocnyObjekt, List(Of tPamRegistracnyListFO)).Add(rlfo)

                    Uow.Save(nZrusPrihlHalt)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' When payroll calculations exist, Uow.Nemazat is set to True before the base deletion runs.
    ''' </summary>
    Public Overrides Sub Delete()
        If MzdyVypocet.Count > 0 Then Uow.Nemazat = True
        MyBase.Delete()
    End Sub


    ''' <summary>
    ''' Prepares state for OnSaved. It saves the employee first, sets the change date to the first
    ''' of the application month and resets the change marker. It then sets the marker for each
    ''' analytic field that changed on an existing relationship still active in or after that month.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ' The employee is saved together with this record so that its pending changes go into the
        ' same unit of work.
        If Zamestnanec IsNot Nothing Then Zamestnanec.Save()
        lDatumZmenyAnalyt = New Date(CType(Uow.AplikaciaData.ROT.AppRok.Rok, Integer), Uow.AplikaciaData.ROT.Obdobie, 1, 0, 0, 0)
        lZmenaAnalytiky = 0

        ' #12:00:00 AM# is the VB literal for Date.MinValue, treated here as no end. A changed
        ' ISCO code, or one set for the first time, sets marker 3.
        If Not NovyZaznam AndAlso Not StatisISCO08 Is Nothing AndAlso (Koniec Is Nothing OrElse Koniec = #12:00:00 AM# OrElse
                                 Koniec >= lDatumZmenyAnalyt) AndAlso (GetOldValue("StatisISCO08", Nothing) Is Nothing OrElse CType(GetOldValue("StatisISCO08", Nothing), tSKISCO08).Oid <> StatisISCO08.Oid) Then
            lZmenaAnalytiky = 3
        End If
        ' The three checks run in order and a later match overwrites the marker. Example: both
        ' ISCO and OznUkoncUplatnenieOOP changed gives 22. OnSaved only tests for more than 0.
        If Not NovyZaznam AndAlso (Koniec Is Nothing OrElse Koniec = #12:00:00 AM# OrElse
                                 Koniec >= lDatumZmenyAnalyt) AndAlso OznUplatnenieOOP <> CDate(GetOldValue("OznUplatnenieOOP", Nothing)) Then
            lZmenaAnalytiky = 21
        End If
        If Not NovyZaznam AndAlso (Koniec Is Nothing OrElse Koniec = #12:00:00 AM# OrElse
                                 Koniec >= lDatumZmenyAnalyt) AndAlso OznUkoncUplatnenieOOP <> CDate(GetOldValue("OznUkoncUplatnenieOOP", Nothing)) Then
            lZmenaAnalytiky = 22
        End If
        ' The base OnSaving runs after the markers are set.
        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Copies the relationship with CopyXPOHelper in the same session, marks the copy as manually
    ''' changed, owned by the current user and sourced from this Oid, then copies the parameter
    ''' values onto the copy.
    ''' </summary>
    Public Overrides Function Kopia() As XPObjectObneDor
        Dim retBase As XPObjectObneDor
        ' The source parameters are read before copying, while Parametre still resolves for this
        ' record and the current date.
        Dim parm As tPamPracovnyPomerParametre = Parametre
        Dim helper As CopyXPOHelper = New CopyXPOHelper(Session, Session)
        retBase = helper.Copy(Me)
        retBase.VlastnikZaznamu = oAplikaciaData.AktualnyUzivatel.Oid
        retBase.MaZmenyManualne = True
        retBase.KopiaZdroj = Oid.ToString
        helper = Nothing
        ' The copy's Parametre getter builds or finds the copy's own parameter record.
        ' KopiaParameter then copies the values onto it.
        KopiaParameter(retBase, parm)
        Return retBase
    End Function

    ''' <summary>
    ''' Each access to in_KopiaZaznamu.Parametre goes through the getter, which returns its cached
    ''' record while PlatnostOd matches. All assignments therefore land on one parameter object.
    ''' Rodic is pointed at the copy, and the field values are taken from the source parameters.
    ''' </summary>
    Private Sub KopiaParameter(in_KopiaZaznamu As tPamPracovnyPomer, in_PovodneParam As tPamPracovnyPomerParametre)
        in_KopiaZaznamu.Parametre.Rok = in_PovodneParam.Rok
        in_KopiaZaznamu.Parametre.Mesiac = in_PovodneParam.Mesiac
        in_KopiaZaznamu.Parametre.Rodic = in_KopiaZaznamu
        in_KopiaZaznamu.Parametre.PlanovaciKalendar = in_PovodneParam.PlanovaciKalendar
        in_KopiaZaznamu.Parametre.UvazokHodin = in_PovodneParam.UvazokHodin
        in_KopiaZaznamu.Parametre.UvazokHodinZP = in_PovodneParam.UvazokHodinZP
        in_KopiaZaznamu.Parametre.DruhRLFO = in_PovodneParam.DruhRLFO
        in_KopiaZaznamu.Parametre.VykonPraceStat = in_PovodneParam.VykonPraceStat
        in_KopiaZaznamu.Parametre.VynimkaStudent = in_PovodneParam.VynimkaStudent
        in_KopiaZaznamu.Parametre.Zdravotne = in_PovodneParam.Zdravotne
        in_KopiaZaznamu.Parametre.Nemocenske = in_PovodneParam.Nemocenske
        in_KopiaZaznamu.Parametre.Starobne = in_PovodneParam.Starobne
        in_KopiaZaznamu.Parametre.Invalidne = in_PovodneParam.Invalidne
        in_KopiaZaznamu.Parametre.VNezamestnanosti = in_PovodneParam.VNezamestnanosti
        in_KopiaZaznamu.Parametre.PfPodpory = in_PovodneParam.PfPodpory
        in_KopiaZaznamu.Parametre.Urazove = in_PovodneParam.Urazove
        in_KopiaZaznamu.Parametre.RezervnyFond = in_PovodneParam.RezervnyFond
        in_KopiaZaznamu.Parametre.Garancne = in_PovodneParam.Garancne
        in_KopiaZaznamu.Parametre.FondyPevneNastavenie = in_PovodneParam.FondyPevneNastavenie
        in_KopiaZaznamu.Parametre.UplatnitBonus = in_PovodneParam.UplatnitBonus
        in_KopiaZaznamu.Parametre.UplatnitNezdanitelneMinimum = in_PovodneParam.UplatnitNezdanitelneMinimum
        in_KopiaZaznamu.Parametre.StupenNarocnosti = in_PovodneParam.StupenNarocnosti
        in_KopiaZaznamu.Parametre.DruhPracovnehoPomeru = in_PovodneParam.DruhPracovnehoPomeru
        in_KopiaZaznamu.Parametre.PamSOLLATRA = in_PovodneParam.PamSOLLATRA
        in_KopiaZaznamu.Parametre.PamSOLLATRACisloZmluvy = in_PovodneParam.PamSOLLATRACisloZmluvy
        in_KopiaZaznamu.Parametre.PamSOLLATRAVyskaPrispevku = in_PovodneParam.PamSOLLATRAVyskaPrispevku
        in_KopiaZaznamu.Parametre.NaUcet = in_PovodneParam.NaUcet
        in_KopiaZaznamu.Parametre.ZalohaNaUcet = in_PovodneParam.ZalohaNaUcet
        in_KopiaZaznamu.Parametre.HS = in_PovodneParam.HS
        in_KopiaZaznamu.Parametre.PripStazeneProstredieSadzba = in_PovodneParam.PripStazeneProstredieSadzba
        in_KopiaZaznamu.Parametre.PrispevokOdbody = in_PovodneParam.PrispevokOdbody
        in_KopiaZaznamu.Parametre.PracovnaFunkcia = in_PovodneParam.PracovnaFunkcia
        in_KopiaZaznamu.Parametre.VyplatneMiesto = in_PovodneParam.VyplatneMiesto
        in_KopiaZaznamu.Parametre.UplatOdpocPolozkaZP = in_PovodneParam.UplatOdpocPolozkaZP
        in_KopiaZaznamu.Parametre.BankovyUcet = in_PovodneParam.BankovyUcet
        in_KopiaZaznamu.Parametre.BankovyUcetVS = in_PovodneParam.BankovyUcetVS
        in_KopiaZaznamu.Parametre.OdmenovanieDohody = in_PovodneParam.OdmenovanieDohody
        in_KopiaZaznamu.Parametre.M1_090 = in_PovodneParam.M1_090
        in_KopiaZaznamu.Parametre.PodlaZahrLegislativy = in_PovodneParam.PodlaZahrLegislativy
        in_KopiaZaznamu.Parametre.ObecPolicajt = in_PovodneParam.ObecPolicajt
        in_KopiaZaznamu.Parametre.PoberaFinancnyPrispevok = in_PovodneParam.PoberaFinancnyPrispevok
        in_KopiaZaznamu.Parametre.PrispevokNaStravuSposob = in_PovodneParam.PrispevokNaStravuSposob
        in_KopiaZaznamu.Parametre.PozastavPredcasDoch = in_PovodneParam.PozastavPredcasDoch
        in_KopiaZaznamu.Parametre.PracujePocasRD = in_PovodneParam.PracujePocasRD
        in_KopiaZaznamu.Parametre.MiestoVykonuPrace = in_PovodneParam.MiestoVykonuPrace
        in_KopiaZaznamu.Parametre.KratenieNCZD = in_PovodneParam.KratenieNCZD
    End Sub

    ''' <summary>
    ''' Non-persistent holder of the basic salary items for one relationship. Each M… property
    ''' queries DatoveFunkciePAM by its code on every read, and the derived properties combine M002,
    ''' M002Den and M003. Only lOid is passed to those queries.
    ''' </summary>
    <TypTabulky(TypTabulkyAttribute.Ciselnik.Zaznamy)>
    <Aplikacia(eAplikaciaTyp.PAM)>
    <NonPersistent()>
    Public Class ZakladnePolozkyMzdy
        Inherits XpoEcoSun
        ''' <summary>
        ''' Keeps the relationship Oid, month and year given by PolozkyMzdy2.
        ''' </summary>
        Sub New(session As UnitOfWorkEcoSun, in_Oid As Guid, in_Mesiac As Integer, in_Rok As Integer)
            MyBase.New(session)
            lOid = in_Oid
            lMesiac = in_Mesiac
            lRok = in_Rok
        End Sub
        Private lOid As Guid
        Private lMesiac As Integer
        Private lRok As Integer


        <ShowInGrid(InGrid.Nikdy)>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "ZakladPlatiOdMzdove", "Zaklad OD mzdove")>
        Public ReadOnly Property ZakladPlatiOdMzdove As String
            Get
                Dim nDatum As New Date(Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger(), Uow.AplikaciaDataEcoSun.ROT.Obdobie, 1)
                ' Finds the salary component of this relationship valid on the first day of the
                ' application month. It returns that component's PlatnostOd as "dd.MM.yyyy", or an
                ' empty string when none exists.
                Dim PlatnostOd As tPamMzdove = XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamMzdove), Session, nDatum, CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamMzdove.PamPracovnyPomer)), lOid), Nothing)
                If PlatnostOd Is Nothing Then Return String.Empty Else Return PlatnostOd.PlatnostOd.ToString("dd.MM.yyyy")
            End Get
        End Property

        ''' <summary>
        ''' M002 when it is non-zero, otherwise M003, evaluated by XPO from the two properties.
        ''' </summary>
        <ShowInGrid(InGrid.Nikdy)>
        <PersistentAlias("IIf(M002 = 0, M003, M002)")>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "ZakladnaCiastkaMzdove", "Základná čiastka mzdové")>
        Public ReadOnly Property ZakladnaCiastkaMzdove As Decimal
            Get
                Return EvaluateAlias("ZakladnaCiastkaMzdove")
            End Get
        End Property

        ''' <summary>
        ''' The text follows the same test as ZakladnaCiastkaMzdove, so the label always matches the
        ''' amount chosen there.
        ''' </summary>
        <ShowInGrid(InGrid.Nikdy)>
        <PersistentAlias("IIf(M002 = 0, 'základna hodinavá mzda', 'základná mesačná mzda')")>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "ZakladnyTextMzdove", "Základný text mzdové")>
        Public ReadOnly Property ZakladnyTextMzdove As String
            Get
                Return EvaluateAlias("ZakladnyTextMzdove").ToString
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M002", "M002 Zákl.mzda")>
        Public ReadOnly Property M002 As Decimal
            Get
                Dim pom_M002 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M002")
                Return pom_M002
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M002Den", "M002Den Zákl.mzda/deň")>
        Public ReadOnly Property M002Den As Decimal
            Get
                Dim pom_M002Den As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M002Den")
                Return pom_M002Den
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M003", "M003 Hodinová tarifa")>
        Public ReadOnly Property M003 As Decimal
            Get
                Dim pom_M003 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M003")
                Return pom_M003
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M005", "M005 Osobné ohodnotenie")>
        Public ReadOnly Property M005 As Decimal
            Get
                Dim pom_M005 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M005")
                Return pom_M005
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "ZakladnaMzdaTarif", "Zákl. mzda/tarif")>
        Public ReadOnly Property ZakladnaMzdaTarif As Decimal
            Get
                ' Chooses M002, then M002Den, then M003, taking the first non-zero one. Example:
                ' M002 0, M002Den 0 and M003 8.50 give 8.50. IIf evaluates all its arguments, so
                ' every read queries M002 twice, M002Den twice and M003 once.
                Dim nZakladnaMzdaTarif As Decimal = IIf(M002 <> 0, M002, IIf(M002Den <> 0, M002Den, M003))
                Return nZakladnaMzdaTarif
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M006", "M006 Zvýšenie za So %")>
        Public ReadOnly Property M006 As Decimal
            Get
                Dim pom_M006 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M006")
                Return pom_M006
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0061", "M0061 Zvýšenie za Ne %")>
        Public ReadOnly Property M0061 As Decimal
            Get
                Dim pom_M0061 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0061")
                Return pom_M0061
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M007", "M007 Iné hod. prípl.")>
        Public ReadOnly Property M007 As Decimal
            Get
                Dim pom_M007 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M007")
                Return pom_M007
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0072", "M0072 Prémiový prípl./hod.")>
        Public ReadOnly Property M0072 As Decimal
            Get
                Dim pom_M0072 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0072")
                Return pom_M0072
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M008", "M008 Iné mesačné prípl.")>
        Public ReadOnly Property M008 As Decimal
            Get
                Dim pom_M008 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M008")
                Return pom_M008
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M011", "M011 Prémie")>
        Public ReadOnly Property M011 As Decimal
            Get
                Dim pom_M011 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M011")
                Return pom_M011
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M012", "M012 Prémie v %")>
        Public ReadOnly Property M012 As Decimal
            Get
                Dim pom_M012 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M012")
                Return pom_M012
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0_3296", "M0_3296 Odmena majstra v %")>
        Public ReadOnly Property M0_3296 As Decimal
            Get
                Dim pom_M0_3296 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0_3296")
                Return pom_M0_3296
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0160", "M0160 Prípl. za vedenie mot. voz.")>
        Public ReadOnly Property M0160 As Decimal
            Get
                Dim pom_M0160 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0160")
                Return pom_M0160
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0177", "M0177 Odmena spoločník")>
        Public ReadOnly Property M0177 As Decimal
            Get
                Dim pom_M0177 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0177")
                Return pom_M0177
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0187", "M0187 DoPČ/DoBPŠ - mes. odmena")>
        Public ReadOnly Property M0187 As Decimal
            Get
                Dim pom_M0187 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0187")
                Return pom_M0187
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0187S", "M0187S DoPČ/DoBPŠ - hod odmena")>
        Public ReadOnly Property M0187S As Decimal
            Get
                Dim pom_M0187S As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0187S")
                Return pom_M0187S
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M02177", "M02177 Odmena konateľ")>
        Public ReadOnly Property M02177 As Decimal
            Get
                Dim pom_M02177 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M02177")
                Return pom_M02177
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M027", "M027 Riadne záloha")>
        Public ReadOnly Property M027 As Decimal
            Get
                Dim pom_M027 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M027")
                Return pom_M027
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M02_0116", "M02_0116 Dochádz. prémia/deň")>
        Public ReadOnly Property M02_0116 As Decimal
            Get
                Dim pom_M02_0116 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M02_0116")
                Return pom_M02_0116
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M02_20115", "M02_20115 Prítomnostná prémia/deň")>
        Public ReadOnly Property M02_20115 As Decimal
            Get
                Dim pom_M02_20115 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M02_20115")
                Return pom_M02_20115
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0341", "M0341 Odmena dozorná rada")>
        Public ReadOnly Property M0341 As Decimal
            Get
                Dim pom_M0341 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0341")
                Return pom_M0341
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M045", "M045 Osobné ohodnotenie v %")>
        Public ReadOnly Property M045 As Decimal
            Get
                Dim pom_M045 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M045")
                Return pom_M045
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M062", "M062 Prípl. za riadenie")>
        Public ReadOnly Property M062 As Decimal
            Get
                Dim pom_M062 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M062")
                Return pom_M062
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0622", "M0622 Prípl. za riadenie 2")>
        Public ReadOnly Property M0622 As Decimal
            Get
                Dim pom_M0622 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0622")
                Return pom_M0622
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M063", "M063 Prípl. za nepodnikanie")>
        Public ReadOnly Property M063 As Decimal
            Get
                Dim pom_M063 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M063")
                Return pom_M063
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M064", "M064 Osobitný príplatok")>
        Public ReadOnly Property M064 As Decimal
            Get
                Dim pom_M064 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M064")
                Return pom_M064
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0787", "M0787 Zákl. mes. odmena OV")>
        Public ReadOnly Property M0787 As Decimal
            Get
                Dim pom_M0787 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0787")
                Return pom_M0787
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M0787H", "M0787H Zákl. hod. odmena OV")>
        Public ReadOnly Property M0787H As Decimal
            Get
                Dim pom_M0787H As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M0787H")
                Return pom_M0787H
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M090", "M090 Podnikové štipendium")>
        Public ReadOnly Property M090 As Decimal
            Get
                Dim pom_M090 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M090")
                Return pom_M090
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M092", "M092 Odmena - duálne vzdel.")>
        Public ReadOnly Property M092 As Decimal
            Get
                Dim pom_M092 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M092")
                Return pom_M092
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M1_002", "M1_002 Osobný plat")>
        Public ReadOnly Property M1_002 As Decimal
            Get
                Dim pom_M1_002 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M1_002")
                Return pom_M1_002
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M1_009", "M1_009 Prípl. triedny učiteľ")>
        Public ReadOnly Property M1_009 As Decimal
            Get
                Dim pom_M1_009 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M1_009")
                Return pom_M1_009
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M1_010", "M1_010 Zvýš. tarif. platu")>
        Public ReadOnly Property M1_010 As Decimal
            Get
                Dim pom_M1_010 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M1_010")
                Return pom_M1_010
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M1_011", "M1_011 Prípl. uvádzaj. PZ a OZ")>
        Public ReadOnly Property M1_011 As Decimal
            Get
                Dim pom_M1_011 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M1_011")
                Return pom_M1_011
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M1_012", "M1_012 Prípl. kreditový")>
        Public ReadOnly Property M1_012 As Decimal
            Get
                Dim pom_M1_012 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M1_012")
                Return pom_M1_012
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M1_013", "M1_013 Vyrovnanie funkčného platu")>
        Public ReadOnly Property M1_013 As Decimal
            Get
                Dim pom_M1_013 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M1_013")
                Return pom_M1_013
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M1_029", "M1_029 Odmena z funkč. platu")>
        Public ReadOnly Property M1_029 As Decimal
            Get
                Dim pom_M1_029 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M1_029")
                Return pom_M1_029
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M1_0501", "M1_0501 Pohyblivá zložka")>
        Public ReadOnly Property M1_0501 As Decimal
            Get
                Dim pom_M1_0501 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M1_0501")
                Return pom_M1_0501
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M1_091", "M1_091 Prípl.sťaž a zdr.škod.pr.")>
        Public ReadOnly Property M1_091 As Decimal
            Get
                Dim pom_M1_091 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M1_091")
                Return pom_M1_091
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M2_012", "M2_012 Prípl. za profes. rozvoj")>
        Public ReadOnly Property M2_012 As Decimal
            Get
                Dim pom_M2_012 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M2_012")
                Return pom_M2_012
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M2_091", "M2_091 Odmena na zmluvu")>
        Public ReadOnly Property M2_091 As Decimal
            Get
                Dim pom_M2_091 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M2_091")
                Return pom_M2_091
            End Get
        End Property


        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M3_011", "M3_011 Prípl. začínajúceho PZ a OZ")>
        Public ReadOnly Property M3_011 As Decimal
            Get
                Dim pom_M3_011 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M3_011")
                Return pom_M3_011
            End Get
        End Property

        <ShowInGrid()>
        <DXDisplayName(GetType(ZakladnePolozkyMzdy), "EcoSunDataRes", "M7_0310", "M7_0310 Vernostný benefit")>
        Public ReadOnly Property M7_0310 As Decimal
            Get
                Dim pom_M7_0310 As Decimal = DatoveFunkciePAM.VratHodnotuZakladnuMzdovuPolozku(Uow, lOid, "M7_0310")
                Return pom_M7_0310
            End Get
        End Property

        ''' <summary>
        ''' Returns an empty log text for the holder.
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
            Get
                Return ""
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Builds typed criteria operands for this class's members. Reference members return the
    ''' FieldsClass of the target type, so paths such as Zamestnanec.Oid can be chained through
    ''' GetNestedName.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Sub New()
            MyBase.New()
        End Sub

        Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public Const CisloFieldName As String = "Cislo"
        Public ReadOnly Property Cislo As OperandProperty
            Get
                ' GetNestedName prefixes the field name with the path given to the FieldsClass
                ' constructor, if any.
                Return New OperandProperty(GetNestedName(CisloFieldName))
            End Get
        End Property
        Public Const ZamestnavatelFieldName As String = "Zamestnavatel"
        Public ReadOnly Property Zamestnavatel As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName(ZamestnavatelFieldName))
            End Get
        End Property
        Public Const ParametreFieldName As String = "Parametre"
        Public ReadOnly Property Parametre As tPamPracovnyPomerParametre.FieldsClass
            Get
                Return New tPamPracovnyPomerParametre.FieldsClass(GetNestedName(ParametreFieldName))
            End Get
        End Property
        Public Const ZaciatokFieldName As String = "Zaciatok"
        Public ReadOnly Property Zaciatok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZaciatokFieldName))
            End Get
        End Property
        Public Const KoniecFieldName As String = "Koniec"
        Public ReadOnly Property Koniec As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(KoniecFieldName))
            End Get
        End Property
        Public Const StatisISCO08FieldName As String = "StatisISCO08"
        Public ReadOnly Property StatisISCO08 As tSKISCO08.FieldsClass
            Get
                Return New tSKISCO08.FieldsClass(GetNestedName(StatisISCO08FieldName))
            End Get
        End Property
        Public Const StatisNazovPracPozicieFieldName As String = "StatisNazovPracPozicie"
        Public ReadOnly Property StatisNazovPracPozicie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(StatisNazovPracPozicieFieldName))
            End Get
        End Property
        Public Const StatisObecPracoviskaFieldName As String = "StatisObecPracoviska"
        Public ReadOnly Property StatisObecPracoviska As tObce.FieldsClass
            Get
                Return New tObce.FieldsClass(GetNestedName(StatisObecPracoviskaFieldName))
            End Get
        End Property
        Public Const ZamestnanecFieldName As String = "Zamestnanec"
        Public ReadOnly Property Zamestnanec As tPamKmen.FieldsClass
            Get
                Return New tPamKmen.FieldsClass(GetNestedName(ZamestnanecFieldName))
            End Get
        End Property
        Public Const ZakladneMzdovePolozkyFieldName As String = "ZakladneMzdovePolozky"
        Public ReadOnly Property ZakladneMzdovePolozky As tPamMzdove.FieldsClass
            Get
                Return New tPamMzdove.FieldsClass(GetNestedName(ZakladneMzdovePolozkyFieldName))
            End Get
        End Property
        Public Const RegistracneListyFOFieldName As String = "RegistracneListyFO"
        Public ReadOnly Property RegistracneListyFO As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(RegistracneListyFOFieldName))
            End Get
        End Property
        Public Const PracPomerNaDobuFieldName As String = "PracPomerNaDobu"
        Public ReadOnly Property PracPomerNaDobu As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PracPomerNaDobuFieldName))
            End Get
        End Property
        Public Const DatumDobaUrcitaFieldName As String = "DatumDobaUrcita"
        Public ReadOnly Property DatumDobaUrcita As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DatumDobaUrcitaFieldName))
            End Get
        End Property
        Public Const DruhZamestnaniaFieldName As String = "DruhZamestnania"
        Public ReadOnly Property DruhZamestnania As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DruhZamestnaniaFieldName))
            End Get
        End Property
        Public Const TypPracovnehoPomeruFieldName As String = "TypPracovnehoPomeru"
        Public ReadOnly Property TypPracovnehoPomeru As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(TypPracovnehoPomeruFieldName))
            End Get
        End Property
        Public Const NepravidelnyPrijemFieldName As String = "NepravidelnyPrijem"
        Public ReadOnly Property NepravidelnyPrijem As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NepravidelnyPrijemFieldName))
            End Get
        End Property
        Public Const SledovatKontoPracCasuFieldName As String = "SledovatKontoPracCasu"
        Public ReadOnly Property SledovatKontoPracCasu As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SledovatKontoPracCasuFieldName))
            End Get
        End Property
        Public Const NepritomnostFieldName As String = "Nepritomnost"
        Public ReadOnly Property Nepritomnost As tPamNepritomnost.FieldsClass
            Get
                Return New tPamNepritomnost.FieldsClass(GetNestedName(NepritomnostFieldName))
            End Get
        End Property
        Public Const OdchylkyFieldName As String = "Odchylky"
        Public ReadOnly Property Odchylky As tPamOdchylky.FieldsClass
            Get
                Return New tPamOdchylky.FieldsClass(GetNestedName(OdchylkyFieldName))
            End Get
        End Property
        Public Const VypocitaneMzdovePolozkyFieldName As String = "VypocitaneMzdovePolozky"
        Public ReadOnly Property VypocitaneMzdovePolozky As tPamMzdyVypocetPolozky.FieldsClass
            Get
                Return New tPamMzdyVypocetPolozky.FieldsClass(GetNestedName(VypocitaneMzdovePolozkyFieldName))
            End Get
        End Property
        Public Const MzdyVypocetFieldName As String = "MzdyVypocet"
        Public ReadOnly Property MzdyVypocet As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName(MzdyVypocetFieldName))
            End Get
        End Property
        Public Const PracovnyPomerPodlaZakonaFieldName As String = "PracovnyPomerPodlaZakona"
        Public ReadOnly Property PracovnyPomerPodlaZakona As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PracovnyPomerPodlaZakonaFieldName))
            End Get
        End Property
        Public Const PamDDSFieldName As String = "PamDDS"
        Public ReadOnly Property PamDDS As tPamDDS.FieldsClass
            Get
                Return New tPamDDS.FieldsClass(GetNestedName(PamDDSFieldName))
            End Get
        End Property
        Public Const PamSOLLATRAFieldName As String = "PamSOLLATRA"
        Public ReadOnly Property PamSOLLATRA As tPamSOLLATRA.FieldsClass
            Get
                Return New tPamSOLLATRA.FieldsClass(GetNestedName(PamSOLLATRAFieldName))
            End Get
        End Property
        Public Const PamELDPFieldName As String = "PamELDP"
        Public ReadOnly Property PamELDP As tPamELDP.FieldsClass
            Get
                Return New tPamELDP.FieldsClass(GetNestedName(PamELDPFieldName))
            End Get
        End Property

        Public Const CelyNazovPPFieldName As String = "CelyNazovPP"
        Public ReadOnly Property CelyNazovPP As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CelyNazovPPFieldName))
            End Get
        End Property
        Public Const PrilohyFieldName As String = "Prilohy"
        Public ReadOnly Property Prilohy As tPrilohaNpBase.FieldsClass
            Get
                Return New tPrilohaNpBase.FieldsClass(GetNestedName(PrilohyFieldName))
            End Get
        End Property

        Public Const DovodSkonceniaFieldName As String = "DovodSkoncenia"
        Public ReadOnly Property DovodSkoncenia As tDovodSkonceniaPP.FieldsClass
            Get
                Return New tDovodSkonceniaPP.FieldsClass(GetNestedName(DovodSkonceniaFieldName))
            End Get
        End Property
        Public Const PredchRokyFieldName As String = "PredchRoky"
        Public ReadOnly Property PredchRoky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PredchRokyFieldName))
            End Get
        End Property
        Public Const PredchDniFieldName As String = "PredchDni"
        Public ReadOnly Property PredchDni As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PredchDniFieldName))
            End Get
        End Property
        Public Const ZapocitaneRokyFieldName As String = "ZapocitaneRoky"
        Public ReadOnly Property ZapocitaneRoky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZapocitaneRokyFieldName))
            End Get
        End Property
        Public Const ZapocitaneMesiaceFieldName As String = "ZapocitaneMesiace"
        ''' <summary>
        ''' ZapocitaneDni returns an operand on the ZapocitaneMesiace field, the name held by
        ''' ZapocitaneMesiaceFieldName.
        ''' </summary>
        Public ReadOnly Property ZapocitaneDni As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZapocitaneMesiaceFieldName))
            End Get
        End Property
        Public Const PracObuvFieldName As String = "PracObuv"
        Public ReadOnly Property PracObuv As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PracObuvFieldName))
            End Get
        End Property
        Public Const PracOdevFieldName As String = "PracOdev"
        Public ReadOnly Property PracOdev As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PracOdevFieldName))
            End Get
        End Property
    End Class


End Class
