' Stores one employee absence, tied to a work relationship (PracPomer), as a persistent XPO
' record, with a block of ePN fields shown under one caption. Saving drives the logic. OnSaving
' snapshots eight old values, and OnSaved compares them to raise a recalculation warning. OnSaved
' then creates, updates or deletes a linked tPamRegistracnyListFO whose Identifikator equals this
' record's Oid. SpolocneUdajePreRLFO fills the fields every list shares,
' PrevedNepritomnostNaPrerusenie turns the absence kind into a reason code, and
' DajDatNarNajmlDietata supplies a child's birth date. OnDeleting removes a linked list not yet
' sent, and the nested FieldsClass builds criteria operands.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The class extends XpoEcoSun's save and delete hooks. Inside OnSaved, every exit taken after
''' BeginEdit calls EndEdit first, and any new exit there must keep that pairing.
''' </summary>
<NazovTabulkyAttribute("Neprítomnosť", "Neprítomnosti")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<AplikaciaAttribute(eAplikaciaTyp.App_Pam)>
Public Class tPamNepritomnost
	Inherits XpoEcoSun


	''' <summary>
	''' Caption passed to GroupField on every ePN property below, so all of them appear together in
	''' one group.
	''' </summary>
	Const STR_ePN As String = "Údaje z ePN"


	''' <summary>
	''' Snapshot filled in OnSaving and read in OnSaved to detect changes that need a payroll
	''' recalculation. It is overwritten on each save of this instance.
	''' </summary>
	Dim lOldObdobieOd As DateTime = Nothing
	Dim lOldObdobieDo As DateTime = Nothing
	Dim lOldDatumNarodeniaDietata As DateTime = Nothing
	Dim lOldHodinovaNepritomnost As Boolean
	Dim lOldPocetHodin As Decimal
	Dim lOldDruhNepritomnosti As enumDruhNepritomnosti
	Dim lOldNarokMaterskej As enumDlzkaMaterskej
	Dim lOldPracovnyPomer As Guid = Guid.Empty

	''' <summary>
	''' Shared Type holders, one per class and not per record, marked NonPersistent so XPO does not
	''' map them.
	''' </summary>
	<NonPersistentAttribute>
	Public Shared EditForm As Type
	<NonPersistentAttribute>
	Public Shared GridForm As Type

	''' <summary>
	''' Each construction registers a new tPamNepritomnostValidator through
	''' ValidatorGlobal.PridajValidator and hands the returned object to InitValidator.
	''' </summary>
	Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
		Dim vFW = ObneDor.Fw.Data.ValidatorGlobal.PridajValidator(New tPamNepritomnostValidator)
		InitValidator(vFW)
	End Sub
	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "DruhNepritomnosti", "Druh neprítomnosti")>
	<IndexedAttribute()>
	<ShowInGridAttribute()>
	Public Property DruhNepritomnosti As enumDruhNepritomnosti
		Set(value As enumDruhNepritomnosti)
			' Values that XPO writes while loading the object do not mark the kind as entered, but
			' any other assignment does, even one that repeats the current value. OnLoaded then
			' sets the flag True for loaded records anyway.
			If Not IsLoading Then
				DruhZadany = True
			End If

			' SetPropertyValue stores the value and raises XPO change notification, which reaches
			' OnChanged when the value differs.
			SetPropertyValue(Of enumDruhNepritomnosti)("DruhNepritomnosti", _druhNepritomnosti, value)
		End Set
		Get
			Return _druhNepritomnosti
		End Get
	End Property
	Dim _druhNepritomnosti As enumDruhNepritomnosti

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "ObdobieOd", "Od")>
	<IndexedAttribute()>
	<ShowInGridAttribute()>
	Public Property ObdobieOd As DateTime
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("ObdobieOd", _od, value)
		End Set
		Get
			Return _od
		End Get
	End Property
	Dim _od As DateTime

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "ObdobieDo", "Do")>
	<ShowInGridAttribute()>
	Public Property ObdobieDo As DateTime
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("ObdobieDo", _do, value)
		End Set
		Get
			Return _do
		End Get
	End Property
	Dim _do As DateTime

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "Popis", "Popis")>
	<ShowInGridAttribute()>
	Public Property Popis As String
		Set(value As String)
			SetPropertyValue(Of String)("Popis", _popis, value)
		End Set
		Get
			Return _popis
		End Get
	End Property
	Dim _popis As String

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "HodinovaNepritomnost", "Hodinová neprítomnosť")>
	<ShowInGridAttribute()>
	Public Property HodinovaNepritomnost As Boolean
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("HodinovaNepritomnost", _hodinovaNepritomnost, value)
		End Set
		Get
			Return _hodinovaNepritomnost
		End Get
	End Property
	Dim _hodinovaNepritomnost As Boolean

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "PocetHodinNeprit", "Počet hodín")>
	<ShowInGridAttribute()>
	Public Property PocetHodin As Decimal
		Set(value As Decimal)
			' In OnSaved this value is read with HodinovaNepritomnost. An hourly absence below one
			' fifth of PracPomer.Parametre.UvazokHodin produces no list, or removes an unsent one.
			SetPropertyValue(Of Decimal)("PocetHodin", _pocetHodin, value)
		End Set
		Get
			Return _pocetHodin
		End Get
	End Property
	Dim _pocetHodin As Decimal

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "ImportWinPAM", "Import WinPAM")>
	<ShowInGridAttribute(InGrid.Nikde)>
	Public Property ImportWinPAM As Boolean
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("ImportWinPAM", _importWinPAM, value)
		End Set
		Get
			Return _importWinPAM
		End Get
	End Property
	Dim _importWinPAM As Boolean

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "ImportDochadzky", "Import z dochádzky")>
	<ShowInGridAttribute(InGrid.Nikde)>
	Public Property ImportDochadzky As Boolean
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("ImportDochadzky", _importDochadzky, value)
		End Set
		Get
			Return _importDochadzky
		End Get
	End Property
	Dim _importDochadzky As Boolean


	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "NarokMaterskej", "Nárok dlžky materskej")>
	<ShowInGridAttribute(InGrid.Nikde)>
	Public Property NarokMaterskej As enumDlzkaMaterskej
		Set(value As enumDlzkaMaterskej)
			SetPropertyValue(Of enumDlzkaMaterskej)("NarokMaterskej", _narokMaterskej, value)
		End Set
		Get
			Return _narokMaterskej
		End Get
	End Property
	Dim _narokMaterskej As enumDlzkaMaterskej

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "SposobZadania", "Spôsob zadania")>
	<ShowInGridAttribute(InGrid.Nikde)>
	Public Property SposobZadania As enumSposobZadania
		Set(value As enumSposobZadania)
			SetPropertyValue(Of enumSposobZadania)("SposobZadania", _sposobZadania, value)
		End Set
		Get
			Return _sposobZadania
		End Get
	End Property
	Dim _sposobZadania As enumSposobZadania

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "MesiacZadania", "Mesiac zadania")>
	<ShowInGridAttribute(InGrid.Nikde)>
	Public Property MesiacZadania As Integer
		Set(value As Integer)
			SetPropertyValue(Of Integer)("MesiacZadania", _mesiacZadania, value)
		End Set
		Get
			Return _mesiacZadania
		End Get
	End Property
	Dim _mesiacZadania As Integer

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "RokZadania", "Rok zadania")>
	<ShowInGridAttribute(InGrid.Nikde)>
	Public Property RokZadania As Integer
		Set(value As Integer)
			SetPropertyValue(Of Integer)("RokZadania", _rokZadania, value)
		End Set
		Get
			Return _rokZadania
		End Get
	End Property
	Dim _rokZadania As Integer


	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "DatumNarodeniaDietata", "Dátum narodenia dieťaťa")>
	<ShowInGridAttribute(InGrid.Nikde)>
	Public Property DatumNarodeniaDietata As DateTime
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("DatumNarodeniaDietata", _datumNarodeniaDietata, value)
		End Set
		Get
			Return _datumNarodeniaDietata
		End Get
	End Property
	Dim _datumNarodeniaDietata As DateTime

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "IdentifikatorPN", "Identifikator ePN v SP")>
	<ShowInGridAttribute(InGrid.Nikde)>
	<GroupField(STR_ePN)>
	Public Property IdentifikatorPN As String
		Set(value As String)
			SetPropertyValue(Of String)("IdentifikatorPN", _identifikatorPN, value)
		End Set
		Get
			Return _identifikatorPN
		End Get
	End Property
	Dim _identifikatorPN As String

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "RodneCislo_ePN", "Rodné číslo ePN v SP")>
	<ShowInGridAttribute(InGrid.Nikde)>
	<GroupField(STR_ePN)>
	Public Property RodneCislo_ePN As String
		Set(value As String)
			SetPropertyValue(Of String)("RodneCislo_ePN", _rodneCislo_ePN, value)
		End Set
		Get
			Return _rodneCislo_ePN
		End Get
	End Property
	Dim _rodneCislo_ePN As String

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "Dovod", "Dôvod")>
	<ShowInGridAttribute(InGrid.Nikde)>
	<GroupField(STR_ePN)>
	Public Property Dovod As String
		Set(value As String)
			SetPropertyValue(Of String)("Dovod", _dovod, value)
		End Set
		Get
			Return _dovod
		End Get
	End Property
	Dim _dovod As String

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "Stav", "Stav ePN")>
	<ShowInGridAttribute(InGrid.Nikde)>
	<GroupField(STR_ePN)>
	Public Property Stav As String
		Set(value As String)
			SetPropertyValue(Of String)("Stav", _stav, value)
		End Set
		Get
			Return _stav
		End Get
	End Property
	Dim _stav As String

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "PraceSchopnyOd", "Práce schopný OD")>
	<ShowInGridAttribute(InGrid.Nikde)>
	<GroupField(STR_ePN)>
	Public Property PraceSchopnyOd As DateTime
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("PraceSchopnyOd", _praceSchopnyOd, value)
		End Set
		Get
			Return _praceSchopnyOd
		End Get
	End Property
	Dim _praceSchopnyOd As DateTime

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "Rola", "Rola")>
	<ShowInGridAttribute(InGrid.Nikde)>
	<GroupField(STR_ePN)>
	Public Property Rola As String
		Set(value As String)
			SetPropertyValue(Of String)("Rola", _rola, value)
		End Set
		Get
			Return _rola
		End Get
	End Property
	Dim _rola As String

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "DatumPodaniaOzn", "Dátum podania oznámenia")>
	<ShowInGridAttribute(InGrid.Nikde)>
	<GroupField(STR_ePN)>
	Public Property DatumPodaniaOzn As DateTime
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("DatumPodaniaOzn", _datumPodaniaOzn, value)
		End Set
		Get
			Return _datumPodaniaOzn
		End Get
	End Property
	Dim _datumPodaniaOzn As DateTime

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "DatumKontroly", "Dátum kontroly")>
	<ShowInGridAttribute(InGrid.Nikde)>
	<GroupField(STR_ePN)>
	Public Property DatumKontroly As DateTime
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("DatumKontroly", _datumKontroly, value)
		End Set
		Get
			Return _datumKontroly
		End Get
	End Property
	Dim _datumKontroly As DateTime

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "PriznakPN", "Prísnak ePN")>
	<ShowInGridAttribute(InGrid.Nikde)>
	<GroupField(STR_ePN)>
	Public Property PriznakPN As String
		Set(value As String)
			SetPropertyValue(Of String)("PriznakPN", _priznakPN, value)
		End Set
		Get
			Return _priznakPN
		End Get
	End Property
	Dim _priznakPN As String

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "Krajina", "Krajina")>
	<ShowInGridAttribute(InGrid.Nikde)>
	<GroupField(STR_ePN)>
	Public Property Krajina As String
		Set(value As String)
			SetPropertyValue(Of String)("Krajina", _krajina, value)
		End Set
		Get
			Return _krajina
		End Get
	End Property
	Dim _krajina As String

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "Obec", "Obec")>
	<ShowInGridAttribute(InGrid.Nikde)>
	<GroupField(STR_ePN)>
	Public Property Obec As String
		Set(value As String)
			SetPropertyValue(Of String)("Obec", _obec, value)
		End Set
		Get
			Return _obec
		End Get
	End Property
	Dim _obec As String

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "Ulica", "Ulica")>
	<ShowInGridAttribute(InGrid.Nikde)>
	<GroupField(STR_ePN)>
	Public Property Ulica As String
		Set(value As String)
			SetPropertyValue(Of String)("Ulica", _ulica, value)
		End Set
		Get
			Return _ulica
		End Get
	End Property
	Dim _ulica As String

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "Supisne", "Súpisné")>
	<ShowInGridAttribute(InGrid.Nikde)>
	<GroupField(STR_ePN)>
	Public Property Supisne As String
		Set(value As String)
			SetPropertyValue(Of String)("Supisne", _supisne, value)
		End Set
		Get
			Return _supisne
		End Get
	End Property
	Dim _supisne As String

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "Orientacne", "Orientačné")>
	<ShowInGridAttribute(InGrid.Nikde)>
	<GroupField(STR_ePN)>
	Public Property Orientacne As String
		Set(value As String)
			SetPropertyValue(Of String)("Orientacne", _orientacne, value)
		End Set
		Get
			Return _orientacne
		End Get
	End Property
	Dim _orientacne As String

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "Poschodie", "Poschodie")>
	<ShowInGridAttribute(InGrid.Nikde)>
	<GroupField(STR_ePN)>
	Public Property Poschodie As String
		Set(value As String)
			SetPropertyValue(Of String)("Poschodie", _poschodie, value)
		End Set
		Get
			Return _poschodie
		End Get
	End Property
	Dim _poschodie As String

	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "CisloBytu", "Číslo bytu")>
	<ShowInGridAttribute(InGrid.Nikde)>
	<GroupField(STR_ePN)>
	Public Property CisloBytu As String
		Set(value As String)
			SetPropertyValue(Of String)("CisloBytu", _cisloBytu, value)
		End Set
		Get
			Return _cisloBytu
		End Get
	End Property
	Dim _cisloBytu As String

	''' <summary>
	''' The text logged for this record is only the enum name of the absence kind.
	''' </summary>
	Public Overrides ReadOnly Property LogString As String
		Get
			Return DruhNepritomnosti.ToString
		End Get
	End Property

	''' <summary>
	''' Many-to-one link to tPamPracovnyPomer through the named association, stored in the PracPomer
	''' column. OnSaved and SpolocneUdajePreRLFO reach the employee, its parameters and the start
	''' and end dates through it.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tPamNepritomnost), "EcoSunDataRes", "PracPomer", "Prac.pomer")>
	<AssociationAttribute("PracPomer-PamNepritomnost", GetType(tPamPracovnyPomer))>
	<PersistentAttribute("PracPomer")>
	Public Property PracPomer As tPamPracovnyPomer
		Set(ByVal value As tPamPracovnyPomer)
			SetPropertyValue(Of tPamPracovnyPomer)("PracPomer", _pracPomer, value)
		End Set
		Get
			Return _pracPomer
		End Get
	End Property
	Dim _pracPomer As tPamPracovnyPomer


	Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
		MyBase.OnChanged(propertyName, oldValue, newValue)

		If AplikacnaLogikaVypnuta Then Exit Sub

		'ak je opravneny uzivatel
		If GlobalData.WriteLogGlobal = False Then Exit Sub

		If Not AplikaciaDataEcoSun.NastaveniaPam.GlobalPam.UpozornenieNaVypocet Then Exit Sub


	End Sub

	''' <summary>
	''' The snapshot is taken before MyBase.OnSaving, so OnSaved can compare it with the values just
	''' saved. PracPomer is captured as its Oid through the "PracPomer.Oid" path.
	''' </summary>
	Protected Overrides Sub OnSaving()
		lOldObdobieOd = GetOldValue("ObdobieOd")
		lOldObdobieDo = GetOldValue("ObdobieDo")
		lOldDatumNarodeniaDietata = GetOldValue("DatumNarodeniaDietata")
		lOldHodinovaNepritomnost = GetOldValue("HodinovaNepritomnost")
		lOldPocetHodin = GetOldValue("PocetHodin")
		lOldDruhNepritomnosti = GetOldValue("DruhNepritomnosti")
		lOldNarokMaterskej = GetOldValue("NarokMaterskej")
		lOldPracovnyPomer = GetOldValue("PracPomer.Oid")

		MyBase.OnSaving()
	End Sub

	''' <summary>
	''' Runs after the base save in two stages: a recalculation warning, then synchronisation of the
	''' linked registration list, which ends with its own CommitChanges on the same unit of work.
	''' </summary>
	Protected Overrides Sub OnSaved()
		MyBase.OnSaved()

		' Nothing runs when application logic is off, when the record was deleted, or when it has
		' no PracPomer; later steps dereference PracPomer freely.
		If AplikacnaLogikaVypnuta Then Exit Sub
		If IsDeleted Then Exit Sub
		If PracPomer Is Nothing Then Exit Sub

		' The warning appears only when the setting is on, the employee is marked Vypocitane, and
		' at least one of the eight snapshot values differs. For example, editing only Popis shows
		' nothing. The popup delegate is optional and is called only when assigned.
		If AplikaciaDataEcoSun.NastaveniaPam.GlobalPam.UpozornenieNaVypocet Then
			If PracPomer.Zamestnanec.Vypocitane Then
				If (lOldObdobieOd <> ObdobieOd) Or
				(lOldObdobieDo <> ObdobieDo) Or
				(lOldDatumNarodeniaDietata <> DatumNarodeniaDietata) Or
				(lOldHodinovaNepritomnost <> HodinovaNepritomnost) Or
				(lOldPocetHodin <> PocetHodin) Or
				(lOldDruhNepritomnosti <> DruhNepritomnosti) Or
				(lOldNarokMaterskej <> NarokMaterskej) Or
				(lOldPracovnyPomer <> PracPomer.Oid) Then
					If FuncZobrazVyskakovacieOknoZDat IsNot Nothing Then
						FuncZobrazVyskakovacieOknoZDat(False, "Je potrebné prepočítať mzdu!")
					End If
				End If
			End If
		End If

		Dim lRegListFO As tPamRegistracnyListFO = Nothing
		' Kind value 0 and kind value 2 never reach list handling. Codes are compared as text
		' wrapped in pipes, so "|14|" does not match inside "|1014|".
		If DruhNepritomnosti > 0 AndAlso Not "|2|".Contains("|" & CInt(DruhNepritomnosti).ToString & "|") Then
			Dim iOCR90 As Decimal = 0

			' A day absence qualifies when its code is in the long list. An hourly absence
			' qualifies only for the four codes in the short list. For example, code 4 qualifies
			' as a day absence but not as an hourly one.
			Dim lukPodmienkaPreLRFO As Boolean = (Not HodinovaNepritomnost AndAlso "|4|6|1|514|590|2|3|4|5|17|18|61|221|1014|1015|1017|1086|".Contains("|" & CInt(DruhNepritomnosti).ToString & "|")) OrElse
								(HodinovaNepritomnost AndAlso "|1014|1015|1017|1086|".Contains("|" & CInt(DruhNepritomnosti).ToString & "|"))

			If lukPodmienkaPreLRFO Then
				' Every exit from here on is paired with EndEdit, including the final one after
				' CommitChanges.
				Me.BeginEdit()
				' The lookup takes the list linked by Identifikator = Oid that has no
				' DatumOdoslania yet. If one is found, it is updated in the Else branch.
				' Otherwise, a new list is considered.
				lRegListFO = Uow.FindObject(Of tPamRegistracnyListFO)(CriteriaOperator.Parse($"{NameOf(tPamRegistracnyListFO.Identifikator)}=? And IsNull({NameOf(tPamRegistracnyListFO.DatumOdoslania)})", Oid))
				If IsNothing(lRegListFO) Then

					Dim crit As CriteriaOperator
					' If a list for this absence with the same ObdobieOd has already been sent,
					' nothing new is created for it.
					crit = CriteriaOperator.Parse($"{NameOf(tPamRegistracnyListFO.Identifikator)}=? And Not IsNull({NameOf(tPamRegistracnyListFO.DatumOdoslania)}) And {NameOf(tPamRegistracnyListFO.ObdobieOd)}=?", Oid, ObdobieOd)
					lRegListFO = Uow.FindObject(Of tPamRegistracnyListFO)(crit)
					If lRegListFO IsNot Nothing Then
						EndEdit()
						Exit Sub
					End If

					' Hourly threshold example: with UvazokHodin 40 the limit is 8, so 6 hours
					' creates no list and 8 hours continues.
					If HodinovaNepritomnost AndAlso PocetHodin < (PracPomer.Parametre.UvazokHodin / 5) Then
						EndEdit()
						Exit Sub
					End If

					' These three care kinds need an end date before any list is made. Open-ended
					' entries wait until ObdobieDo is filled in.
					If ObdobieDo = Nothing AndAlso DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné Then
						EndEdit()
						Exit Sub
					End If

					If ObdobieDo = Nothing AndAlso DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné14d Then
						EndEdit()
						Exit Sub
					End If

					If ObdobieDo = Nothing AndAlso DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné90d Then
						EndEdit()
						Exit Sub
					End If


					' DateDiff counts whole days from start to end. A start on the 1st and an end
					' on the 10th gives 9, below 11, so no list is made. An end on the 12th gives
					' 11, and the list's interruption later starts on the 11th (ObdobieOd plus
					' 10).
					If DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné AndAlso DateDiff(DateInterval.Day, ObdobieOd, ObdobieDo) < 11 Then
						EndEdit()
						Exit Sub
					End If

					' Same rule with a threshold of 15. The interruption later starts 14 days
					' after ObdobieOd.
					If DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné14d AndAlso DateDiff(DateInterval.Day, ObdobieOd, ObdobieDo) < 15 Then
						EndEdit()
						Exit Sub
					End If

					' The earlier days from DajMiPredosleOCR90 are added to this absence's days.
					' The end is ObdobieDo, or else the last day of the processing month (first of
					' the month, plus one month, minus one day). Example: start on the 1st and end
					' on the 31st gives 30; with 60 earlier days the total of 90 stays below 91
					' and nothing is made. With 61 earlier days the total is 91, and the
					' interruption starts 29 days after ObdobieOd (90 minus 61).
					If DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné90d Then
						iOCR90 = DatoveFunkciePAM.DajMiPredosleOCR90(Uow, Me)
						Dim lkoniecmies As Date
						If ObdobieDo <> Nothing Then
							lkoniecmies = ObdobieDo
						Else
							lkoniecmies = New Date(CInt(Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok), Uow.AplikaciaDataEcoSun.ROT.Obdobie, 1).AddMonths(1).AddDays(-1)
						End If
						If DateDiff(DateInterval.Day, ObdobieOd, lkoniecmies) + iOCR90 < 91 Then
							EndEdit()
							Exit Sub
						End If
					End If

					' For processing periods below the threshold in the code, jeZennou is False.
					' Otherwise it holds whether the employee's Pohlavie is Žena.
					Dim jeZennou As Nullable(Of Boolean) = If(Uow.AplikaciaData.ROT.ObdobieRokMesiac < 202101, False, PracPomer?.Zamestnanec.Pohlavie = enumPohlavie.Žena)

					' Traced: False gives If(False, True) = False, so the method continues. True
					' with kind Materské exits. So from the threshold period on, a woman's
					' Materské entry creates no new list.
					If If(jeZennou, True) AndAlso
						DruhNepritomnosti = enumDruhNepritomnosti.Materské AndAlso
						Not jeZennou Is Nothing Then
						EndEdit()
						Exit Sub
					End If

					' New list. PorCis is the count of all existing registration lists plus one,
					' so with 41 stored lists the new one gets 42.
					lRegListFO = New tPamRegistracnyListFO(Uow)

					lRegListFO.PorCis = CInt(Uow.Evaluate(Of tPamRegistracnyListFO)(CriteriaOperator.Parse("Sum(1)"), Nothing)) + 1

					lRegListFO.DatumVvytvorenia = Now

					lRegListFO.ObdobieOd = ObdobieOd
					lRegListFO.ObdobieDo = ObdobieDo
				Else


					' An existing unsent list is deleted when the absence has become an hourly one
					' below the threshold. The change is committed at once.
					If HodinovaNepritomnost AndAlso PocetHodin < (PracPomer.Parametre.UvazokHodin / 5) Then
						lRegListFO.Delete()
						EndEdit()
						Uow.CommitChanges()
						Exit Sub
					End If


					' If the kind and both dates already match the stored list, the list is left
					' untouched.
					If lRegListFO.DruhNepritomnosti = DruhNepritomnosti AndAlso
			lRegListFO.ObdobieOd = ObdobieOd AndAlso
			lRegListFO.ObdobieDo = ObdobieDo Then
						EndEdit()
						Exit Sub
					End If
					lRegListFO.ObdobieOd = ObdobieOd
					' For Výkon_funkcie with an end date, ObdobieOd is cleared on the found list
					' and on this absence itself. A further list is then created that carries only
					' ObdobieDo, and the steps below use the cleared ObdobieOd.
					If DruhNepritomnosti = enumDruhNepritomnosti.Výkon_funkcie AndAlso ObdobieDo <> Nothing Then
						lRegListFO.ObdobieOd = Nothing
						ObdobieOd = Nothing
						lRegListFO = New tPamRegistracnyListFO(Uow)
						lRegListFO.PorCis = CInt(Uow.Evaluate(Of tPamRegistracnyListFO)(CriteriaOperator.Parse("Sum(1)"), Nothing)) + 1
						lRegListFO.DatumVvytvorenia = Now
						lRegListFO.ObdobieDo = ObdobieDo
					End If
				End If

				' Shared fields are applied to whichever list instance lRegListFO points to at
				' this moment, new or existing.
				lRegListFO = SpolocneUdajePreRLFO(lRegListFO)

				' Materské is recorded as a change (Zmena). For a woman, it fills the maternity
				' start and the birth date of the youngest child from the family records.
				If DruhNepritomnosti = enumDruhNepritomnosti.Materské Then

					lRegListFO.TypRLFO = enumTypRLFO.Zmena
					If PracPomer.Zamestnanec.Pohlavie = enumPohlavie.Žena Then
						lRegListFO.DatumZaciatkuMD = ObdobieOd
						lRegListFO.DatumNarodeniaDietata = DajDatNarNajmlDietata(PracPomer.Zamestnanec.Oid)
					Else
						' A non-woman's entry from the cutoff date in the code on becomes an
						' interruption with reason code "6". Earlier entries only set
						' DatumZaciatkuRD and keep TypRLFO as Zmena.
						If ObdobieOd.Date >= New Date(2021, 3, 1) Then
							lRegListFO.TypRLFO = enumTypRLFO.Prerušenie
							lRegListFO.DatumVznikuPrerusenia = ObdobieOd
							lRegListFO.DovodPrerusenia = Uow.FindObject(Of tCisDovodPrerusenia)(CriteriaOperator.Parse("Kod=? ", "6"))
						Else
							lRegListFO.DatumZaciatkuRD = ObdobieOd
						End If
					End If
				ElseIf DruhNepritomnosti = enumDruhNepritomnosti.Rodičovská_dovolenka Then
					' When an already stored list exists and the leave starts before the first day
					' of its end month, a separate interruption list is created. Example: a start
					' on the 10th of month 2 and an end on the 5th of month 4 compare against the
					' 1st of month 4, so a new list is made.
					If Not lRegListFO.NovyZaznam AndAlso ObdobieOd < New Date(ObdobieDo.Year, ObdobieDo.Month, 1) Then
						lRegListFO = New tPamRegistracnyListFO(Uow)
						lRegListFO.PorCis = CInt(Uow.Evaluate(Of tPamRegistracnyListFO)(CriteriaOperator.Parse("Sum(1)"), Nothing)) + 1
						lRegListFO.DatumVvytvorenia = Now
						lRegListFO = SpolocneUdajePreRLFO(lRegListFO)

						lRegListFO.ObdobieOd = ObdobieOd
						lRegListFO.ObdobieDo = ObdobieDo

						lRegListFO.TypRLFO = enumTypRLFO.Prerušenie
						lRegListFO.DatumZanikuPrerusenia = ObdobieDo
						lRegListFO.DatumZaciatkuRD = ObdobieOd
					Else
						lRegListFO.TypRLFO = enumTypRLFO.Prerušenie
						If lRegListFO.TypRLFO = enumTypRLFO.Zmena Then
							lRegListFO.DatumZaciatkuRD = ObdobieOd
							lRegListFO.DatumVznikuPrerusenia = ObdobieOd

							lRegListFO.DatumNarodeniaDietata = DajDatNarNajmlDietata(PracPomer.Zamestnanec.Oid)

						Else
							lRegListFO.DatumVznikuPrerusenia = ObdobieOd
						End If
					End If
					' Whichever list was chosen above, set dates override the RD start and end. An
					' empty date leaves the previous value.
					If ObdobieOd <> Nothing Then
						lRegListFO.DatumZaciatkuRD = ObdobieOd
					End If
					If ObdobieDo <> Nothing Then
						lRegListFO.DatumSkonceniaRD = ObdobieDo
					End If

					lRegListFO.DovodPrerusenia = Uow.FindObject(Of tCisDovodPrerusenia)(CriteriaOperator.Parse("Kod=? ", "6"))

				ElseIf DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné Then
					' The care interruption starts 10 days after ObdobieOd, matching the 11-day
					' threshold checked earlier, and ends with the absence.
					lRegListFO.TypRLFO = enumTypRLFO.Prerušenie
					lRegListFO.DovodPrerusenia = Uow.FindObject(Of tCisDovodPrerusenia)(CriteriaOperator.Parse("Kod=? ", PrevedNepritomnostNaPrerusenie(DruhNepritomnosti)))
					lRegListFO.DatumVznikuPrerusenia = ObdobieOd.AddDays(10)
					lRegListFO.DatumZanikuPrerusenia = ObdobieDo

				ElseIf DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné14d Then
					lRegListFO.TypRLFO = enumTypRLFO.Prerušenie
					lRegListFO.DovodPrerusenia = Uow.FindObject(Of tCisDovodPrerusenia)(CriteriaOperator.Parse("Kod=? ", PrevedNepritomnostNaPrerusenie(DruhNepritomnosti)))
					lRegListFO.DatumVznikuPrerusenia = ObdobieOd.AddDays(14)
					lRegListFO.DatumZanikuPrerusenia = ObdobieDo

				ElseIf DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné90d Then
					' The start is shifted by the days left out of 90 after the earlier days
					' counted in iOCR90. On the update path, iOCR90 stays 0, giving 90 days.
					lRegListFO.TypRLFO = enumTypRLFO.Prerušenie
					lRegListFO.DovodPrerusenia = Uow.FindObject(Of tCisDovodPrerusenia)(CriteriaOperator.Parse("Kod=? ", PrevedNepritomnostNaPrerusenie(DruhNepritomnosti)))
					lRegListFO.DatumVznikuPrerusenia = ObdobieOd.AddDays(CDec(90) - iOCR90)
					lRegListFO.DatumZanikuPrerusenia = ObdobieDo
				Else
					' Every other qualifying kind is a plain interruption spanning the absence
					' dates, with a reason code taken from PrevedNepritomnostNaPrerusenie.
					lRegListFO.TypRLFO = enumTypRLFO.Prerušenie
					lRegListFO.DatumVznikuPrerusenia = ObdobieOd
					lRegListFO.DatumZanikuPrerusenia = ObdobieDo

					lRegListFO.DovodPrerusenia = Uow.FindObject(Of tCisDovodPrerusenia)(CriteriaOperator.Parse("Kod=? ", PrevedNepritomnostNaPrerusenie(DruhNepritomnosti)))
				End If
				' Committing here writes the list and any other pending changes in this unit of
				' work within the save callback.
				Uow.Save(lRegListFO)
				EndEdit()
				Uow.CommitChanges()
			End If
		End If
	End Sub

	''' <summary>
	''' Fills the fields every list needs and returns the same instance passed in. Identifikator =
	''' Oid is the link that OnSaved and OnDeleting later search by. Month and year come from
	''' ObdobieOd.
	''' </summary>
	Private Function SpolocneUdajePreRLFO(lRegListFO As tPamRegistracnyListFO) As tPamRegistracnyListFO
		lRegListFO.iMesiac = ObdobieOd.Month
		lRegListFO.iRok = ObdobieOd.Year

		lRegListFO.Zamestnanec = PracPomer.Zamestnanec
		lRegListFO.PracovnyPomer = PracPomer
		lRegListFO.Identifikator = Oid

		lRegListFO.Personalista = Uow.AplikaciaData.AktualnyUzivatelFromUnit(Uow)

		lRegListFO.DatumVznikuPoistenia = PracPomer.Zaciatok
		' Koniec is nullable. With no end, DatumZanikuPoistenia keeps whatever value the list
		' already had.
		If PracPomer.Koniec IsNot Nothing Then
			lRegListFO.DatumZanikuPoistenia = PracPomer.Koniec.Value
		End If

		lRegListFO.DatumVznikuPravnehoVztahu = PracPomer.Zaciatok   'vseobecny datum vzniku prac.poemru
		lRegListFO.DatumVznikuZmeny = ObdobieOd

		lRegListFO.DruhNepritomnosti = DruhNepritomnosti
		Return lRegListFO
	End Function

	''' <summary>
	''' New records, or records with an empty Oid, can have no linked list, so the lookup is
	''' skipped.
	''' </summary>
	Protected Overrides Sub OnDeleting()
		MyBase.OnDeleting()


		If Me.NovyZaznam OrElse Me.Oid = Guid.Empty Then Exit Sub

		' FindObject returns a single match. Only a list without DatumOdoslania is deleted, and
		' one already sent stays in place.
		Dim lRegListFO As tPamRegistracnyListFO = Uow.FindObject(Of tPamRegistracnyListFO)(CriteriaOperator.Parse(NameOf(tPamRegistracnyListFO.Identifikator) & "=?", Oid))
		If Not IsNothing(lRegListFO) Then
			If lRegListFO.DatumOdoslania = Nothing Then
				Uow.Delete(lRegListFO)
				EndEdit()
			End If
		End If
	End Sub

	''' <summary>
	''' Returns the reason code used to find tCisDovodPrerusenia by Kod. Kinds with no case,
	''' including PV_s_náhradou_nesledované, return String.Empty.
	''' </summary>
	Private Function PrevedNepritomnostNaPrerusenie(in_Nepritomnost As enumDruhNepritomnosti) As String
		Dim out_String As String = String.Empty

		' Day absences map more kinds than hourly ones. For example, Ošetrovné gives "4" as a day
		' absence but is unmapped when hourly.
		If HodinovaNepritomnost = False Then

			Select Case in_Nepritomnost
				Case enumDruhNepritomnosti.Neplatené_voľno,
					enumDruhNepritomnosti.Pracovné_voľno_bez_náhrady
					out_String = "1"

				Case enumDruhNepritomnosti.Absencia,
					enumDruhNepritomnosti.Absencia_bez_krátenia_dovolenky,
					enumDruhNepritomnosti.Absencia_krátenie_dovolenky_2_dni
					out_String = "3"
				Case enumDruhNepritomnosti.Ošetrovné
					out_String = "4"
				Case enumDruhNepritomnosti.Ošetrovné14d
					out_String = "4"
				Case enumDruhNepritomnosti.Ošetrovné90d
					out_String = "12"
				Case enumDruhNepritomnosti.Nepracovný_úraz,
					enumDruhNepritomnosti.Pracovný_úraz,
					enumDruhNepritomnosti.Zánik_podporného_obdobia
					out_String = "8"

				Case enumDruhNepritomnosti.Štrajk
					out_String = "9"
				Case enumDruhNepritomnosti.Výkon_funkcie
					out_String = "2"
				Case enumDruhNepritomnosti.Väzba_a_odňatie_slobody
					out_String = "5"
			End Select
		Else

			Select Case in_Nepritomnost
				Case enumDruhNepritomnosti.Neplatené_voľno,
					enumDruhNepritomnosti.Pracovné_voľno_bez_náhrady
					out_String = "1"
				Case enumDruhNepritomnosti.Absencia
					out_String = "3"
				Case enumDruhNepritomnosti.Štrajk
					out_String = "9"

				Case enumDruhNepritomnosti.PV_s_náhradou_nesledované
			End Select

		End If

		Return out_String
	End Function

	''' <summary>
	''' Selects family members of the given employee with TypOsoby Dieťa, sorted by DatumNarodenia
	''' descending, and keeps the first. That is the latest birth date, meaning the youngest child.
	''' </summary>
	Private Function DajDatNarNajmlDietata(in_ZamestnanecOid As Guid) As DateTime

		Dim qryRodina As XPQuery(Of tPamRodina) = New XPQuery(Of tPamRodina)(Uow)
		Dim lRodina As List(Of DateTime) = (From a In qryRodina
											Where a.PamKmen.Oid = in_ZamestnanecOid AndAlso
			a.TypOsoby = enumTypOsoby.Dieťa
											Order By a.DatumNarodenia Descending
											Select a.DatumNarodenia Take 1).ToList

		If lRodina.Count > 0 Then
			Return lRodina(0)
		End If

		' With no child found, Nothing becomes the default DateTime value.
		Return Nothing
	End Function

	''' <summary>
	''' Created lazily on first access and then shared by every caller.
	''' </summary>
	Public Shared ReadOnly Property Fields As FieldsClass
		Get
			If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
			Return _Fields
		End Get
	End Property
	Shared _Fields As FieldsClass
	''' <summary>
	''' Builds OperandProperty objects for criteria. GetNestedName prefixes the field name when the
	''' instance was created with a property path.
	''' </summary>
	Public Class FieldsClass
		Inherits XPObjectBase.FieldsClass
		Public Sub New()
		End Sub
		Public Sub New(ByVal propertyName As String)
			MyBase.New(propertyName)
		End Sub
		Public Const DruhNepritomnostiFieldName As String = "DruhNepritomnosti"
		Public Const DruhHodinovejNepritomnostiFieldName As String = "DruhHodinovejNepritomnosti"
		Public Const ObdobieOdFieldName As String = "ObdobieOd"
		Public Const DoFieldName As String = "ObdobieDo"
		Public Const PopisFieldName As String = "Popis"
		Public Const PracPomerFieldName As String = "PracPomer"
		Public Const NazovNepritomnostiFieldName As String = "NazovNepritomnosti"
		Public HodinovaNepritomnostFieldName As String = "HodinovaNepritomnost"
		Public PocetHodinFieldName As String = "PocetHodin"
		Public Const ImportWinPAMFieldName As String = "ImportWinPAM"
		Public Const ImportDochadzkyFieldName As String = "ImportDochadzky"
		Public ReadOnly Property DruhNepritomnosti() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(DruhNepritomnostiFieldName))
			End Get
		End Property
		Public ReadOnly Property DruhHodinovejNepritomnosti() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(DruhHodinovejNepritomnostiFieldName))
			End Get
		End Property
		Public ReadOnly Property ObdobieOd() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(ObdobieOdFieldName))
			End Get
		End Property
		Public ReadOnly Property ObdobieDo() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(DoFieldName))
			End Get
		End Property
		Public ReadOnly Property Popis() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(PopisFieldName))
			End Get
		End Property
		''' <summary>
		''' Despite its name, this operand is built on the PracPomer field name.
		''' </summary>
		Public ReadOnly Property Archiv() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(PracPomerFieldName))
			End Get
		End Property
		Public ReadOnly Property NazovNepritomnosti() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(NazovNepritomnostiFieldName))
			End Get
		End Property
		Public ReadOnly Property HodinovaNepritomnost() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("HodinovaNepritomnost"))
			End Get
		End Property
		Public ReadOnly Property PocetHodin() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("PocetHodin"))
			End Get
		End Property
		Public ReadOnly Property ImportWinPAM() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(ImportWinPAMFieldName))
			End Get
		End Property
		Public ReadOnly Property ImportDochadzky() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(ImportDochadzkyFieldName))
			End Get
		End Property
	End Class


	''' <summary>
	''' Not stored. It is False for a freshly constructed record until DruhNepritomnosti is assigned
	''' outside loading, and True for every record loaded from the database.
	''' </summary>
	<NonPersistent>
	Public Property DruhZadany As Boolean

	''' <summary>
	''' AfterConstruction runs only for new objects, so a loaded record never gets the False value
	''' set here.
	''' </summary>
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
		DruhZadany = False
	End Sub

	''' <summary>
	''' Loaded records count as having their kind already entered.
	''' </summary>
	Protected Overrides Sub OnLoaded()
		MyBase.OnLoaded()

		DruhZadany = True
	End Sub

End Class
