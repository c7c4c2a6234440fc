' Builds the per-item results of a monthly wage calculation for one employment relationship.
' PrepocitajUlozMzdovePolozky keeps only the employment's base wage items valid in the month and
' copies a few reference values from them into shared fields. For each remaining item it creates a
' PamMzdyVypocetPolozky whose amount comes from VratZakladnuVypocitanuPolozku,
' VratZakladnuVypocitanuPolozkuDohoda, or a rate multiplied by hours or days. Non-zero results are
' appended to DictPamMzdyVypocetPolozky under the employment's Oid, and the summed tariff is left
' in TarifnaMzda. Rok, Mesiac, OdpracovaneDni, OdpracovaneHodiny, PamCas and the month-boundary
' fields are read, so they must already hold this month's values.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy

	Implements IDisposable

	''' <summary>
	''' in_PocetNadcasovychHodin is passed on as the overtime argument of the amount calculations,
	''' except where a case below replaces it with zero.
	''' </summary>
	Public Sub PrepocitajUlozMzdovePolozky(in_PracPomer As tPamPracovnyPomer, in_PocetNadcasovychHodin As Decimal)

		' These shared values are set only when the matching item is present, so they are cleared
		' first to stop the previous employment's values from carrying over.
		PercentoM006 = 0
		PercentoM0061 = 0
		HodnotaM002 = 0
		HodnotaM003 = 0
		HodnotaM005 = 0
		ZakladnaMzda = 0

		Dim lPracPomer As tPamPracovnyPomer

		' Reloads the employment by Oid inside EditUOW, so the collection filter and the reads
		' below go through that unit of work and not through the caller's object.
		lPracPomer = Me.EditUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Oid=?", in_PracPomer.Oid))

		Dim lOdpracovaneHodiny As Decimal = 0
		Dim lOdpracovaneDni As Decimal = 0
		Dim jeDohodaMzdaAkoMesacna As Boolean = False

		Dim lPrvyDenMesiaca As Date
		Dim lPoslednyDenMesiaca As Date
		' first day in the month
		lPrvyDenMesiaca = New Date(Rok, Mesiac, 1)

		' last day in the month
		lPoslednyDenMesiaca = New Date(IIf(Mesiac = PamCas_PVsNahradouNesledovane, Rok + 1, Rok), IIf(Mesiac = PamCas_PVsNahradouNesledovane, 1, Mesiac + 1), 1).AddDays(-1)

		' An item overlaps the month when it starts on or before the last day and either ends on
		' or after the first day or has no end date.
		Dim lWhereCondition As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}<=? And({1}>=? Or Isnull({2}))", "PlatnostOd", "PlatnostDo", "PlatnostDo"), lPoslednyDenMesiaca, lPrvyDenMesiaca)

		' An existing filter is combined with And instead of replaced, so each call adds this
		' month's condition to whatever is already set on the collection.
		If IsNothing(lPracPomer.ZakladneMzdovePolozky.Criteria) Then
			lPracPomer.ZakladneMzdovePolozky.Criteria = lWhereCondition
		Else
			lPracPomer.ZakladneMzdovePolozky.Criteria = lPracPomer.ZakladneMzdovePolozky.Criteria And lWhereCondition
		End If

		Dim lMzdovaPolozkaVypocet As PamMzdyVypocetPolozky

		' The list for this Oid is created once and then reused, so calling again for the same
		' employment appends to the results already stored.
		If Not DictPamMzdyVypocetPolozky.ContainsKey(in_PracPomer.Oid) Then
			DictPamMzdyVypocetPolozky.Add(in_PracPomer.Oid, New List(Of PamMzdyVypocetPolozky))
		End If

		Dim lListOfMzdovePolozkaVypocet = DictPamMzdyVypocetPolozky(in_PracPomer.Oid)

		Dim lTarifnaMzda As Decimal = 0
		Dim lNadcasovaMzda As Decimal = 0

		Dim isGoToNext As Boolean = True

		Dim aktualnaCiastka As Decimal = 0

		' The two values are copied from the employment into class-level fields, and the monthly
		' planned fund is reset to zero.
		HodnotaPrispevokNaZPztel = lPracPomer.PrispevokZPtel
		PercentPrispevokNaZPztel = lPracPomer.PrispevokZPtelPerc
		lPlanovanyPracFondZaMesiac = 0

		For Each lMzdovaPolozka As tPamMzdove In lPracPomer.ZakladneMzdovePolozky

			' The check is a substring search in the comma-separated text, so a code matches if it
			' appears anywhere in that text; matched items are skipped here.
			If lMzdovaPolozka.MzdovaPolozka IsNot Nothing _
			 AndAlso "M033186,M033196,M033206,M033216,M033226,M033236".Contains(lMzdovaPolozka.MzdovaPolozka?.Kod) Then
				' Polozka nastavena na pomocny vypocet, cize sa nepocita, ale vypocitava z ineho miesta!
				Continue For
			End If

			aktualnaCiastka = lMzdovaPolozka.Ciastka
			' M006, M0061, M002, M003 and M005 record their amounts in the shared fields. Of
			' these, M002, M003 and M005 then continue to be calculated, while M045, M012, M006,
			' M0061 and M1_029 stop at the next check.
			If Not IsNothing(lMzdovaPolozka.MzdovaPolozka?.Kod) _
			AndAlso "M045,M012,M006,M0061,M002,M003,M1_029,M005".Contains(lMzdovaPolozka.MzdovaPolozka?.Kod) Then

				Select Case lMzdovaPolozka.MzdovaPolozka?.Kod
					Case "M006" ' PercentoM006
						PercentoM006 = aktualnaCiastka
					Case "M0061" ' PercentoM0061
						PercentoM0061 = aktualnaCiastka
					Case "M002" ' HodnotaM002
						HodnotaM002 = aktualnaCiastka
					Case "M003" ' HodnotaM003
						HodnotaM003 = aktualnaCiastka
					Case "M005" ' HodnotaM005
						HodnotaM005 = aktualnaCiastka
				End Select

				If "M045,M012,M006,M0061,M1_029".Contains(lMzdovaPolozka.MzdovaPolozka?.Kod) Then
					' Tieto polozky nechcem vysielat
					Continue For
				End If
			End If

			' Worked days are reset from the month total for every item and then reduced by the
			' days that fall outside the item's validity.
			lOdpracovaneDni = OdpracovaneDni

			' Example: an item valid from the 11th tests days 1 through 10, and each day meeting
			' all three PamCas conditions takes one day off the count. And evaluates every
			' condition, without short-circuiting.
			If lMzdovaPolozka.PlatnostOd > lPrvyDenMesiaca _
			And (lMzdovaPolozka.PlatnostDo = Date.MinValue Or lMzdovaPolozka.PlatnostDo > lMzdovaPolozka.PlatnostOd) Then
				' Minuly mesiac
				For x As Integer = lPrvyDenMesiaca.Day To lMzdovaPolozka.PlatnostOd.Day - 1
					If PamCas(2)(x) = 0 _
					And PamCas(PamCas_Nepritomny)(x) = 0 _
					And PamCas(1)(x) > -1 Then
						lOdpracovaneDni -= 1
					End If
				Next
			End If
			' Example: an item ending on the 20th of a 30-day month tests days 20 through 29. An
			' open-ended item, whose PlatnostDo is Date.MinValue, fails the second condition and
			' is not reduced here.
			If lMzdovaPolozka.PlatnostDo < lPoslednyDenMesiaca _
			And lMzdovaPolozka.PlatnostOd < lMzdovaPolozka.PlatnostDo Then
				' Buduci mesiac
				For x As Integer = lMzdovaPolozka.PlatnostDo.Day To lPoslednyDenMesiaca.Day - 1
					If PamCas(2)(x) = 0 _
					And PamCas(PamCas_Nepritomny)(x) = 0 _
					And PamCas(1)(x) > -1 Then
						lOdpracovaneDni -= 1
					End If
				Next
			End If

			lOdpracovaneHodiny = OdpracovaneHodiny

			lMzdovaPolozkaVypocet = New PamMzdyVypocetPolozky

			lMzdovaPolozkaVypocet.Mesiac = Mesiac
			' The year comes from the application setting, not from the Rok used to build the
			' month dates above.
			lMzdovaPolozkaVypocet.Rok = AplikaciaData.ROT.AppRok.Rok

			' The result is recorded under the parent of the configured wage item, and the
			' parent's code is what the M129/M3229 test below reads.
			lMzdovaPolozkaVypocet.MzdovaPolozka = lMzdovaPolozka.MzdovaPolozka?.RodicMzdovejPolozky
			lMzdovaPolozkaVypocet.ZMZakladnaCiastka = lMzdovaPolozka.Ciastka

			' Chooses the part of the month the item covers. If it starts inside the month, is not
			' the employment start, and runs to the end or is open, the range is start to month
			' end. If it started earlier and ends inside the month, the range is month start to
			' end. If both ends fall inside the month, its own dates are used. Only in those three
			' cases is ZMPrepocitavat True; otherwise the whole month is used.
			If lMzdovaPolozka.PlatnostOd > lPrvyDenVMesiaci _
			AndAlso lMzdovaPolozka.PlatnostOd < lPoslednyDenVMesiaci _
			AndAlso (lMzdovaPolozka.PlatnostDo >= lPoslednyDenVMesiaci _
					OrElse lMzdovaPolozka.PlatnostDo = DateTime.MinValue) _
			AndAlso lMzdovaPolozka.PlatnostOd <> lPracPomer.Zaciatok Then
				lMzdovaPolozkaVypocet.ZMPrepocitavat = True	' Prvykrat, mzda uvazovana ako faktor pri vypocte!
				lMzdovaPolozkaVypocet.PlatiOD = lMzdovaPolozka.PlatnostOd
				lMzdovaPolozkaVypocet.PlatiDO = lPoslednyDenVMesiaci
			ElseIf lMzdovaPolozka.PlatnostOd <= lPrvyDenVMesiaci _
			AndAlso lMzdovaPolozka.PlatnostDo < lPoslednyDenVMesiaci _
			AndAlso lMzdovaPolozka.PlatnostDo <> DateTime.MinValue Then
				lMzdovaPolozkaVypocet.ZMPrepocitavat = True	' Prvykrat, mzda uvazovana ako faktor pri vypocte!
				lMzdovaPolozkaVypocet.PlatiOD = lPrvyDenVMesiaci
				lMzdovaPolozkaVypocet.PlatiDO = lMzdovaPolozka.PlatnostDo
			ElseIf lMzdovaPolozka.PlatnostOd >= lPrvyDenVMesiaci _
				AndAlso lMzdovaPolozka.PlatnostOd <= lPoslednyDenVMesiaci _
				AndAlso lMzdovaPolozka.PlatnostDo < lPoslednyDenVMesiaci _
				AndAlso lMzdovaPolozka.PlatnostDo <> DateTime.MinValue Then
				lMzdovaPolozkaVypocet.ZMPrepocitavat = True	' Prvykrat, mzda uvazovana ako faktor pri vypocte!
				lMzdovaPolozkaVypocet.PlatiOD = lMzdovaPolozka.PlatnostOd
				lMzdovaPolozkaVypocet.PlatiDO = lMzdovaPolozka.PlatnostDo
			Else
				lMzdovaPolozkaVypocet.ZMPrepocitavat = False
				lMzdovaPolozkaVypocet.PlatiOD = lPrvyDenVMesiaci
				lMzdovaPolozkaVypocet.PlatiDO = lPoslednyDenVMesiaci
			End If

			' Recomputed for every item from the parent code, so the flag never carries over to
			' the next item.
			If lMzdovaPolozkaVypocet.MzdovaPolozka?.Kod = "M129" _
			OrElse lMzdovaPolozkaVypocet.MzdovaPolozka?.Kod = "M3229" Then
				jeDohodaMzdaAkoMesacna = True
			Else
				jeDohodaMzdaAkoMesacna = False
			End If
			lMzdovaPolozkaVypocet.Zaklad = aktualnaCiastka

			' Only ever set to True. Each item gets a new result object, so other items keep the
			' object's default.
			If lMzdovaPolozka.MzdovaPolozka?.SposobVypoctuVstupneMzdove = enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny Then
				lMzdovaPolozkaVypocet.HodinovaSadzba = True
			End If

			' Reset to the parameter for each item. For monthly-paid staff the listed tariff codes
			' then zero it, so those items get no overtime part.
			lNadcasovaMzda = in_PocetNadcasovychHodin

			' The tariff wage sums the listed item amounts. For hourly and piece-rate staff M003
			' is an hourly rate, and it is multiplied by the planned fund of hours at the end of
			' the method.
			Select Case lPracPomer.Parametre.DruhPracovnehoPomeru
				Case enumDruhPracovnehoPomeru.Mesačne_odmeňovaný
					Select Case lMzdovaPolozka.MzdovaPolozka?.Kod
						Case "M002", "M1_002", "M1_010", "M1_013", "M008", "M011", "M062", "M0622", "M063", "M064", "M1_009", "M1_011", "M1_012"
							lTarifnaMzda += aktualnaCiastka
							lNadcasovaMzda = 0
						Case "M005"
							lTarifnaMzda += aktualnaCiastka
					End Select
				Case enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný, enumDruhPracovnehoPomeru.Jednicovo_odmeňovaný
					Select Case lMzdovaPolozka.MzdovaPolozka.Kod
						Case "M003"												' Hodinova sadzba		- Hodinovo odmenovany
							lTarifnaMzda += aktualnaCiastka
					End Select
			End Select

			If lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta _
			Or lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_pracovnej_činnosti _
			Or lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_vykonaní_práce Then

				' Agreement work: M0187 is calculated only when both hours and days are positive.
				' For M0187S the rate is multiplied by hours, for example 5.20 × 37.5 = 195.00,
				' rounded half away from zero to two places.
				If lMzdovaPolozka.MzdovaPolozka.Kod = "M0187" _
				 AndAlso lOdpracovaneHodiny > 0 AndAlso lOdpracovaneDni > 0 Then					' Hodinova mzda de facto
					lMzdovaPolozkaVypocet.Ciastka = VratZakladnuVypocitanuPolozkuDohoda(lMzdovaPolozkaVypocet, lPracPomer, lMzdovaPolozka, lOdpracovaneHodiny, lNadcasovaMzda, lOdpracovaneDni, True, True, False)
				ElseIf lMzdovaPolozka.MzdovaPolozka.Kod = "M0187S" _
				 AndAlso lOdpracovaneHodiny > 0 AndAlso lOdpracovaneDni > 0 Then					' Hodinova mzda de facto
					lMzdovaPolozkaVypocet.Ciastka = Math.Round((aktualnaCiastka * lOdpracovaneHodiny), 2, MidpointRounding.AwayFromZero)
				End If
			ElseIf lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Odborný_výcvik Then

				If lMzdovaPolozka.MzdovaPolozka.Kod = "M0787" Then
					lMzdovaPolozkaVypocet.Ciastka = aktualnaCiastka
				ElseIf lMzdovaPolozka.MzdovaPolozka.Kod = "M0787H" Then
					lMzdovaPolozkaVypocet.Ciastka = Math.Round((aktualnaCiastka * lOdpracovaneHodiny), 2, MidpointRounding.AwayFromZero)
				ElseIf lMzdovaPolozka.MzdovaPolozka.Kod = "M090" Then
					lMzdovaPolozkaVypocet.Ciastka = aktualnaCiastka
				ElseIf lMzdovaPolozka.MzdovaPolozka.Kod = "M092" Then
					' M092 is paid per hour only when the agreement pay type is hourly; otherwise
					' the amount is taken as entered.
					If lPracPomer.Parametre.OdmenovanieDohody = enumDruhOdmenovaniaDohody.Hodinovo_odmeňovaný Then
						lMzdovaPolozkaVypocet.Ciastka = Math.Round((lOdpracovaneHodiny * aktualnaCiastka), 2, MidpointRounding.AwayFromZero)
					Else
						lMzdovaPolozkaVypocet.Ciastka = aktualnaCiastka
					End If
				End If
			ElseIf lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný Then
			ElseIf lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Jednicovo_odmeňovaný Then
				' M003 has already been added to lTarifnaMzda above, so for piece-rate staff it
				' adds to the tariff but produces no result item.
				If lMzdovaPolozka.MzdovaPolozka.Kod = "M003" Then										' Hodinova sadzba		- Jednicovo odmenovany
					Continue For
				End If

			ElseIf lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
			End If

			' Codes with an empty case keep the amount set by the contract-type block above. Any
			' code not listed reaches Case Else. isGoToNext is passed in and then changed after
			' several cases, so its value depends on the items processed before, and the order of
			' the collection matters.
			Select Case lMzdovaPolozka.MzdovaPolozka.Kod
				Case "M1_0501" 'Základná mzda/plat
					' When the parent code is in ListOfNezvysovat, zero is passed as the overtime
					' argument instead of lNadcasovaMzda. The same rule is repeated in the cases
					' below.
					lMzdovaPolozkaVypocet.Ciastka = VratZakladnuVypocitanuPolozku(lMzdovaPolozkaVypocet, lPracPomer, lMzdovaPolozka.MzdovaPolozka?.SposobVypoctuVstupneMzdove, aktualnaCiastka, lOdpracovaneHodiny, IIf(ListOfNezvysovat.Contains(lMzdovaPolozka.MzdovaPolozka?.RodicMzdovejPolozky?.Kod), 0, lNadcasovaMzda), OdpracovaneDni, lPracPomer.Parametre.DruhPracovnehoPomeru, jeDohodaMzdaAkoMesacna, isGoToNext, False)
					isGoToNext = True
				Case "M090", "M092", "M0787H", "M0787"

				Case "M063", "M007", "M0072", "M008", "M064", "M1_009", "M1_012", "M011", "M005", "M1_011", "M0_30116"
					lMzdovaPolozkaVypocet.Ciastka = VratZakladnuVypocitanuPolozku(lMzdovaPolozkaVypocet, lPracPomer, lMzdovaPolozka.MzdovaPolozka?.SposobVypoctuVstupneMzdove, aktualnaCiastka, lOdpracovaneHodiny, IIf(ListOfNezvysovat.Contains(lMzdovaPolozka.MzdovaPolozka?.RodicMzdovejPolozky?.Kod), 0, lNadcasovaMzda), OdpracovaneDni, lPracPomer.Parametre.DruhPracovnehoPomeru, jeDohodaMzdaAkoMesacna, isGoToNext, False)
					isGoToNext = False
				Case "M0622"
					' Hours paid as holiday compensation are added to the worked hours for this
					' item only.
					lMzdovaPolozkaVypocet.Ciastka = VratZakladnuVypocitanuPolozku(lMzdovaPolozkaVypocet, lPracPomer, lMzdovaPolozka.MzdovaPolozka?.SposobVypoctuVstupneMzdove, aktualnaCiastka, lOdpracovaneHodiny + PocetHodNahrZaSviatok, IIf(ListOfNezvysovat.Contains(lMzdovaPolozka.MzdovaPolozka?.RodicMzdovejPolozky?.Kod), 0, lNadcasovaMzda), OdpracovaneDni, lPracPomer.Parametre.DruhPracovnehoPomeru, jeDohodaMzdaAkoMesacna, isGoToNext, False)
					isGoToNext = False
				Case "M0052", "M0_20112", "M0_20116"
					' Here overtime is added to the hours argument, unless the parent code is in
					' ListOfNezvysovat, and the separate overtime argument is zero.
					lMzdovaPolozkaVypocet.Ciastka = VratZakladnuVypocitanuPolozku(lMzdovaPolozkaVypocet, lPracPomer, lMzdovaPolozka.MzdovaPolozka?.SposobVypoctuVstupneMzdove, aktualnaCiastka, lOdpracovaneHodiny + CDec(IIf(ListOfNezvysovat.Contains(lMzdovaPolozka.MzdovaPolozka?.RodicMzdovejPolozky?.Kod), 0, lNadcasovaMzda)), 0, OdpracovaneDni, lPracPomer.Parametre.DruhPracovnehoPomeru, jeDohodaMzdaAkoMesacna, isGoToNext, False)
				Case "M1_091"
					If lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
						' Overtime is always added to the hours. The separate overtime argument is
						' kept only for monthly-paid staff, subject to ListOfNezvysovat; everyone
						' else gets zero.
						lMzdovaPolozkaVypocet.Ciastka = VratZakladnuVypocitanuPolozku(lMzdovaPolozkaVypocet, lPracPomer, lMzdovaPolozka.MzdovaPolozka?.SposobVypoctuVstupneMzdove, aktualnaCiastka, lOdpracovaneHodiny + lNadcasovaMzda, IIf(ListOfNezvysovat.Contains(lMzdovaPolozka.MzdovaPolozka?.RodicMzdovejPolozky?.Kod), 0, lNadcasovaMzda), OdpracovaneDni, lPracPomer.Parametre.DruhPracovnehoPomeru, jeDohodaMzdaAkoMesacna, isGoToNext, False)
					Else
						lMzdovaPolozkaVypocet.Ciastka = VratZakladnuVypocitanuPolozku(lMzdovaPolozkaVypocet, lPracPomer, lMzdovaPolozka.MzdovaPolozka?.SposobVypoctuVstupneMzdove, aktualnaCiastka, lOdpracovaneHodiny + lNadcasovaMzda, 0, OdpracovaneDni, lPracPomer.Parametre.DruhPracovnehoPomeru, jeDohodaMzdaAkoMesacna, isGoToNext, False)
					End If
				Case "M003" 'Základná hodinová mzda
					lMzdovaPolozkaVypocet.Ciastka = VratZakladnuVypocitanuPolozku(lMzdovaPolozkaVypocet, lPracPomer, lMzdovaPolozka.MzdovaPolozka?.SposobVypoctuVstupneMzdove, aktualnaCiastka, lOdpracovaneHodiny, 0, OdpracovaneDni, lPracPomer.Parametre.DruhPracovnehoPomeru, jeDohodaMzdaAkoMesacna, isGoToNext, False)
				Case "M062"
					' The flag is forced to True for this call and cleared again afterwards,
					' whatever its previous value.
					isGoToNext = True
					If lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
						lMzdovaPolozkaVypocet.Ciastka = VratZakladnuVypocitanuPolozku(lMzdovaPolozkaVypocet, lPracPomer, lMzdovaPolozka.MzdovaPolozka?.SposobVypoctuVstupneMzdove, aktualnaCiastka, lOdpracovaneHodiny, 0, OdpracovaneDni, lPracPomer.Parametre.DruhPracovnehoPomeru, jeDohodaMzdaAkoMesacna, isGoToNext, False)
					Else
						lMzdovaPolozkaVypocet.Ciastka = VratZakladnuVypocitanuPolozku(lMzdovaPolozkaVypocet, lPracPomer, lMzdovaPolozka.MzdovaPolozka?.SposobVypoctuVstupneMzdove, aktualnaCiastka, lOdpracovaneHodiny, 0, OdpracovaneDni, lPracPomer.Parametre.DruhPracovnehoPomeru, jeDohodaMzdaAkoMesacna, isGoToNext, False)
					End If
					isGoToNext = False
				Case "M02_20115", "M02_0116"
					' Uses the unadjusted OdpracovaneDni, for example 3.40 × 21 days = 71.40 after
					' rounding to two places.
					lMzdovaPolozkaVypocet.Ciastka = Math.Round((aktualnaCiastka * OdpracovaneDni), 2, MidpointRounding.AwayFromZero)
				Case "M7_0310"
					lMzdovaPolozkaVypocet.Ciastka = VratZakladnuVypocitanuPolozku(lMzdovaPolozkaVypocet, lPracPomer, lMzdovaPolozka.MzdovaPolozka?.SposobVypoctuVstupneMzdove, aktualnaCiastka, lOdpracovaneHodiny, 0, OdpracovaneDni, lPracPomer.Parametre.DruhPracovnehoPomeru, jeDohodaMzdaAkoMesacna, isGoToNext, False)
				Case "M0187"

				Case "M3_0388", "M3_0488", "M03900"
					' These codes alone receive the validity-adjusted day count, and all three
					' flags are passed as False.
					lMzdovaPolozkaVypocet.Ciastka = VratZakladnuVypocitanuPolozku(lMzdovaPolozkaVypocet, lPracPomer, lMzdovaPolozka.MzdovaPolozka?.SposobVypoctuVstupneMzdove, aktualnaCiastka, lOdpracovaneHodiny, lNadcasovaMzda, lOdpracovaneDni, lPracPomer.Parametre.DruhPracovnehoPomeru, False, False, False)
				Case "M027", "M028"
					lMzdovaPolozkaVypocet.Ciastka = VratZakladnuVypocitanuPolozku(lMzdovaPolozkaVypocet, lPracPomer, lMzdovaPolozka.MzdovaPolozka?.SposobVypoctuVstupneMzdove, aktualnaCiastka, lOdpracovaneHodiny, 0, OdpracovaneDni, lPracPomer.Parametre.DruhPracovnehoPomeru, False, False, False)
				Case "M6_0188", "M006", "M0061", "M0188", "M0190", "M0341", "M2_091", "M3_03388", "M3_03488"
					lMzdovaPolozkaVypocet.Ciastka = VratZakladnuVypocitanuPolozku(lMzdovaPolozkaVypocet, lPracPomer, lMzdovaPolozka.MzdovaPolozka?.SposobVypoctuVstupneMzdove, aktualnaCiastka, lOdpracovaneHodiny, IIf(ListOfNezvysovat.Contains(lMzdovaPolozka.MzdovaPolozka?.RodicMzdovejPolozky?.Kod), 0, lNadcasovaMzda), OdpracovaneDni, lPracPomer.Parametre.DruhPracovnehoPomeru, jeDohodaMzdaAkoMesacna, isGoToNext, False)
					isGoToNext = True
				Case Else
					lMzdovaPolozkaVypocet.Ciastka = VratZakladnuVypocitanuPolozku(lMzdovaPolozkaVypocet, lPracPomer, lMzdovaPolozka.MzdovaPolozka?.SposobVypoctuVstupneMzdove, aktualnaCiastka, lOdpracovaneHodiny, IIf(ListOfNezvysovat.Contains(lMzdovaPolozka.MzdovaPolozka?.RodicMzdovejPolozky?.Kod), 0, lNadcasovaMzda), OdpracovaneDni, lPracPomer.Parametre.DruhPracovnehoPomeru, jeDohodaMzdaAkoMesacna, isGoToNext, False)
					isGoToNext = False
			End Select

			' Items whose calculated amount is zero are not stored.
			If lMzdovaPolozkaVypocet.Ciastka <> 0 Then
				lListOfMzdovePolozkaVypocet.Add(lMzdovaPolozkaVypocet)
			End If
		Next

		DictPamMzdyVypocetPolozky(in_PracPomer.Oid) = lListOfMzdovePolozkaVypocet

		' Example: an M003 rate of 8.50 with a planned fund of 160 hours gives a TarifnaMzda of
		' 1360.00. Other contract types keep the plain sum.
		If lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný _
		Or lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Jednicovo_odmeňovaný Then
			TarifnaMzda = lTarifnaMzda * PlanovanyFondHodiny
		Else
			TarifnaMzda = lTarifnaMzda
		End If

	End Sub

End Class
End Namespace
