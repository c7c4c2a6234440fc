' Turns absence records of one employment relation into day-level data for the processed month
' (Rok, Mesiac). PripocitajKalendarneDni clips an absence to the month and to the employment end.
' It hands the clipped range to a splitter chosen by the absence kind, which fills the three day
' counters (Do3Dni, Od4az10Dni, Od11Dni). It then appends a PamNemocVypocet record per employment
' relation to DictPamNemocVypocet, using DajPovodnyDVZ for continuing absences and
' DajPocetPracDniZaObdobie, which reads DictPamCas row 0, so that row must already be filled for
' the relation. UlozNepritomnost2 writes hours into the PamCas rows day by day, while
' UlozDniNemPoist and UlozDniZdravotnehoPoistenia set per-day flags in dictionaries keyed first by
' employee Oid and then by employment relation Oid.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Linq
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.Spreadsheet

Partial Public Class VypocetMzdy
	Implements IDisposable


	''' <summary>
	''' Returns the stored DennyVZ of an earlier calculation record for the same employment relation
	''' and absence kind, or 0 when none exists.
	''' </summary>
	Private Function DajPovodnyDVZ(in_PracPomer As tPamPracovnyPomer, in_Nepritomnost As enumDruhNepritomnosti, in_od As Date) As Decimal
		Dim result As Decimal = 0
		Dim objPamNemocVypocet As tPamNemocVypocet
		' All three fields must match exactly, so a record whose DniOd differs from in_od by even
		' one day is not found and the result stays 0.
		objPamNemocVypocet = in_PracPomer.Session.FindObject(Of tPamNemocVypocet)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "PracovnyPomer", "DruhNepritomnosti", "DniOd"), in_PracPomer, in_Nepritomnost, in_od))
		If objPamNemocVypocet IsNot Nothing Then result = objPamNemocVypocet.DennyVZ
		Return result
	End Function

	''' <summary>
	''' Moves every day counted in the two shorter ranges into the 11-and-more counter and zeroes
	''' those two ranges; for example 3, 7, 5 becomes 0, 0, 15.
	''' </summary>
	Private Sub NulujDniDo10(ByRef do3Dni As Decimal, ByRef od4Az10Dni As Decimal, ByRef od11Dni As Decimal)
		od11Dni += (od4Az10Dni + do3Dni)
		od4Az10Dni = 0
		do3Dni = 0
	End Sub
	''' <summary>
	''' Builds one PamNemocVypocet for an absence that overlaps the processed month and updates the
	''' three ByRef day counters; for the 90-day care kind it also recomputes
	''' Osetrovne90DniMinuleObdobie first.
	''' </summary>
	Private Sub PripocitajKalendarneDni(in_OidNepritomnost As Guid,
																			ByRef in_PamNemocVypocetCollectionSun As List(Of tPamNemocVypocet),
																			in_PracPomer As tPamPracovnyPomer,
																			in_Nepritomnost As enumDruhNepritomnosti,
																			in_od As Date,
																			in_do As Date,
																			ByRef Do3Dni As Decimal,
																			ByRef Od4az10Dni As Decimal,
																			ByRef Od11Dni As Decimal)
		Dim OsetrovnePocKalendDni As Decimal = 0


		If in_od < in_PracPomer.Zaciatok AndAlso DateDiff(DateInterval.Month, in_od, New Date(Rok, Mesiac, 1)) = 1 Then
		End If

		' For the 90-day care kind, the days already used by earlier records of the same kind in
		' the current year are summed from zero on every call.
		If in_Nepritomnost = enumDruhNepritomnosti.Ošetrovné90d Then
			Osetrovne90DniMinuleObdobie = 0
			Dim prvyDenNepritomnostiAktualPaml As Date
			Dim objPamNepritomnost As tPamNepritomnost
			' Start of the absence being processed; only records of the same kind that begin
			' before it are counted below.
			prvyDenNepritomnostiAktualPaml = EditUOW.FindObject(Of tPamNepritomnost)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), in_OidNepritomnost)).ObdobieOd

			' Selects other 90-day care records of this employment relation, excluding the current
			' one, that start before it and either start or end on or after PrvyDenVroku, in
			' ascending start order.
			Dim xpSunNepritomnostCol As New XPCollectionSun(Of tPamNepritomnost)(
						EditUOW,
						CriteriaOperator.Parse(String.Format("{0}=? And 
                                                                                                       {1}<>? And 
                                                                                                       {2}=? And 
                                                                                                       {3}<? And 
                                                                                                       ({4}>=? Or {5}>=?)",
																																									"PracPomer",
																																									"Oid",
																																									"DruhNepritomnosti",
																																									"ObdobieOd",
																																									"ObdobieOd",
																																									"ObdobieDo"),
																																									in_PracPomer.Oid,
																																									in_OidNepritomnost,
																																									enumDruhNepritomnosti.Ošetrovné90d,
																																									prvyDenNepritomnostiAktualPaml,
																																									PrvyDenVroku,
																																									PrvyDenVroku),
																																									New SortProperty(String.Format("{0}", "ObdobieOd"), SortingDirection.Ascending))

			If xpSunNepritomnostCol.Count > 0 Then

				For Each objPamNepritomnost In xpSunNepritomnostCol

					' Records whose ObdobieDo is still the default Date have no end yet and add
					' nothing.
					If objPamNepritomnost.ObdobieDo = Nothing Then
					Else
						' A record that began before PrvyDenVroku is counted only from
						' PrvyDenVroku, so days from the previous year are excluded.
						Dim prvyDenNepritomnosti As Date = If(objPamNepritomnost.ObdobieOd < PrvyDenVroku, PrvyDenVroku, objPamNepritomnost.ObdobieOd)
						Dim posledDenNepritomnosti As Date = objPamNepritomnost.ObdobieDo

						If posledDenNepritomnosti < PrvyDenVroku Then
							Continue For
						End If

						' After clipping, a start later than the end would give a negative count,
						' so such records are skipped.
						If posledDenNepritomnosti < prvyDenNepritomnosti Then
							Continue For
						End If
						' The count is inclusive of both ends: a record clipped to the first
						' through fifth day of the year adds 4 + 1 = 5.
						Osetrovne90DniMinuleObdobie += DateDiff(DateInterval.Day, prvyDenNepritomnosti, posledDenNepritomnosti) + 1
					End If
				Next

			End If
		End If

		'Datumy z Pamätu sa rozlišujú z dôvodu výpočtu dovolenky  viď ZamestnanecDovolenka
		Dim DatumOdPamatNepritDate As Date = in_od
		' These keep the unclipped absence dates, because in_od is shifted below and the record
		' needs the originals.
		Dim DatumDoPamatNepritDate As Date = in_do
		Dim PrvyDenMesiaca As Date = New Date(Rok, Mesiac, 1)
		' PocetKalendarnychDni serves as the day number of the month's last day.
		Dim PoslednyDenMesiaca As Date = New Date(Rok, Mesiac, PocetKalendarnychDni)
		' An employment relation that ends inside the month moves the month's effective last day
		' to its Koniec.
		If in_PracPomer.Koniec IsNot Nothing AndAlso in_PracPomer.Koniec.Value <> Nothing AndAlso in_PracPomer.Koniec < PoslednyDenMesiaca Then
			PoslednyDenMesiaca = in_PracPomer.Koniec
		End If

		' Exclusive end of the absence: the day after in_do.
		Dim PrvyDenPipmocikNepritDate As Date = in_do.AddDays(1)

		' An absence with no end (default Date) or one running past the effective last day is cut
		' off at that last day, so the exclusive end becomes the day after it.
		If in_do = Nothing OrElse (in_do > Nothing AndAlso in_do > PoslednyDenMesiaca) Then
			PrvyDenPipmocikNepritDate = PoslednyDenMesiaca.AddDays(1)
		End If

		' Absences starting before year 2026 use the value PamCas_RiadnaDovolenka, later ones the
		' global NahradaPrijmuPocDniZam setting. IIf evaluates both branches either way.
		Dim NahradaPrijmuPocDniZam As Integer = CInt(IIf(DatumOdPamatNepritDate.Year < 2026, PamCas_RiadnaDovolenka, PamNastaveniaGlobal.NahradaPrijmuPocDniZam))
		Dim PocDniNepActualYearNavyseNeskor As Integer = 0
		Dim PocDniNepActualYearPosledne As Integer = 0
		' Looks back at most N days before the month: with N = 10 and the month starting on 1
		' March, an absence from 2 February is treated as starting on 19 February.
		If in_od < PrvyDenMesiaca.AddDays(NahradaPrijmuPocDniZam * -1) Then
			in_od = PrvyDenMesiaca.AddDays(NahradaPrijmuPocDniZam * -1)
		End If

		PocDniNepActualYearNavyseNeskor = CInt(IIf((PrvyDenMesiaca - in_od).Days > 0, (PrvyDenMesiaca - in_od).Days, 0))
		PocDniNepActualYearPosledne = CInt(IIf((PrvyDenPipmocikNepritDate - PoslednyDenMesiaca).Days > 0, (PrvyDenPipmocikNepritDate - PoslednyDenMesiaca).Days, 0))
		Dim PocDniCelyTentoRok As Integer = CInt(((PrvyDenPipmocikNepritDate - in_od).Days + 1) - PocDniNepActualYearNavyseNeskor - PocDniNepActualYearPosledne)
		' The splitter gets the clipped start and the exclusive end and updates the three counters
		' by reference. The 14-day and 90-day care kinds have their own splitters, and every other
		' kind also receives the look-back length and the employment relation.
		Select Case in_Nepritomnost
			Case enumDruhNepritomnosti.Ošetrovné14d
				RozdelDatumyDoItervalov14(in_od, PrvyDenPipmocikNepritDate, Do3Dni, Od4az10Dni, Od11Dni)
			Case enumDruhNepritomnosti.Ošetrovné90d
				RozdelDatumyDoItervalov90(in_od, PrvyDenPipmocikNepritDate, Do3Dni, Od4az10Dni, Od11Dni)
			Case Else
				RozdelDatumyDoItervalov(in_od, PrvyDenPipmocikNepritDate, Do3Dni, Od4az10Dni, Od11Dni, NahradaPrijmuPocDniZam, in_Nepritomnost, in_PracPomer)
		End Select

		If OsetrovnePocKalendDni > 0 Then
			If OsetrovnePocKalendDni > 90 AndAlso in_Nepritomnost = enumDruhNepritomnosti.Ošetrovné90d Then
				NulujDniDo10(Do3Dni, Od4az10Dni, Od11Dni)
			ElseIf OsetrovnePocKalendDni > 14 AndAlso in_Nepritomnost = enumDruhNepritomnosti.Ošetrovné14d Then
				NulujDniDo10(Do3Dni, Od4az10Dni, Od11Dni)
			ElseIf OsetrovnePocKalendDni > 10 AndAlso (in_Nepritomnost <> enumDruhNepritomnosti.Ošetrovné14d AndAlso in_Nepritomnost <> enumDruhNepritomnosti.Ošetrovné90d) Then
				NulujDniDo10(Do3Dni, Od4az10Dni, Od11Dni)
			Else

				If OsetrovnePocKalendDni < Do3Dni Then
					Od11Dni += OsetrovnePocKalendDni
					Do3Dni -= OsetrovnePocKalendDni
					OsetrovnePocKalendDni = 0
				Else
					Od11Dni += Do3Dni
					OsetrovnePocKalendDni -= Do3Dni
					Do3Dni = 0
				End If

				If OsetrovnePocKalendDni < 0 Then OsetrovnePocKalendDni = 0
				If OsetrovnePocKalendDni > 0 Then
					Od11Dni += OsetrovnePocKalendDni
					Od4az10Dni -= OsetrovnePocKalendDni
				End If

			End If
		End If

		Dim pamnemocvypocet As PamNemocVypocet
		' The record's range starts no earlier than the first day of the month, even when the
		' absence began earlier.
		pamnemocvypocet.DniOd = IIf(in_od < PrvyDenMesiaca, PrvyDenMesiaca, in_od)
		pamnemocvypocet.DatPamNepritOd = DatumOdPamatNepritDate
		pamnemocvypocet.DatPamNepritDo = DatumDoPamatNepritDate
		' An absence that began before this month is marked as continuing and takes the DennyVZ
		' stored under the clipped start date; a new absence has PovodnyDVZ 0.
		If in_od < PrvyDenMesiaca Then
			pamnemocvypocet.PokracujucaPN = True
			pamnemocvypocet.PovodnyDVZ = DajPovodnyDVZ(in_PracPomer, in_Nepritomnost, in_od)
		Else
			pamnemocvypocet.PokracujucaPN = False
			pamnemocvypocet.PovodnyDVZ = 0
		End If
		' The end is the effective last day of the month when the absence runs past it; otherwise
		' in_do is kept.
		pamnemocvypocet.DniDo = IIf(PrvyDenPipmocikNepritDate > PoslednyDenMesiaca, PoslednyDenMesiaca, in_do)
		pamnemocvypocet.Do3KalDni = Do3Dni
		pamnemocvypocet.Od4do10KalDni = Od4az10Dni
		pamnemocvypocet.Od11KalDni = Od11Dni
		' Working days are counted only over the part of the absence inside the month, with an
		' open end treated as the effective last day.
		pamnemocvypocet.PracovneDni = DajPocetPracDniZaObdobie(IIf(PrvyDenMesiaca > in_od, PrvyDenMesiaca, in_od), IIf(PoslednyDenMesiaca < in_do OrElse in_do = Nothing, PoslednyDenMesiaca, in_do), in_PracPomer.Oid)
		pamnemocvypocet.DruhNepritomnosti = in_Nepritomnost

		' Records are collected per employment relation; the first record for a relation creates
		' its list.
		If Not DictPamNemocVypocet.ContainsKey(in_PracPomer.Oid) Then
			DictPamNemocVypocet.Add(in_PracPomer.Oid, New List(Of PamNemocVypocet))
		End If
		DictPamNemocVypocet.Item(in_PracPomer.Oid).Add(pamnemocvypocet)


		pamnemocvypocet = Nothing

	End Sub

	''' <summary>
	''' Counts days from in_Od to in_Do whose value in row 0 of the relation's DictPamCas entry is
	''' positive. For example, the 3rd to the 7th with positive values on each of those days gives
	''' 5.
	''' </summary>
	Private Function DajPocetPracDniZaObdobie(in_Od As Date, in_Do As Date, in_PracPomerOid As Guid) As Decimal
		Dim result As Decimal
		Dim PamCasDen As Integer
		Dim DoDen = in_Do
		If in_Do = Nothing Then
			DoDen = New Date(Rok, Mesiac, PocetKalendarnychDni).AddDays(1)
		End If

		Dim PocPracDni As Integer = 0
		' Only the day-of-month numbers are used, so both dates are expected to fall in the
		' processed month.
		For PamCasDen = in_Od.Day To in_Do.Day
			If DictPamCas.Item(in_PracPomerOid)(0)(PamCasDen) > 0 Then
				PocPracDni += 1
			End If
		Next

		result = PocPracDni
		Return result
	End Function

	''' <summary>
	''' For each day index from in_IndexOd to in_IndexDo, writes the absence hours into the PamCas
	''' row of the absence kind, sets the marker rows, and adds the hours to PamCas_NepritomnySpolu.
	''' </summary>
	Private Sub UlozNepritomnost2(in_PracPomer As tPamPracovnyPomer,
																in_DruhNepritomnosti As enumDruhNepritomnosti,
																in_IndexOd As Integer,
																in_IndexDo As Integer,
																in_pocet_hodin As Decimal,
																Optional in_Nepritomnost As ListNepritomnost = Nothing)

		Dim ObdobieOd14VyskytKalendDni As Date
		Dim Index As Integer
		Dim PocetDniOd90 As Date

		Dim PlanovaciKalendarDovolenka As Boolean = False


		' PlanovaciKalendarDovolenka becomes True only when the employee's planning calendar holds
		' a positive total of hours across its days.
		If in_PracPomer.Parametre?.PlanovaciKalendar IsNot Nothing Then

			Dim pl As New XPCollectionSun(Of tPlanovaciKalendarDni)(EditUOW, CriteriaOperator.Parse(String.Format("{0}=?", "Kalendare"), in_PracPomer.Parametre.PlanovaciKalendar.Oid))
			If pl.Sum(Function(x) x.PocetHodin) > 0 Then
				PlanovaciKalendarDovolenka = True
			End If
		End If

		For Index = in_IndexOd To in_IndexDo

			If Not IsNothing(in_Nepritomnost) AndAlso in_DruhNepritomnosti <> enumDruhNepritomnosti.Nariadené_voľno_60_percent_zamestnávateľom AndAlso
				 in_DruhNepritomnosti <> enumDruhNepritomnosti.Nariadené_voľno_80_percent_zamestnávateľom AndAlso in_DruhNepritomnosti <> enumDruhNepritomnosti.Nariadené_voľno_100_percent_zamestnávateľom Then
				' Marks the day as absent for every kind except the 60, 80 and 100 percent ordered
				' leave kinds, and only when an absence record was passed.
				PamCas(PamCas_Nepritomny)(Index) = 1
			End If

			If Not IsNothing(in_Nepritomnost) AndAlso in_DruhNepritomnosti = enumDruhNepritomnosti.Rekondičný_pobyt Then
				PamCas(PamCas_DniRekondicnyPohyb)(Index) = 1
			End If

			' Full-day absences under a non-basic continuous-operation calendar take their hours
			' from that day's calendar entry. Because in_pocet_hodin is reassigned, a value taken
			' on one day carries over to later days that have no entry.
			If Not IsNothing(in_Nepritomnost) AndAlso in_Nepritomnost.HodinovaNepritomnost = False AndAlso in_PracPomer.Parametre?.PlanovaciKalendar IsNot Nothing AndAlso
						in_PracPomer.Parametre.PlanovaciKalendar.Zakladny = False AndAlso in_PracPomer.Parametre.PlanovaciKalendar.NepretrzitaPrevadzka = True Then

				' Index is used as the day of the processed month.
				Dim denKalendar As New Date(Rok, Mesiac, Index)
				'Zadá sa počet hodín podľa kalendára ak existuje, ak neexistuje tak plánovaný denný fond
				If PlanovaciKalendarDovolenka Then
					' When the calendar holds hours, a found entry for the day (DruhSmeny >= 0)
					' always replaces the hours.
					Dim PlanKalendarDniNepr As tPlanovaciKalendarDni = EditUOW.FindObject(Of tPlanovaciKalendarDni)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? and {2}>=?", "Kalendare", "OdDatum", "DruhSmeny"), in_PracPomer.Parametre.PlanovaciKalendar.Oid, denKalendar, 0))
					If PlanKalendarDniNepr IsNot Nothing Then
						in_pocet_hodin = PlanKalendarDniNepr.PocetHodin
					End If
				Else
					' Otherwise the entry's hours are used only if they are nonzero, differ from
					' the current hours, and exceed the planned daily fund.
					Dim PlanKalendarDniNepr As tPlanovaciKalendarDni = EditUOW.FindObject(Of tPlanovaciKalendarDni)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? and {2}>=?", "Kalendare", "OdDatum", "DruhSmeny"), in_PracPomer.Parametre.PlanovaciKalendar.Oid, denKalendar, 0))
					If PlanKalendarDniNepr IsNot Nothing Then
						If PlanKalendarDniNepr.PocetHodin <> 0 Then
							If in_pocet_hodin <> PlanKalendarDniNepr.PocetHodin Then
								If CDec(PlanKalendarDniNepr.PocetHodin) > DajPlanovanyDennyFond(in_PracPomer.Parametre) Then
									in_pocet_hodin = PlanKalendarDniNepr.PocetHodin
								End If
							End If
						End If
					End If
				End If

			Else
				' Full-day absences under a non-basic calendar without continuous operation always
				' get the planned daily fund.
				If Not IsNothing(in_Nepritomnost) AndAlso in_Nepritomnost.HodinovaNepritomnost = False AndAlso
					in_PracPomer.Parametre?.PlanovaciKalendar IsNot Nothing AndAlso
					in_PracPomer.Parametre.PlanovaciKalendar.Zakladny = False AndAlso in_PracPomer.Parametre.PlanovaciKalendar.NepretrzitaPrevadzka = False Then
					in_pocet_hodin = DajPlanovanyDennyFond(in_PracPomer.Parametre)
				End If
			End If

			' These kinds also set the day's PamCas_OdhlasenyZoZP flag to 1.
			If in_DruhNepritomnosti = enumDruhNepritomnosti.Absencia OrElse
				 in_DruhNepritomnosti = enumDruhNepritomnosti.Absencia_bez_krátenia_dovolenky OrElse
				 in_DruhNepritomnosti = enumDruhNepritomnosti.Absencia_krátenie_dovolenky_2_dni OrElse
				 in_DruhNepritomnosti = enumDruhNepritomnosti.Neplatené_voľno OrElse
				 in_DruhNepritomnosti = enumDruhNepritomnosti.Rodičovská_dovolenka OrElse
				 in_DruhNepritomnosti = enumDruhNepritomnosti.Väzba_a_odňatie_slobody OrElse
				 in_DruhNepritomnosti = enumDruhNepritomnosti.Výkon_funkcie OrElse
				 in_DruhNepritomnosti = enumDruhNepritomnosti.Štrajk Then
				PamCas(PamCas_OdhlasenyZoZP)(Index) = 1
			End If

			Select Case in_DruhNepritomnosti
				Case enumDruhNepritomnosti.Absencia
					PamCas(PamCas_Absencia)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Absencia_bez_krátenia_dovolenky
					PamCas(PamCas_AbsenciaBezKrateniaDovolenky)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Absencia_krátenie_dovolenky_2_dni
					PamCas(PamCas_AbsenciaKratenieDov2Dni)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Kĺzavé_voľno
					PamCas(PamCas_KlzaveVolno)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Materské
					PamCas(8)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Otcovské_materské
					PamCas(PamCas_OtcovskeMaterske)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Otcovské_materské_bezDavky
					PamCas(PamCas_OtcovskeBezDavky)(Index) = in_pocet_hodin
					DniOtcovskeBezDavky += 1
				Case enumDruhNepritomnosti.Náhradné_voľno
					PamCas(PamCas_NahradneVolno)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Náhradné_voľno_bez_náhrady
					PamCas(PamCas_PracovneVolnoBezNahrady)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Nariadené_voľno_60_percent_zamestnávateľom
					' Ordered leave and KurzArbeit hours are written only on days whose row 0
					' value is positive.
					If PamCas(0)(Index) > 0 Then
						PamCas(PamCas_NariadeneVolno60PercZamestnavatelom)(Index) = in_pocet_hodin
					End If
				Case enumDruhNepritomnosti.Nariadené_voľno_80_percent_zamestnávateľom
					If PamCas(0)(Index) > 0 Then
						PamCas(PamCas_NariadeneVolno80PercZamestnavatelom)(Index) = in_pocet_hodin
					End If
				Case enumDruhNepritomnosti.Nariadené_voľno_100_percent_zamestnávateľom
					If PamCas(0)(Index) > 0 Then
						PamCas(PamCas_NariadeneVolno100PercZamestnavatelom)(Index) = in_pocet_hodin
					End If
				Case enumDruhNepritomnosti.Nariadené_voľno_KurzArbeit_zamestnávateľom
					If PamCas(0)(Index) > 0 Then
						PamCas(PamCas_KurzArbeit)(Index) = in_pocet_hodin
					End If
				Case enumDruhNepritomnosti.Nariadené_voľno_KurzArbeit80_zamestnávateľom
					If PamCas(0)(Index) > 0 Then
						PamCas(PamCas_KurzArbeit80)(Index) = in_pocet_hodin
					End If
				Case enumDruhNepritomnosti.Nemoc
					PamCas(3)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Nemoc_BezNP
					PamCas(PamCas_NemocBezNP)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Nemoc_Kratenie_NP
					PamCas(PamCas_NemocKratenieNP)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Neplatené_voľno
					PamCas(PamCas_NeplateneVolno)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Nepracovný_úraz
					PamCas(6)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Ošetrovné
					If Not IsNothing(in_Nepritomnost) Then
						' The first 10 calendar days from the absence start go to row 4 and later
						' days to row 5. For a start on the 1st, the cutoff is the 10th, so the
						' 11th onward lands in row 5. The absence start may lie in an earlier
						' month.
						ObdobieOd14VyskytKalendDni = in_Nepritomnost.ObdobieOd.AddDays(9)
						If ObdobieOd14VyskytKalendDni < New Date(Rok, Mesiac, Index) Then
							PamCas(5)(Index) = in_pocet_hodin
						Else
							PamCas(4)(Index) = in_pocet_hodin
						End If
					End If
				Case enumDruhNepritomnosti.Ošetrovné14d
					If Not IsNothing(in_Nepritomnost) Then
						' Same rule with a 14-day limit: days after the start plus 13 go to row 5.
						ObdobieOd14VyskytKalendDni = in_Nepritomnost.ObdobieOd.AddDays(13)
						If ObdobieOd14VyskytKalendDni < New Date(Rok, Mesiac, Index) Then
							PamCas(5)(Index) = in_pocet_hodin
						Else
							PamCas(PamCas_Osetrovne14Dni)(Index) = in_pocet_hodin
						End If
					End If
				Case enumDruhNepritomnosti.Ošetrovné90d
					If Not IsNothing(in_Nepritomnost) Then
						' Same rule with a 90-day limit: days after the start plus 89 go to row 5.
						PocetDniOd90 = in_Nepritomnost.ObdobieOd.AddDays(89)
						If PocetDniOd90 < New Date(Rok, Mesiac, Index) Then
							PamCas(5)(Index) = in_pocet_hodin
						Else
							PamCas(PamCas_Osetrovne90Dni)(Index) = in_pocet_hodin
						End If
					End If
				Case enumDruhNepritomnosti.Ošetrovné_bez_obmedzenia
					PamCas(PamCas_OsetrovneBezObmedzenia)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Poveternostné_vplyvy
					PamCas(PamCas_PoveternostneVplyvy)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Pracovné_voľno_bez_náhrady
					PamCas(PamCas_PracovneVolnoBezNahrady)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Pracovné_voľno_s_náhradou
					PamCas(PamCas_PracovneVolnoSnahradou)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Pracovný_úraz
					PamCas(7)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.PV_odbory_a_zamestnanecká_rada
					PamCas(PamCas_PVodboryAzamestnaneckaRada)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.PV_s_náhradou_nesledované
					PamCas(PamCas_PVsNahradouNesledovane)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Riadna_dovolenka
					PamCas(PamCas_RiadnaDovolenka)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Rodičovská_dovolenka
					PamCas(9)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Sprevádzanie_člena_rodiny
					' Single-parent employees get these hours in the child row, others in the
					' general family member row.
					If in_PracPomer.Parametre.OsamelyRodic = True Then
						PamCas(PamCas_SprevadzanieClRodDieta)(Index) = in_pocet_hodin
					Else
						PamCas(PamCas_SprevadzanieClenaRodiny)(Index) = in_pocet_hodin
					End If
				Case enumDruhNepritomnosti.Sprevádzanie_člena_rodiny_14dni
					PamCas(PamCas_SprevadzanieClRodDieta)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Školské_voľno
					PamCas(PamCas_SkolskeVolno)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Štrajk
					PamCas(PamCas_Strajk)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Výkon_funkcie
					PamCas(PamCas_VykonFunkcie)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Väzba_a_odňatie_slobody
					PamCas(PamCas_Vazba)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Zánik_podporného_obdobia
					PamCas(PamCas_ZanikPodpornehoObdobia)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Služobná_cesta
					PamCas(PamCas_SluzobnaCesta)(Index) = in_pocet_hodin
				Case enumDruhNepritomnosti.Sick_days
					PamCas(PamCas_SickDays)(Index) = in_pocet_hodin
				' A reconditioning stay also flags the day and sets row 2 of that day to 0.
				Case enumDruhNepritomnosti.Rekondičný_pobyt
					PamCas(PamCas_HodRekondicnyPohyb)(Index) = in_pocet_hodin
					PamCas(PamCas_DniRekondicnyPohyb)(Index) = 1
					PamCas(2)(Index) = 0
			End Select
			' The day's total absence hours accumulate across calls but are capped at the day's
			' row 0 value.
			PamCas(PamCas_NepritomnySpolu)(Index) += in_pocet_hodin

			If PamCas(0)(Index) < PamCas(PamCas_NepritomnySpolu)(Index) Then
				PamCas(PamCas_NepritomnySpolu)(Index) = PamCas(0)(Index)
			End If

		Next
	End Sub
	''' <summary>
	''' For listed absence kinds, zeroes the sickness-insurance day flags from in_IndexOd to
	''' in_IndexDo for this employment relation. Nothing changes when the employee or the relation
	''' has no entry in DictDniNemocenskehoPoistenia.
	''' </summary>
	Private Sub UlozDniNemPoist(in_PracPomer As tPamPracovnyPomer,
															in_DruhNepritomnosti As enumDruhNepritomnosti,
															in_IndexOd As Integer,
															in_IndexDo As Integer)
		Dim Index As Integer
		Dim datumTmp As Date

		' Wrapping the numeric kind in pipes makes Contains match whole list entries only, so 1
		' does not match inside 514.
		Dim drIdstring As String = "|" & CInt(in_DruhNepritomnosti).ToString & "|"
		Dim NepritomnostiMoznoNemoc1Dni = "|0|1|514|590|707|2|3|4|5|7|17|18|61|72|221|1014|1015|1017|1086|2046|3009|3010|"
		If NepritomnostiMoznoNemoc1Dni.Contains(drIdstring) = True Then
			If DictDniNemocenskehoPoistenia.ContainsKey(in_PracPomer.Zamestnanec.Oid) Then
				If DictDniNemocenskehoPoistenia.Item(in_PracPomer.Zamestnanec.Oid).ContainsKey(in_PracPomer.Oid) Then
					For Index = in_IndexOd To in_IndexDo
						DictDniNemocenskehoPoistenia.Item(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid)(Index) = 0
					Next
				Else
					Exit Sub
				End If
			End If
		End If


	End Sub


	''' <summary>
	''' For listed absence kinds, sets each day's health-insurance flag to 1 for the kinds in the
	''' Case list and to 0 for the other listed kinds. Days are left untouched when the employee has
	''' no entry.
	''' </summary>
	Private Sub UlozDniZdravotnehoPoistenia(in_PracPomer As tPamPracovnyPomer,
																					in_DruhNepritomnosti As enumDruhNepritomnosti,
																					in_IndexOd As Integer,
																					in_IndexDo As Integer)
		Dim Index As Integer
		Dim drIdstring As String = "|" & CInt(in_DruhNepritomnosti).ToString & "|"
		Dim NepritomnostiMoznoNemoc1Dni = "|0|1|514|590|707|2|3|4|5|7|17|18|61|72|221|1014|1015|1017|1086|2046|3009|3010|"

		If NepritomnostiMoznoNemoc1Dni.Contains(drIdstring) = True Then
			' Only the employee key is checked, so the relation's array is expected to exist under
			' it already.
			If DictDniZdravotnehoPoistenia.ContainsKey(in_PracPomer.Zamestnanec.Oid) Then
				For Index = in_IndexOd To in_IndexDo
					Select Case in_DruhNepritomnosti
						Case enumDruhNepritomnosti.Nemoc,
								enumDruhNepritomnosti.Nemoc_BezNP,
								enumDruhNepritomnosti.Nemoc_Kratenie_NP,
								enumDruhNepritomnosti.Materské,
								enumDruhNepritomnosti.Otcovské_materské,
								enumDruhNepritomnosti.Nepracovný_úraz,
								enumDruhNepritomnosti.Ošetrovné,
								enumDruhNepritomnosti.Ošetrovné14d,
								enumDruhNepritomnosti.Ošetrovné90d,
								enumDruhNepritomnosti.Ošetrovné_bez_obmedzenia,
								enumDruhNepritomnosti.Pracovný_úraz,
								enumDruhNepritomnosti.Zánik_podporného_obdobia
							DictDniZdravotnehoPoistenia.Item(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid)(Index) = 1
						Case Else
							DictDniZdravotnehoPoistenia.Item(in_PracPomer.Zamestnanec.Oid)(in_PracPomer.Oid)(Index) = 0
					End Select
				Next
			End If
		End If
	End Sub


End Class
