' Holds an employee master record on top of tKmen, stored in the parent table, and adds personal,
' statistical, contact and payroll-lock fields. Several read-only flags ask the payroll data for
' the application's current year and period, taken from Uow.AplikaciaData, and keep the first
' answer for the life of the object. PamKmenParametre returns the parameter record valid for the
' current date, loading or creating it on demand. OnSaving works out employment dates and flags
' address or account changes, and OnSaved uses those flags to create registration records before
' it commits the unit of work. The nested FieldsClass builds typed criteria operands over these
' properties.
#Region " Imports "

Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.BaseWin
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Linq

#End Region

''' <summary>
''' Datová trieda pre tabuľku Zamestnanec
''' <para>Pamäticevý kmenový záznam tabuľky Zamestnanci</para>
''' </summary>
<MapInheritance(MapInheritanceType.ParentTable)>
<NazovTabulky("Zamestnanec", "Zamestnanci"),
 Aplikacia(eAplikaciaTyp.EcoSUN),
 TypTabulky(TypTabulkyAttribute.Ciselnik.SuborovaTabulka)>
Public Class tPamKmen
	Inherits tKmen

	''' <summary>
	''' Shared by all instances and excluded from persistence, so it holds a form type rather than
	''' employee data.
	''' </summary>
	<NonPersistent()>
	Public Shared EditForm As Type

	<NonPersistent()>
	Public Shared GridForm As Type

	''' <summary>
	''' Group caption shared by the education and school fields so they appear together under one
	''' heading.
	''' </summary>
	Const STR_Statistika As String = "Údaje pre štatistiku"

	''' <summary>
	''' Each new instance registers a fresh tPamKmenValidator with ValidatorGlobal and binds the
	''' returned validator through InitValidator, so validation is ready before any property is set.
	''' </summary>
	Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
		Dim val = ValidatorGlobal.PridajValidator(New tPamKmenValidator)
		InitValidator(val)
	End Sub

	Dim _dicZamestnanec As String
	<ShowInGrid(InGrid.ViewSkryty),
	 Size(100),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "DicZamestnanec", "DIČ zamestnanca"),
	 GroupField("Osobné údaje")>
	Public Property DicZamestnanec As String
		Get
			Return _dicZamestnanec
		End Get
		Set
			' SetPropertyValue updates the backing field and raises the XPO change notification,
			' which marks the object modified so the value is saved on commit; every persistent
			' setter below follows this pattern.
			SetPropertyValue(Of String)(NameOf(DicZamestnanec), _dicZamestnanec, Value)
		End Set
	End Property

	Dim _statNarodenia As tStat
	<DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "StatNarodenia", "Štát narodenia"),
	 GroupField("Osobné údaje")>
	Public Property StatNarodenia As tStat
		Get
			Return _statNarodenia
		End Get
		Set
			SetPropertyValue(Of tStat)(NameOf(StatNarodenia), _statNarodenia, Value)
		End Set
	End Property

	Dim _cudzinecBezPobytuSR As Boolean
	<DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "CudzinecBezPobytuSR", "Cudzinec bez pobytu v SR"),
	 GroupField("Osobné údaje")>
	Public Property CudzinecBezPobytuSR As Boolean
		Get
			Return _cudzinecBezPobytuSR
		End Get
		Set
			SetPropertyValue(Of Boolean)(NameOf(CudzinecBezPobytuSR), _cudzinecBezPobytuSR, Value)
		End Set
	End Property

	''' <summary>
	''' The alias turns a null or empty DicZamestnanec into an empty string and trims it, so grids
	''' and criteria get a string rather than null; for example " 123 " becomes "123".
	''' </summary>
	<PersistentAlias("Trim(iif(IsNullOrEmpty(DicZamestnanec),'',DicZamestnanec))"),
	 ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "DICznec", "DIČ zamestnanec"),
	 GroupField("Osobné údaje")>
	Public ReadOnly Property DICznec As String
		Get
			Return EvaluateAlias("DICznec")
		End Get
	End Property

	''' <summary>
	''' The alias is False only when the citizenship state code is 703 and True for any other code,
	''' so grids can filter on it without loading the state object.
	''' </summary>
	<PersistentAlias("IIf(StatObcianstvo.StatKod = 703, False,True)"),
	 ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "CudziStatnyObcan", "Cudzí štát. občan"),
	 GroupField("Osobné údaje")>
	Public ReadOnly Property CudziStatnyObcan As Boolean
		Get
			Return EvaluateAlias("CudziStatnyObcan")
		End Get
	End Property

	''' <summary>
	''' A value field paired with a loaded flag, so the payroll query runs at most once per object
	''' instance.
	''' </summary>
	Dim _Vypocitane As Boolean
	Dim _NacitanyVypocitane As Boolean
	<ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "Vypocitane", "Vypočítaná mzda")>
	Public ReadOnly Property Vypocitane As Boolean
		Get
			' The flag is set before the application data check, so if that data is absent on the
			' first read the property stays False for this instance even after the data appears.
			If _NacitanyVypocitane = True Then Return _Vypocitane
			_NacitanyVypocitane = True
			If IsNothing(Uow.AplikaciaData) Then Return _Vypocitane
			' Any() is True when at least one payroll calculation row exists whose employment
			' relationship belongs to this employee and whose Rok and Mesiac match the
			' application's ROT year and period; the year is converted with CInt before the
			' comparison.
			_Vypocitane = (From p As tPamMzdyVypocet In Uow.Query(Of tPamMzdyVypocet)
										 Where _
		p.PracPomer.Zamestnanec.Oid = Me.Oid _
									 And p.Rok = CInt(CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok) _
									 And p.Mesiac = CType(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie _
										 Select p).Any
			Return _Vypocitane
		End Get
	End Property

	Dim _Uzavierka As Boolean
	Dim _NacitanyUzavierka As Boolean
	<ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "Uzavierka", "Uzávierka")>
	Public ReadOnly Property Uzavierka As Boolean
		Get
			If _NacitanyUzavierka = True Then Return _Uzavierka
			_NacitanyUzavierka = True
			If IsNothing(Uow.AplikaciaData) Then Return _Uzavierka
			' Same query as Vypocitane with the extra condition Uzamknute = True, so a True here
			' for a period implies Vypocitane is True for the same period.
			_Uzavierka = (From p As tPamMzdyVypocet In Uow.Query(Of tPamMzdyVypocet)
										 Where _
		p.PracPomer.Zamestnanec.Oid = Me.Oid _
									 And p.Rok = CInt(CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok) _
									 And p.Mesiac = CType(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie _
									 And p.Uzamknute = True _
										 Select p).Any
			Return _Uzavierka
		End Get
	End Property


	''' <summary>
	''' Cached like Vypocitane: the count is evaluated once per instance and reused on later reads.
	''' </summary>
	Dim _AktivnyPP As Boolean
	Dim _NacitanyAktivnyPP As Boolean
	<ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "AktivnyPP", "Aktívny PP")>
	Public ReadOnly Property AktivnyPP As Boolean
		Get
			If _NacitanyAktivnyPP = True Then Return _AktivnyPP
			_NacitanyAktivnyPP = True
			If IsNothing(Uow.AplikaciaData) Then Return _AktivnyPP
			' Uow.Evaluate counts this employee's employment relationships whose Koniec is null or
			' falls on or after the first day of the current period. For period 3 the limit is the
			' 1st of month 3, so a relationship ending on the 15th of month 3 still counts and one
			' ending on the last day of month 2 does not.
			_AktivnyPP = CInt(Uow.Evaluate(GetType(tPamPracovnyPomer),
																			CriteriaOperator.Parse("Count()"),
																			CriteriaOperator.Parse("Zamestnanec.Oid=? And (IsNull(Koniec) Or Koniec>=?)",
																														 Oid,
																				New Date(
																					CInt(CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok),
																					CType(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie,
																					1)))) > 0
			Return _AktivnyPP
		End Get
	End Property


	''' <summary>
	''' The aggregate joins every tPamPracovnyPomer whose Zamestnanec is this record ([^.Oid] refers
	''' to the outer object) and returns the largest AktivnyPPpreML among them.
	''' </summary>
	<PersistentAlias("[<tPamPracovnyPomer>][^.Oid = Zamestnanec].Max(AktivnyPPpreML)"),
	DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "AktivnyPPpreML", "Aktívny PP pre ML")>
	Public ReadOnly Property AktivnyPPpreML As Int32
		Get
			Return EvaluateAlias("AktivnyPPpreML")
		End Get
	End Property


	Dim _rodneCisloZP As String
	<ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "RodneCisloZP", "Rodné číslo pre ZP"),
	 GroupField("Osobné údaje")>
	Public Property RodneCisloZP As String
		Get
			Return _rodneCisloZP
		End Get
		Set
			SetPropertyValue(Of String)(NameOf(RodneCisloZP), _rodneCisloZP, Value)
		End Set
	End Property

	''' <summary>
	''' Persisted under the column name SocialnaPoistovnaOrg, so queries on the database side must
	''' use that name instead of the property name.
	''' </summary>
	Dim _socPoistovna As tSocPoistovna
	<ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "SocialnaPoistovna", "Sociálna poisťovňa"),
	 Persistent("SocialnaPoistovnaOrg")>
	Public Property SocPoistovna As tSocPoistovna
		Get
			Return _socPoistovna
		End Get
		Set
			SetPropertyValue(Of tSocPoistovna)(NameOf(SocPoistovna), _socPoistovna, Value)
		End Set
	End Property


	Dim _hesloElektronicky As String
	''' <summary>
	''' Hidden in grid views; it is stored like the other string properties.
	''' </summary>
	<ShowInGrid(InGrid.ViewHiden),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "HesloElektronicky", "Heslo elektronický")>
	Public Property HesloElektronicky As String
		Get
			Return _hesloElektronicky
		End Get
		Set
			SetPropertyValue(Of String)(NameOf(HesloElektronicky), _hesloElektronicky, Value)
		End Set
	End Property


	Dim _statisNajvyssieVzdelanie As tNajvyssieVzdelanieTR
	<ShowInGrid(InGrid.ViewHiden),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "StatisNajvyssieVzdelanie", "Najvyššie vzdelanie"),
	 GroupField(STR_Statistika)>
	Public Property StatisNajvyssieVzdelanie As tNajvyssieVzdelanieTR
		Get
			Return _statisNajvyssieVzdelanie
		End Get
		Set
			SetPropertyValue(Of tNajvyssieVzdelanieTR)(NameOf(StatisNajvyssieVzdelanie), _statisNajvyssieVzdelanie, Value)
		End Set
	End Property




	''' <summary>
	''' Size(4) limits the column to four characters, enough for a year written in digits.
	''' </summary>
	Dim _statisRokUkonceniaVzdelania As String
	<ShowInGrid(InGrid.ViewHiden),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "StatisRokUkonceniaVzdelania", "Rok ukončenia vzdelania"),
	 Size(4),
	 GroupField(STR_Statistika)>
	Public Property StatisRokUkonceniaVzdelania As String
		Get
			Return _statisRokUkonceniaVzdelania
		End Get
		Set
			SetPropertyValue(Of String)(NameOf(StatisRokUkonceniaVzdelania), _statisRokUkonceniaVzdelania, Value)
		End Set
	End Property

	Dim _statisKodSkoly As tcisSkoly
	<ShowInGrid(InGrid.ViewHiden),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "StatisKodSkoly", "Kód školy"),
	 GroupField(STR_Statistika)>
	Public Property StatisKodSkoly As tcisSkoly
		Get
			Return _statisKodSkoly
		End Get
		Set
			SetPropertyValue(Of tcisSkoly)(NameOf(StatisKodSkoly), _statisKodSkoly, Value)
		End Set
	End Property

	Dim _statisKodOdbVzdelania As tcisKOV
	<ShowInGrid(InGrid.ViewHiden),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "StatisKodOdbVzdelania", "Kód odboru vzdelania"),
	 GroupField(STR_Statistika)>
	Public Property StatisKodOdbVzdelania As tcisKOV
		Get
			Return _statisKodOdbVzdelania
		End Get
		Set
			SetPropertyValue(Of tcisKOV)(NameOf(StatisKodOdbVzdelania), _statisKodOdbVzdelania, Value)
		End Set
	End Property

	Dim _velkostObuv As String
	<ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VelkostObuv", "Veľkosť obuvi"),
	 GroupField("Osobné údaje")>
	Public Property VelkostObuv As String
		Get
			Return _velkostObuv
		End Get
		Set
			SetPropertyValue(Of String)(NameOf(VelkostObuv), _velkostObuv, Value)
		End Set
	End Property

	Dim _velkostOdev As String
	<ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VelkostOdev", "Veľkosť odevu"),
	 GroupField("Osobné údaje")>
	Public Property VelkostOdev As String
		Get
			Return _velkostOdev
		End Get
		Set
			SetPropertyValue(Of String)(NameOf(VelkostOdev), _velkostOdev, Value)
		End Set
	End Property

	Dim _rokyPredNastupom As Integer
	<ShowInGrid(InGrid.ViewHiden),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "RokyPredNastupom", "Roky pred nástupom")>
	Public Property RokyPredNastupom As Integer
		Get
			Return _rokyPredNastupom
		End Get
		Set
			SetPropertyValue(Of Integer)(NameOf(RokyPredNastupom), _rokyPredNastupom, Value)
		End Set
	End Property

	Dim _dniPredNastupom As Integer
	<ShowInGrid(InGrid.ViewHiden),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "DniPredNastupom", "Dni pred nástupom")>
	Public Property DniPredNastupom As Integer
		Get
			Return _dniPredNastupom
		End Get
		Set
			SetPropertyValue(Of Integer)(NameOf(DniPredNastupom), _dniPredNastupom, Value)
		End Set
	End Property

	Dim _mzdyZamokDatum As Date
	<ShowInGrid(InGrid.ViewSkryty),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "MzdyZamokDatum", "Mzdy zámok dátum")>
	Public Property MzdyZamokDatum As Date
		Get
			Return _mzdyZamokDatum
		End Get
		Set
			SetPropertyValue(Of Date)(NameOf(MzdyZamokDatum), _mzdyZamokDatum, Value)
		End Set
	End Property

	Dim _mzdyZamokObdobie As String
	<ShowInGrid(InGrid.ViewSkryty),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "MzdyZamokObdobie", "Mzdy zámok obdobie")>
	Public Property MzdyZamokObdobie As String
		Get
			Return _mzdyZamokObdobie
		End Get
		Set
			SetPropertyValue(Of String)(NameOf(MzdyZamokObdobie), _mzdyZamokObdobie, Value)
		End Set
	End Property

	Dim _mzdyZamokUser As String
	<ShowInGrid(InGrid.ViewSkryty),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "MzdyZamokUser", "Mzdy zámok user")>
	Public Property MzdyZamokUser As String
		Get
			Return _mzdyZamokUser
		End Get
		Set
			SetPropertyValue(Of String)(NameOf(MzdyZamokUser), _mzdyZamokUser, Value)
		End Set
	End Property

	''' <summary>
	''' Backing field for the cached parameter record; the getter replaces or re-dates it whenever
	''' its Od no longer matches the current date.
	''' </summary>
	Dim _parametrePamKmen As tPamKmenParametre
	<ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "PamKmenParametre", "PamKmenParametre")>
	Public Property PamKmenParametre As tPamKmenParametre
		Get

			' During an export the getter returns Nothing at once, so reading the property neither
			' queries nor creates a parameter record.
			If Uow.PrebiehaExport = True Then
				Return Nothing
			End If

			If IsNothing(CType(Session, UnitOfWorkEcoSun).AplikaciaData) = False Then
				' aktDatum is tKmen.Platnost when that shared value is set, otherwise the first
				' day of the application's current year and period. IIf evaluates both branches,
				' so the application data must be present even when Platnost is set; the enclosing
				' check guarantees that.
				Dim aktDatum As Date = IIf(Not IsNothing(tKmen.Platnost), CDate(tKmen.Platnost), New Date(
																				CInt(CType(CType(Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaBase).ROT.AppRok.Rok),
																				CType(CType(Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaBase).ROT.Obdobie,
																				1))
				' A cached record whose Od already equals aktDatum is returned without another
				' lookup.
				If Not IsNothing(_parametrePamKmen) Then
					If _parametrePamKmen.Od = aktDatum Then
						Return _parametrePamKmen
					End If
				End If

				If Session.InTransaction = False Then
					' PlatnyZaznam searches the tPamKmenParametre rows whose Rodic is this Oid for
					' the one valid at aktDatum, using Od as the valid-from field.
					_parametrePamKmen = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamKmenParametre), Session, aktDatum, CriteriaOperator.Parse("Rodic=?", Oid), "Od"), tPamKmenParametre)
				Else
					If IsNothing(_parametrePamKmen) Then
						_parametrePamKmen = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamKmenParametre), Session, aktDatum, CriteriaOperator.Parse("Rodic=?", Oid), "Od"), tPamKmenParametre)
					Else
						If _parametrePamKmen.Od <> aktDatum Then
							_parametrePamKmen = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tPamKmenParametre), Session, aktDatum, CriteriaOperator.Parse("Rodic=?", Oid), "Od"), tPamKmenParametre)
						End If
					End If
				End If

				' With no valid record found, a new one is created in the same session. The parent
				' gets an Oid first if it has none, so the Rodic reference has a key. Mesiac and
				' Rok come from aktDatum, so the 1st of month 5 gives Mesiac 5.
				If IsNothing(_parametrePamKmen) Then
					_parametrePamKmen = New tPamKmenParametre(CType(Session, UnitOfWorkEcoSun))
					If Oid = Guid.Empty Then Oid = Guid.NewGuid
					_parametrePamKmen.Rodic = Me
					_parametrePamKmen.Od = aktDatum
					_parametrePamKmen.Mesiac = aktDatum.Month
					_parametrePamKmen.Rok = aktDatum.Year
					_parametrePamKmen.PrepocitatOdvodyOd = Date.MinValue
				Else
					' A record found with an earlier Od is given a new Oid and re-dated to
					' aktDatum, with Mesiac, Rok and PrepocitatOdvodyOd reset, so edits land on a
					' record starting at the current date.
					If _parametrePamKmen.Od <> aktDatum Then
						_parametrePamKmen.Oid = Guid.NewGuid
						_parametrePamKmen.Od = aktDatum
						_parametrePamKmen.Mesiac = aktDatum.Month
						_parametrePamKmen.Rok = aktDatum.Year
						_parametrePamKmen.PrepocitatOdvodyOd = Date.MinValue
					End If
				End If
				Return _parametrePamKmen
			Else
				Return Nothing
			End If
		End Get
		Set
			' The setter stores whatever it receives without a date check; the next read replaces
			' it if its Od differs from aktDatum.
			SetPropertyValue(Of tPamKmenParametre)(NameOf(PamKmenParametre), _parametrePamKmen, Value)
		End Set
	End Property

	''' <summary>
	''' Used as the first choice in MailZamestnanca, before the base Mail.
	''' </summary>
	Dim _MailOsobny As tKomunikacneCislo
	<DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "MailOsobny", "Mail osobný"),
	 GroupField("Kontaktné údaje"),
	 Nekopirovat>
	Public Property MailOsobny As tKomunikacneCislo
		Get
			Return _MailOsobny
		End Get
		Set
			SetPropertyValue(Of tKomunikacneCislo)(NameOf(MailOsobny), _MailOsobny, Value)
		End Set
	End Property


	Dim _zaciatokSporeniaSOLLATRA As Date
	<ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "ZaciatokSporeniaSOLLATRA", "Začiatok sporenia v SOLLATRA")>
	Public Property ZaciatokSporeniaSOLLATRA As Date
		Get
			Return _zaciatokSporeniaSOLLATRA
		End Get
		Set
			SetPropertyValue(Of Date)(NameOf(ZaciatokSporeniaSOLLATRA), _zaciatokSporeniaSOLLATRA, Value)
		End Set
	End Property


	Dim _dochodkovyVekDatum As Date
	<ShowInGrid(InGrid.ViewHiden),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "DochodkovyVekDatum", "Dátum dovŕšenia dôchodkového veku")>
	Public Property DochodkovyVekDatum As Date
		Get
			Return _dochodkovyVekDatum
		End Get
		Set
			SetPropertyValue(Of Date)(NameOf(DochodkovyVekDatum), _dochodkovyVekDatum, Value)
		End Set
	End Property

	''' <summary>
	''' Each Vzdelan* alias yields 'X' when StatisNajvyssieVzdelanie has the code letter named in
	''' that alias and an empty string otherwise, including when no education is set. At most one of
	''' them is 'X' for a record, which suits one-column-per-level report layouts.
	''' </summary>
	<PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='A','X',''))"),
	 ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanNeukoncene", "Vzdelanie neukončené"),
	 GroupField("Osobné údaje")>
	Public ReadOnly Property VzdelanNeukoncene As String
		Get
			Return EvaluateAlias("VzdelanNeukoncene")
		End Get
	End Property
	<PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='B','X',''))"),
	 ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanZakladne", "Vzdelanie základné"),
	 GroupField("Osobné údaje")>
	Public ReadOnly Property VzdelanZakladne As String
		Get
			Return EvaluateAlias("VzdelanZakladne")
		End Get
	End Property
	<PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='D','X',''))"),
ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanNizsieStredOdbor", "Vzdelanie nižšie stredné odborné"),
	 GroupField("Osobné údaje")>
	Public ReadOnly Property VzdelanNizsieStredOdbor As String
		Get
			Return EvaluateAlias("VzdelanNizsieStredOdbor")
		End Get
	End Property
	<PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='C','X',''))"),
	 ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanStredneOdborne", "Vzdelanie stredné odborné"),
	 GroupField("Osobné údaje")>
	Public ReadOnly Property VzdelanStredneOdborne As String
		Get
			Return EvaluateAlias("VzdelanStredneOdborne")
		End Get
	End Property
	''' <summary>
	''' This level accepts either of two codes, E or G, so both show as 'X' in the same column.
	''' </summary>
	<PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='E' Or StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='G','X',''))"),
	 ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanUplnStredOdbor", "Vzdelanie úplné stredné odborné"),
	 GroupField("Osobné údaje")>
	Public ReadOnly Property VzdelanUplnStredOdbor As String
		Get
			Return EvaluateAlias("VzdelanUplnStredOdbor")
		End Get
	End Property
	<PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='F','X',''))"),
	 ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanUplnStredVseob", "Vzdelanie stredné všeobecné"),
	 GroupField("Osobné údaje")>
	Public ReadOnly Property VzdelanUplnStredVseob As String
		Get
			Return EvaluateAlias("VzdelanUplnStredVseob")
		End Get
	End Property
	<PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='H','X',''))"),
	 ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanVyssieOdborne", "Vzdelanie vyššie odborné"),
	 GroupField("Osobné údaje")>
	Public ReadOnly Property VzdelanVyssieOdborne As String
		Get
			Return EvaluateAlias("VzdelanVyssieOdborne")
		End Get
	End Property
	<PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='I','X',''))"),
	 ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanVS1Stup", "Vzdelanie VS 1. stupeň"),
	 GroupField("Osobné údaje")>
	Public ReadOnly Property VzdelanVS1Stup As String
		Get
			Return EvaluateAlias("VzdelanVS1Stup")
		End Get
	End Property
	<PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='J','X',''))"),
	 ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanVS2Stup", "Vzdelanie VS 2. stupeň"),
	 GroupField("Osobné údaje")>
	Public ReadOnly Property VzdelanVS2Stup As String
		Get
			Return EvaluateAlias("VzdelanVS2Stup")
		End Get
	End Property
	<PersistentAlias("iif(IsNull(StatisNajvyssieVzdelanie),'',Iif(StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod='K','X',''))"),
	 ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VzdelanVS3Stup", "Vzdelanie VS 3. stupeň"),
	 GroupField("Osobné údaje")>
	Public ReadOnly Property VzdelanVS3Stup As String
		Get
			Return EvaluateAlias("VzdelanVS3Stup")
		End Get
	End Property

	''' <summary>
	''' Returns DomacaAdresa when set and otherwise falls back to PostovaAdresa; both come from the
	''' base record.
	''' </summary>
	<PersistentAlias("iif(IsNull(DomacaAdresa),PostovaAdresa,DomacaAdresa)"),
	 ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "AdresaZamestnanca", "Adresa zamestnanca"),
	 GroupField("Kontaktné údaje")>
	Public ReadOnly Property AdresaZamestnanca As tAdresa
		Get
			Return EvaluateAlias("AdresaZamestnanca")
		End Get
	End Property


	''' <summary>
	''' Same fallback for e-mail: MailOsobny first, otherwise the base Mail.
	''' </summary>
	<PersistentAlias("iif(IsNull(MailOsobny),Mail,MailOsobny)"),
	 ShowInGrid(InGrid.ViewStart),
	 DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "MailZamestnanca", "E-mail zamestnanca"),
	 GroupField("Kontaktné údaje")>
	Public ReadOnly Property MailZamestnanca As tKomunikacneCislo
		Get
			Return EvaluateAlias("MailZamestnanca")
		End Get
	End Property

	''' <summary>
	''' Not cached, unlike Vypocitane: every read runs DovrsenyVekVsetkychDeti15 again over the
	''' family collection.
	''' </summary>
	<ShowInGrid(InGrid.ViewHiden),
		DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "DetiDovrsili15", "Deti dovršili 15")>
	Public ReadOnly Property DetiDovrsili15 As Boolean
		Get
			Return DovrsenyVekVsetkychDeti15()
		End Get
	End Property

#Region " Kolekcie "

	''' <summary>
	''' The collections below are Aggregated, so XPO saves and deletes the children together with
	''' this employee; each Association name must match the one on the child's reference property.
	''' </summary>
	<Aggregated()>
	<Association("Zamestnanec-PracovnyVztah", GetType(tPamPracovnyPomer))>
	<DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "PracovnePomery", "Pracovné pomery")>
	Public ReadOnly Property PracovnePomery As XPCollectionSun
		Get
			Return CType(GetCollection("PracovnePomery"), XPCollectionSun)
		End Get
	End Property

	<Aggregated()>
	<Association("PamKmen-Rodina", GetType(tPamRodina))>
	<DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "Rodina", "Rodina")>
	Public ReadOnly Property Rodina As XPCollectionSun
		Get
			Return CType(GetCollection("Rodina"), XPCollectionSun)
		End Get
	End Property
	<Aggregated()>
	<Association("Zamestnanec-PamZrazky", GetType(tPamZrazky))>
	<DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "Zrazky", "Zrážky")>
	Public ReadOnly Property Zrazky As XPCollectionSun
		Get
			Return CType(GetCollection("Zrazky"), XPCollectionSun)
		End Get
	End Property

	''' <summary>
	''' Holds every dated parameter version of this employee, while PamKmenParametre picks the
	''' single version valid at the current date.
	''' </summary>
	<Aggregated()>
	<Association("Zamestnanec-Parametre", GetType(tPamKmenParametre))>
	<DXDisplayName(GetType(tPamKmen), "EcoSunDataRes", "VsetkyPamKmenParametre", "Všetky PamKmenParametre")>
	Public ReadOnly Property VsetkyPamKmenParametre As XPCollectionSun
		Get
			Return CType(GetCollection("VsetkyPamKmenParametre"), XPCollectionSun)
		End Get
	End Property

#End Region

	''' <summary>
	''' Set in OnSaving and read in OnSaved: 0 means no change, jeZmenaAdresa an address change,
	''' jeZmenaUcet an account change.
	''' </summary>
	Private lZmenaAnalytiky As Integer = 0

	Protected Overrides Sub OnSaving()
		' When application logic is switched off, the derived fields are left as they are and only
		' the base save logic runs.
		If AplikacnaLogikaVypnuta = True Then
			MyBase.OnSaving()
			Exit Sub
		End If

		' Marked as an employee by default; only a record with no employment relationships is
		' cleared below.
		Zamestnanec = True

		Select Case PracovnePomery.Count
			Case 0
				Zamestnanec = False
				DatumVystupu = Nothing
				DatumNastupu = Nothing
			Case 1
				DatumNastupu = CType(PracovnePomery(0), tPamPracovnyPomer).Zaciatok
				' A Koniec of Date.MinValue is treated the same as no end date.
				If CType(PracovnePomery(0), tPamPracovnyPomer).Koniec.HasValue AndAlso CType(PracovnePomery(0), tPamPracovnyPomer).Koniec <> Date.MinValue Then
					DatumVystupu = CType(PracovnePomery(0), tPamPracovnyPomer).Koniec.Value
				Else
					DatumVystupu = Nothing
				End If
			' With several relationships, the list is first sorted by Zaciatok ascending to take
			' the earliest start, then by Koniec descending to take the latest end. Finally, if
			' the last element in that order has no end, DatumVystupu is cleared because an open
			' relationship remains. If the first element has no end, DatumVystupu keeps its
			' earlier value unless that final check clears it.
			Case Is > 1
				Dim sort As SortingCollection = PracovnePomery.Sorting
				CType(PracovnePomery, XPCollection).Sorting.Add(New DevExpress.Xpo.SortProperty("Zaciatok", SortingDirection.Ascending))
				DatumNastupu = CType(PracovnePomery(0), tPamPracovnyPomer).Zaciatok
				CType(PracovnePomery, XPCollection).Sorting = Nothing
				CType(PracovnePomery, XPCollection).Sorting.Add(New DevExpress.Xpo.SortProperty("Koniec", SortingDirection.Descending))
				If CType(PracovnePomery(0), tPamPracovnyPomer).Koniec.HasValue AndAlso CType(PracovnePomery(0), tPamPracovnyPomer).Koniec <> Date.MinValue Then
					DatumVystupu = CType(PracovnePomery(0), tPamPracovnyPomer).Koniec.Value
				End If
				If Not CType(PracovnePomery(PracovnePomery.Count - 1), tPamPracovnyPomer).Koniec.HasValue OrElse CType(PracovnePomery(PracovnePomery.Count - 1), tPamPracovnyPomer).Koniec = Date.MinValue Then
					DatumVystupu = Nothing
				End If
				' Restores the sorting saved at the start so other users of the collection see
				' their original order.
				PracovnePomery.Sorting = sort
		End Select

		' Flags an address change only for an existing record whose old and new postal addresses
		' are both present and have different Oids; setting the address from or to nothing is not
		' flagged.
		If NovyZaznam = False AndAlso PostovaAdresa IsNot Nothing AndAlso GetOldValue(NameOf(PostovaAdresa), Nothing) IsNot Nothing AndAlso PostovaAdresa IsNot Nothing AndAlso CType(GetOldValue(NameOf(PostovaAdresa), Nothing), tAdresa).Oid <> PostovaAdresa.Oid Then
			lZmenaAnalytiky = jeZmenaAdresa
		End If
		' The account check runs after the address check, so when both change in one save the
		' account code wins.
		If NovyZaznam = False AndAlso HlavnyUcet IsNot Nothing AndAlso GetOldValue(NameOf(HlavnyUcet), Nothing) IsNot Nothing AndAlso HlavnyUcet IsNot Nothing AndAlso CType(GetOldValue(NameOf(HlavnyUcet), Nothing), tBankovyUcet).Oid <> HlavnyUcet.Oid Then
			lZmenaAnalytiky = jeZmenaUcet
		End If

		' Base OnSaving runs last so the values derived above are included in the save.
		MyBase.OnSaving()
	End Sub

	Const jeZmenaAdresa As Integer = 1
	Const jeZmenaUcet As Integer = 2

	''' <summary>
	''' Base OnSaved runs first. When a change was flagged, relationships that started before the
	''' first day of the current period and are still open get a registration record.
	''' </summary>
	Protected Overrides Sub OnSaved()
		MyBase.OnSaved()
		If AplikacnaLogikaVypnuta = True Then Return

		If lZmenaAnalytiky > 0 Then
			Dim prac As Date = New Date(CType(Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok, String).ToInteger, Uow.AplikaciaDataEcoSun.ROT.Obdobie, 1)
			For Each pp As tPamPracovnyPomer In PracovnePomery
				' Comparing a Date with Nothing in VB compares it with Date.MinValue, so an unset
				' Zaciatok is skipped. Koniec counts as open when it is null, MinValue or later
				' than prac.
				If pp.Zaciatok <> Nothing AndAlso pp.Zaciatok < prac AndAlso (pp.Koniec Is Nothing OrElse pp.Koniec = Date.MinValue OrElse pp.Koniec > prac) Then
					Dim rlfo As tPamRegistracnyListFO = Nothing
					' VytvorRlfoZmenaAnalytickeUdaje is called first because AndAlso
					' short-circuits left to right, so the record is attempted even when no pop-up
					' callback is set; the message only appears when both succeed.
					If tPamPracovnyPomer.VytvorRlfoZmenaAnalytickeUdaje(prac, Uow, rlfo, pp, pp.Parametre) AndAlso FuncZobrazVyskakovacieOknoZDat IsNot Nothing Then
						Dim str As String = "Vytvorený RLFO - zmena!"
						If lZmenaAnalytiky = jeZmenaAdresa Then
							str &= vbCrLf & "Zmena adresy."
						ElseIf lZmenaAnalytiky = jeZmenaUcet Then
							str &= vbCrLf & "Doplnený/zmena IBAN, skontrolujte účet na pracovnom pomere."
						End If
						FuncZobrazVyskakovacieOknoZDat.Invoke(False, str)
					End If
				End If
			Next
		End If

		' Commits the unit of work and ends editing after every save with application logic on,
		' whether or not a change was flagged.
		Uow.CommitChanges()
		EndEdit()
	End Sub

	Public Overrides Sub Delete()
		' With any employment relationship present, the Nemazat flag is set on the unit of work
		' before base deletion runs; with none, the flag is left untouched.
		If PracovnePomery.Count > 0 Then
			Uow.Nemazat = True
		End If
		MyBase.Delete()
	End Sub

	''' <summary>
	''' Returns True only when the employee has at least one child and every child is more than 15
	''' years old. Age is measured against the first day of the month after the current period;
	''' other family members are ignored.
	''' </summary>
	Public Function DovrsenyVekVsetkychDeti15() As Boolean
		Dim DetiDovrsili15 As Boolean = False

		' Without application data or with an empty family there is no period to measure against,
		' so the answer is False.
		If Uow?.AplikaciaDataEcoSun Is Nothing Then Return DetiDovrsili15

		If Rodina.Count = 0 Then
			Return DetiDovrsili15
		End If

		Dim nedovrsili15 As Boolean = False
		Dim vek As Integer
		Dim PrvyDenDalsehoMesiaca As Date = New Date(CType(Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok, String).ToInteger, Uow.AplikaciaDataEcoSun.ROT.Obdobie, 1).AddMonths(1)
		Dim pocetDeti As Integer = 0
		For Each rod As tPamRodina In Rodina
			If rod.TypOsoby = enumTypOsoby.Dieťa Then
				pocetDeti += 1
				' DateDiff with DateInterval.Year counts calendar-year boundaries, not completed
				' years. A child born in December of year Y, measured in January of Y+16, gives 16
				' even though only 15 full years have passed, while the same child measured during
				' Y+15 gives 15 and fails the check.
				vek = DateDiff(DateInterval.Year, rod.DatumNarodenia, PrvyDenDalsehoMesiaca)
				' The first child not over 15 ends the loop, because one such child already makes
				' the result False.
				If Not vek > 15 Then
					nedovrsili15 = True
					Exit For
				End If
			End If
		Next
		' A family with no child rows leaves pocetDeti at 0 and returns False, so an employee
		' without children never counts as having all children over 15.
		If nedovrsili15 = False And pocetDeti > 0 Then Return True
		Return False
	End Function

#Region "FieldsClass"

	''' <summary>
	''' Created on first access and reused, giving a shared root for building criteria paths.
	''' </summary>
	Public Shared ReadOnly Property Fields As FieldsClass
		Get
			If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass
			Return _Fields
		End Get
	End Property
	Private Shared _Fields As FieldsClass

	''' <summary>
	''' Each property returns an operand whose name is prefixed through GetNestedName, so chains
	''' such as Fields.PracovnePomery.Something produce nested property paths; the matching
	''' constants give the plain names for string-built criteria.
	''' </summary>
	Public Class FieldsClass
		Inherits tKmen.FieldsClass

		Public Sub New()
		End Sub

		Public Sub New(ByVal propertyName As String)
			MyBase.New(propertyName)
		End Sub

		Public Const PamKmenParametreFieldName As String = "PamKmenParametre"
		Public ReadOnly Property PamKmenParametre As OperandProperty
			Get
				' Returning a FieldsClass instead of a plain OperandProperty still works wherever
				' an operand is expected, because this class derives from the base field class.
				Return New FieldsClass(GetNestedName(PamKmenParametreFieldName))
			End Get
		End Property

		Public Const PohlavieFieldName As String = "Pohlavie"
		Public ReadOnly Property Pohlavie As OperandProperty
			Get
				Return New FieldsClass(GetNestedName(PohlavieFieldName))
			End Get
		End Property

		Public Const RodneCisloZPFieldName As String = "RodneCisloZP"
		Public ReadOnly Property RodneCisloZP As OperandProperty
			Get
				Return New FieldsClass(GetNestedName(RodneCisloZPFieldName))
			End Get
		End Property

		Public Const PracovnePomeryFieldName As String = "PracovnePomery"
		Public ReadOnly Property PracovnePomery As tPamPracovnyPomer.FieldsClass
			Get
				' Reference and collection properties return the related type's FieldsClass, so
				' the path can continue into that type's own fields.
				Return New tPamPracovnyPomer.FieldsClass(GetNestedName(PracovnePomeryFieldName))
			End Get
		End Property

		Public Const RodinaFieldName As String = "Rodina"
		Public ReadOnly Property Rodina As tPamRodina.FieldsClass
			Get
				Return New tPamRodina.FieldsClass(GetNestedName(RodinaFieldName))
			End Get
		End Property


		Public Const HesloElektronickyFieldName As String = "HesloElektronicky"
		Public ReadOnly Property HesloElektronicky As OperandProperty
			Get
				Return New FieldsClass(GetNestedName(HesloElektronickyFieldName))
			End Get
		End Property

		Public Const StatisNajvyssieVzdelanieFieldName As String = "StatisNajvyssieVzdelanie"
		Public ReadOnly Property StatisNajvyssieVzdelanie As tNajvyssieVzdelanieTR.FieldsClass
			Get
				Return New tNajvyssieVzdelanieTR.FieldsClass(GetNestedName(StatisNajvyssieVzdelanieFieldName))
			End Get
		End Property


		Public Const StatisRokUkonceniaVzdelaniaFieldName As String = "StatisRokUkonceniaVzdelania"
		Public ReadOnly Property StatisRokUkonceniaVzdelania As OperandProperty
			Get
				Return New FieldsClass(GetNestedName(StatisRokUkonceniaVzdelaniaFieldName))
			End Get
		End Property

		Public Const StatisKodSkolyFieldName As String = "StatisKodSkoly"
		Public ReadOnly Property StatisKodSkoly As tcisSkoly.FieldsClass
			Get
				Return New tcisSkoly.FieldsClass(GetNestedName(StatisKodSkolyFieldName))
			End Get
		End Property

		Public Const StatisKodOdbVzdelaniaFieldName As String = "StatisKodOdbVzdelania"
		Public ReadOnly Property StatisKodOdbVzdelania As tcisKOV.FieldsClass
			Get
				Return New tcisKOV.FieldsClass(GetNestedName(StatisKodOdbVzdelaniaFieldName))
			End Get
		End Property


		Public Const VelkostObuvFieldName As String = "VelkostObuv"
		Public ReadOnly Property VelkostObuv As OperandProperty
			Get
				Return New FieldsClass(GetNestedName(VelkostObuvFieldName))
			End Get
		End Property

		Public Const VelkostOdevFieldName As String = "VelkostOdev"
		Public ReadOnly Property VelkostOdev As OperandProperty
			Get
				Return New FieldsClass(GetNestedName(VelkostOdevFieldName))
			End Get
		End Property

		Public Const ZrazkyFieldName As String = "Zrazky"
		Public ReadOnly Property Zrazky As tPamZrazky.FieldsClass
			Get
				Return New tPamZrazky.FieldsClass(GetNestedName(ZrazkyFieldName))
			End Get
		End Property


		Public Const RokyPredNastupomFieldName As String = "RokyPredNastupom"
		''' <summary>
		''' These properties return a plain OperandProperty, which ends the path at a scalar value.
		''' </summary>
		Public ReadOnly Property RokyPredNastupom As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(RokyPredNastupomFieldName))
			End Get
		End Property

		Public Const DniPredNastupomFieldName As String = "DniPredNastupom"
		Public ReadOnly Property DniPredNastupom As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(DniPredNastupomFieldName))
			End Get
		End Property

		Public Const ZaciatokSporeniaSOLLATRAFieldName As String = "ZaciatokSporeniaSOLLATRA"
		Public ReadOnly Property ZaciatokSporeniaSOLLATRA As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(ZaciatokSporeniaSOLLATRAFieldName))
			End Get
		End Property


		Public Const MzdyZamokDatumFieldName As String = "MzdyZamokDatum"
		Public ReadOnly Property MzdyZamokDatum As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(MzdyZamokDatumFieldName))
			End Get
		End Property
		Public Const MzdyZamokObdobieFieldName As String = "MzdyZamokObdobie"
		Public ReadOnly Property MzdyZamokObdobie As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(MzdyZamokObdobieFieldName))
			End Get
		End Property
		Public Const MzdyZamokUserFieldName As String = "MzdyZamokUser"
		Public ReadOnly Property MzdyZamokUser As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(MzdyZamokUserFieldName))
			End Get
		End Property

		Public Const VypocitaneFieldName As String = "Vypocitane"
		Public ReadOnly Property Vypocitane As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(VypocitaneFieldName))
			End Get
		End Property

	End Class

#End Region

End Class
