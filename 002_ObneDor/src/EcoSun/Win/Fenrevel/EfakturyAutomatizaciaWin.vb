' Runs the unattended e-invoice jobs for receiving, importing and sending, and each job reports
' success as a Boolean. Failures are logged and written to the error log, so they do not propagate
' to the caller. Receiving is handed to EfakturyPrijatieWin. Importing collects the keys of ready
' or failed-import received records, then converts each record in its own unit of work through
' Peppol.KonvertujDoklad. Sending gathers recent issued invoices and advance invoices, filters and
' sorts them, moves their issue date to today and hands them to EfakturyOdoslanieWin. The Over*
' checks throw when a setting is off, which turns the job result into False, and the Daj* lookups
' serve both validation and import.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Peppol
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel

	Public Class EfakturyAutomatizaciaWin
		Inherits EfakturyBaseWin

		''' <summary>
		''' Typed reference to the application data, also passed to the base constructor, used for
		''' settings, logging and every unit of work.
		''' </summary>
		Private ReadOnly ADE As AplikaciaDataEcosun


		Public Sub New(ByVal aplikaciaData As AplikaciaDataEcosun)
			MyBase.New(aplikaciaData)
			' The null check runs after the base constructor, because MyBase.New must be the first
			' statement.
			If aplikaciaData Is Nothing Then Throw New ArgumentNullException("aplikaciaData")
			Me.ADE = aplikaciaData
		End Sub


		''' <summary>
		''' Spustí automatické prijatie eFaktúr (bez zobrazovania dialógu).
		''' Metóda je určená pre volanie zo služby alebo Windows Schedulera.
		''' </summary>
		''' <returns>True, ak prijatie prebehlo úspešne.</returns>
		Public Function SpustiPrijatieEFaktur() As Boolean
			Try
				' The check runs inside the Try, so a disabled setting is logged and returns False
				' instead of throwing.
				OverPovolenePrijimanie()

				Log("EfakturyAutomatizaciaWin.SpustiPrijatieEFaktur(): začiatok")

				Dim win = New EfakturyPrijatieWin(Me.ADE)
				' The result of Nacitaj is returned unchanged as the job result.
				Dim uspech = win.Nacitaj(Nothing, True)

				Log($"EfakturyAutomatizaciaWin.SpustiPrijatieEFaktur(): koniec, úspech={uspech}")

				Return uspech

			Catch ex As Exception
				Log("EfakturyAutomatizaciaWin.SpustiPrijatieEFaktur(): Error - " & ex.ToString())
				GlobalDataError.WriteErrorLog(ex, Me.ADE)
				Return False
			End Try
		End Function

		''' <summary>
		''' Importuje všetky pripravené prijaté eFaktúry do dokladov došlých faktúr.
		''' </summary>
		''' <returns>True, ak import prebehol bez chyby.</returns>
		Public Function ImportujEFakturyDoFaDoslych() As Boolean
			Try
				OverPovolenePrijimanie()
				' Resolves every configured code once before any invoice is touched, so a bad code
				' fails the whole run early rather than failing each record separately.
				OverNastavenieImportu()

				Log("EfakturyAutomatizaciaWin.ImportujEFakturyDoFaDoslych(): začiatok")

				' Read once, so the query and the per-record recheck below apply the same rule.
				Dim pouzivatSchvalovanie As Boolean = Me.ADE.Nastavenia.Global.ProModulySchvalovanie

				Dim oznacenia As List(Of Guid)
				' Only keys are collected and this unit of work is closed, so each record is then
				' loaded and committed in its own session and one failure cannot undo another.
				Using uow = New UnitOfWorkEcoSun(Me.ADE)
					' Records whose import failed earlier are retried on every run together with
					' the ready ones.
					Dim stavy As eFakturaStavPrijatia() = {eFakturaStavPrijatia.PripravenaNaNaimportovanie, eFakturaStavPrijatia.ImportovanieZlyhalo}
					oznacenia = (From prijata In New XPQuery(Of tEfakturaPrijata)(uow)
											 Where stavy.Contains(prijata.Stav) AndAlso
														 (Not pouzivatSchvalovanie OrElse prijata.StavSchvalenia = eWfsStavZaznamu.Schvaleny)
											 Select prijata.Oid).ToList()
				End Using

				If oznacenia.Count = 0 Then
					Log("EfakturyAutomatizaciaWin.ImportujEFakturyDoFaDoslych(): žiadne pripravené eFaktúry")
					Return True
				End If

				Dim vsetkoOk As Boolean = True
				For Each oznacenie In oznacenia
					Try
						Using uow = New UnitOfWorkEcoSun(Me.ADE)
							Dim prijata = uow.GetObjectByKey(Of tEfakturaPrijata)(oznacenie)
							' The record can disappear between the key query and this load; the
							' exception is handled by the per-record catch.
							If prijata Is Nothing Then Throw New InvalidOperationException($"Prijatá eFaktúra {oznacenie} už neexistuje.")

							' Rechecks the state because another run may have processed the record
							' since the keys were read. A skip does not clear vsetkoOk.
							If prijata.Stav <> eFakturaStavPrijatia.PripravenaNaNaimportovanie AndAlso prijata.Stav <> eFakturaStavPrijatia.ImportovanieZlyhalo Then
								Log($"EfakturyAutomatizaciaWin.ImportujEFakturyDoFaDoslych(): eFaktúra {prijata.CisloDokladu} bola medzičasom spracovaná, stav={prijata.Stav}")
								Continue For
							End If

							If pouzivatSchvalovanie AndAlso prijata.StavSchvalenia <> eWfsStavZaznamu.Schvaleny Then
								Log($"EfakturyAutomatizaciaWin.ImportujEFakturyDoFaDoslych(): eFaktúra {prijata.CisloDokladu} už nie je schválená, import sa vynecháva")
								Continue For
							End If

							' Lookups run inside this unit of work so the returned objects belong
							' to the session that commits. A blank code yields Nothing, and
							' invoices and credit notes share one type.
							Dim typFa = DajTypDokladu(uow, Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoImportTypFaKod, eTpoh.PE, False)
							Dim nastavenie As New PeppolPrijatyDokladNastavenie With {
								.Uow = uow,
								.TypPrijatejFaktury = typFa,
								.TypPrijatehoDobropisu = typFa,
								.TypPrijatejPreddavkovejFaktury = DajTypDokladu(uow, Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoImportTypPreddavkovejFaKod, eTpoh.PDFD, False),
								.EfakturaPrijata = prijata,
								.DatumPrijatia = If(prijata.DatumPrijatia = Date.MinValue, Date.Now, prijata.DatumPrijatia),
								.ZakladatKarty = Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoImportZakladatKarty,
								.KartyHladatPodlaCislaKartyPartnera = Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoImportKartyHladatPodlaCislaKartyPartnera,
								.CielovySklad = DajSklad(uow, Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoImportCielovySkladCislo),
								.PredvolenyKatalog = DajPredvolenyKatalog(uow),
								.NazovPolozkyPodlaXml = Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoImportNazovPolozkyPodlaXml
							}

							Dim pFa As New Peppol(New PeppolParams With {.ADE = Me.ADE}, Nothing)
							pFa.KonvertujDoklad(Peppol.DajXmlObsahPrijatejEfaktury(prijata), nastavenie)

							' Reached only when conversion did not throw; on an exception the
							' Using block ends without this commit.
							uow.CommitChanges()

							Log($"EfakturyAutomatizaciaWin.ImportujEFakturyDoFaDoslych(): eFaktúra {prijata.CisloDokladu} bola naimportovaná")
						End Using

					Catch ex As Exception
						' A failing record marks the run as failed, but the loop continues with
						' the remaining keys.
						vsetkoOk = False
						Log($"EfakturyAutomatizaciaWin.ImportujEFakturyDoFaDoslych(): Error pri eFaktúre {oznacenie} - {ex}")
						GlobalDataError.WriteErrorLog(ex, Me.ADE)
					End Try
				Next

				' The count includes skipped records, not only imported ones.
				Log($"EfakturyAutomatizaciaWin.ImportujEFakturyDoFaDoslych(): koniec, eFaktúr={oznacenia.Count}, všetkoOk={vsetkoOk}")
				Return vsetkoOk

			Catch ex As Exception
				Log("EfakturyAutomatizaciaWin.ImportujEFakturyDoFaDoslych(): Error - " & ex.ToString())
				GlobalDataError.WriteErrorLog(ex, Me.ADE)
				Return False
			End Try
		End Function

		''' <summary>
		''' Spustí postupne prijatie eFaktúr a následný import pripravených eFaktúr do FaDoslych.
		''' </summary>
		Public Function SpustiPrijatieAImportEFakturDoFaDoslych() As Boolean
			' Both steps always run, so invoices received earlier still get imported even when
			' receiving fails.
			Dim uspechPrijatie = SpustiPrijatieEFaktur()
			Dim uspechImport = ImportujEFakturyDoFaDoslych()
			Return uspechPrijatie AndAlso uspechImport
		End Function

		''' <summary>
		''' Spustí automatické generovanie a odosielanie eFaktúr (bez GUI zoznamu).
		''' Metóda je určená pre volanie zo služby alebo Windows Schedulera.
		''' </summary>
		''' <returns>True, ak odosielanie prebehlo úspešne.</returns>
		Public Function SpustiOdosielanieEFaktur() As Boolean
			Try
				OverPovoleneOdosielanie()
				OverNastavenieOdosielania()

				Log("EfakturyAutomatizaciaWin.SpustiOdosielanieEFaktur(): začiatok")

				Dim doklady As List(Of tDokladFS)
				Dim filter As PeppolParams
				Dim volitelnePolia As PeppolParamsExportVolitelnePolia

				Using uow = New UnitOfWorkEcoSun(Me.ADE)
					' For example, with PocetDni = 3 the start is Today minus 2 days, and the end
					' is midnight after today, exclusive. The window therefore covers today and
					' the two days before it.
					Dim datumOdPoNatlacenie = Today.AddDays(-(Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoOdosielaniePocetDni - 1))
					Dim datumDoPoNatlacenie = Today.AddDays(1)

					' Budeme generovať faktúry
					doklady = New List(Of tDokladFS)

					If Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoOdosielanieFaktury = True Then
						doklady.AddRange((From d In New XPQuery(Of tDokladVE)(uow)
															Where d.Tpoh = eTpoh.VE AndAlso
																		d.FA AndAlso
																		d.DatumV >= datumOdPoNatlacenie AndAlso
																		d.DatumV < datumDoPoNatlacenie
															Select d).ToList())
					End If

					' Budeme generovať preddavkové faktúry
					If Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoOdosielaniePreddavkoveFaktury = True Then
						doklady.AddRange((From d In New XPQuery(Of tDokladPDFV)(uow)
															Where d.Tpoh = eTpoh.PDFV AndAlso
																		d.FA AndAlso
																		d.DatumV >= datumOdPoNatlacenie AndAlso
																		d.DatumV < datumDoPoNatlacenie
															Select d).ToList())
					End If

					' Filtrovanie dokladov a utriedenie zoznamu dokladov
					doklady = doklady.GroupBy(Function(d) d.Oid).
						Select(Function(g) g.First()).
						Where(Function(d) (d.eFakturaOdoslanie Is Nothing OrElse Not EfakturaOdoslaniePravidla.JePrijataPostarom(d.eFakturaOdoslanie.Stav)) AndAlso
							(d.eFakturaPovinnostOdoslat = eEfakturaPovinnostOdoslat.Odoslat_UrcenePouzivatelom OrElse
							(d.eFakturaPovinnostOdoslat = eEfakturaPovinnostOdoslat.RozhodnutAutomaticky AndAlso
							{eEfakturaPovinnostAutoVyhodnotenie.NieJeJasne_RadsejOdoslat, eEfakturaPovinnostAutoVyhodnotenie.Odoslat}.Contains(d.eFakturaPovinnostAutoVyhodnotenie)))).
						OrderBy(Function(d) d.DatumV).
						ThenBy(Function(d) d.CisloFa).
						ToList()

					If doklady.Count = 0 Then
						Log("EfakturyAutomatizaciaWin.SpustiOdosielanieEFaktur(): žiadne doklady na odoslanie")
						' Returning here still disposes the unit of work through Using.
						Return True
					End If

					' Dates are rewritten and committed before generation, so they stay changed
					' even if Generovat fails.
					PrepisDatumVystaveniaNaDnesny(uow, doklady, Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoOdosielaniePosunutSplatnost)

					filter = New PeppolParams With {.ADE = Me.ADE}

					volitelnePolia = New PeppolParamsExportVolitelnePolia With {
						.PdfDokladu = False,
						.PrilohyDokladu = Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoOdosielaniePrilohyDokladu,
						.CisloKarty = Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoOdosielanieCisloKarty
					}

					Dim win = New EfakturyOdoslanieWin(Me.ADE, doklady, filter, volitelnePolia)
					' The generator receives the same unit of work, so it sees the rewritten
					' dates.
					Dim uspech = win.Generovat(True)

					Log($"EfakturyAutomatizaciaWin.SpustiOdosielanieEFaktur(): koniec, dokladov={doklady.Count}, úspech={uspech}")

					Return uspech
				End Using

			Catch ex As Exception
				Log("EfakturyAutomatizaciaWin.SpustiOdosielanieEFaktur(): Error - " & ex.ToString())
				GlobalDataError.WriteErrorLog(ex, Me.ADE)
				Return False
			End Try
		End Function

		''' <summary>
		''' Restamps each document as issued now, with application logic switched off during the
		''' edits. The Finally restores the caller's previous switch value even on an exception.
		''' </summary>
		Private Sub PrepisDatumVystaveniaNaDnesny(ByVal uow As UnitOfWorkEcoSun, ByVal doklady As List(Of tDokladFS), ByVal posunutSplatnost As Boolean)
			Dim neberieSaDoAplikacnejLogiky = uow.AplikacnaLogikaVypnuta
			Try
				uow.AplikacnaLogikaVypnuta = True
				For Each vFS As tDokladFS In doklady
					' Documents already dated today keep their dates untouched.
					If vFS.DatumV.Date = Today Then Continue For

					Dim datumUhradyBol = vFS.DatumSplatnosti
					' For example, issued on day 5 and due on day 19 gives 14 days. With
					' posunutSplatnost the new due date is now plus 14 days.
					Dim pocetDniSplatnosti As Integer = (vFS.DatumSplatnosti.Date - vFS.DatumV.Date).Days

					' Uložiť akoby sa faktúra vystavila dnes
					vFS.DatumV = Now
					' Only VE invoices get their due date handled; advance invoices keep theirs
					' regardless of the flag.
					If vFS.Tpoh = eTpoh.VE Then
						' Ak "posunutá dátum splatnosti", tak posunúť splatnosť podľa pôvodného rozstupu
						If posunutSplatnost Then
							vFS.DatumSplatnosti = vFS.DatumV.AddDays(pocetDniSplatnosti)
						Else
							' Ponechať pôvodný dátum splatnosti
							vFS.DatumSplatnosti = datumUhradyBol
						End If
					End If
					' Commits after each document, so documents already rewritten stay saved if a
					' later one fails.
					uow.CommitChanges()
				Next
			Finally
				uow.AplikacnaLogikaVypnuta = neberieSaDoAplikacnejLogiky
			End Try
		End Sub

		Private Sub OverPovolenePrijimanie()
			Dim eFakturaMoznaAleNieJePrijimacie As Boolean = False

			' Both the general e-invoice switch and the receive switch must be on.
			If Not Me.ADE.Nastavenia.GlobalOasis.Efaktura Then Throw New InvalidOperationException("eFaktúra nie je v nastaveniach povolená.")
			If Not Me.ADE.Nastavenia.GlobalOasis.eFakturyPrijimat Then Throw New InvalidOperationException("Prijímanie eFaktúr nie je v nastaveniach povolené.")
		End Sub

		Private Sub OverPovoleneOdosielanie()
			Dim eFakturaMoznaAleNieJeOdosielacie As Boolean = False

			' Both the general e-invoice switch and the send switch must be on.
			If Not Me.ADE.Nastavenia.GlobalOasis.Efaktura Then Throw New InvalidOperationException("eFaktúra nie je v nastaveniach povolená.")
			If Not Me.ADE.Nastavenia.GlobalOasis.eFakturyOdosielat Then Throw New InvalidOperationException("Odosielanie eFaktúr nie je v nastaveniach povolené.")
		End Sub

		Private Sub OverNastavenieOdosielania()
			' At least one document kind must be enabled, otherwise the send queries would find
			' nothing.
			If Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoOdosielanieFaktury = False AndAlso Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoOdosielaniePreddavkoveFaktury = False Then
				Throw New InvalidOperationException("V parametroch eFaktúry nie je vybraný žiadny typ dokladu pre automatické odosielanie.")
			End If

			' Bounds the day window used in SpustiOdosielanieEFaktur to 1 through 3660.
			If Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoOdosielaniePocetDni < 1 OrElse Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoOdosielaniePocetDni > 3660 Then
				Throw New InvalidOperationException("Počet dní automatického odosielania musí byť od 1 do 3660.")
			End If
		End Sub

		Private Sub OverNastavenieImportu()
			' Only one of the two type codes is required; the other may stay blank.
			If String.IsNullOrWhiteSpace(Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoImportTypFaKod) AndAlso
				String.IsNullOrWhiteSpace(Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoImportTypPreddavkovejFaKod) Then
				Throw New InvalidOperationException("V parametroch eFaktúry nie je vybraný typ došlej faktúry ani došlej preddavkovej faktúry pre automatický import.")
			End If

			Using uow = New UnitOfWorkEcoSun(Me.ADE)
				' Return values are discarded; these calls only throw when a configured code,
				' warehouse or catalog does not resolve.
				DajTypDokladu(uow, Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoImportTypFaKod, eTpoh.PE, False)
				DajTypDokladu(uow, Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoImportTypPreddavkovejFaKod, eTpoh.PDFD, False)
				DajSklad(uow, Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoImportCielovySkladCislo)
				DajPredvolenyKatalog(uow)
			End Using
		End Sub

		''' <summary>
		''' Loads every document type into memory, then matches the movement-type code against the
		''' enum's integer value and the trimmed code case-insensitively. The first match wins, and
		''' a missing match throws.
		''' </summary>
		Private Shared Function DajTypDokladu(ByVal uow As UnitOfWorkEcoSun, ByVal kod As String, ByVal typPohybu As eTpoh, ByVal vyzadovany As Boolean) As tDokladTyp
			Dim hladanyKod As String = If(kod, String.Empty).Trim()
			' A blank or null code returns Nothing unless vyzadovany is set.
			If String.IsNullOrWhiteSpace(hladanyKod) Then
				If vyzadovany Then Throw New InvalidOperationException("Chýba kód typu dokladu pre automatický import prijatých eFaktúr.")
				Return Nothing
			End If

			Dim typ = (From x In New XPQuery(Of tDokladTyp)(uow).ToList()
								 Where x.TypPohybu IsNot Nothing AndAlso
											 x.TypPohybu.Kod = CInt(typPohybu) AndAlso
											 String.Equals((If(x.Kod, String.Empty)).Trim(), hladanyKod, StringComparison.OrdinalIgnoreCase)).FirstOrDefault()

			If typ Is Nothing Then Throw New InvalidOperationException($"Typ dokladu s kódom '{hladanyKod}' pre pohyb {typPohybu} neexistuje.")
			Return typ
		End Function

		''' <summary>
		''' A blank number returns Nothing. Otherwise the number is matched trimmed and
		''' case-insensitively against all warehouses loaded into memory, and a missing match
		''' throws.
		''' </summary>
		Private Shared Function DajSklad(ByVal uow As UnitOfWorkEcoSun, ByVal cislo As String) As tSklad
			Dim hladanyCislo As String = If(cislo, String.Empty).Trim()
			If String.IsNullOrWhiteSpace(hladanyCislo) Then Return Nothing

			Dim sklad = (From x In New XPQuery(Of tSklad)(uow).ToList()
									 Where String.Equals((If(x.Cislo, String.Empty)).Trim(), hladanyCislo, StringComparison.OrdinalIgnoreCase)).FirstOrDefault()

			If sklad Is Nothing Then Throw New InvalidOperationException($"Sklad s číslom '{hladanyCislo}' pre automatický import eFaktúr neexistuje.")
			Return sklad
		End Function

		''' <summary>
		''' A blank setting returns Nothing. Otherwise the catalog must exist and be non-stock, or
		''' the method throws.
		''' </summary>
		Private Function DajPredvolenyKatalog(ByVal uow As UnitOfWorkEcoSun) As tKatalog
			Dim hladanyCislo As String = If(Me.ADE.Nastavenia.GlobalOasis.eFakturaAutoImportPredvolenaKartaKatalogCislo, String.Empty).Trim()
			If String.IsNullOrWhiteSpace(hladanyCislo) Then Return Nothing

			Dim katalog = (From x In New XPQuery(Of tKatalog)(uow).ToList()
										 Where String.Equals((If(x.Cislo, String.Empty)).Trim(), hladanyCislo, StringComparison.OrdinalIgnoreCase)).FirstOrDefault()

			If katalog Is Nothing Then Throw New InvalidOperationException($"Predvolený neskladový katalóg s číslom '{hladanyCislo}' neexistuje.")
			If katalog.Charakter <> eCharakterKarty.Neskladová Then Throw New InvalidOperationException($"Predvolený katalóg '{katalog.CisloNazov}' nie je neskladový.")
			Return katalog
		End Function

	End Class

End Namespace
