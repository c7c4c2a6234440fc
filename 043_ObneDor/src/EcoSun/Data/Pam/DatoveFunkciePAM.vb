' Payroll support routines that pin yearly global payroll settings, total social insurance
' amounts, manage the recalculation flags for insurance reports and compute an average employee
' headcount over a date range. Most shared methods work in the caller's unit of work.
' NastavNacitanieVykazov instead opens its own unit of work and commits it itself, so its flag
' changes are stored when it returns. The headcount routine builds XPO criteria for each day and
' evaluates them against employment and absence records.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


Namespace EcoSun.Data.Pam
Partial Public Class DatoveFunkciePAM
	Implements IDisposable
	Private doc As New System.Xml.XmlDocument ' Pracovny objekt dokument XML
	''' <summary>
	''' Holds the unit of work passed to the constructor; the instance never creates one of its own.
	''' </summary>
	Private uow As UnitOfWorkEcoSun
	''' <summary>
	''' Shared field, so one value serves every instance.
	''' </summary>
	Public Shared DanoveKonstanty As ObjDanoveKonstanty
	Private disposedValue As Boolean

	Public Sub New(ByVal luow As UnitOfWorkEcoSun)
		uow = luow
	End Sub



	''' <summary>
	''' Overwrites the global settings with fixed values chosen by the period year-month of the
	''' given unit of work, compared as yyyymm numbers. Periods before 202401 and a Nothing unit of
	''' work leave the settings unchanged. The object is changed in place, so callers see the new
	''' values without reassigning it.
	''' </summary>
	Public Shared Sub KontrolaNastaveniaPamGlobal(ByRef pamNastaveniaGlobal As tNastaveniaPamGlobal, ByRef editUOW As UnitOfWorkEcoSun)
		If editUOW Is Nothing Then Exit Sub
		Dim lRokMesiac As Integer = editUOW.AplikaciaData.ROT.ObdobieRokMesiac

		' Branches are tested newest first, so 202503 takes only the 2025 values; a later year
		' needs a branch placed above this one.
		If lRokMesiac >= 202501 Then
			'pre rok 2025 globalne nastavenia nemoze menit uzivatel!
			pamNastaveniaGlobal.MinimalnaMzda = 816
			pamNastaveniaGlobal.MinHodinovaTarifa = 4.69
			pamNastaveniaGlobal.Rezim1Hod = 40
			pamNastaveniaGlobal.Rezim2Hod = 38.75
			pamNastaveniaGlobal.Rezim3Hod = 37.5
			pamNastaveniaGlobal.ZvysitPriemZarobok = True
			pamNastaveniaGlobal.StupNarocKoef1 = 1
			pamNastaveniaGlobal.StupNarocKoef2 = 1.2
			pamNastaveniaGlobal.StupNarocKoef3 = 1.4
			pamNastaveniaGlobal.StupNarocKoef4 = 1.6
			pamNastaveniaGlobal.StupNarocKoef5 = 1.8
			pamNastaveniaGlobal.StupNarocKoef6 = 2
			pamNastaveniaGlobal.TyzdenPracUvazok = 40
			pamNastaveniaGlobal.MaxPocDniPlateneVolno = 7
			pamNastaveniaGlobal.MaxPocDniSCR = 7
			pamNastaveniaGlobal.OdpocitatelneMinimum = 479.48
			pamNastaveniaGlobal.MaximalnyDVZ = 94.0274
			pamNastaveniaGlobal.NahradaPrijmuPrve3Dni = 25
			pamNastaveniaGlobal.NahradaPrijmuDalsieDni = 55
			pamNastaveniaGlobal.OslobPoistDo18Rok = 200
			pamNastaveniaGlobal.OslobPoistDo26Rok = 200
			pamNastaveniaGlobal.MaxVyskaOPpreZP = 380
			pamNastaveniaGlobal.MaxVyskaPreDNO = 731.64

			' In this branch surcharges are only raised to a floor and never lowered: a Saturday
			' surcharge of 2.0 becomes 2.345, while 3.0 is kept.
			If pamNastaveniaGlobal.PriplatokSobota < 2.345 Then pamNastaveniaGlobal.PriplatokSobota = 2.345
			If pamNastaveniaGlobal.PriplatokNedela < 4.69 Then pamNastaveniaGlobal.PriplatokNedela = 4.69
			If pamNastaveniaGlobal.PriplatokNocnaSmena < 1.876 Then pamNastaveniaGlobal.PriplatokNocnaSmena = 1.876
			If pamNastaveniaGlobal.PriplatokPohotovost < 2.345 Then pamNastaveniaGlobal.PriplatokPohotovost = 2.345
			If pamNastaveniaGlobal.StazeneProstredie < 0.938 Then pamNastaveniaGlobal.StazeneProstredie = 0.938
			' A percentage of 0 counts as unset and takes the default; any other value stays, even
			' one below the default.
			If pamNastaveniaGlobal.PriplatokSviatokPercento = 0 Then pamNastaveniaGlobal.PriplatokSviatokPercento = 100
			If pamNastaveniaGlobal.PercentoKurzArbeit = 0 Then pamNastaveniaGlobal.PercentoKurzArbeit = 60
			If pamNastaveniaGlobal.PoveternostneVplyvy = 0 Then pamNastaveniaGlobal.PoveternostneVplyvy = 60

		ElseIf lRokMesiac >= 202401 Then

			'pre rok 2024 globalne nastavenia nemoze menit uzivatel!
			pamNastaveniaGlobal.MinimalnaMzda = 750
			' The 2024 branch fixes the same block of fields with its own values but leaves the
			' surcharges and percentages as the user set them.
			pamNastaveniaGlobal.MinHodinovaTarifa = 4.31
			pamNastaveniaGlobal.Rezim1Hod = 40
			pamNastaveniaGlobal.Rezim2Hod = 38.75
			pamNastaveniaGlobal.Rezim3Hod = 37.5
			pamNastaveniaGlobal.ZvysitPriemZarobok = True
			pamNastaveniaGlobal.StupNarocKoef1 = 1
			pamNastaveniaGlobal.StupNarocKoef2 = 1.2
			pamNastaveniaGlobal.StupNarocKoef3 = 1.4
			pamNastaveniaGlobal.StupNarocKoef4 = 1.6
			pamNastaveniaGlobal.StupNarocKoef5 = 1.8
			pamNastaveniaGlobal.StupNarocKoef6 = 2
			pamNastaveniaGlobal.TyzdenPracUvazok = 40
			pamNastaveniaGlobal.MaxPocDniPlateneVolno = 7
			pamNastaveniaGlobal.MaxPocDniSCR = 7
			pamNastaveniaGlobal.OdpocitatelneMinimum = 470.54
			pamNastaveniaGlobal.MaximalnyDVZ = 85.7425
			pamNastaveniaGlobal.NahradaPrijmuPrve3Dni = 25
			pamNastaveniaGlobal.NahradaPrijmuDalsieDni = 55
			pamNastaveniaGlobal.OslobPoistDo18Rok = 200
			pamNastaveniaGlobal.OslobPoistDo26Rok = 200
			pamNastaveniaGlobal.MaxVyskaOPpreZP = 380
			pamNastaveniaGlobal.MaxVyskaPreDNO = 731.64

		End If

	End Sub


	''' <summary>
	''' Adds up VratCiastkuSocialne for each tSocPoistovna record in the unit of work, for the given
	''' month and year, passing the irregular flag through and False as the last argument; with no
	''' records the result is 0.
	''' </summary>
	Public Shared Function PoistneSpoluSocialnaPoistovna(in_Uow As UnitOfWorkEcoSun, in_Mesiac As Integer, in_Rok As Integer, Optional in_Nepravidelny As Boolean = False) As Decimal
		Dim lVyslSuma As Decimal = 0

		'zlozty vypocet, najprv vyhladame vsetky typy socipol, pocet a podla kodov
		' vratit celkovu sucmu vsetkych socialnych poist      

		Dim lSocPol As New XPCollectionSun(Of tSocPoistovna)(in_Uow)
		If lSocPol.Count > 0 Then
			For Each item As tSocPoistovna In lSocPol

				lVyslSuma += VratCiastkuSocialne(in_Uow, item.Oid, in_Mesiac, in_Rok, in_Nepravidelny, False)

			Next
		End If

		Return lVyslSuma

	End Function

	''' <summary>
	''' Returns 200 for any period; the argument is not read.
	''' </summary>
	Public Shared Function DajOOPpreSocialnuPoistovnu(in_RokMesiac As Integer) As Decimal

		Return 200
	End Function
	''' <summary>
	''' Max hodnota pre danove zvyhodnenie => 350
	''' docasne, do finalnej verzie
	''' </summary>
	Public Shared Function OslobodenaCiastkaZamSutaz(in_RokMesiac As Integer) As Decimal
		' The period argument does not change the result.
		Return 350

	End Function
	''' <summary>
	''' Vyssie metody potrebuju aby bol naplneny type ak nie je vratia false
	''' </summary>
	Public Shared Function NastavNacitanieVykazov(ByRef lAplikaciaData As AplikaciaDataEcosun, lKtoreVykazy As Integer, Optional lIbaHodnota As Boolean = False) As Boolean

		' Example: with PrepocitatOdvodyZP off, a call with 1 returns False and stores True; the
		' next call returns True only if a matching report exists for the current period.
		Dim lRetVal As Boolean = False

		'overovat existenciu vykazov len ak su vykazy generovane vo vybranom obdobi
		Using lUOW As New UnitOfWorkEcoSun(lAplikaciaData)

			' Only the first parameters row is used. When none exists, one is created with all
			' four flags off, and the Save and commit at the end persist it even when lIbaHodnota
			' is True.
			Dim lCollPamPC As XPCollection(Of tPamPracovneParametre) = New XPCollectionSun(Of tPamPracovneParametre)(lUOW)
			Dim lRow As tPamPracovneParametre = Nothing

			If lCollPamPC.Count = 0 Then
				lRow = New tPamPracovneParametre(lUOW) With {
				.PrepocitatOdvodyZP = False,
				.PrepocitatOdvodySP = False,
				.PrepocitatOdvodySPNep = False,
				.PrepocitatOdvodyZPDiv = False
				}
			Else
				lRow = lCollPamPC(0)
			End If

			' Each code from 1 to 4 pairs one stored flag with one report type, and all four cases
			' follow the same read, verify, then set pattern.
			Select Case lKtoreVykazy
				Case 1
					lRetVal = lRow.PrepocitatOdvodyZP

					If lRetVal = True Then
						' The report is matched on ROT.Obdobie as month and the application year
						' as year. A missing report turns the returned value to False without
						' clearing the stored flag.
						Dim lVykaz As tVykazZdravotnaPoistovna = DirectCast(lUOW.Session.FindObject(GetType(tVykazZdravotnaPoistovna), CriteriaOperator.Parse($"{NameOf(tVykazZdravotnaPoistovna.Mesiac)}=? And {NameOf(tVykazZdravotnaPoistovna.Rok)}=?", lUOW.AplikaciaData.ROT.Obdobie, lUOW.AplikaciaData.ROT.AppRok.Rok.ToInteger)), tVykazZdravotnaPoistovna)
						If lVykaz Is Nothing Then lRetVal = False
					End If

					' Unless only the value is wanted, the flag is left set after it has been
					' read.
					If lIbaHodnota = False Then lRow.PrepocitatOdvodyZP = True

				Case 2
					lRetVal = lRow.PrepocitatOdvodySP

					If lRetVal = True Then
						Dim lVykaz As tVykazSocialnaPoistovna = DirectCast(lUOW.Session.FindObject(GetType(tVykazSocialnaPoistovna), CriteriaOperator.Parse($"{NameOf(tVykazSocialnaPoistovna.Mesiac)}=? And {NameOf(tVykazSocialnaPoistovna.Rok)}=?", lUOW.AplikaciaData.ROT.Obdobie, lUOW.AplikaciaData.ROT.AppRok.Rok.ToInteger)), tVykazSocialnaPoistovna)
						If lVykaz Is Nothing Then lRetVal = False
					End If

					If lIbaHodnota = False Then lRow.PrepocitatOdvodySP = True

				Case 3
					lRetVal = lRow.PrepocitatOdvodyZPDiv

					If lRetVal = True Then
						Dim lVykaz As tVykazZdravotnaPoistovnaDividendy = DirectCast(lUOW.Session.FindObject(GetType(tVykazZdravotnaPoistovnaDividendy), CriteriaOperator.Parse($"{NameOf(tVykazZdravotnaPoistovnaDividendy.Mesiac)}=? And {NameOf(tVykazZdravotnaPoistovnaDividendy.Rok)}=?", lUOW.AplikaciaData.ROT.Obdobie, lUOW.AplikaciaData.ROT.AppRok.Rok.ToInteger)), tVykazZdravotnaPoistovnaDividendy)
						If lVykaz Is Nothing Then lRetVal = False
					End If

					If lIbaHodnota = False Then lRow.PrepocitatOdvodyZPDiv = True

				Case 4
					lRetVal = lRow.PrepocitatOdvodySPNep

					If lRetVal = True Then
						Dim lVykaz As tVykazSocialnaPoistovnaNepravidelny = DirectCast(lUOW.Session.FindObject(GetType(tVykazSocialnaPoistovnaNepravidelny), CriteriaOperator.Parse($"{NameOf(tVykazSocialnaPoistovnaNepravidelny.Mesiac)}=? And {NameOf(tVykazSocialnaPoistovnaNepravidelny.Rok)}=?", lUOW.AplikaciaData.ROT.Obdobie, lUOW.AplikaciaData.ROT.AppRok.Rok.ToInteger)), tVykazSocialnaPoistovnaNepravidelny)
						If lVykaz Is Nothing Then lRetVal = False
					End If
					If lIbaHodnota = False Then lRow.PrepocitatOdvodySPNep = True
				' Any other code clears all four flags and returns False.
				Case Else
					lRow.PrepocitatOdvodyZP = False
					lRow.PrepocitatOdvodySP = False
					lRow.PrepocitatOdvodyZPDiv = False
					lRow.PrepocitatOdvodySPNep = False

			End Select
			' Save and commit run for every code, so flag changes and a newly created row outlast
			' this call.
			lRow.Save()
			lUOW.CommitChanges()
		End Using

		Return lRetVal
	End Function
	''' <summary>
	''' Metoda ktora na zaklade obdobia vrati pocty zamestnancov za dane obdobie
	''' </summary>
	''' <param name="lPrepocitanystav">Urcuje ci sa ma brat percento zamestnania alebo pocet</param>
	Public Shared Sub NacitajStatistikuPoctyZamestnancov(ByRef lUow As UnitOfWorkEcoSun, ByRef lVyp() As Decimal, lDatumZaciatok As Date, lDatumKoniec As Date, Optional in_HsString As String = Nothing, Optional lPohlavie As enumPohlavie = Nothing, Optional lPrepocitanystav As Boolean = False, Optional lKategoria As enumKategoriaCinnostPam = Nothing, Optional lSkratenyPracCas As Boolean = False, Optional in_DoplnkovyKod As Integer = Nothing)
		' Running total of daily counts; a Decimal set to Nothing starts at 0, which also makes
		' the first day always evaluated.
		Dim lPocetZamestnancovZaMesiac As Decimal = Nothing
		Dim lPocetPritomnychZamestnancovNaDeň As Decimal = Nothing
		Dim lMesiac As Integer = lDatumZaciatok.Month
		Dim lRok As Integer = lDatumZaciatok.Year
		' Inclusive day count: the 1st to the 30th gives 30. The end date is expected not to come
		' before the start.
		Dim iPocetDni As Integer = CInt(DateDiff(DateInterval.Day, lDatumZaciatok, lDatumKoniec) + 1)

		Dim lDatumNaDen As Date = Nothing
		Dim lJeSviatok As Boolean = False
		Dim lPlanSmeny As tPlanovaciKalendarDni = Nothing
		For mTg As Integer = 0 To iPocetDni - 1
			lDatumNaDen = lDatumZaciatok.AddDays(mTg)
			lJeSviatok = False
			' A planning calendar row for this date with DruhSmeny -1 marks the day as a holiday,
			' as do Saturdays and Sundays below.
			lPlanSmeny = lUow.Session.FindObject(Of tPlanovaciKalendarDni)(CriteriaOperator.Parse($"{NameOf(tPlanovaciKalendarDni.OdDatum)}=? And {NameOf(tPlanovaciKalendarDni.DruhSmeny)}=?", lDatumNaDen, -1))
			If lPlanSmeny IsNot Nothing Then lJeSviatok = True

			If lDatumNaDen.DayOfWeek = DayOfWeek.Saturday Or lDatumNaDen.DayOfWeek = DayOfWeek.Sunday Then lJeSviatok = True

			' On holidays and weekends the previous day's count is carried over without a query.
			' Only when that count is 0, such as a range starting on a Saturday, is such a day
			' evaluated.
			If lJeSviatok = False Or lPocetPritomnychZamestnancovNaDeň = 0 Then
				' Employment relations active on the day: started on or before it, ending on or
				' after it or open-ended, and limited to the four listed DruhZamestnania codes.
				Dim criteriaPrac As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Zaciatok)} <= ? And ({NameOf(tPamPracovnyPomer.Koniec)} >= ? Or Isnull({NameOf(tPamPracovnyPomer.Koniec)})) And {NameOf(tPamPracovnyPomer.DruhZamestnania)}.{NameOf(tPamPracovnyPomer.DruhZamestnania)} In('000','001','002','014')", lDatumNaDen, lDatumNaDen)
				If Not String.IsNullOrEmpty(in_HsString) Then
					criteriaPrac = GroupOperator.Combine(GroupOperatorType.And, criteriaPrac, DajCriteriaPreStrediskoZoString(in_HsString, $"{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomer.Parametre.HS)}.{NameOf(tHodnoty.Nazov)}"))
				End If
				' Enum and integer filters are compared to Nothing, which is 0, so a zero value
				' applies no filter.
				If lPohlavie <> Nothing Then criteriaPrac = GroupOperator.Combine(GroupOperatorType.And, criteriaPrac, CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamPracovnyPomer.Zamestnanec.Pohlavie)}=?", lPohlavie))
				If lKategoria <> Nothing Then criteriaPrac = GroupOperator.Combine(GroupOperatorType.And, criteriaPrac, CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomer.Parametre.PracovnaFunkcia)}.{NameOf(tHodnoty.Kategoria)}=?", lKategoria))

				' An absence covers the day when it starts on or before it and ends strictly after
				' it or is open. An absence ending on the day therefore no longer lowers that
				' day's count.
				Dim criterianeprit As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.ObdobieOd)} <= ? And ({NameOf(tPamNepritomnost.ObdobieDo)} > ? Or Isnull({NameOf(tPamNepritomnost.ObdobieDo)})) And {NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamNepritomnost.PracPomer.DruhZamestnania)}.{NameOf(tPamNepritomnost.PracPomer.DruhZamestnania)} IN('000','001','002','014')", lDatumNaDen, lDatumNaDen)
				criterianeprit = GroupOperator.Combine(GroupOperatorType.And, criterianeprit, CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.DruhNepritomnosti)} IN(4,5,3009,3010,1017,211,1014,1015,17,18,61,1086,221,72)"))
				If Not String.IsNullOrEmpty(in_HsString) Then
					criterianeprit = GroupOperator.Combine(GroupOperatorType.And, criterianeprit, DajCriteriaPreStrediskoZoString(in_HsString, $"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamNepritomnost.PracPomer.Parametre)}.{NameOf(tPamNepritomnost.PracPomer.Parametre.HS)}.{NameOf(tHodnoty.Nazov)}"))
				End If
				If lPohlavie <> Nothing Then criterianeprit = GroupOperator.Combine(GroupOperatorType.And, criterianeprit, CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamNepritomnost.PracPomer.Zamestnanec)}.{NameOf(tPamPracovnyPomer.Zamestnanec.Pohlavie)}=?", lPohlavie))
				If lKategoria <> Nothing Then criterianeprit = GroupOperator.Combine(GroupOperatorType.And, criterianeprit, CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamNepritomnost.PracPomer.Parametre)}.{NameOf(tPamNepritomnost.PracPomer.Parametre.PracovnaFunkcia)}.{NameOf(tHodnoty.Kategoria)}=?", lKategoria))

				' The short-time filter narrows only the employment query, while DoplnkovyKod
				' below narrows both queries.
				If lSkratenyPracCas = True Then criteriaPrac = GroupOperator.Combine(GroupOperatorType.And, criteriaPrac, CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomer.Parametre.UvazokHodin)}<{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomer.Parametre.UvazokHodinZP)}"))
				If in_DoplnkovyKod <> Nothing Then
					criteriaPrac = GroupOperator.Combine(GroupOperatorType.And, criteriaPrac, CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.StatisDoplnkovyKod)}=?", in_DoplnkovyKod))
					criterianeprit = GroupOperator.Combine(GroupOperatorType.And, criterianeprit, CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamPracovnyPomer.StatisDoplnkovyKod)}=?", in_DoplnkovyKod))
				End If


				Dim by1 As CriteriaOperator = Nothing
				Dim by2 As CriteriaOperator = Nothing
				' The measure is either a head count or the sum of UvazokHodin/UvazokHodinZP per
				' relation. With the ratio, two half-time contracts count as 1.0.
				If lPrepocitanystav = False Then
					by1 = CriteriaOperator.Parse($"Count()")
					by2 = CriteriaOperator.Parse($"Count()")
				Else
					by1 = CriteriaOperator.Parse($"Sum({NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomer.Parametre.UvazokHodin)}/{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomer.Parametre.UvazokHodinZP)})")
					by2 = CriteriaOperator.Parse($"Sum({NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomer.Parametre.UvazokHodin)}/{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomer.Parametre.UvazokHodinZP)})")
				End If
				' Relations with zero UvazokHodinZP are left out of both queries. This keeps the
				' ratio in the Sum from dividing by zero and also drops them from the plain count.
				criteriaPrac = GroupOperator.Combine(GroupOperatorType.And, criteriaPrac, CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomer.Parametre.UvazokHodinZP)}<>?", 0))
				criterianeprit = GroupOperator.Combine(GroupOperatorType.And, criterianeprit, CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamNepritomnost.PracPomer.Parametre)}.{NameOf(tPamPracovnyPomer.Parametre.UvazokHodinZP)}<>?", 0))

				' The day's present count is the active relations minus those with a qualifying
				' absence on that day.
				lPocetPritomnychZamestnancovNaDeň = CDec(lUow.Session.Evaluate(GetType(tPamPracovnyPomer), by1, criteriaPrac))
				lPocetPritomnychZamestnancovNaDeň -= CDec(lUow.Session.Evaluate(GetType(tPamNepritomnost), by2, criterianeprit))

			End If

			lPocetZamestnancovZaMesiac += lPocetPritomnychZamestnancovNaDeň

		Next
		' Averages over all days in the range, including carried-over weekends and holidays,
		' rounded to two places away from zero. For example, daily counts 10, 10 and 9 over 3 days
		' give 29/3 = 9.67. Only the first element of lVyp is written.
		lVyp(0) = Math.Round(lPocetZamestnancovZaMesiac / iPocetDni, 2, MidpointRounding.AwayFromZero)
	End Sub

End Class
End Namespace
