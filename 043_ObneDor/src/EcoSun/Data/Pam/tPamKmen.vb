' Defines the payroll employee record, an XPO persistent class that extends the shared tKmen
' person record in the same table and adds personal, statistical, payroll-lock and contact fields.
' Most properties are stored through SetPropertyValue; others are PersistentAlias expressions
' evaluated on demand, or flags queried once per instance against the current year and period held
' in the unit of work's AplikaciaData.ROT. PamKmenParametre finds the parameter record valid for
' the current date, creates or re-dates one when needed, and caches it in a private field. Before
' saving, the hire and exit dates and the Zamestnanec flag are rebuilt from the aggregated
' PracovnePomery collection, and Delete sets a flag on the unit of work when such relations exist.
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Pam


Namespace EcoSun.Data.Pam
''' <summary>
''' ParentTable inheritance keeps these extra columns in the table of the tKmen base class, so a
''' payroll employee and a plain tKmen record share one row layout and one Oid space.
''' </summary>
<MapInheritance(MapInheritanceType.ParentTable)>
<NazovTabulky("Zamestnanec", "Zamestnanci")>
<Aplikacia(eAplikaciaTyp.pam)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.veTKmenovaEvidencia)>
Public Class tPamKmen
    Inherits tKmen

    ''' <summary>
    ''' Shared and marked non-persistent, so the form type is held once for every instance and never
    ''' becomes a column; it is only read or set by code outside this class.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Group caption shared by the four statistical education properties below, so they appear
    ''' together in the editor.
    ''' </summary>
    Private Const STR_Statistika = "Údaje pre štatistiku"

    ''' <summary>
    ''' Each new instance registers a tPamKmenValidator through ValidatorGlobal.PridajValidator and
    ''' hands the validator it returns to InitValidator, so validation is wired up before any
    ''' property is set.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    
        Dim Validator1 As ValidatorBase
        Validator1 = ValidatorGlobal.PridajValidator(New tPamKmenValidator)
        InitValidator(Validator1)
    End Sub

    Private _dicZamestnanec As String
    ''' <summary>
    ''' Free-text tax identifier, limited to 100 characters by the Size attribute; DICznec below
    ''' exposes a trimmed version of it.
    ''' </summary>
    <ShowInGrid(ShowInGrid:=InGrid.Auto)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "DicZamestnanec", "DIČ zamestnanca")>
    <SizeAttribute(100)>
    <GroupField("Osobné údaje")>
    Public Property DicZamestnanec As String
        Get
            Return _dicZamestnanec
        End Get
        Set(value As String)
            SetPropertyValue("DicZamestnanec", _dicZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Evaluated by XPO from the expression, so it also works inside criteria and grids: a null or
    ''' empty DicZamestnanec yields an empty string, anything else is returned with outer spaces
    ''' trimmed, e.g. " 123 " gives "123".
    ''' </summary>
    <PersistentAlias("Trim(iif(IsNullOrEmpty(DicZamestnanec),'',DicZamestnanec))")>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "DICznec", "DIČ zamestnanec")>
    <GroupField("Osobné údaje")>
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    ReadOnly Property DICznec As String
        Get
            Return EvaluateAlias("DICznec")
        End Get
    End Property

    Private _statNarodenia As tStat
    ''' <summary>
    ''' Reference to the country record; stored as a foreign key to tStat.
    ''' </summary>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "StatNarodenia", "Štát narodenia")>
    <GroupField("Osobné údaje")>
    Public Property StatNarodenia As tStat
        Get
            Return _statNarodenia
        End Get
        Set(value As tStat)
            SetPropertyValue("StatNarodenia", _statNarodenia, value)
        End Set
    End Property

    Private _cudzinecBezPobytuSR As Boolean
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "CudzinecBezPobytuSR", "Cudzinec bez pobytu v SR")>
    <GroupField("Osobné údaje")>
    Public Property CudzinecBezPobytuSR As Boolean
        Get
            Return _cudzinecBezPobytuSR
        End Get
        Set(value As Boolean)
            SetPropertyValue("CudzinecBezPobytuSR", _cudzinecBezPobytuSR, value)
        End Set
    End Property

    'pre MzdyHromadnyPrepocet
    Private _NacitanyVypocitane As Boolean
    Private _Vypocitane As Boolean
    ''' <summary>
    ''' Tells whether a payroll calculation exists for this employee in the current year and period.
    ''' The result is computed on first read and cached for the life of the instance, so a
    ''' calculation added later in the same session is not seen by this object.
    ''' </summary>
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "Vypocitane", "Vypočítaná mzda")>
    Public ReadOnly Property Vypocitane As Boolean
        Get
            ' The loaded flag is set before the query runs, so when AplikaciaData is missing the
            ' cached value stays False and the query is not tried again on this instance.
            If Not _NacitanyVypocitane Then
                _NacitanyVypocitane = True
                If Not IsNothing(DirectCast(Uow, UnitOfWorkSun).AplikaciaData) Then
                    ' Any() asks for at least one tPamMzdyVypocet whose employment relation
                    ' belongs to this employee and whose Rok and Mesiac equal the application year
                    ' and ROT.Obdobie; with period 3 only calculations for month 3 of that year
                    ' count.
                    _Vypocitane = Uow.Query(Of tPamMzdyVypocet).Any(Function(p) p.PracPomer.Zamestnanec.Oid = Me.Oid AndAlso p.Rok = DirectCast(Uow, UnitOfWorkEcoSun).AplikaciaData.ROT.AppRok.Rok AndAlso p.Mesiac = DirectCast(Uow, UnitOfWorkEcoSun).AplikaciaData.ROT.Obdobie)
                End If
            End If
            Return _Vypocitane
        End Get
    End Property
    'pre MzdyHromadnyPrepocet
    Private _NacitanyUzavierka As Boolean
    Private _Uzavierka As Boolean
    ''' <summary>
    ''' Same lazy, once-per-instance lookup as Vypocitane, but it only reports True when the
    ''' matching calculation for the current year and period is also marked Uzamknute.
    ''' </summary>
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "Uzavierka", "Uzávierka")>
    Public ReadOnly Property Uzavierka As Boolean
        Get
            If Not _NacitanyUzavierka Then
                _NacitanyUzavierka = True
                If Not IsNothing(DirectCast(Uow, UnitOfWorkSun).AplikaciaData) Then
                    _Uzavierka = Uow.Query(Of tPamMzdyVypocet).Any(Function(p) p.PracPomer.Zamestnanec.Oid = Me.Oid AndAlso p.Rok = DirectCast(Uow, UnitOfWorkEcoSun).AplikaciaData.ROT.AppRok.Rok AndAlso p.Mesiac = DirectCast(Uow, UnitOfWorkEcoSun).AplikaciaData.ROT.Obdobie AndAlso p.Uzamknute = True)
                End If
            End If
            Return _Uzavierka
        End Get
    End Property
    'pre MzdyHromadnyPrepocet
    Private _NacitanyAktivnyPP As Boolean
    Private _AktivnyPP As Boolean
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "AktivnyPP", "Aktívny PP")>
    Public ReadOnly Property AktivnyPP As Boolean
        Get
            ' Cached the same way as the two flags above: evaluated once, left False when
            ' AplikaciaData is absent.
            If Not _NacitanyAktivnyPP Then
                _NacitanyAktivnyPP = True
                If Not IsNothing(DirectCast(Uow, UnitOfWorkSun).AplikaciaData) Then
                    ' Counts employment relations of this employee that have no end date or end on
                    ' or after the first day of the current period. With period 5 the cutoff is
                    ' day 1 of month 5, so a relation ending on the last day of month 4 is not
                    ' counted, one ending on day 1 of month 5 is, and any count above zero gives
                    ' True.
                    _AktivnyPP = CInt(Uow.Evaluate(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("Zamestnanec.Oid=? And (IsNull(Koniec) Or Koniec>=?)", Oid, New DateTime(DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok, DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.Obdobie, 1)))) > 0
                End If
            End If
            Return _AktivnyPP
        End Get
    End Property


    ''' <summary>
    ''' The expression takes every tPamPracovnyPomer whose Zamestnanec is this record (^.Oid refers
    ''' to the outer object) and returns the largest of their AktivnyPPpreML values; the
    ''' per-relation value is defined in that class.
    ''' </summary>
    <PersistentAlias("[<tPamPracovnyPomer>][^.Oid = Zamestnanec].Max(AktivnyPPpreML)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "AktivnyPPpreML", "Aktívny PP pre ML")>
    Public ReadOnly Property AktivnyPPpreML As Integer
        Get
            Return EvaluateAlias("AktivnyPPpreML")
        End Get
    End Property


    Private _rodneCisloZP As String
    ''' <summary>
    ''' Separate birth-number value for health insurance, kept apart from the person's own birth
    ''' number in the base record.
    ''' </summary>
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "RodneCisloZP", "Rodné číslo pre ZP")>
    <GroupField("Osobné údaje")>
    Public Property RodneCisloZP As String
        Get
            Return _rodneCisloZP
        End Get
        Set(value As String)
            SetPropertyValue("RodneCisloZP", _rodneCisloZP, value)
        End Set
    End Property

    Private _socPoistovna As tSocPoistovna
    ''' <summary>
    ''' The Persistent attribute stores this reference in the column named SocialnaPoistovnaOrg
    ''' rather than one named after the property, so renaming the property does not change the
    ''' schema.
    ''' </summary>
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "SocialnaPoistovna", "Sociálna poisťovňa")>
    <Persistent("SocialnaPoistovnaOrg")>
    Public Property SocPoistovna As tSocPoistovna
        Get
            Return _socPoistovna
        End Get
        Set(value As tSocPoistovna)
            SetPropertyValue("SocPoistovna", _socPoistovna, value)
        End Set
    End Property

    Private _hesloElektronicky As String
    <ShowInGrid(ShowInGrid:=InGrid.Yes)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "HesloElektronicky", "Heslo elektronický")>
    Public Property HesloElektronicky As String
        Get
            Return _hesloElektronicky
        End Get
        Set(value As String)
            SetPropertyValue("HesloElektronicky", _hesloElektronicky, value)
        End Set
    End Property

    Private _statisNajvyssieVzdelanie As tNajvyssieVzdelanieTR
    <ShowInGrid(ShowInGrid:=InGrid.Yes)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "StatisNajvyssieVzdelanie", "Najvyššie vzdelanie")>
    <GroupField(STR_Statistika)>
    Public Property StatisNajvyssieVzdelanie As tNajvyssieVzdelanieTR
        Get
            Return _statisNajvyssieVzdelanie
        End Get
        Set(value As tNajvyssieVzdelanieTR)
            SetPropertyValue("StatisNajvyssieVzdelanie", _statisNajvyssieVzdelanie, value)
        End Set
    End Property

    ''' <summary>
    ''' Year kept as a string limited to 4 characters, so any numeric check has to be done by the
    ''' validator or the caller.
    ''' </summary>
    Private _statisRokUkonceniaVzdelania As String
    <ShowInGrid(ShowInGrid:=InGrid.Yes)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "StatisRokUkonceniaVzdelania", "Rok ukončenia vzdelania")>
    <GroupField(STR_Statistika)>
    <SizeAttribute(4)>
    Public Property StatisRokUkonceniaVzdelania As String
        Get
            Return _statisRokUkonceniaVzdelania
        End Get
        Set(value As String)
            SetPropertyValue("StatisRokUkonceniaVzdelania", _statisRokUkonceniaVzdelania, value)
        End Set
    End Property

    Private _statisKodSkoly As tcisSkoly
    <ShowInGrid(ShowInGrid:=InGrid.Yes)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "StatisKodSkoly", "Kód školy")>
    <GroupField(STR_Statistika)>
    Public Property StatisKodSkoly As tcisSkoly
        Get
            Return _statisKodSkoly
        End Get
        Set(value As tcisSkoly)
            SetPropertyValue("StatisKodSkoly", _statisKodSkoly, value)
        End Set
    End Property

    Private _statisKodOdbVzdelania As tcisKOV
    <ShowInGrid(ShowInGrid:=InGrid.Yes)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "StatisKodOdbVzdelania", "Kód odboru vzdelania")>
    <GroupField(STR_Statistika)>
    Public Property StatisKodOdbVzdelania As tcisKOV
        Get
            Return _statisKodOdbVzdelania
        End Get
        Set(value As tcisKOV)
            SetPropertyValue("StatisKodOdbVzdelania", _statisKodOdbVzdelania, value)
        End Set
    End Property

    Private _velkostObuv As String
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VelkostObuv", "Veľkosť obuvi")>
    <GroupField("Osobné údaje")>
    Public Property VelkostObuv As String
        Get
            Return _velkostObuv
        End Get
        Set(value As String)
            SetPropertyValue("VelkostObuv", _velkostObuv, value)
        End Set
    End Property

    Private _velkostOdev As String
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VelkostOdev", "Veľkosť odevu")>
    <GroupField("Osobné údaje")>
    Public Property VelkostOdev As String
        Get
            Return _velkostOdev
        End Get
        Set(value As String)
            SetPropertyValue("VelkostOdev", _velkostOdev, value)
        End Set
    End Property

    ''' <summary>
    ''' Together with DniPredNastupom this holds prior service as separate whole years and days; the
    ''' two values are set independently and nothing here normalizes days above a year.
    ''' </summary>
    Private _rokyPredNastupom As Integer
    <ShowInGrid(ShowInGrid:=InGrid.Yes)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "RokyPredNastupom", "Roky pred nástupom")>
    Public Property RokyPredNastupom As Integer
        Get
            Return _rokyPredNastupom
        End Get
        Set(value As Integer)
            SetPropertyValue("RokyPredNastupom", _rokyPredNastupom, value)
        End Set
    End Property

    Private _dniPredNastupom As Integer
    <ShowInGrid(ShowInGrid:=InGrid.Yes)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "DniPredNastupom", "Dni pred nástupom")>
    Public Property DniPredNastupom As Integer
        Get
            Return _dniPredNastupom
        End Get
        Set(value As Integer)
            SetPropertyValue("DniPredNastupom", _dniPredNastupom, value)
        End Set
    End Property


    ''' <summary>
    ''' The three MzdyZamok properties record a lock on this employee's payroll by date, period text
    ''' and user name; they are only stored here and set or checked by other code.
    ''' </summary>
    Private _mzdyZamokDatum As Date
    <ShowInGrid(ShowInGrid:=InGrid.Auto)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "MzdyZamokDatum", "Mzdy zámok dátum")>
    Public Property MzdyZamokDatum As Date
        Get
            Return _mzdyZamokDatum
        End Get
        Set(value As Date)
            SetPropertyValue("MzdyZamokDatum", _mzdyZamokDatum, value)
        End Set
    End Property

    Private _mzdyZamokObdobie As String
    <ShowInGrid(ShowInGrid:=InGrid.Auto)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "MzdyZamokObdobie", "Mzdy zámok obdobie")>
    Public Property MzdyZamokObdobie As String
        Get
            Return _mzdyZamokObdobie
        End Get
        Set(value As String)
            SetPropertyValue("MzdyZamokObdobie", _mzdyZamokObdobie, value)
        End Set
    End Property

    Private _mzdyZamokUser As String
    <ShowInGrid(ShowInGrid:=InGrid.Auto)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "MzdyZamokUser", "Mzdy zámok user")>
    Public Property MzdyZamokUser As String
        Get
            Return _mzdyZamokUser
        End Get
        Set(value As String)
            SetPropertyValue("MzdyZamokUser", _mzdyZamokUser, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns the parameter record valid for this employee at the current validity date, or
    ''' Nothing while an export is running or when the session has no AplikaciaData.
    ''' </summary>
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "PamKmenParametre", "PamKmenParametre")>
    Public Property PamKmenParametre As tPamKmenParametre
        Get
            If Not Uow.PrebiehaExport Then
                If DirectCast(DirectCast(Session, UnitOfWorkEcoSun), UnitOfWorkSun).AplikaciaData IsNot Nothing Then
                    ' The validity date is tKmen.Platnost when that shared value is set; otherwise
                    ' it is day 1 of the application's year and ROT period, e.g. period 3 gives
                    ' day 1 of month 3 of that year.
                    Dim tmpPlatnostOd As Date = IIf(Not IsNothing(tKmen.Platnost), CDate(tKmen.Platnost), New Date(DirectCast(DirectCast(Session, UnitOfWorkEcoSun), UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok, DirectCast(DirectCast(Session, UnitOfWorkEcoSun), UnitOfWorkSun).AplikaciaData.ROT.Obdobie, 1))
                    ' Reuse the cached record only when it starts exactly on that date; any other
                    ' date forces a new lookup below.
                    If Not IsNothing(_parametrePamKmen) AndAlso _parametrePamKmen.Od = tmpPlatnostOd Then
                        Return _parametrePamKmen
                    Else
                        ' PlatnyZaznam looks up the tPamKmenParametre of this employee (Rodic
                        ' equal to this Oid) that is valid at the validity date, comparing on the
                        ' Od field. Outside a transaction it always runs here; inside one it runs
                        ' only when nothing is cached or the cached record's Od differs.
                        If Not Session.InTransaction Then
                            _parametrePamKmen = DirectCast(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamKmenParametre), Session, tmpPlatnostOd, CriteriaOperator.Parse("Rodic=?", Oid), "Od"), tPamKmenParametre)
                        Else
                            If IsNothing(_parametrePamKmen) Then
                                _parametrePamKmen = DirectCast(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamKmenParametre), Session, tmpPlatnostOd, CriteriaOperator.Parse("Rodic=?", Oid), "Od"), tPamKmenParametre)
                            ElseIf _parametrePamKmen.Od <> tmpPlatnostOd Then
                                _parametrePamKmen = DirectCast(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamKmenParametre), Session, tmpPlatnostOd, CriteriaOperator.Parse("Rodic=?", Oid), "Od"), tPamKmenParametre)
                            End If
                        End If
                        ' When no record is valid yet, a new one is created for this employee
                        ' starting at the validity date, with month and year copied from that date
                        ' and PrepocitatOdvodyOd cleared.
                        If IsNothing(_parametrePamKmen) Then
                            _parametrePamKmen = New tPamKmenParametre(Session)
                            ' An employee that has not been given an Oid yet gets one first, so
                            ' the new parameter record's Rodic reference points at a keyed object.
                            If Oid = Nothing Then
                                Oid = Guid.NewGuid
                            End If
                            _parametrePamKmen.Rodic = Me
                            _parametrePamKmen.Od = tmpPlatnostOd
                            _parametrePamKmen.Mesiac = tmpPlatnostOd.Month
                            _parametrePamKmen.Rok = tmpPlatnostOd.Year
                            _parametrePamKmen.PrepocitatOdvodyOd = Nothing
                        ElseIf _parametrePamKmen.Od <> tmpPlatnostOd Then
                            _parametrePamKmen.Oid = Guid.NewGuid
                            _parametrePamKmen.Od = tmpPlatnostOd
                            _parametrePamKmen.Mesiac = tmpPlatnostOd.Month
                            _parametrePamKmen.Rok = tmpPlatnostOd.Year
                            _parametrePamKmen.PrepocitatOdvodyOd = Nothing
                        End If
                    End If
                    Return _parametrePamKmen
                Else
                    Return Nothing
                End If
            Else
                Return Nothing
            End If
        End Get
        Set(value As tPamKmenParametre)
            ' The setter writes into the same cache field the getter uses, so a value set here is
            ' returned by the next read only if its Od equals the current validity date; otherwise
            ' the getter replaces it.
            SetPropertyValue("PamKmenParametre", _parametrePamKmen, value)
        End Set
    End Property
    Private _MailOsobny As tKomunikacneCislo
    ''' <summary>
    ''' Personal e-mail contact; MailZamestnanca prefers it over the base Mail contact.
    ''' </summary>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "MailOsobny", "Mail osobný")>
    <GroupField("Kontaktné údaje")>
    <Nekopirovat()>
    Public Property MailOsobny As tKomunikacneCislo
        Get
            Return _MailOsobny
        End Get
        Set(value As tKomunikacneCislo)
            SetPropertyValue("MailOsobny", _MailOsobny, value)
        End Set
    End Property
    ''' <summary>
    ''' Cache shared by the PamKmenParametre getter and setter; it holds the last record resolved or
    ''' assigned for this instance.
    ''' </summary>
    Private _parametrePamKmen As tPamKmenParametre

    Private _zaciatokSporeniaSOLLATRA As Date
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "ZaciatokSporeniaSOLLATRA", "Začiatok sporenia v SOLLATRA")>
    Public Property ZaciatokSporeniaSOLLATRA As Date
        Get
            Return _zaciatokSporeniaSOLLATRA
        End Get
        Set(value As Date)
            SetPropertyValue("ZaciatokSporeniaSOLLATRA", _zaciatokSporeniaSOLLATRA, value)
        End Set
    End Property

    Private _dochodkovyVekDatum As Date
    ''' <summary>
    ''' Date the employee reaches pension age; a plain stored value, not calculated from the birth
    ''' date here.
    ''' </summary>
    <ShowInGrid(ShowInGrid:=InGrid.Yes)>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "DochodkovyVekDatum", "Dátum dovŕšenia dôchodkového veku")>
    Public Property DochodkovyVekDatum As Date
        Get
            Return _dochodkovyVekDatum
        End Get
        Set(value As Date)
            SetPropertyValue("DochodkovyVekDatum", _dochodkovyVekDatum, value)
        End Set
    End Property

    ''' <summary>
    ''' Each Vzdelan alias turns the chosen education code into a tick: 'X' when
    ''' StatisNajvyssieVzdelanie has the listed code, an empty string when it has another code or is
    ''' not set. Here code 'A' gives 'X'.
    ''' </summary>
    <PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='A','X',''))")>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanNeukoncene", "Vzdelanie neukončené")>
    <GroupField("Osobné údaje")>
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    Public ReadOnly Property VzdelanNeukoncene As String
        Get
            Return EvaluateAlias("VzdelanNeukoncene")
        End Get
    End Property

    <PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='B','X',''))")>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanZakladne", "Vzdelanie základné")>
    <GroupField("Osobné údaje")>
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    Public ReadOnly Property VzdelanZakladne As String
        Get
            Return EvaluateAlias("VzdelanZakladne")
        End Get
    End Property
    ''' <summary>
    ''' This alias matches code 'D' while the next one matches 'C', so the order of properties does
    ''' not follow the letter order of the codes.
    ''' </summary>
    <PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='D','X',''))")>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanNizsieStredOdbor", "Vzdelanie nižšie stredné odborné")>
    <GroupField("Osobné údaje")>
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    Public ReadOnly Property VzdelanNizsieStredOdbor As String
        Get
            Return EvaluateAlias("VzdelanNizsieStredOdbor")
        End Get
    End Property
    <PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='C','X',''))")>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanStredneOdborne", "Vzdelanie stredné odborné")>
    <GroupField("Osobné údaje")>
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    Public ReadOnly Property VzdelanStredneOdborne As String
        Get
            Return EvaluateAlias("VzdelanStredneOdborne")
        End Get
    End Property

    ''' <summary>
    ''' This is the only education alias that accepts two codes: either 'E' or 'G' gives 'X'.
    ''' </summary>
    <PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='E' Or StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='G','X',''))")>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanUplnStredOdbor", "Vzdelanie úplné stredné odborné")>
    <GroupField("Osobné údaje")>
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    Public ReadOnly Property VzdelanUplnStredOdbor As String
        Get
            Return EvaluateAlias("VzdelanUplnStredOdbor")
        End Get
    End Property
    <PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='F','X',''))")>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanUplnStredVseob", "Vzdelanie stredné všeobecné")>
    <GroupField("Osobné údaje")>
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    Public ReadOnly Property VzdelanUplnStredVseob As String
        Get
            Return EvaluateAlias("VzdelanUplnStredVseob")
        End Get
    End Property
    <PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='H','X',''))")>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanVyssieOdborne", "Vzdelanie vyššie odborné")>
    <GroupField("Osobné údaje")>
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    Public ReadOnly Property VzdelanVyssieOdborne As String
        Get
            Return EvaluateAlias("VzdelanVyssieOdborne")
        End Get
    End Property
    <PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='I','X',''))")>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanVS1Stup", "Vzdelanie VS 1. stupeň")>
    <GroupField("Osobné údaje")>
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    Public ReadOnly Property VzdelanVS1Stup As String
        Get
            Return EvaluateAlias("VzdelanVS1Stup")
        End Get
    End Property
    <PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='J','X',''))")>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanVS2Stup", "Vzdelanie VS 2. stupeň")>
    <GroupField("Osobné údaje")>
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    Public ReadOnly Property VzdelanVS2Stup As String
        Get
            Return EvaluateAlias("VzdelanVS2Stup")
        End Get
    End Property
    <PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='K','X',''))")>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanVS3Stup", "Vzdelanie VS 3. stupeň")>
    <GroupField("Osobné údaje")>
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    Public ReadOnly Property VzdelanVS3Stup As String
        Get
            Return EvaluateAlias("VzdelanVS3Stup")
        End Get
    End Property

    ''' <summary>
    ''' Returns the home address when it is set and falls back to the postal address otherwise; if
    ''' both are missing the result is Nothing.
    ''' </summary>
    <PersistentAlias("iif(IsNull(DomacaAdresa),PostovaAdresa,DomacaAdresa)")>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "AdresaZamestnanca", "Adresa zamestnanca")>
    <GroupField("Kontaktné údaje")>
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    Public ReadOnly Property AdresaZamestnanca As tAdresa
        Get
            Return EvaluateAlias("AdresaZamestnanca")
        End Get
    End Property
    ''' <summary>
    ''' Returns the personal e-mail when set, otherwise the Mail contact from the base record.
    ''' </summary>
    <PersistentAlias("iif(IsNull(MailOsobny),Mail,MailOsobny)")>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "MailZamestnanca", "E-mail zamestnanca")>
    <GroupField("Kontaktné údaje")>
    <ShowInGrid(ShowInGrid:=InGrid.No)>
    Public ReadOnly Property MailZamestnanca As tKomunikacneCislo
        Get
            Return EvaluateAlias("MailZamestnanca")
        End Get
    End Property

    ''' <summary>
    ''' Aggregated association, so XPO treats the employment relations as owned by this employee and
    ''' deletes them with it; the collection is also what OnSaving reads to derive the hire and exit
    ''' dates.
    ''' </summary>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "PracovnePomery", "Pracovné pomery")>
    <Aggregated(), Association("Zamestnanec-PracovnyVztah", GetType(tPamPracovnyPomer))>
    Public ReadOnly Property PracovnePomery() As XPCollectionSun
        Get
            Return DirectCast(GetCollection("PracovnePomery"), XPCollectionSun)
        End Get
    End Property

    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "Rodina", "Rodina")>
    <Aggregated(), Association("PamKmen-Rodina", GetType(tPamRodina))>
    Public ReadOnly Property Rodina() As XPCollectionSun
        Get
            Return DirectCast(GetCollection("Rodina"), XPCollectionSun)
        End Get
    End Property

    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "Zrazky", "Zrážky")>
    <Aggregated(), Association("Zamestnanec-PamZrazky", GetType(tPamZrazky))>
    Public ReadOnly Property Zrazky() As XPCollectionSun
        Get
            Return DirectCast(GetCollection("Zrazky"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Every parameter record of this employee across all validity dates, whereas PamKmenParametre
    ''' returns only the one valid at the current date.
    ''' </summary>
    <DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VsetkyPamKmenParametre", "Všetky PamKmenParametre")>
    <Aggregated(), Association("Zamestnanec-Parametre", GetType(tPamKmenParametre))>
    Public ReadOnly Property VsetkyPamKmenParametre As XPCollectionSun
        Get
            Return DirectCast(GetCollection("VsetkyPamKmenParametre"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' The Fields helper instance is created on the first read and then reused; the shared field is
    ''' not locked, so two threads reading it first at the same moment may each build one.
    ''' </summary>
    Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    

    ''' <summary>
    ''' Builds criteria operands with full nested paths: each property passes its field name through
    ''' GetNestedName, so a path reached from another class, for example through a relation, gets
    ''' the correct prefix.
    ''' </summary>
    Public Class FieldsClass
        Inherits tKmen.FieldsClass

        Sub New()
        End Sub

        Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Each FieldName constant holds the property name used in criteria strings, so code
        ''' building criteria does not repeat the literal.
        ''' </summary>
        Public Const PamKmenParametreFieldName = "PamKmenParametre"
        Public ReadOnly Property PamKmenParametre() As OperandProperty
            Get
                Return New FieldsClass(GetNestedName(PamKmenParametreFieldName))
            End Get
        End Property
        Public Const PohlavieFieldName = "Pohlavie"
        Public ReadOnly Property Pohlavie() As OperandProperty
            Get
                Return New FieldsClass(GetNestedName(PohlavieFieldName))
            End Get
        End Property
        Public Const RodneCisloZPFieldName = "RodneCisloZP"
        Public ReadOnly Property RodneCisloZP() As OperandProperty
            Get
                Return New FieldsClass(GetNestedName(RodneCisloZPFieldName))
            End Get
        End Property


        Public Const PracovnePomeryFieldName = "PracovnePomery"
        ''' <summary>
        ''' Collection and reference members return the FieldsClass of the target type, which lets
        ''' criteria continue into that type's own properties.
        ''' </summary>
        Public ReadOnly Property PracovnePomery() As tPamPracovnyPomer.FieldsClass
            Get
                Return New tPamPracovnyPomer.FieldsClass(GetNestedName(PracovnePomeryFieldName))
            End Get
        End Property
        Public Const RodinaFieldName = "Rodina"
        Public ReadOnly Property Rodina() As tPamRodina.FieldsClass
            Get
                Return New tPamRodina.FieldsClass(GetNestedName(RodinaFieldName))
            End Get
        End Property
        Public Const HesloElektronickyFieldName = "HesloElektronicky"
        Public ReadOnly Property HesloElektronicky() As OperandProperty
            Get
                Return New FieldsClass(GetNestedName(HesloElektronickyFieldName))
            End Get
        End Property
        Public Const StatisNajvyssieVzdelanieFieldName = "StatisNajvyssieVzdelanie"
        Public ReadOnly Property StatisNajvyssieVzdelanie() As tNajvyssieVzdelanieTR.FieldsClass
            Get
                Return New tNajvyssieVzdelanieTR.FieldsClass(GetNestedName(StatisNajvyssieVzdelanieFieldName))
            End Get
        End Property
        Public Const StatisRokUkonceniaVzdelaniaFieldName = "StatisRokUkonceniaVzdelania"
        Public ReadOnly Property StatisRokUkonceniaVzdelania() As OperandProperty
            Get
                Return New FieldsClass(GetNestedName(StatisRokUkonceniaVzdelaniaFieldName))
            End Get
        End Property
        Public Const StatisKodSkolyFieldName = "StatisKodSkoly"
        Public ReadOnly Property StatisKodSkoly() As tcisSkoly.FieldsClass
            Get
                Return New tcisSkoly.FieldsClass(GetNestedName(StatisKodSkolyFieldName))
            End Get
        End Property
        Public Const StatisKodOdbVzdelaniaFieldName = "StatisKodOdbVzdelania"
        Public ReadOnly Property StatisKodOdbVzdelania() As tcisKOV.FieldsClass
            Get
                Return New tcisKOV.FieldsClass(GetNestedName(StatisKodOdbVzdelaniaFieldName))
            End Get
        End Property


        Public Const VelkostObuvFieldName = "VelkostObuv"
        Public ReadOnly Property VelkostObuv() As OperandProperty
            Get
                Return New FieldsClass(GetNestedName(VelkostObuvFieldName))
            End Get
        End Property
        Public Const VelkostOdevFieldName = "VelkostOdev"
        Public ReadOnly Property VelkostOdev() As OperandProperty
            Get
                Return New FieldsClass(GetNestedName(VelkostOdevFieldName))
            End Get
        End Property

        Public Const ZrazkyFieldName = "Zrazky"
        Public ReadOnly Property Zrazky() As tPamZrazky.FieldsClass
            Get
                Return New tPamZrazky.FieldsClass(GetNestedName(ZrazkyFieldName))
            End Get
        End Property

        ''' <summary>
        ''' From here the operands are plain OperandProperty instances, since these are scalar
        ''' values with no nested paths to follow.
        ''' </summary>
        Public Const RokyPredNastupomFieldName = "RokyPredNastupom"
        Public ReadOnly Property RokyPredNastupom() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(RokyPredNastupomFieldName))
            End Get
        End Property

        Public Const DniPredNastupomFieldName = "DniPredNastupom"
        Public ReadOnly Property DniPredNastupom() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DniPredNastupomFieldName))
            End Get
        End Property

        Public Const ZaciatokSporeniaSOLLATRAFieldName = "ZaciatokSporeniaSOLLATRA"
        Public ReadOnly Property ZaciatokSporeniaSOLLATRA() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZaciatokSporeniaSOLLATRAFieldName))
            End Get
        End Property

        Public Const MzdyZamokDatumFieldName = "MzdyZamokDatum"
        Public ReadOnly Property MzdyZamokDatum() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MzdyZamokDatumFieldName))
            End Get
        End Property

        Public Const MzdyZamokObdobieFieldName = "MzdyZamokObdobie"
        Public ReadOnly Property MzdyZamokObdobie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MzdyZamokObdobieFieldName))
            End Get
        End Property

        Public Const MzdyZamokUserFieldName = "MzdyZamokUser"
        Public ReadOnly Property MzdyZamokUser() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MzdyZamokUserFieldName))
            End Get
        End Property
        Public Const VypocitaneFieldName = "Vypocitane"
        Public ReadOnly Property Vypocitane() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VypocitaneFieldName))
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Unless application logic is switched off, the Zamestnanec flag and the hire and exit dates
    ''' are rebuilt from the employment relations on every save; the base OnSaving runs afterwards
    ''' in both cases.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If Not AplikacnaLogikaVypnuta Then
            Zamestnanec = True
            Select Case PracovnePomery.Count
                ' Without any relation the record is not treated as an employee and both dates are
                ' cleared.
                Case 0 : Zamestnanec = False : DatumVystupu = Nothing : DatumNastupu = Nothing
                ' With one relation the hire date is its Zaciatok and the exit date is its Koniec,
                ' or cleared when that relation has no end.
                Case 1 : DatumNastupu = DirectCast(PracovnePomery(0), tPamPracovnyPomer).Zaciatok : If DirectCast(PracovnePomery(0), tPamPracovnyPomer).Koniec <> Nothing Then DatumVystupu = DirectCast(PracovnePomery(0), tPamPracovnyPomer).Koniec Else DatumVystupu = Nothing
                Case > 1
                    ' The current sort order is kept so that it can be put back after the two
                    ' temporary sorts below.
                    Dim LSorting = PracovnePomery.Sorting
                    ' Sorting by Zaciatok ascending puts the earliest start first; e.g. relations
                    ' starting in months 1 and 8 give the month 1 start as the hire date.
                    PracovnePomery.Sorting.Add(New DevExpress.Xpo.SortProperty("Zaciatok", DevExpress.Xpo.DB.SortingDirection.Ascending))
                    DatumNastupu = DirectCast(PracovnePomery(0), tPamPracovnyPomer).Zaciatok
                    ' The ascending sort is reset before the Koniec sort is added, so the second
                    ' lookup is ordered by end date alone.
                    PracovnePomery.Sorting = Nothing

                    PracovnePomery.Sorting.Add(New DevExpress.Xpo.SortProperty("Koniec", DevExpress.Xpo.DB.SortingDirection.Descending))
                    ' With end dates in descending order, the first relation with an end date
                    ' supplies the latest one as the exit date; when the first relation has no end
                    ' date this line leaves DatumVystupu as it was.
                    If DirectCast(PracovnePomery(0), tPamPracovnyPomer).Koniec <> Nothing Then DatumVystupu = DirectCast(PracovnePomery(0), tPamPracovnyPomer).Koniec
                    ' When the relation sorted last has no end date, the exit date is cleared, so
                    ' a relation still open in that position means the employee has not left.
                    If DirectCast(PracovnePomery(PracovnePomery.Count - 1), tPamPracovnyPomer).Koniec = Nothing Then DatumVystupu = Nothing
                    ' Restoring the saved sort leaves the collection ordered as before for any
                    ' code or grid that reads it after saving.
                    PracovnePomery.Sorting = LSorting
                    LSorting = Nothing
            End Select

            If DomacaAdresa Is Nothing AndAlso PostovaAdresa IsNot Nothing Then
            End If

        End If
        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' When the employee still has employment relations, the unit of work's Nemazat flag is set
    ''' before the base Delete runs; the base class and the unit of work decide what that flag
    ''' changes.
    ''' </summary>
    Public Overrides Sub Delete()
        If PracovnePomery.Count > 0 Then
            DirectCast(Uow, UnitOfWorkSun).Nemazat = True
        End If
        MyBase.Delete()
    End Sub

End Class
End Namespace
