' Computes two parts of a monthly payroll run for one employment relationship: the meal-allowance
' advance and the sickness income compensation. DajZalohuPrispevkuNaStravu reads a stored advance
' record for the current period, or for the period two months ahead. VypocitajNahraduPrijmu walks
' the absence records already collected in DictPamNemocVypocet and fills each record's daily base
' and compensation. It then adds manual deviations with code "1136" and appends the results as
' payroll items to DictPamMzdyVypocetPolozky, keyed by the relationship Oid. Mesiac, Rok, EditUOW
' and PamNastaveniaGlobal must be set, and in_PamMzdyVypocet must hold its daily base before the
' call.
Imports System.Math
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


Partial Public Class VypocetMzdy
	Implements IDisposable

#Region "Premenne"


#End Region


#Region "Nacitanie mzdy, spustenie vypoctu"
#End Region

#Region "EditMzdaStatusInak_M1_138"
#End Region
#Region "Inicializacia a vypocet"
#End Region

#Region "zdenacnost"
#End Region

#Region "ResDaneKrajiny"
#End Region

#Region "dan z pozemkov"
#End Region

#Region "vypocet danoveho bonusu - dano DB "
#End Region


#Region "preplatky"
#End Region

#Region "Definicie vyuctov mien"
#End Region


#Region "logovanie"
#End Region


#Region "Vyrovnanie hodnoty nahrady prijmu medzi mesiacmi"
#End Region

	Private Function DajZalohuPrispevkuNaStravu(lEditUow As UnitOfWorkEcoSun, in_PracovnyPomer As tPamPracovnyPomer, ByVal in_BuduceObdobie As Boolean) As Decimal

		Dim rVysledok As Decimal = 0

		Dim lEditUowAktMesiac = lEditUow
		Dim lMesiac = Mesiac
		Dim lRok = Rok

		' Moving two months ahead can cross a year boundary: month 11 plus two months gives month
		' 1 of the next year.
		If in_BuduceObdobie = True Then
			Dim lObdobie = New Date(Rok, Mesiac, 1).AddMonths(2)
			lMesiac = lObdobie.Month
			lRok = lObdobie.Year
		End If

		' A later year needs its own unit of work, because records are looked up per year.
		' Otherwise the caller's unit of work is reused.
		If lRok > Rok Then
			lEditUowAktMesiac = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(AplikaciaData, lRok, eAplikaciaTyp.Pam, "1")
		End If

		Dim lFinPrispevokStrava = lEditUowAktMesiac.FindObject(Of tPamFinPrispevokStrava)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "PracPomer", "Mesiac", "Rok"), in_PracovnyPomer.Oid, lMesiac, lRok))
		If lFinPrispevokStrava IsNot Nothing Then
			' The result stays 0 when no record exists or its advance is not positive. With an
			' electronic meal card, the card amount is returned instead of the general advance.
			If lFinPrispevokStrava.FinPrispevokZaloha > 0 Then
				If in_PracovnyPomer.Parametre.PrispevokNaStravuSposob = enumSposobStravovania.Elektronická_stravovacia_karta Then
					rVysledok = lFinPrispevokStrava.ZalohaNaGastroKartu
				Else
					rVysledok = lFinPrispevokStrava.FinPrispevokZaloha
				End If
			End If
		End If

		Return rVysledok

	End Function

	Private Sub VypocitajNahraduPrijmu(lPracPomer As tPamPracovnyPomer, ByRef in_PamMzdyVypocet As PamMzdyVypocet, in_PamCas As Decimal()())

		' Nothing is computed or added when no absence records were collected for the run.
		If DictPamNemocVypocet.Count > 0 Then

			Dim lPamNemocVypocet As List(Of PamNemocVypocet) = DictPamNemocVypocet(lPracPomer.Oid)

			Dim lNahradaSpolu As Decimal
			Dim lNahradaPrijmuOd11_Spolu As Decimal
			Dim lDni_do_3dni, lDni_Od4_do_10 As Decimal
			Dim lNahradaPrijmu As Decimal

			lDni_do_3dni = 0
			lDni_Od4_do_10 = 0
			lNahradaPrijmu = 0
			lNahradaSpolu = 0
			lNahradaPrijmuOd11_Spolu = 0

			Dim lDennyVymeriavaciZaklad = in_PamMzdyVypocet.DennyVymeriavaciZaklad
			' The capped base is the fallback for each record, used unless a continuing sick leave
			' keeps its own positive original base.
			If lDennyVymeriavaciZaklad > PamNastaveniaGlobal.MaximalnyDVZ Then lDennyVymeriavaciZaklad = PamNastaveniaGlobal.MaximalnyDVZ

			For i = 0 To lPamNemocVypocet.Count - 1

				Dim lNemocVypocet As PamNemocVypocet = lPamNemocVypocet(i)

				Dim lNahradaPrvych3DniCele = New Decimal(0)
				Dim lNahradaOd4do10DniCele = New Decimal(0)

				With lNemocVypocet

					Select Case .DruhNepritomnosti

						Case enumDruhNepritomnosti.Nemoc,
							 enumDruhNepritomnosti.Nemoc_Pracovny_uraz,
							 enumDruhNepritomnosti.Nemoc_Choroba_z_povolania
							If .PokracujucaPN = True Then
								If .PovodnyDVZ > 0 Then
									.DennyVZ = .PovodnyDVZ
								Else
									.DennyVZ = lDennyVymeriavaciZaklad
								End If
							Else
								.DennyVZ = lDennyVymeriavaciZaklad
							End If

							If .Do3KalDni <> 0 Then
								' Compensation is the daily base times the configured percentage
								' per day, for example 40.00 / 100 * 55 * 3 days = 66.00.
								lNahradaPrvych3DniCele = .DennyVZ / 100 * PamNastaveniaGlobal.NahradaPrijmuPrve3Dni * .Do3KalDni
							End If


							If .Od4do10KalDni <> 0 Then
								lNahradaOd4do10DniCele = .DennyVZ / 100 * PamNastaveniaGlobal.NahradaPrijmuDalsieDni * .Od4do10KalDni
							End If

							lNahradaSpolu = lNahradaPrvych3DniCele + lNahradaOd4do10DniCele
							' Rounds up to whole cents. 12.345 truncates to 12.34, and the
							' leftover 0.005 adds one cent, giving 12.35.
							lNahradaPrijmuOd11_Spolu = Int(lNahradaSpolu * 100) / 100
							If lNahradaSpolu - lNahradaPrijmuOd11_Spolu > 0 Then
								.NahradaPrijmu = lNahradaPrijmuOd11_Spolu + 0.01D
							Else
								.NahradaPrijmu = lNahradaPrijmuOd11_Spolu
							End If


							' The first counter collects days 1 to 10 that received compensation.
							' Days from the 11th go to the second counter.
							lDni_do_3dni = lDni_do_3dni + (.Do3KalDni + .Od4do10KalDni)
							lDni_Od4_do_10 = lDni_Od4_do_10 + .Od11KalDni


						Case enumDruhNepritomnosti.Nemoc_Kratenie_NP

							' The reduction defaults to 50 percent unless the global setting is
							' nonzero. The factor (100 - 50) / 100 = 0.5 halves the daily base
							' before the usual percentages apply.
							Dim lPercentoNaPocitanieNemoc As Decimal = 50

							If PamNastaveniaGlobal.KratenieNemocAlkohol <> 0 Then lPercentoNaPocitanieNemoc = PamNastaveniaGlobal.KratenieNemocAlkohol

							lPercentoNaPocitanieNemoc = (100 - lPercentoNaPocitanieNemoc) / (100)


							If .PokracujucaPN = True Then
								If .PovodnyDVZ > 0 Then
									.DennyVZ = .PovodnyDVZ
								Else
									.DennyVZ = lDennyVymeriavaciZaklad
								End If
							Else
								.DennyVZ = lDennyVymeriavaciZaklad
							End If

							If .Do3KalDni <> 0 Then
								lNahradaPrvych3DniCele = ((.DennyVZ * lPercentoNaPocitanieNemoc) / 100 * PamNastaveniaGlobal.NahradaPrijmuPrve3Dni) * .Do3KalDni
							End If

							If .Od4do10KalDni <> 0 Then
								lNahradaOd4do10DniCele = ((.DennyVZ * lPercentoNaPocitanieNemoc) / 100 * PamNastaveniaGlobal.NahradaPrijmuDalsieDni) * .Od4do10KalDni
							End If

							lNahradaSpolu = lNahradaPrvych3DniCele + lNahradaOd4do10DniCele
							lNahradaPrijmuOd11_Spolu = Int(lNahradaSpolu * 100) / 100
							If lNahradaSpolu - lNahradaPrijmuOd11_Spolu > 0 Then
								.NahradaPrijmu = lNahradaPrijmuOd11_Spolu + 0.01D
							Else
								.NahradaPrijmu = lNahradaPrijmuOd11_Spolu
							End If

							lDni_do_3dni = lDni_do_3dni + (.Do3KalDni + .Od4do10KalDni)
							lDni_Od4_do_10 = lDni_Od4_do_10 + .Od11KalDni


						Case Else


							' Other absence kinds get no compensation. All their days go to the
							' second counter only.
							lDni_Od4_do_10 = lDni_Od4_do_10 + (.Do3KalDni + .Od4do10KalDni + .Od11KalDni)

					End Select

				End With

				lPamNemocVypocet(i) = lNemocVypocet
				' The two partial amounts are reset to zero for each record, so records without
				' compensation add nothing to the running total.
				lNahradaSpolu = lNahradaPrvych3DniCele + lNahradaOd4do10DniCele
				lNahradaPrijmuOd11_Spolu = Int(lNahradaSpolu * 100) / 100
				If lNahradaSpolu - lNahradaPrijmuOd11_Spolu > 0 Then
					lNahradaSpolu = lNahradaPrijmuOd11_Spolu + 0.01D
				Else
					lNahradaSpolu = lNahradaPrijmuOd11_Spolu
				End If

				lNahradaPrijmu = lNahradaPrijmu + lNahradaSpolu

			Next

			' Manual deviations with code "1136" for this relationship and month are summed into
			' the compensation total.
			lNahradaPrijmu = lNahradaPrijmu + CDec(EditUOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse(String.Format("Sum({0})", "Hodnota1"), New Object() {}),
					   CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}.{4}=?", "PracPomer", "Oid", "Mesiac", "Odchylka", "Kod"), lPracPomer.Oid, Me.Mesiac, "1136")))

			' Payroll items are created only if there is a nonzero amount or day count. Each
			' nonzero value becomes its own item: M1_136 for the amount, M1_138 for the first day
			' counter, M138 for the second.
			If lDni_do_3dni + lDni_Od4_do_10 + lNahradaPrijmu <> 0 Then

				If DictPamMzdyVypocetPolozky.ContainsKey(lPracPomer.Oid) = False Then
					DictPamMzdyVypocetPolozky.Add(lPracPomer.Oid, New List(Of PamMzdyVypocetPolozky))
				End If

				Dim lPolozky As List(Of PamMzdyVypocetPolozky) = DictPamMzdyVypocetPolozky(lPracPomer.Oid)

				If lNahradaPrijmu <> 0 Then
					TestVytvorenieMzdovejPolozky(lPolozky, VytvorAktualnuDefiniciuMzdovejPolozky("M1_136", Nothing, 0, 0), lNahradaPrijmu, 0)
				End If

				If lDni_do_3dni <> 0 Then
					TestVytvorenieMzdovejPolozky(lPolozky, VytvorAktualnuDefiniciuMzdovejPolozky("M1_138", Nothing, 0, 0), lDni_do_3dni, 0)
				End If

				If lDni_Od4_do_10 <> 0 Then
					TestVytvorenieMzdovejPolozky(lPolozky, VytvorAktualnuDefiniciuMzdovejPolozky("M138", Nothing, 0, 0), lDni_Od4_do_10, 0)
				End If

				' Writes the list back under the same key, so later steps see the added items.
				DictPamMzdyVypocetPolozky(lPracPomer.Oid) = lPolozky

			End If

		End If

	End Sub

#Region "Vypocet nahrady prijmu jeden den a viac dni"
#End Region


End Class
