' Builds the monthly health-insurance reports for one insurer from the payroll rows
' (tPamMzdyVypocet) of the application's current period. Both public methods take the insurer as
' sourceObject and do nothing unless its runtime type is exactly tZdravPoistovna. Each method
' deletes and commits any earlier report for that insurer and period before building a new one,
' then loads the rate record valid on the first day of the month. VypocetVykazZamestnavatel
' creates a tVykazZdravotnaPoistovna header with one attachment per employee.
' VypocetVykazDividendy does the same for dividend contributions. All objects are created in the
' shared uow and saved by its final CommitChanges.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw
Imports ObneDor.Fw.Data

Public Class VypocetVykazuZP

	''' <summary>
	''' Unit of work passed to the constructor; every query, deletion, new report object and commit
	''' in both methods goes through it, so the caller must pass one whose AplikaciaData holds the
	''' period (ROT) and the settings.
	''' </summary>
	Public uow As UnitOfWorkSun

	Public Sub New(ByVal uowVypocet As UnitOfWorkSun)
		uow = uowVypocet
	End Sub

	''' <summary>
	''' Totals for the two groups are kept apart: rows whose effective health state is one of the
	''' five states in CriteriaOperatorInv add to the *Inv fields, and all other rows add to the
	''' *Zdr fields.
	''' </summary>
	Public Sub VypocetVykazZamestnavatel(ByVal sourceObject As XPObjectObneDor)
		Dim ZP As tZdravPoistovna
		Dim pVypocetVykazZP As tVykazZdravotnaPoistovna
		Dim mesiac As String
		Dim rok As String
		Dim PracPomerColl As XPCollectionSun(Of tPamMzdyVypocet)
		Dim pVamcoVypocetPriloha As tVykazZdravotnaPoistovnaPriloha
		Dim iVypocetVykazZP As Integer = 0
		Dim iPoradCislo As Integer = 0

		Dim VZRaPrislPoskPFP As Decimal = 0
		' Period-level amount, separate from the per-row property of the same name used at the end
		' of the loop; it is subtracted from a TrenerRFO contract's income from 2026 on.
		Dim DopocetDoMinPreZPZnec As Decimal = DatoveFunkciePAM.VratOOPtrenera(DirectCast(uow.AplikaciaData, Base.AplikaciaBase).ROT.ObdobieRokMesiac)
		Dim CriteriaOperatorRa As CriteriaOperator
		' Matches rows whose employee has any of the five reduced-rate health states;
		' CriteriaOperatorZdr below is its complement, requiring none of the five.
		Dim CriteriaOperatorInv As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}.{1}.{2}.{3} = ? Or 
											{4}.{5}.{6}.{7} = ? Or 
											{8}.{9}.{10}.{11} =? Or 
											{12}.{13}.{14}.{15} = ? Or 
											{16}.{17}.{18}.{19} =?",
				"PracPomer", "Zamestnanec", "PamKmenParametre", "ZdravotnyStav", "PracPomer", "Zamestnanec", "PamKmenParametre", "ZdravotnyStav", "PracPomer", "Zamestnanec", "PamKmenParametre", "ZdravotnyStav", "PracPomer", "Zamestnanec", "PamKmenParametre", "ZdravotnyStav", "PracPomer", "Zamestnanec", "PamKmenParametre", "ZdravotnyStav"),
				enumZdravotnyStav.Invalidný_dôchodca_40_70_percent, enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent, enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod, enumZdravotnyStav.Invalidný_dôchodca_do_70_percent_dovŕšil_dôchodkový_vek, enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou)
		Dim CriteriaOperatorZdr As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}.{1}.{2}.{3} <> ? And 
											{4}.{5}.{6}.{7} <> ? And 
											{8}.{9}.{10}.{11} <> ? And 
											{12}.{13}.{14}.{15} <> ? And 
											{16}.{17}.{18}.{19} <> ?",
				"PracPomer", "Zamestnanec", "PamKmenParametre", "ZdravotnyStav", "PracPomer", "Zamestnanec", "PamKmenParametre", "ZdravotnyStav", "PracPomer", "Zamestnanec", "PamKmenParametre", "ZdravotnyStav", "PracPomer", "Zamestnanec", "PamKmenParametre", "ZdravotnyStav", "PracPomer", "Zamestnanec", "PamKmenParametre", "ZdravotnyStav"),
				enumZdravotnyStav.Invalidný_dôchodca_40_70_percent, enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent, enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod, enumZdravotnyStav.Invalidný_dôchodca_do_70_percent_dovŕšil_dôchodkový_vek, enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou)
		Dim CriteriaOperatorRaInv As CriteriaOperator
		Dim CriteriaOperatorRaZdr As CriteriaOperator
		Dim NastaveniaPam As tNastaveniaPamGlobal = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
		' mesiac and rok are strings, and New DateTime(rok, mesiac, 1) relies on Visual Basic
		' converting them implicitly; e.g. rok "2024", mesiac "3" gives 1 March 2024.
		mesiac = DirectCast(uow.AplikaciaData, Base.AplikaciaBase).ROT.Obdobie.ToString
		rok = DirectCast(uow.AplikaciaData, Base.AplikaciaBase).ROT.AppRok.Rok
		Dim CriteriaOperatorComplet As CriteriaOperator
		Dim CriteriaOperatorCompletZP As CriteriaOperator
		Dim obDelete1 As XPCollectionSun
		Dim pocet As Integer
		Dim objZP As tZdravPoistovnaOdvody
		Dim PracPomerCollZP As XPCollectionSun
		Dim Triedenie As SortingCollection
		Dim PracPomerCollNM As XPCollection(Of tPamMzdyVypocet)
		' Any other type of source object, including a subclass of tZdravPoistovna, makes the
		' method return without deleting or creating anything.
		If Not sourceObject Is Nothing Then
			If sourceObject.GetType Is GetType(tZdravPoistovna) Then
				ZP = CType(sourceObject, tZdravPoistovna)
				If ZP Is Nothing Then
					Exit Sub
				End If
				' Selects rows of the period whose contract started before the first day of the
				' next month and has no end or ends on or after the first of this month, with Prvy
				' = 1 and some contribution, OPZP, forced inclusion or base. For March 2024 that
				' means Zaciatok < 1 April 2024 and Koniec >= 1 March 2024. It has no insurer
				' condition, so the count at PocetVsetkych covers every insurer.
				CriteriaOperatorComplet = CriteriaOperator.Parse(String.Format("{0} = ? 
									And {1} = ? 
									And {2}.{3} < ? 
									And (IsNull({4}.{5}) Or {6}.{7} >= ?) 
									And {8}=1 
									And ({9} > 0 Or {10} > 0 Or {11} = 1 Or {12} > 0)",
						"Rok", "Mesiac", "PracPomer", "Zaciatok", "PracPomer", "Koniec", "PracPomer", "Koniec", "Prvy", "ZdravotnePoistenieZamestnanec", "OPZP", "TiezZaraditDoPrilVykazuZP", "VymeriavaciZakladZP"),
						rok, mesiac, New DateTime(rok, mesiac, 1).AddMonths(1), New DateTime(rok, mesiac, 1))
				' Rows whose contract has the employment kind "031" are left out of this count, of
				' CriteriaOperatorCompletZP and of the loop's rows.
				CriteriaOperatorComplet = GroupOperator.Combine(GroupOperatorType.And, CriteriaOperatorComplet, CriteriaOperator.Parse(String.Format("{0}.{1}.{2}<>?", "PracPomer", "DruhZamestnania", "DruhZamestnania"), "031"))
				' Same date and amount test, without Prvy, restricted to employees registered with
				' this insurer; used only for the first existence check.
				CriteriaOperatorCompletZP = CriteriaOperator.Parse(String.Format("{0}=? 
									And {1}=? 
									And {2}.{3} < ? 
									And (IsNull({4}.{5}) Or {6}.{7} >= ?) 
									And ({8}>0 Or {9}>0 Or {10}=1 Or {11}>0) 
									And {12}.{13}.{14}.{15} = ?",
						"Rok", "Mesiac", "PracPomer", "Zaciatok", "PracPomer", "Koniec", "PracPomer", "Koniec", "ZdravotnePoistenieZamestnanec", "OPZP", "TiezZaraditDoPrilVykazuZP", "VymeriavaciZakladZP", "PracPomer", "Zamestnanec", "PamKmenParametre", "ZdravotnaPoist"),
						rok, mesiac, New DateTime(rok, mesiac, 1).AddMonths(1), New DateTime(rok, mesiac, 1), ZP)
				CriteriaOperatorCompletZP = GroupOperator.Combine(GroupOperatorType.And, CriteriaOperatorCompletZP, CriteriaOperator.Parse(String.Format("{0}.{1}.{2}<>?", "PracPomer", "DruhZamestnania", "DruhZamestnania"), "031"))
				' Insurer filter without an end-date test; the non-zero condition uses the sum of
				' the employee and employer contributions, so amounts that cancel each other out
				' do not count here.
				CriteriaOperatorRa = CriteriaOperator.Parse(String.Format("{0}=? And 
									 {1}=? And 
									 {2}.{3}<? And 
									 (({4} + {5}) <> 0 Or 
									 {6} > 0 Or {7} > 0) And 
									 {8}.{9}.{10}.{11}=?",
						"Rok", "Mesiac", "PracPomer", "Zaciatok", "ZdravotnePoistenieZamestnanec", "ZdravotnePoistenieZamestnavatel", "OPZP", "VymeriavaciZakladZP", "PracPomer", "Zamestnanec", "PamKmenParametre", "ZdravotnaPoist"), rok, mesiac, New DateTime(rok, mesiac, 1).AddMonths(1), ZP)
				CriteriaOperatorRaInv = GroupOperator.Combine(GroupOperatorType.And, CriteriaOperatorRa, CriteriaOperatorInv)
				CriteriaOperatorRaZdr = GroupOperator.Combine(GroupOperatorType.And, CriteriaOperatorRa, CriteriaOperatorZdr)

				'Vypocet uz existuje tak zmazeme
				obDelete1 = New XPCollectionSun(uow, GetType(tVykazZdravotnaPoistovna), CriteriaOperator.Parse("ZdravPoistovna = ? AND Mesiac = ? AND Rok = ?", ZP, mesiac, rok))
				obDelete1.DeleteObjectOnRemove = True
				uow.Delete(obDelete1)
				uow.CommitChanges()

				' Sum(1) counts matching rows. When none match, a broader Count() is tried in
				' which an active contract or any non-zero contribution is enough; only when both
				' give 0 does the method stop.
				pocet = uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Sum(1)"), CriteriaOperatorCompletZP)
				If pocet = 0 Then
					pocet = uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse(String.Format("{0}=? 
									And {1}=? 
									And {2}.{3}.{4}.{5}.{6}=?
									And {7}.{8} < ? 
									And ((IsNull({9}.{10}) Or {11}.{12} >= ?)
									Or {13}<>0 Or {14}<>0)",
							"Mesiac", "Rok", "PracPomer", "Zamestnanec", "PamKmenParametre", "ZdravotnaPoist", "Oid", "PracPomer", "Zaciatok", "PracPomer", "Koniec", "PracPomer", "Koniec", "ZdravotnePoistenieZamestnanec", "ZdravotnePoistenieZamestnavatel"),
							mesiac, rok, ZP.Oid, New DateTime(rok, mesiac, 1).AddMonths(1), New DateTime(rok, mesiac, 1)))
					If pocet = 0 Then
						Exit Sub
					End If
				End If

				' Rate record for the insurer's state valid on the first day of the period;
				' without one the method ends after the deletion.
				objZP = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZdravPoistovnaOdvody), uow, New DateTime(rok, mesiac, 1), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", "Oid"), ZP.StatPoistovne.Oid), Nothing), tZdravPoistovnaOdvody)
				If objZP Is Nothing Then
					Exit Sub
				End If
				' The header exists in the unit of work from here on, so it is committed at the
				' end even if the loop finds no rows, carrying rates and zero totals.
				pVypocetVykazZP = New tVykazZdravotnaPoistovna(CType(uow, UnitOfWorkEcoSun))
				pVypocetVykazZP.iMesiac = mesiac
				pVypocetVykazZP.iRok = rok
				pVypocetVykazZP.ZdravPoistovna = ZP

				' Standard rates go to the Zdr fields and the reduced (Znizeny) rates to the Inv
				' fields.
				pVypocetVykazZP.SadzbaZamestnavatelZdr = objZP.OdvodZamestnavatel
				pVypocetVykazZP.SadzbaZamestnanecZdr = objZP.OdvodZamestnanec
				pVypocetVykazZP.SadzbaZamestnavatelInv = objZP.OdvodZamestnavatelZnizeny
				pVypocetVykazZP.SadzbaZamestnanecInv = objZP.OdvodZamestnanecZnizeny
				pVypocetVykazZP.CelkovyPrijemZdr = 0
				pVypocetVykazZP.CelkovyPrijemInv = 0

				PracPomerCollZP = New XPCollectionSun(uow, GetType(tPamMzdyVypocet), CriteriaOperatorRaZdr)
				pVypocetVykazZP.VymeriavaciZakladZdr = 0
				' Filled anew for each row at the start of the loop; when found, its positive
				' values replace the row's base, contributions and, if it changed, health state.
				Dim SpatnyPrepocetOdvodov As tPamMzdySpatnyPrepocetOdvodov = Nothing
				PracPomerCollZP = New XPCollectionSun(uow, GetType(tPamMzdyVypocet), CriteriaOperatorRaInv)
				pVypocetVykazZP.VymeriavaciZakladInv = 0
				' Starting headcount across all insurers; the loop lowers it for OdnatieSlobody
				' contracts and the final check raises it to at least PocetPrihlasenych.
				pVypocetVykazZP.PocetVsetkych = uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Sum(1)"), CriteriaOperatorComplet)
				' Rows that feed the attachments: this insurer's employees in the period, contract
				' started before next month, and some contribution, OPZP, forced inclusion or
				' base; unlike CriteriaOperatorComplet it has no end-date or Prvy test.
				Dim CriteriaOperatorRaZPComplet As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0} = ? And 
											{1} = ? And 
											{2}.{3} < ? And 
											({4} > 0 Or 
											{5} > 0 Or 
											{6} = 1 Or 
											{7} > 0) And 
											{8}.{9}.{10}.{11} = ?",
						"Rok", "Mesiac", "PracPomer", "Zaciatok", "ZdravotnePoistenieZamestnanec", "OPZP", "TiezZaraditDoPrilVykazuZP", "VymeriavaciZakladZP", "PracPomer", "Zamestnanec", "PamKmenParametre", "ZdravotnaPoist"),
						rok, mesiac, New DateTime(rok, mesiac, 1).AddMonths(1), ZP)
				CriteriaOperatorRaZPComplet = GroupOperator.Combine(GroupOperatorType.And, CriteriaOperatorRaZPComplet, CriteriaOperator.Parse(String.Format("{0}.{1}.{2}<>?", "PracPomer", "DruhZamestnania", "DruhZamestnania"), "031"))
				PracPomerColl = New XPCollectionSun(Of tPamMzdyVypocet)(uow, CriteriaOperatorRaZPComplet)
				' Sorting by RodneCislo puts each employee's rows next to each other, which the
				' Oid change test in the loop needs to open one attachment per employee; Prvy
				' descending puts the Prvy row first, so PocetDni is normally set by that
				' employee's first row.
				Triedenie = New SortingCollection()
				Triedenie.Add(New SortProperty(String.Format("{0}.{1}.{2}", "PracPomer", "Zamestnanec", "RodneCislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))
				Triedenie.Add(New SortProperty(String.Format("{0}", "Prvy"), DevExpress.Xpo.DB.SortingDirection.Descending))
				Triedenie.Add(New SortProperty(String.Format("{0}", "ZdravotnePoistenieZamestnanec"), DevExpress.Xpo.DB.SortingDirection.Descending))
				Triedenie.Add(New SortProperty(String.Format("{0}", "DniZdravotnePoistenie"), DevExpress.Xpo.DB.SortingDirection.Descending))
				PracPomerColl.Sorting = Triedenie
				' Running totals of replacement-income days over Prvy rows with positive income,
				' kept apart for reduced-rate and standard employees.
				Dim PrijemCelkomSutaz As Decimal = 0
				Dim Dd1Zam As Decimal = 0
				Dim rcDanovyBek As Decimal = 0
				Dim rcPrispevkyvsetky As Decimal = 0
				Dim rcPrispevkyNedojed As Decimal = 0
				Dim DniNedojed As Integer = 0

				Dim DniNedojedInv As Integer = 0
				Dim DniNemocne As Integer = 0
				' The first employee's attachment is made before the loop so that the loop only
				' has to open a new one when the employee Oid changes.
				If PracPomerColl.Count > 0 Then
					pVamcoVypocetPriloha = New tVykazZdravotnaPoistovnaPriloha(CType(uow, UnitOfWorkEcoSun))
					pVypocetVykazZP.PocetPrihlasenych += 1
					pVamcoVypocetPriloha.iMesiac = mesiac
					pVamcoVypocetPriloha.iRok = rok
					pVamcoVypocetPriloha.Zamestnanec = PracPomerColl(0).PracPomer.Zamestnanec
					pVamcoVypocetPriloha.PocetDni = 0
					pVamcoVypocetPriloha.ZdravPoistovna = ZP
					pVamcoVypocetPriloha.NetlacitDoPrilohy = PracPomerColl(0).PracPomer.RodicovskaDovolenka
					pVypocetVykazZP.PrilohyVykazu.Add(pVamcoVypocetPriloha)
					Dim employeeOid As Guid = PracPomerColl(0).PracPomer.Zamestnanec.Oid

					' This first count uses the stored health state only, while the loop's counts
					' use the state after any SpatnyPrepocetOdvodov override.
					Select Case CType(PracPomerColl(0).PracPomer.Zamestnanec.PamKmenParametre?.ZdravotnyStav, enumZdravotnyStav)
						Case enumZdravotnyStav.Invalidný_dôchodca_40_70_percent, enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent, enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod, enumZdravotnyStav.Invalidný_dôchodca_do_70_percent_dovŕšil_dôchodkový_vek, enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou
							If PracPomerColl(0).ZdravotnePoistenieZamestnanec > 0 Or PracPomerColl(0).VymeriavaciZakladZP > 0 Or PracPomerColl(0).ZdravotnePoistenieZamestnavatel > 0 Then
								pVypocetVykazZP.PocetZamesInv += 1
							End If
						Case Else
							If PracPomerColl(0).ZdravotnePoistenieZamestnanec > 0 Or PracPomerColl(0).VymeriavaciZakladZP > 0 Or PracPomerColl(0).ZdravotnePoistenieZamestnavatel > 0 Then
								pVypocetVykazZP.PocetZamesZdr += 1
							End If
					End Select
					' Last day of the period's month, found by stepping to the next month and back
					' one day; February 2024 gives 29.
					Dim lngNumberOfDaysInMonth As Integer = New DateTime(rok, mesiac, 1).AddMonths(1).AddDays(-1).Day
					Dim ZamestnanciInvalid As Boolean = False
					Dim ZamestnanciDPP As Boolean = False
					Dim PrijemNedojed As Decimal = 0
					Dim PrijemNemoc As Decimal = 0

					' Each row adds its amounts to the current attachment pVamcoVypocetPriloha and
					' to the header, so the per-employee values are sums over all that employee's
					' contracts.
					For Each pVypocet In PracPomerColl
						' Rows with Fond equal to M180, a positive Fond and a zero contribution on
						' either side are skipped entirely; because this comes before the Oid
						' test, such a row never opens an attachment.
						If pVypocet.Fond = pVypocet.M180 AndAlso pVypocet.Fond > 0 AndAlso (pVypocet.ZdravotnePoistenieZamestnanec = 0 OrElse pVypocet.ZdravotnePoistenieZamestnavatel = 0) Then
							Continue For
						End If
						' FindObject returns one matching record or Nothing; only records for this
						' contract and period with a non-zero base are considered.
						SpatnyPrepocetOdvodov = DirectCast(uow.FindObject(GetType(tPamMzdySpatnyPrepocetOdvodov), CriteriaOperator.Parse(String.Format("{0}.{1}=? And 
										{2}=? And 
										{3}=? And 
										{4}<>?",
								"PamMzdyVypocet", "PracPomer", "Rok", "Mesiac", "VymeriavaciZakladZP"), pVypocet.PracPomer.Oid, rok, mesiac, 0)), tPamMzdySpatnyPrepocetOdvodov)
						' Reset for each row, so only the Prvy branch below or the all-zero check
						' further down can give this row's day count a non-zero value.
						iVypocetVykazZP = 0
						' A contract marked OdnatieSlobody lowers PocetVsetkych, never below 0,
						' and adds nothing else, not even an attachment.
						If pVypocet.PracPomer.OdnatieSlobody Then
							pVypocetVykazZP.PocetVsetkych -= 1
							If pVypocetVykazZP.PocetVsetkych < 0 Then
								pVypocetVykazZP.PocetVsetkych = 0
							End If
							Continue For
						End If
						' The override only applies when the old and new states recorded in
						' SpatnyPrepocetOdvodov differ.
						Dim ZdravotnyStav As enumZdravotnyStav = pVypocet.PracPomer.Zamestnanec.PamKmenParametre?.ZdravotnyStav
						If Not SpatnyPrepocetOdvodov Is Nothing Then
							If Not SpatnyPrepocetOdvodov.ZdravotnyStavOld = SpatnyPrepocetOdvodov.ZdravotnyStavNew Then
								ZdravotnyStav = SpatnyPrepocetOdvodov.ZdravotnyStavNew
							End If
						End If

						Select Case ZdravotnyStav
							Case enumZdravotnyStav.Invalidný_dôchodca_40_70_percent, enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent, enumZdravotnyStav.ZPS_Zdravotné_znížený_odvod, enumZdravotnyStav.Invalidný_dôchodca_do_70_percent_dovŕšil_dôchodkový_vek, enumZdravotnyStav.Starobný_dôchodca_zo_zachovanou_invaliditou
								ZamestnanciInvalid = True
							Case Else
								ZamestnanciInvalid = False
						End Select
						' The delimiters make the match exact: "ZECDN" and "ZECNRO" match, a part
						' such as "ZEC" does not, and a missing DruhRLFO yields "||", which is not
						' in the list, so the result is False.
						ZamestnanciDPP = "|ZECDN|ZECNRO|".Contains("|" & pVypocet.PracPomer.Parametre.DruhRLFO?.TypZamestnancaSP & "|")
						' A change of employee Oid closes the previous attachment and opens a new
						' one; the employee is counted as reduced-rate or standard when the row
						' has any positive contribution or base.
						If Not employeeOid.Equals(pVypocet.PracPomer.Zamestnanec.Oid) Then
							pVypocetVykazZP.PocetPrihlasenych += 1
							pVamcoVypocetPriloha = New tVykazZdravotnaPoistovnaPriloha(CType(uow, UnitOfWorkEcoSun))
							pVamcoVypocetPriloha.iMesiac = mesiac
							pVamcoVypocetPriloha.iRok = rok
							pVamcoVypocetPriloha.Zamestnanec = pVypocet.PracPomer.Zamestnanec
							pVamcoVypocetPriloha.PocetDni = 0
							pVamcoVypocetPriloha.ZdravPoistovna = ZP
							pVamcoVypocetPriloha.NetlacitDoPrilohy = pVypocet.PracPomer.RodicovskaDovolenka
							' -1 marks the PFP base as not yet set; the no-override branch below
							' replaces it with 0 or the attachment's base when M4174 or M4175 is
							' non-zero.
							pVamcoVypocetPriloha.VZpriPoskytnutiPFP = -1

							If ZamestnanciInvalid Then
								If pVypocet.ZdravotnePoistenieZamestnanec > 0 Or pVypocet.VymeriavaciZakladZP > 0 Or pVypocet.ZdravotnePoistenieZamestnavatel > 0 Then
									pVypocetVykazZP.PocetZamesInv += 1
								End If
							Else
								If pVypocet.ZdravotnePoistenieZamestnanec > 0 Or pVypocet.VymeriavaciZakladZP > 0 Or pVypocet.ZdravotnePoistenieZamestnavatel > 0 Then
									pVypocetVykazZP.PocetZamesZdr += 1
								End If
							End If
							employeeOid = pVypocet.PracPomer.Zamestnanec.Oid
							pVypocetVykazZP.PrilohyVykazu.Add(pVamcoVypocetPriloha)
						End If

						' Rates are written on every row, so the last row processed for an
						' employee decides the attachment's rates; the employee-type codes above
						' get 0.
						If ZamestnanciDPP Then
							pVamcoVypocetPriloha.SadzbaZamestnavatel = 0
							pVamcoVypocetPriloha.SadzbaZamestnanec = 0
						Else
							If ZamestnanciInvalid Then
								pVamcoVypocetPriloha.SadzbaZamestnavatel = objZP.OdvodZamestnavatelZnizeny
								pVamcoVypocetPriloha.SadzbaZamestnanec = objZP.OdvodZamestnanecZnizeny
							Else
								pVamcoVypocetPriloha.SadzbaZamestnavatel = objZP.OdvodZamestnavatel
								pVamcoVypocetPriloha.SadzbaZamestnanec = objZP.OdvodZamestnanec
							End If
						End If
						Dim PrijemZP As Decimal
						' Assessable income: gross pay plus employer DDS plus PrispevokNaZivPoi
						' minus PodnikStipendium, e.g. 1000 + 20 + 10 - 50 = 980, reduced for
						' TrenerRFO from 2026 and never below 0.
						PrijemZP = (pVypocet.HrubaMzda + pVypocet.DDSZamestnavatel) + pVypocet.PrispevokNaZivPoi - pVypocet.PodnikStipendium
						If pVypocet.PracPomer.TrenerRFO AndAlso pVamcoVypocetPriloha.iRok >= 2026 Then
							PrijemZP -= DopocetDoMinPreZPZnec
						End If
						If PrijemZP < 0 Then
							PrijemZP = 0
						End If

						' The Prvy row sets the attachment's insured days; with positive income,
						' the replacement-income and care days (e.g. 3 + 2 = 5) become this row's
						' day count for PocetDniPN.
						If pVypocet.Prvy Then
							pVamcoVypocetPriloha.PocetDni = pVypocet.DniZdravotnePoistenie
							If ZamestnanciInvalid Then
								If PrijemZP > 0 Then
									Dd1Zam = Dd1Zam + pVypocet.DniNahradaPrijmu + pVypocet.PnOsetrovMater
									iVypocetVykazZP = Convert.ToInt32(pVypocet.DniNahradaPrijmu + pVypocet.PnOsetrovMater)
									DniNedojedInv = DniNedojedInv + Convert.ToInt32(pVypocet.DniNahradaPrijmu)
								End If
							Else
								If PrijemZP > 0 Then
									rcDanovyBek = rcDanovyBek + pVypocet.DniNahradaPrijmu + pVypocet.PnOsetrovMater
									iVypocetVykazZP = Convert.ToInt32(pVypocet.DniNahradaPrijmu + pVypocet.PnOsetrovMater)
									DniNedojed = DniNedojed + Convert.ToInt32(pVypocet.DniNahradaPrijmu)
								End If
							End If
						End If

						' Not binds looser than =, so this reads Not (type = "ZECDN"); a missing
						' DruhRLFO compares as not equal, and those rows do add to the header
						' income.
						If Not pVypocet.PracPomer.Parametre.DruhRLFO?.TypZamestnancaSP = "ZECDN" Then
							If ZamestnanciInvalid Then
								' Header income adds the exempt 13th and 14th salary amounts back
								' out, adds M3_328 and M4_328, then subtracts the sum of this
								' contract's M4810 items; with no such items CDec of the empty sum
								' gives 0.
								pVypocetVykazZP.CelkovyPrijemInv += PrijemZP - pVypocet.OslobodeneZP13Plat - pVypocet.OslobodeneZP14Plat + pVypocet.M3_328 + pVypocet.M4_328
								pVypocetVykazZP.CelkovyPrijemInv -= CDec(uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"SUM({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(pVypocet.PracPomer.Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tMzdovaPolozka.Kod)} IN('M4810') And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=?", pVypocet.PracPomer.Oid, mesiac, rok)))
							Else
								pVypocetVykazZP.CelkovyPrijemZdr += PrijemZP - pVypocet.OslobodeneZP13Plat - pVypocet.OslobodeneZP14Plat + pVypocet.M3_328 + pVypocet.M4_328
								pVypocetVykazZP.CelkovyPrijemZdr -= CDec(uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"SUM({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(pVypocet.PracPomer.Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tMzdovaPolozka.Kod)} IN('M4810') And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=?", pVypocet.PracPomer.Oid, mesiac, rok)))
							End If
						End If
						' Attachment income uses the same formula without the M4810 deduction,
						' which is applied just below after the M2_701 items are added; it is
						' clamped at 0 at several points.
						pVamcoVypocetPriloha.PrijemCelkom += PrijemZP - pVypocet.OslobodeneZP13Plat - pVypocet.OslobodeneZP14Plat + pVypocet.M3_328 + pVypocet.M4_328
						If pVamcoVypocetPriloha.PrijemCelkom < 0 Then
							pVamcoVypocetPriloha.PrijemCelkom = 0
						End If

						' M2_701 items for this contract raise the attachment income and, for
						' non-"ZECDN" rows, the header income too.
						PrijemCelkomSutaz = CDec(uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"SUM({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(pVypocet.PracPomer.Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tMzdovaPolozka.Kod)} IN('M2_701') And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=?", pVypocet.PracPomer.Oid, mesiac, rok)))
						pVamcoVypocetPriloha.PrijemCelkom += PrijemCelkomSutaz
						pVamcoVypocetPriloha.PrijemCelkom -= CDec(uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"SUM({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(pVypocet.PracPomer.Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tMzdovaPolozka.Kod)} IN('M4810') And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=?", pVypocet.PracPomer.Oid, mesiac, rok)))
						If Not pVypocet.PracPomer.Parametre.DruhRLFO?.TypZamestnancaSP = "ZECDN" Then
							If ZamestnanciInvalid Then
								pVypocetVykazZP.CelkovyPrijemInv += PrijemCelkomSutaz
							Else
								pVypocetVykazZP.CelkovyPrijemZdr += PrijemCelkomSutaz
							End If
						End If
						' Override values win only when positive: a corrected base of 1200
						' replaces a row base of 1000, while a corrected base of 0 keeps 1000.
						If Not IsNothing(SpatnyPrepocetOdvodov) Then
							pVamcoVypocetPriloha.VymeriavaciZaklad += CDec(IIf(SpatnyPrepocetOdvodov.VymeriavaciZakladZP > 0, SpatnyPrepocetOdvodov.VymeriavaciZakladZP, pVypocet.VymeriavaciZakladZP))
							pVamcoVypocetPriloha.PoistneZamestnavatel += CDec(IIf(SpatnyPrepocetOdvodov.ZdravPoistZamestnavatelNew > 0, SpatnyPrepocetOdvodov.ZdravPoistZamestnavatelNew, pVypocet.ZdravotnePoistenieZamestnavatel))
							pVamcoVypocetPriloha.PoistneZamestnanec += CDec(IIf(SpatnyPrepocetOdvodov.ZdravPoistZamestnanecNew > 0, SpatnyPrepocetOdvodov.ZdravPoistZamestnanecNew, pVypocet.ZdravotnePoistenieZamestnanec))
						Else
							pVamcoVypocetPriloha.VymeriavaciZaklad += pVypocet.VymeriavaciZakladZP
							pVamcoVypocetPriloha.PoistneZamestnavatel += pVypocet.ZdravotnePoistenieZamestnavatel
							pVamcoVypocetPriloha.PoistneZamestnanec += pVypocet.ZdravotnePoistenieZamestnanec

							' Only rows without an override set the PFP base: 0 when
							' KurzArOdpustZPPoistenie is off, or the attachment's base accumulated
							' so far when it is on; rows without M4174 or M4175 leave it
							' unchanged.
							If Not NastaveniaPam.KurzArOdpustZPPoistenie AndAlso (pVypocet.M4174 <> 0 OrElse pVypocet.M4175 <> 0) Then
								pVamcoVypocetPriloha.VZpriPoskytnutiPFP = 0
							Else
								If (pVypocet.M4174 <> 0 OrElse pVypocet.M4175 <> 0) AndAlso NastaveniaPam.KurzArOdpustZPPoistenie Then
									pVamcoVypocetPriloha.VZpriPoskytnutiPFP = pVamcoVypocetPriloha.VymeriavaciZaklad
								End If
							End If
						End If

						' Header totals follow the same override rule as the attachment, split
						' into the Inv or Zdr fields by the effective health state.
						If ZamestnanciInvalid Then
							If Not IsNothing(SpatnyPrepocetOdvodov) Then
								pVypocetVykazZP.VymeriavaciZakladInv += CDec(IIf(SpatnyPrepocetOdvodov.VymeriavaciZakladZP > 0, SpatnyPrepocetOdvodov.VymeriavaciZakladZP, pVypocet.VymeriavaciZakladZP))
								pVypocetVykazZP.PoistneZamestnavatelInv += CDec(IIf(SpatnyPrepocetOdvodov.ZdravPoistZamestnavatelNew > 0, SpatnyPrepocetOdvodov.ZdravPoistZamestnavatelNew, pVypocet.ZdravotnePoistenieZamestnavatel))
								pVypocetVykazZP.PoistneZamestnanecInv += CDec(IIf(SpatnyPrepocetOdvodov.ZdravPoistZamestnanecNew > 0, SpatnyPrepocetOdvodov.ZdravPoistZamestnanecNew, pVypocet.ZdravotnePoistenieZamestnanec))
							Else
								pVypocetVykazZP.VymeriavaciZakladInv += pVypocet.VymeriavaciZakladZP
								pVypocetVykazZP.PoistneZamestnavatelInv += pVypocet.ZdravotnePoistenieZamestnavatel
								pVypocetVykazZP.PoistneZamestnanecInv += pVypocet.ZdravotnePoistenieZamestnanec
							End If
						Else
							If Not IsNothing(SpatnyPrepocetOdvodov) Then
								pVypocetVykazZP.VymeriavaciZakladZdr += CDec(IIf(SpatnyPrepocetOdvodov.VymeriavaciZakladZP > 0, SpatnyPrepocetOdvodov.VymeriavaciZakladZP, pVypocet.VymeriavaciZakladZP))
								pVypocetVykazZP.PoistneZamestnavatelZdr += CDec(IIf(SpatnyPrepocetOdvodov.ZdravPoistZamestnavatelNew > 0, SpatnyPrepocetOdvodov.ZdravPoistZamestnavatelNew, pVypocet.ZdravotnePoistenieZamestnavatel))
								pVypocetVykazZP.PoistneZamestnanecZdr += CDec(IIf(SpatnyPrepocetOdvodov.ZdravPoistZamestnanecNew > 0, SpatnyPrepocetOdvodov.ZdravPoistZamestnanecNew, pVypocet.ZdravotnePoistenieZamestnanec))
							Else
								pVypocetVykazZP.VymeriavaciZakladZdr += pVypocet.VymeriavaciZakladZP
								pVypocetVykazZP.PoistneZamestnavatelZdr += pVypocet.ZdravotnePoistenieZamestnavatel
								pVypocetVykazZP.PoistneZamestnanecZdr += pVypocet.ZdravotnePoistenieZamestnanec
							End If
						End If

						' For rows other than the employee types matched above: once the
						' attachment has days, rows with worked hours add their OPZP amounts to
						' PrijemCelkomPreOdpocitPol, deducting the exempt amounts only before
						' 2019; rows with zero hours add nothing there.
						Dim OdpocitatelnaPolozka As Decimal = 0
						If Not ZamestnanciDPP Then
							If pVamcoVypocetPriloha.PocetDni <> 0 Then
								If pVypocet.OdpracovaneHodiny = 0 Then
								Else
									If pVypocet.Rok >= 2019 Then
										pVamcoVypocetPriloha.PrijemCelkomPreOdpocitPol += pVypocet.SumaNaUplatnenieOPZP + pVypocet.OPZP
									Else
										pVamcoVypocetPriloha.PrijemCelkomPreOdpocitPol += pVypocet.SumaNaUplatnenieOPZP + pVypocet.OPZP - pVypocet.OslobodeneZP13Plat - pVypocet.OslobodeneZP14Plat
									End If
								End If
							Else
								' Without days yet, the amount goes into the local
								' OdpocitatelnaPolozka, which is added to PrijemDalsi below.
								OdpocitatelnaPolozka = pVypocet.SumaNaUplatnenieOPZP + pVypocet.OPZP - pVypocet.OslobodeneZP13Plat - pVypocet.OslobodeneZP14Plat
							End If
						End If
						' Those employee types and zero-hour rows report gross pay plus employer
						' DDS as other income; all others report DalsiePrijmy.
						If ZamestnanciDPP OrElse pVypocet.OdpracovaneHodiny = 0 Then
							pVamcoVypocetPriloha.PrijemDalsi += (pVypocet.HrubaMzda + pVypocet.DDSZamestnavatel)
						Else
							pVamcoVypocetPriloha.PrijemDalsi += pVypocet.DalsiePrijmy
						End If
						' The local amount is added unless PrijemDalsi already equals it: 100 and
						' 30 give 130, but 30 and 30 stay 30.
						If pVamcoVypocetPriloha.PrijemDalsi <> OdpocitatelnaPolozka Then
							pVamcoVypocetPriloha.PrijemDalsi += OdpocitatelnaPolozka
						End If
						' OPZP is capped by the row's income, then by the attachment's income:
						' OPZP 380 with income 300 adds 300; with income 500 and attachment income
						' 350 it adds 350; otherwise it adds 380.
						If pVypocet.OPZP > PrijemZP Then
							pVamcoVypocetPriloha.OdpocitatelnaPolozka += PrijemZP
						Else
							If pVypocet.OPZP > pVamcoVypocetPriloha.PrijemCelkom Then
								pVamcoVypocetPriloha.OdpocitatelnaPolozka += pVamcoVypocetPriloha.PrijemCelkom
							Else
								pVamcoVypocetPriloha.OdpocitatelnaPolozka += pVypocet.OPZP
							End If
						End If
						'Aj SA zapocitavaju do oslobodenej sumy aj ked nepodliehaju ZP
						pVamcoVypocetPriloha.OslobodenaSuma += pVypocet.OslobodeneZP13Plat + pVypocet.OslobodeneZP14Plat

						If pVamcoVypocetPriloha.PrijemCelkom < 0 Then
							pVamcoVypocetPriloha.PrijemCelkom = 0
						End If

						Dim PrijemMD As Decimal
						' PrijemCelkom is reduced by the M2400 items of the period, but by no more
						' than the period's OslobodenaCiastkaZamSutaz: with a cap of 200, 150
						' subtracts 150 and 300 subtracts 200; the result is clamped at 0.
						PrijemMD = CDec(uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"SUM({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tMzdovaPolozka.Kod)} IN('M2400') And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=?", pVypocet.PracPomer.Oid, mesiac, rok)))
						'Vynatie prispevkou za vykon zamestang_fyz osoby
						If PrijemMD > DatoveFunkciePAM.OslobodenaCiastkaZamSutaz(DirectCast(uow.AplikaciaData, Base.AplikaciaBase).ROT.ObdobieRokMesiac) Then
							pVamcoVypocetPriloha.PrijemCelkom -= DatoveFunkciePAM.OslobodenaCiastkaZamSutaz(DirectCast(uow.AplikaciaData, Base.AplikaciaBase).ROT.ObdobieRokMesiac)
						Else
							pVamcoVypocetPriloha.PrijemCelkom -= PrijemMD
						End If
						If pVamcoVypocetPriloha.PrijemCelkom < 0 Then
							pVamcoVypocetPriloha.PrijemCelkom = 0
						End If
						' The test uses the attachment's running totals, so once any amount is
						' non-zero, NetlacitDoPrilohy stays False for the employee's later rows;
						' all-zero attachments keep the value taken from RodicovskaDovolenka.
						If pVamcoVypocetPriloha.PrijemCelkom = 0 AndAlso pVamcoVypocetPriloha.PrijemDalsi = 0 AndAlso pVamcoVypocetPriloha.OdpocitatelnaPolozka = 0 AndAlso pVamcoVypocetPriloha.PoistneZamestnanec = 0 AndAlso pVamcoVypocetPriloha.PoistneZamestnavatel = 0 AndAlso pVamcoVypocetPriloha.OslobodenaSuma = 0 Then
						Else
							pVamcoVypocetPriloha.NetlacitDoPrilohy = False
							If pVamcoVypocetPriloha.PocetDni = 0 Then
								' Without a Prvy row yet, days come from the employee's row with
								' the most DniZdravotnePoistenie in the period; this query filters
								' by employee and period only, not by insurer.
								PracPomerCollNM = New XPCollection(Of tPamMzdyVypocet)(uow, CriteriaOperator.Parse(String.Format("{0}.{1}.{2}=? And {3}=? And {4}=? And {5}>0", "PracPomer", "Zamestnanec", "Oid", "Mesiac", "Rok", "DniZdravotnePoistenie"), pVypocet.PracPomer.Zamestnanec.Oid, pVypocet.Mesiac, pVypocet.Rok), New SortProperty() {New SortProperty($"{NameOf(tPamMzdyVypocet.DniZdravotnePoistenie)}", DevExpress.Xpo.DB.SortingDirection.Descending)})
								If PracPomerCollNM.Count > 0 Then
									pVamcoVypocetPriloha.PocetDni = PracPomerCollNM(0).DniZdravotnePoistenie
								End If
							End If
						End If
						' An attachment with no amounts (OslobodenaSuma is not tested here) takes
						' all its days as the day count.
						If pVamcoVypocetPriloha.PrijemCelkom = 0 AndAlso pVamcoVypocetPriloha.PrijemDalsi = 0 AndAlso pVamcoVypocetPriloha.OdpocitatelnaPolozka = 0 AndAlso pVamcoVypocetPriloha.PoistneZamestnanec = 0 AndAlso pVamcoVypocetPriloha.PoistneZamestnavatel = 0 Then
							iVypocetVykazZP = pVamcoVypocetPriloha.PocetDni
						End If
						' Paternity days without benefit are subtracted unless that would go
						' negative: 5 - 2 = 3, but 1 - 2 leaves 1. The value is overwritten on
						' each row, so the employee's last row decides it.
						If (iVypocetVykazZP - pVypocet.DniOtcovskeBezDavky) < 0 Then
							pVamcoVypocetPriloha.PocetDniPN = iVypocetVykazZP
						Else
							pVamcoVypocetPriloha.PocetDniPN = iVypocetVykazZP - pVypocet.DniOtcovskeBezDavky
						End If
						' Also overwritten per row; the last row's DniZdravotnePoistenie remains.
						pVamcoVypocetPriloha.PocDniOMbezDavky = pVypocet.DniZdravotnePoistenie
						' Kept on the attachment so the day totals after the loop can be split
						' without reading the health state again.
						pVamcoVypocetPriloha.ZnizenePoistne = ZamestnanciInvalid

						pVamcoVypocetPriloha.DopocetDoMinPreZPZnec += pVypocet.DopocetDoMinPreZPZnec
						pVypocetVykazZP.DopocetDoMinPreZPZnec += pVypocet.DopocetDoMinPreZPZnec
					Next
					' Days counted per group are insured days minus PocetDniPN, e.g. 31 - 5 = 26.
					For Each priloha As tVykazZdravotnaPoistovnaPriloha In pVypocetVykazZP.PrilohyVykazu
						If priloha.ZnizenePoistne Then
							pVypocetVykazZP.PocetDniInv += priloha.PocetDni - priloha.PocetDniPN
						Else
							pVypocetVykazZP.PocetDniZdr += priloha.PocetDni - priloha.PocetDniPN
						End If
					Next

					' After the OdnatieSlobody decrements, the all-insurer count is raised to at
					' least the number of attachments created.
					If pVypocetVykazZP.PocetVsetkych < pVypocetVykazZP.PocetPrihlasenych Then
						pVypocetVykazZP.PocetVsetkych = pVypocetVykazZP.PocetPrihlasenych
					End If
				End If
				' Saves the header and every attachment added to PrilohyVykazu in one commit.
				uow.CommitChanges()
			End If

		End If
	End Sub

	''' <summary>
	''' Same delete-then-rebuild flow for dividends: header totals come from aggregate queries, and
	''' attachments are built per employee from the rows with a positive dividend contribution.
	''' </summary>
	Public Sub VypocetVykazDividendy(ByVal sourceObject As XPObjectObneDor)
		Dim ZP As tZdravPoistovna
		Dim pVypocetVykazDividendy As tVykazZdravotnaPoistovnaDividendy
		Dim mesiac As String
		Dim rok As String
		Dim PracPomerColl As XPCollectionSun(Of tPamMzdyVypocet)
		Dim pVypocetVykazDividendyPriloha As tVykazZdravotnaPoistovnaPrilohaDividendy

		Dim VyplateDividendPrac As Decimal = 0
		' mesiac and rok come from the same period settings as in VypocetVykazZamestnavatel and go
		' through the same implicit string-to-DateTime conversion.
		mesiac = DirectCast(uow.AplikaciaData, Base.AplikaciaBase).ROT.Obdobie.ToString
		rok = DirectCast(uow.AplikaciaData, Base.AplikaciaBase).ROT.AppRok.Rok
		Dim CriteriaOperatorCompletZP As CriteriaOperator
		Dim CriteriaOperatorRaZP As CriteriaOperator
		Dim obDelete1 As XPCollectionSun
		Dim pocet As Integer
		Dim objZP As tZdravPoistovnaOdvody
		Dim CriteriaOperatorRaZPComplet As CriteriaOperator
		Dim Triedenie As SortingCollection
		If Not sourceObject Is Nothing Then
			If sourceObject.GetType Is GetType(tZdravPoistovna) Then
				ZP = CType(sourceObject, tZdravPoistovna)
				If ZP Is Nothing Then
					Exit Sub
				End If
				' Headcount criteria: period rows with an active contract, a non-zero dividend
				' contribution and Prvy = 1, for employees of this insurer.
				CriteriaOperatorRaZP = CriteriaOperator.Parse(String.Format("{0}=? And 
												  {1}=? And 
												  {2}.{3} < ? And 
												  (IsNull({4}.{5}) Or {6}.{7} >= ?) And 
												  {8} <> 0 And 
												  {9}=1 and 
												  {10}.{11}.{12}.{13} = ?", "Rok", "Mesiac", "PracPomer", "Zaciatok", "PracPomer", "Koniec", "PracPomer", "Koniec", "ZdravotnePoistenieZamestnanecDividendy", "Prvy", "PracPomer", "Zamestnanec", "PamKmenParametre", "ZdravotnaPoist"), rok, mesiac, New DateTime(rok, mesiac, 1).AddMonths(1), New DateTime(rok, mesiac, 1), ZP)

				' Totals criteria: no end-date or Prvy test and a non-zero (<> 0) contribution, so
				' the sums below can include rows the headcount leaves out.
				CriteriaOperatorCompletZP = CriteriaOperator.Parse(String.Format("{0} = ? And 
													 {1} = ? And 
													 {2}.{3} < ? And 
													 {4} <> 0 And 
													 {5}.{6}.{7}.{8} = ?", "Rok", "Mesiac", "PracPomer", "Zaciatok", "ZdravotnePoistenieZamestnanecDividendy", "PracPomer", "Zamestnanec", "PamKmenParametre", "ZdravotnaPoist"), rok, mesiac, New DateTime(rok, mesiac, 1).AddMonths(1), ZP)
				' The previous dividend report for this insurer and period is deleted and
				' committed first, so it stays gone even if the method exits below.
				obDelete1 = New XPCollectionSun(uow, GetType(tVykazZdravotnaPoistovnaDividendy), CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ? AND {2} = ?", "ZdravPoistovna", "Mesiac", "Rok"), ZP, mesiac, rok))
				obDelete1.DeleteObjectOnRemove = True
				uow.Delete(obDelete1)
				uow.CommitChanges()
				'Vypocet dividend
				pocet = uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Sum(1)"), CriteriaOperatorRaZP)
				If pocet = 0 Then
					Exit Sub
				End If

				objZP = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZdravPoistovnaOdvody), uow, New DateTime(rok, mesiac, 1), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", "Oid"), ZP.StatPoistovne.Oid), Nothing), tZdravPoistovnaOdvody)
				If objZP Is Nothing Then
					Exit Sub
				End If
				pVypocetVykazDividendy = New tVykazZdravotnaPoistovnaDividendy(CType(uow, UnitOfWorkEcoSun))
				pVypocetVykazDividendy.iMesiac = mesiac
				pVypocetVykazDividendy.iRok = rok
				pVypocetVykazDividendy.ZdravPoistovna = ZP
				' The header headcount is the row count from CriteriaOperatorRaZP, not the number
				' of attachments.
				pVypocetVykazDividendy.PocetPoistenych = pocet

				pVypocetVykazDividendy.VymeriavaciZakladDividendy = CDec(uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.VymeriavaciZakladZPDividendy)})"), CriteriaOperatorCompletZP))
				' Paid dividends are the sum of Hodnota1 of deviations whose parent payroll item
				' has code M2_197 or M2_297, for all this insurer's employees in the period.
				pVypocetVykazDividendy.VyplateneDividendy = CDec(uow.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse($"Sum({NameOf(tPamOdchylky.Hodnota1)})"), CriteriaOperator.Parse(String.Format("{0}=? And 
													{1}=? And 
													({2}.{3}.{4} = 'M2_197' Or 
													{5}.{6}.{7} = 'M2_297') And 
													{8}.{9}.{10}.{11} = ?",
												"Rok", "Mesiac", "Odchylka", "RodicMzdovejPolozky", "Kod", "Odchylka", "RodicMzdovejPolozky", "Kod", "PracPomer", "Zamestnanec", "PamKmenParametre", "ZdravotnaPoist"),
												rok, mesiac, ZP)))
				pVypocetVykazDividendy.SadzbaDividendy = objZP.OdvodDividendy
				pVypocetVykazDividendy.PoistneDividendy = CDec(uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.ZdravotnePoistenieZamestnanecDividendy)})"), CriteriaOperatorCompletZP))

				' Attachment rows require a contribution > 0 while the header sums use <> 0, so a
				' row with a negative dividend contribution enters only the header totals.
				CriteriaOperatorRaZPComplet = CriteriaOperator.Parse(String.Format("{0} = ? And 
											{1} = ? And 
											{2}.{3} < ? And 
											{4} > 0 And 
											{5}.{6}.{7}.{8} = ?", "Rok", "Mesiac", "PracPomer", "Zaciatok", "ZdravotnePoistenieZamestnanecDividendy", "PracPomer", "Zamestnanec", "PamKmenParametre", "ZdravotnaPoist"), rok, mesiac, New DateTime(rok, mesiac, 1).AddMonths(1), ZP)

				PracPomerColl = New XPCollectionSun(Of tPamMzdyVypocet)(uow, CriteriaOperatorRaZPComplet)
				' Sorting by employee Oid puts each employee's rows together, matching the Oid
				' change test that opens a new attachment.
				Triedenie = New SortingCollection From {New SortProperty("PracPomer.Zamestnanec.Oid", DevExpress.Xpo.DB.SortingDirection.Ascending)}
				PracPomerColl.Sorting = Triedenie
				If PracPomerColl.Count > 0 Then
					pVypocetVykazDividendyPriloha = New tVykazZdravotnaPoistovnaPrilohaDividendy(CType(uow, UnitOfWorkEcoSun))
					pVypocetVykazDividendyPriloha.iMesiac = mesiac
					pVypocetVykazDividendyPriloha.iRok = rok
					pVypocetVykazDividendyPriloha.Zamestnanec = PracPomerColl(0).PracPomer.Zamestnanec
					pVypocetVykazDividendyPriloha.ZdravPoistovna = ZP
					pVypocetVykazDividendy.PrilohyVykazu.Add(pVypocetVykazDividendyPriloha)
					Dim employeeOid As Guid = PracPomerColl(0).PracPomer.Zamestnanec.Oid

					' Each row adds its base and contribution to the current employee's
					' attachment; the rate is the same for every row.
					For Each pVypocet In PracPomerColl
						If Not employeeOid.Equals(pVypocet.PracPomer.Zamestnanec.Oid) Then
							pVypocetVykazDividendyPriloha = New tVykazZdravotnaPoistovnaPrilohaDividendy(CType(uow, UnitOfWorkEcoSun))
							pVypocetVykazDividendyPriloha.iMesiac = mesiac
							pVypocetVykazDividendyPriloha.iRok = rok
							pVypocetVykazDividendyPriloha.Zamestnanec = pVypocet.PracPomer.Zamestnanec
							pVypocetVykazDividendyPriloha.ZdravPoistovna = ZP
							employeeOid = pVypocet.PracPomer.Zamestnanec.Oid
							pVypocetVykazDividendy.PrilohyVykazu.Add(pVypocetVykazDividendyPriloha)
						End If
						pVypocetVykazDividendyPriloha.SadzbaDividendy = objZP.OdvodDividendy
						pVypocetVykazDividendyPriloha.VymeriavaciZaklad += pVypocet.VymeriavaciZakladZPDividendy
						pVypocetVykazDividendyPriloha.PoistneDividendy += pVypocet.ZdravotnePoistenieZamestnanecDividendy
						' Paid dividends are queried per contract with the same M2_197 / M2_297
						' codes as the header; CDec turns an empty sum into 0.
						pVypocetVykazDividendyPriloha.VyplateneDividendy += CDec(uow.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse($"Sum({NameOf(tPamOdchylky.Hodnota1)})"), CriteriaOperator.Parse(String.Format("{0}.{1}=? And Rok=? And Mesiac=? And (Odchylka.RodicMzdovejPolozky.Kod = 'M2_197' Or Odchylka.RodicMzdovejPolozky.Kod = 'M2_297')", "PracPomer", "Oid"), pVypocet.PracPomer.Oid, rok, mesiac)))
					Next
				End If

				' Saves the dividend header and attachments; when no row passes the > 0 test, the
				' header is saved with no attachments.
				uow.CommitChanges()
			End If

		End If


	End Sub

End Class
