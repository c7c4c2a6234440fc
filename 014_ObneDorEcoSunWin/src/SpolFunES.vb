' Imports issued and received invoices and pro-forma invoices from a paged web API into local
' documents of the kind selected by typImportu. ImportEcoSunOnline checks the dialog input and the
' API key, then requests pages until the reported totalPages is passed. For each JSON record it
' opens its own UnitOfWork, skips documents that already exist, builds the header, partner and
' addresses, and hands currency to NastavMenuEcoSunOnline and items to SpracujPolozkyEcoSunOnline.
' It then optionally adds payments and commits. Every outcome goes into one StringBuilder report,
' and IDs of committed records are passed to OznacImportovane after paging ends. Option Compare
' Text makes = and Select Case string comparisons here case-insensitive.
Option Compare Text

Imports System.IO
Imports System.Net.Http
Imports System.Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Xapi

Imports FenrevelToken = Newtonsoft.Json.Linq.JToken
Imports FenrevelObject = Newtonsoft.Json.Linq.JObject
Imports FenrevelArray = Newtonsoft.Json.Linq.JArray
Imports FenrevelValue = Newtonsoft.Json.Linq.JValue
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Module SpolFunES

	''' <summary>
	''' Importuje do ecosunu doklady z EcoSunOnline
	''' </summary>
	''' <param name="typImportu">Druh importu, ktorý importuje doklady rovnakého typu (napr. predfaktúry).</param>
	Public Sub ImportEcoSunOnline(ByVal typImportu As eTypImportEcoSunOnline,
  ByVal aplikaciaWin As AplikaciaWin)

		Dim app As AplikaciaDataEcosun = aplikaciaWin.AplikaciaData
		' dlg is typed As Object, so members such as BDateEditOd and ShowDialog are resolved by
		' late binding at run time; a renamed dialog control fails only when this line runs, not
		' at compile time.
		Using dlg As Object = CType(aplikaciaWin, AplikaciaWinEcoSun).ManageTimersEcoSun.EcoSunServices.DajImportDokladovEcoSunOnline(aplikaciaWin)
			' This outer unit of work is used only to load the fallback document type chosen in
			' the dialog; each imported record gets its own unit of work further down.
			Using uow As New UnitOfWorkEcoSun(app)
				If dlg.ShowDialog <> DialogResult.OK Then
					Exit Sub
				End If
				' Both dates are checked before the API key, so a missing date is reported even
				' when the key is also missing.
				If dlg.BDateEditOd.EditValue Is Nothing OrElse dlg.BDateEditDo.EditValue Is Nothing Then
					Info.Vystraha("Dátum od a dátum do musia byť zadané.")
					Exit Sub
				End If

				Dim nastGlob As tNastaveniaEcoSunGlobal = app.Nastavenia.Global
				Dim apiKey As String = nastGlob.EcoSunWebOnlineApiKluc
				If apiKey.IsEmpty Then
					Info.Vystraha("API kľúč pre EcoSun Online nie je zadaný.")
					Exit Sub
				End If
				Dim importovaneIds As New List(Of String)
				' The checkbox value becomes "true" or "false" in lower case so it can be placed
				' directly into the includeExported query parameter.
				Dim importovat As String = dlg.BCheckEditImportovatImportovane.Checked.ToString.ToLower()
				' limit is the page size sent to the API; totalPages starts at 1 so the first page
				' is always requested, and later responses replace it.
				Dim limit As Integer = 50
				Dim page As Integer = 1
				Dim totalPages As Integer = 1
				Dim dateFrom As Date = CDate(dlg.BDateEditOd.EditValue).Date
				Dim dateTo As Date = CDate(dlg.BDateEditDo.EditValue).Date
				' Only the date parts are compared, so equal from and to dates are allowed and
				' request a single day.
				If dateFrom > dateTo Then
					Info.Vystraha("Dátum od nesmie byť neskorší ako dátum do.")
					Exit Sub
				End If

				Dim sbChyby As New StringBuilder
				Dim xpcTypDokladu As tDokladTyp = Nothing
				' The fallback type is taken only when the lookup holds a Guid; it is used later
				' for records whose own type code finds no tDokladTyp.
				If dlg.BLookUpEditXpcTypDokladu.EditValue IsNot Nothing AndAlso TypeOf dlg.BLookUpEditXpcTypDokladu.EditValue Is Guid Then
					Dim oid As Guid = CType(dlg.BLookUpEditXpcTypDokladu.EditValue, Guid)
					xpcTypDokladu = uow.GetObjectByKey(Of tDokladTyp)(oid)
				End If

				' pocitadlo counts every record handled, whether imported, skipped as existing or
				' failed, because it is incremented in the Finally of the per-record Try.
				Dim pocitadlo As Integer = 0
				Try
					AplikaciaWin.AktualizujProgress("Import z EcoSunOnline", "Načítavam doklady...", "1", -1, False, False)

					Using http As New HttpClient
						Do While page <= totalPages
							AplikaciaWin.SplashUpdateTextA($"Načítavam stranu {page}...")
							' Rebuilt on every pass so only the page number changes between
							' requests; dates are sent as yyyy-MM-dd.
							Dim parQueryRest As String = $"od={dateFrom:yyyy-MM-dd}&do={dateTo:yyyy-MM-dd}&includeExported={importovat}&limit={limit}&page={page}"

							Dim queryCreateOld = "https://invoice-portal.example"
							Dim query = nastGlob.EcoSunWebOnlineURL
							' When no base address is configured, the built-in default address is
							' used instead.
							If query.IsEmpty Then
								query = queryCreateOld
							End If
							' Trailing slashes are removed so appending "/api/..." does not
							' produce a double slash.
							query = query.TrimEnd("/"c)

							Dim query1 As String = $"{query}/api/public/1/predfaktury?{parQueryRest}"
							Dim query2 As String = $"{query}/api/public/1/faktury?{parQueryRest}"
							Dim query3 As String = $"{query}/api/public/1/faktury-dosle?{parQueryRest}"
							Dim query4 As String = $"{query}/api/public/1/predfaktury-dosle?{parQueryRest}"
							Dim queryUrl As String = ""
							' Each import kind reads its own endpoint: FV issued invoices, PF
							' pro-formas, FD received invoices, PFD received pro-formas.
							Select Case typImportu
								Case eTypImportEcoSunOnline.FV
									queryUrl = query2
								Case eTypImportEcoSunOnline.PF
									queryUrl = query1
								Case eTypImportEcoSunOnline.FD
									queryUrl = query3
								Case eTypImportEcoSunOnline.PFD
									queryUrl = query4
							End Select

							Using requestApi As New HttpRequestMessage(HttpMethod.Get, queryUrl)
								' The key is sent as the x-api-key header on every page request.
								requestApi.Headers.Add("x-api-key", apiKey)

								Try
									' .Result blocks the calling thread until the response and
									' body arrive, so the UI waits during each page request.
									Dim resp As HttpResponseMessage = http.SendAsync(requestApi).Result
									Dim jsonStr As String = resp.Content.ReadAsStringAsync().Result
									' A non-2xx status is recorded with its numeric code, name and
									' response body, and paging stops without throwing; records
									' committed from earlier pages stay committed.
									If Not (resp.IsSuccessStatusCode) Then
										' Status nie je 2xx - spracujeme chybu
										' skoncim import
										sbChyby.AppendLine($"Chyba API: {CInt(resp.StatusCode)} {resp.StatusCode} - {jsonStr}")

										Exit Do
									End If

									' Numbers are parsed as Decimal rather than Double so amounts
									' keep exact decimal values, and dates are parsed as
									' DateTimeOffset before being converted to Date below.
									Dim jsonObj As FenrevelObject = JsonConvert.DeserializeObject(Of FenrevelObject)(jsonStr, New JsonSerializerSettings With {
								.DateParseHandling = DateParseHandling.DateTimeOffset,
								.FloatParseHandling = FloatParseHandling.Decimal
							})

									' A missing or false "ok" flag throws with the server's
									' message; the page-level Catch records it and ends paging.
									If Not CType(jsonObj("ok"), Boolean?).GetValueOrDefault Then
										Throw New InvalidDataException(CStr(jsonObj("message")))
									End If

									' totalPages is refreshed from every response, so if the
									' server reports 3 the loop requests pages 1, 2 and 3 and then
									' stops.
									totalPages = CInt(jsonObj("totalPages"))
									Dim totalRecords As Integer = CInt(jsonObj("totalRecords"))
									Dim dataArray As FenrevelArray = CType(jsonObj("data"), FenrevelArray)

									' The splash maximum is set only once, from the first page's
									' totalRecords; Math.Max keeps it at least 1 when the server
									' reports zero records.
									If page = 1 Then
										sbChyby.AppendLine($"Načítanie dát z EcoSunOnline - celkom záznamov: {totalRecords}")
										AplikaciaWin.SplashMainUpdate(Math.Max(1, totalRecords), "Import z EcoSunOnline", "Spracúvam doklady...", False, False)
									End If


									For Each dokladBE In dataArray
										' This cast runs outside the per-record Try, so a
										' non-object element in data is caught by the page-level
										' Catch and stops the whole import.
										Dim privDbN As FenrevelObject = DirectCast(dokladBE, FenrevelObject)

										Try
											' A separate unit of work per record lets each
											' document commit or fail on its own; a failure
											' discards only that record's changes.
											Using uowDoklad As New UnitOfWorkEcoSun(app)
												Dim dbh As tDokladFenrevel = Nothing
												Dim cisloDokl As String = CStr(privDbN("cisloDokladu"))
												' The document number is required because it is the
												' key for the duplicate check; its absence is
												' reported through the per-record Catch.
												If String.IsNullOrWhiteSpace(cisloDokl) Then Throw New InvalidDataException("Chýba číslo dokladu.")

												Dim isCis As Long
												' A purely numeric number, such as "000123" parsing
												' to 123, can also be matched against the numeric
												' invoice or pro-forma number.
												Dim isNo As Boolean = Long.TryParse(cisloDokl, isCis)

												' For received documents (FD, PFD) the partner
												' fields in the JSON carry the "dodavatel" prefix,
												' otherwise "odberatel"; priezvisko is read from the
												' Ico field and meno from the Nazov field.
												Dim jdeoSablona As Boolean = (typImportu = eTypImportEcoSunOnline.FD OrElse typImportu = eTypImportEcoSunOnline.PFD)
												Dim odbPred As String = If(jdeoSablona, "dodavatel", "odberatel")
												Dim priezvisko As String = CStr(privDbN($"{odbPred}Ico"))
												Dim meno As String = CStr(privDbN($"{odbPred}Nazov"))


												Dim kriteria As CriteriaOperator = CriteriaOperator.Parse("CisloKV=?", cisloDokl)
												' Received documents count as duplicates only when
												' CisloKV matches for the same partner, by ICO when
												' present, otherwise by name, since different
												' suppliers may reuse numbers.
												If jdeoSablona Then
													kriteria = CriteriaOperator.And(
												kriteria,
												If(Not String.IsNullOrWhiteSpace(priezvisko),
													CriteriaOperator.Parse("Organizacia.ICO=?", priezvisko),
													CriteriaOperator.Parse("Organizacia.Nazov=?", meno)
												)
											)
												Else
													' Issued documents match on CisloKV or on the parsed
													' number, so "000123" also finds an existing
													' document with CisloFa or CisloPF 123.
													If isNo Then
														kriteria = CriteriaOperator.Or(kriteria, CriteriaOperator.Parse(If(typImportu = eTypImportEcoSunOnline.FV, "CisloFa=?", "CisloPF=?"), isCis))
													End If
												End If
												Select Case typImportu
													Case eTypImportEcoSunOnline.FV
														dbh = uowDoklad.FindObject(Of tDokladVE)(kriteria)
													Case eTypImportEcoSunOnline.PF
														dbh = uowDoklad.FindObject(Of tDokladODPFV)(kriteria)
													Case eTypImportEcoSunOnline.FD
														dbh = uowDoklad.FindObject(Of tDokladPE)(kriteria)
													Case eTypImportEcoSunOnline.PFD
														dbh = uowDoklad.FindObject(Of tDokladOVPFD)(kriteria)
												End Select

												' An existing document is reported and skipped;
												' Continue For leaves the Using, so the unit of work
												' is disposed without committing.
												If Not String.IsNullOrWhiteSpace(cisloDokl) AndAlso dbh IsNot Nothing Then
													sbChyby.AppendLine($"Doklad číslo {cisloDokl} existuje, daný doklad sa neimportoval.")
													Continue For
												End If
												Dim druhDokl As String = CStr(TryCast(privDbN("cislovanieDokladu"), FenrevelObject)?("typDokladuEcosun"))
												' The type code comes from
												' cislovanieDokladu.typDokladuEcosun; when
												' cislovanieDokladu is not an object, druhDokl is
												' Nothing.
												Dim typDokladu As tDokladTyp = uowDoklad.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod=?", druhDokl))
												If typDokladu Is Nothing Then
													If xpcTypDokladu IsNot Nothing Then
														' The fallback type is loaded again by Oid into
														' uowDoklad because XPO objects belong to the
														' session that loaded them and cannot be assigned
														' across units of work.
														typDokladu = uowDoklad.GetObjectByKey(Of tDokladTyp)(xpcTypDokladu.Oid)
													End If
												End If

												If typDokladu Is Nothing Then
													sbChyby.AppendLine($"Na doklade číslo {cisloDokl} sa nenašiel typ dokladu, daný doklad sa neimportoval.")
													Continue For
												End If

												' The list is indexed by the numeric value of
												' typImportu, so position k must hold the movement
												' type required for the import kind whose enum value
												' is k.
												Dim mapaTypov As New List(Of eTpoh) From {eTpoh.OD_PFV,
		 eTpoh.VE,
		 eTpoh.PE,
		 eTpoh.OV_PFD}
												' A type without a movement type, or with one that
												' does not match the import kind, is rejected so
												' documents cannot land in the wrong ledger.
												If typDokladu.TypPohybu Is Nothing OrElse typDokladu.TypPohybu.Tpoh <> mapaTypov(typImportu) Then
													Throw New InvalidDataException($"Typ dokladu nezodpovedá druhu importu.")
												End If
												Select Case typImportu
													Case eTypImportEcoSunOnline.FV
														' Type and manual number are set while
														' AplikacnaLogikaVypnuta is True, and the flag is
														' cleared before the remaining fields are assigned.
														dbh = New tDokladVE(uowDoklad)
														Dim dbhVyd As tDokladVE = DirectCast(dbh, tDokladVE)
														dbhVyd.FA = True
														dbhVyd.AplikacnaLogikaVypnuta = True
														dbhVyd.Typ = typDokladu
														' ManualneCisloFa marks CisloFa as taken from the
														' source number; non-numeric numbers leave numbering
														' to the application and are kept only in CisloKV.
														If isNo Then
															dbhVyd.CisloFa = isCis
															dbhVyd.ManualneCisloFa = True
														End If
														dbhVyd.CisloKV = cisloDokl
														dbhVyd.AplikacnaLogikaVypnuta = False
														dbhVyd.VS = CStr(privDbN("variabilnySymbol"))
														dbhVyd.KonstantnySymbol = CStr(privDbN("konstantnySymbol"))
														dbhVyd.SpecifickySymbol = CStr(privDbN("specifickySymbol"))
														dbhVyd.Dobropis = CType(privDbN("isDobropis"), Boolean?).GetValueOrDefault
													Case eTypImportEcoSunOnline.PF
														dbh = New tDokladODPFV(uowDoklad)
														Dim dbhOdb As tDokladODPFV = DirectCast(dbh, tDokladODPFV)
														dbhOdb.PF = True
														dbhOdb.AplikacnaLogikaVypnuta = True
														dbhOdb.Typ = typDokladu
														' For PF, jdeoSablona is False, so a numeric source
														' number becomes CisloPF and automatic pro-forma
														' numbering is turned off.
														If Not jdeoSablona Then
															If isNo Then
																dbhOdb.CisloPF = isCis
																dbhOdb.NenastavujAutomatickeCisloPF = True
															End If
														End If
														dbhOdb.CisloKV = cisloDokl
														dbhOdb.AplikacnaLogikaVypnuta = False
														dbhOdb.VS = CStr(privDbN("variabilnySymbol"))

													Case eTypImportEcoSunOnline.FD
														dbh = New tDokladPE(uowDoklad)
														Dim dbhPri As tDokladPE = DirectCast(dbh, tDokladPE)
														dbhPri.FA = True
														dbhPri.AplikacnaLogikaVypnuta = True
														dbhPri.Typ = typDokladu
														dbhPri.CisloKV = cisloDokl
														dbhPri.AplikacnaLogikaVypnuta = False
														dbhPri.VS = CStr(privDbN("variabilnySymbol"))
														dbhPri.KonstantnySymbol = CStr(privDbN("konstantnySymbol"))
														dbhPri.SpecifickySymbol = CStr(privDbN("specifickySymbol"))
														dbhPri.VS_DL = CStr(privDbN("cisloDodaciehoListu"))
														dbhPri.Dobropis = CType(privDbN("isDobropis"), Boolean?).GetValueOrDefault


													Case eTypImportEcoSunOnline.PFD
														dbh = New tDokladOVPFD(uowDoklad)
														Dim dbhOdb As tDokladOVPFD = DirectCast(dbh, tDokladOVPFD)
														dbhOdb.PF = True
														dbhOdb.AplikacnaLogikaVypnuta = True
														dbhOdb.Typ = typDokladu
														If Not jdeoSablona Then
															If isNo Then
																dbhOdb.CisloPF = isCis
																dbhOdb.NenastavujAutomatickeCisloPF = True
															End If
														End If
														dbhOdb.CisloKV = cisloDokl
														dbhOdb.AplikacnaLogikaVypnuta = False
														dbhOdb.VS = CStr(privDbN("variabilnySymbol"))
												End Select
												' A new Guid is assigned explicitly as the document
												' key.
												dbh.Oid = Guid.NewGuid()

												' Dátum vystavenia
												Dim datumV As Date = CType(privDbN("datumVystavenia"), Date?).GetValueOrDefault(CDate(privDbN("createdAt"))).Date
												dbh.DatumV = datumV
												' Only received invoices (FD) use the receipt date
												' as Datum, falling back to the issue date; every
												' other kind uses the issue date, and tDokladPE
												' mirrors it into DatumP.
												DirectCast(dbh, tDokladFenrevelShop).Datum = If(typImportu = eTypImportEcoSunOnline.FD, CType(privDbN("datumPrijatia"), Date?).GetValueOrDefault(datumV).Date, datumV)
												If TypeOf dbh Is tDokladPE Then
													DirectCast(dbh, tDokladPE).DatumP = DirectCast(dbh, tDokladFenrevelShop).Datum
												End If
												' The tax supply date falls back to the issue date
												' when datumDodania is absent.
												dbh.DatumDanPln = CType(privDbN("datumDodania"), Date?).GetValueOrDefault(datumV).Date
												dbh.TextVrchny = CStr(privDbN(If(jdeoSablona, "poznamka", "poznamkaPred")))
												dbh.TextSpodny = CStr(privDbN("poznamkaZa"))
												dbh.CisloExternejOBJ = CStr(privDbN("cisloObjednavky"))

												' Naplnenie odberateľa (získa sa podľa ICO, ak existuje)
												If Not String.IsNullOrWhiteSpace(priezvisko) OrElse Not String.IsNullOrWhiteSpace(meno) Then
													Dim org As tOrganizacia = Nothing
													If Not String.IsNullOrWhiteSpace(priezvisko) Then
														org = uowDoklad.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICO=?", priezvisko))
													End If
													If org Is Nothing Then
														Dim neworg As New tOrganizacia(uowDoklad)
														neworg.Nazov = CStr(privDbN($"{odbPred}Nazov"))
														neworg.ICO = CStr(privDbN($"{odbPred}Ico"))
														neworg.DIC = CStr(privDbN($"{odbPred}Dic"))
														neworg.ICDPH = CStr(privDbN($"{odbPred}Icdph"))

														Dim adresa As New tAdresa(uowDoklad)
														adresa.Ulica = CStr(privDbN($"{odbPred}Ulica"))
														adresa.Mesto = CStr(privDbN($"{odbPred}Mesto"))
														adresa.PSC = CStr(privDbN($"{odbPred}Psc"))
														Dim kraj As String = CStr(privDbN($"{odbPred}Krajina"))
														' The country is matched by its Skratka2 code; when
														' none matches, Stat is left Nothing.
														adresa.Stat = uowDoklad.FindObject(Of tStat)(CriteriaOperator.Parse("Skratka2=?", kraj))
														neworg.Adresy.Add(adresa)
														neworg.FakturacnaAdresa = adresa
														dbh.FakturacnaAdresa = adresa

														' The postal-address fields are read with the fixed
														' "odberatelPostAdr" prefix for both directions; a
														' postal address is created only when street or city
														' is given.
														If Not String.IsNullOrEmpty(CStr(privDbN("odberatelPostAdrUlica"))) OrElse Not String.IsNullOrEmpty(CStr(privDbN("odberatelPostAdrMesto"))) Then
															Dim postAdresa As New tAdresa(uowDoklad)
															postAdresa.Ulica = CStr(privDbN("odberatelPostAdrUlica"))
															postAdresa.Mesto = CStr(privDbN("odberatelPostAdrMesto"))
															postAdresa.PSC = CStr(privDbN("odberatelPostAdrPsc"))
															Dim postAddrKrajina As String = CStr(privDbN("odberatelPostAdrKrajina"))
															postAdresa.Stat = uowDoklad.FindObject(Of tStat)(CriteriaOperator.Parse("Skratka2=?", postAddrKrajina))
															neworg.Adresy.Add(postAdresa)
															neworg.PostovaAdresa = postAdresa
															dbh.AdresaDorucenia = postAdresa
														End If
														DirectCast(dbh, tDokladFenrevelShop).Organizacia = neworg
													Else
														'Organizácia nájdená - predvyplní sa a to na základe adries v databáze. Ak nie je adresa nájdená, tak sa predvyplní priamo do organizácie
														DirectCast(dbh, tDokladFenrevelShop).Organizacia = org
														Dim obFAktraName = CStr(privDbN($"{odbPred}Ulica"))
														Dim obFAktmestoName = CStr(privDbN($"{odbPred}Mesto"))
														Dim obFAktpscName = CStr(privDbN($"{odbPred}Psc"))
														Dim obFAktstatName = CStr(privDbN($"{odbPred}Krajina"))
														' Addresses match on street, city and postal code
														' only; Option Compare Text makes these comparisons
														' case-insensitive, and the country is not compared.
														Dim obFAkt = org.Adresy.Cast(Of tAdresa)().FirstOrDefault(
															Function(a) a.Ulica = obFAktraName AndAlso
															a.Mesto = obFAktmestoName AndAlso
															a.PSC = obFAktpscName)
														If obFAkt IsNot Nothing Then
															dbh.FakturacnaAdresa = obFAkt
														Else
															' When no stored address matches, a new one is added
															' to the existing organization and used as the
															' billing address.
															Dim adr As New tAdresa(uowDoklad)
															adr.Ulica = obFAktraName
															adr.Mesto = obFAktmestoName
															adr.PSC = obFAktpscName
															adr.Stat = uowDoklad.FindObject(Of tStat)(CriteriaOperator.Parse("Skratka2=?", obFAktstatName))
															org.Adresy.Add(adr)
															dbh.FakturacnaAdresa = adr
														End If
														Dim obDorAktraName = CStr(privDbN("odberatelPostAdrUlica"))
														Dim obDorAktmestoName = CStr(privDbN("odberatelPostAdrMesto"))
														Dim obDorAktpscName = CStr(privDbN("odberatelPostAdrPsc"))
														Dim obDorAktstatName = CStr(privDbN("odberatelPostAdrKrajina"))
														' The delivery address is resolved only when street
														' or city is present, reusing a matching stored
														' address before creating a new one.
														If Not String.IsNullOrEmpty(obDorAktraName) OrElse Not String.IsNullOrEmpty(obDorAktmestoName) Then
															Dim obDorAkt = org.Adresy.Cast(Of tAdresa)().FirstOrDefault(
																Function(a) a.Ulica = obDorAktraName AndAlso
																a.Mesto = obDorAktmestoName AndAlso
																a.PSC = obDorAktpscName)
															If obDorAkt IsNot Nothing Then
																dbh.AdresaDorucenia = obDorAkt
															Else
																Dim adrDoruc As New tAdresa(uowDoklad)
																adrDoruc.Ulica = obDorAktraName
																adrDoruc.Mesto = obDorAktmestoName
																adrDoruc.PSC = obDorAktpscName
																adrDoruc.Stat = uowDoklad.FindObject(Of tStat)(CriteriaOperator.Parse("Skratka2=?", obDorAktstatName))
																DirectCast(dbh, tDokladFenrevelShop).Organizacia.Adresy.Add(adrDoruc)
																dbh.AdresaDorucenia = adrDoruc
															End If
														End If
													End If
												End If

												' Transport is looked up by name only when
												' sposobDodania is a JSON object; a name with no
												' match sets Doprava to Nothing.
												If TypeOf privDbN("sposobDodania") Is FenrevelObject Then
													Dim druhDopr As String = CType(privDbN("sposobDodania")?("nazov"), String)
													Dim doprava As tDoprava = uowDoklad.FindObject(Of tDoprava)(CriteriaOperator.Parse("Nazov=?", druhDopr))
													dbh.Doprava = doprava
												End If

												dbh.Popis = CStr(privDbN("nazov"))
												' The bank account is looked up by IBAN; an unknown
												' IBAN leaves BankovyUcet Nothing.
												If Not String.IsNullOrWhiteSpace(CStr(privDbN("bankovyUcet"))) Then
													dbh.BankovyUcet = uowDoklad.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse("IBAN=?", CStr(privDbN("bankovyUcet"))))
												End If
												' A missing due date becomes Date.MinValue, which
												' equals Nothing for the test below.
												Dim datumSpl As Date = CType(privDbN("datumSplatnosti"), Date?).GetValueOrDefault.Date
												Dim datumSplDod As Integer? = CType(privDbN("splatnost"), Integer?)
												' Without an explicit due date, splatnost days are
												' added to the issue date; splatnost 14 gives a due
												' date 14 days after issue.
												If datumSpl = Nothing AndAlso datumSplDod IsNot Nothing Then
													datumSpl = datumV.AddDays(datumSplDod.Value)
												End If
												' Only document classes derived from tDokladFS or
												' tDokladOPF carry a due date, so other kinds ignore
												' it.
												If TypeOf dbh Is tDokladFS Then
													DirectCast(dbh, tDokladFS).DatumSplatnosti = datumSpl
												End If
												If TypeOf dbh Is tDokladOPF Then
													DirectCast(dbh, tDokladOPF).DatumSplatnosti = datumSpl
												End If

												' VAT mode and currency are set and totals
												' recalculated before items are added; after the
												' items and the percentage discount, a second
												' Prepocet brings the totals up to date.
												dbh.NastavDphVypocet()
												NastavMenuEcoSunOnline(dbh, privDbN)
												dbh.Prepocet()

												If TypeOf dbh Is tDokladFS Then
													DirectCast(dbh, tDokladFS).CisloPovodnejFA = CStr(privDbN("dobropisCisloFaktury"))
												End If

												' Items are processed by SpracujPolozkyEcoSunOnline
												' with the same report builder, so its messages
												' appear alongside this record's.
												SpracujPolozkyEcoSunOnline(uowDoklad, dbh, CType(privDbN("polozky"), FenrevelArray), sbChyby, typImportu)

												dbh.ZlavaIndividPercento = CType(privDbN("zlavaPercento"), Decimal?).GetValueOrDefault
												dbh.Prepocet()

												' Načítanie formy úhrady a úhrad
												If TypeOf privDbN("formaUhrady") Is FenrevelObject Then
													Dim formDokl As String = CType(privDbN.Item("formaUhrady")?("nazov"), String)
													' Payment method names are compared
													' case-insensitively under Option Compare Text; an
													' unrecognised name leaves FormaUhrady unchanged.
													Select Case formDokl
														Case "Hotovosť"
															dbh.FormaUhrady = eFormaUhrady.HOT
														Case "Zápočet"
															dbh.FormaUhrady = eFormaUhrady.ZAP
														Case "Platobná karta"
															dbh.FormaUhrady = eFormaUhrady.PlatobnaKarta
														Case "Dobierka"
															dbh.FormaUhrady = eFormaUhrady.DOB
														Case "Prevodný príkaz"
															dbh.FormaUhrady = eFormaUhrady.PP
													End Select

												End If
												Dim uhradyDokladu As List(Of tSaldoPol) = Nothing
												Dim uhradyDokladuBE As FenrevelArray = Nothing
												' Payments are imported only when the dialog's
												' payments checkbox is ticked.
												If dlg.BCheckEditUhrady.Checked Then
													uhradyDokladu = New List(Of tSaldoPol)
													uhradyDokladuBE = TryCast(privDbN("uhrady"), FenrevelArray)
													' A missing or null uhrady value means no payments,
													' but any other non-array value rejects the whole
													' record.
													If privDbN("uhrady") IsNot Nothing AndAlso privDbN("uhrady").Type <> JTokenType.Null AndAlso uhradyDokladuBE Is Nothing Then
														Throw New InvalidDataException("Neplatný zoznam úhrad.")
													End If

													If uhradyDokladuBE IsNot Nothing AndAlso uhradyDokladuBE.Count > 0 Then
														' SaldoPrepocet runs before the loop because every
														' payment below reads dbh.Saldo.
														dbh.SaldoPrepocet()
														Dim seenUhradaIds As New HashSet(Of String)(StringComparer.Ordinal)
														For Each uhrada As FenrevelObject In uhradyDokladuBE
															Dim uhradaId As String = CStr(uhrada("id"))
															' Each payment needs a non-empty id unique within
															' this record; HashSet.Add returns False for a
															' repeat, and the record is rejected.
															If String.IsNullOrWhiteSpace(uhradaId) OrElse Not seenUhradaIds.Add(uhradaId) Then
																Throw New InvalidDataException("Chýbajúce alebo duplicitné ID úhrady.")
															End If
															Dim uhradaSuma As Decimal? = CType(uhrada("suma"), Decimal?)
															Dim uhradaDatum As Date? = CType(uhrada("datum"), Date?)
															' A Date that converts to Nothing equals
															' Date.MinValue, so a payment carrying that minimum
															' date is treated as having no date.
															If uhradaSuma Is Nothing OrElse uhradaDatum Is Nothing OrElse uhradaDatum.Value = Nothing Then
																Throw New InvalidDataException($"Úhrade chýba suma alebo dátum.")
															End If
															Dim uhradaMenaName As String = CStr(uhrada("mena"))
															' A stated payment currency must equal the document
															' currency, or EUR when the document is not in a
															' foreign currency; an empty currency is accepted.
															If Not String.IsNullOrWhiteSpace(uhradaMenaName) AndAlso
																 Not String.Equals(uhradaMenaName,
																	 If(DirectCast(dbh, tDokladFenrevelShop).CudziaMena,
																		 DirectCast(dbh, tDokladFenrevelShop).Mena.KodMeny,
																		 "EUR"), StringComparison.OrdinalIgnoreCase) Then
																Throw New InvalidDataException("Mena úhrady sa nezhoduje s menou dokladu.")
															End If
															' Zero payments are noted in the report and skipped
															' rather than rejecting the record.
															If uhradaSuma.Value = 0D Then
																sbChyby.AppendLine($"Nulová úhrada dokladu {cisloDokl} bola preskočená.")
																Continue For
															End If
															Dim novUhr As New tSaldoPol(uowDoklad)
															novUhr.ManualneZadane = True
															novUhr.Typ = eSaldoPolTyp.Úhrada
															novUhr.Saldo = dbh.Saldo
															novUhr.Datum = uhradaDatum.Value.Date
															' RokZdroja is taken from the application's current
															' working year, not from the payment date.
															novUhr.RokZdroja = app.ROT.AppRok.Rok
															novUhr.Tabulka = String.Empty
															novUhr.CisloDokladu = dbh.Saldo.CisloDokladu
															novUhr.FormaUhrady = eFormaUhrady.Iná
															novUhr.Poznamka = $"EcoSunOnline: {CStr(uhrada("sposobUhrady"))}"
															Dim uhradaZapocetId As String = CStr(uhrada("zapocetId"))
															If Not String.IsNullOrWhiteSpace(uhradaZapocetId) Then
																novUhr.Poznamka &= $"; zápočet {uhradaZapocetId}"
															End If
															' The note is cut to its first 100 characters after
															' the offset id is appended.
															novUhr.Poznamka = Left(novUhr.Poznamka, 100)
															novUhr.CudziaMena = DirectCast(dbh, tDokladFenrevelShop).CudziaMena
															novUhr.Mena = DirectCast(dbh, tDokladFenrevelShop).Mena
															novUhr.Kurz = DirectCast(dbh, tDokladFenrevelShop).Kurz
															' In a foreign currency the received amount goes to
															' CmUhrada and is converted with the document rate,
															' unrounded, into Uhrada; otherwise it is stored
															' directly as Uhrada.
															If DirectCast(dbh, tDokladFenrevelShop).CudziaMena Then
																novUhr.CmUhrada = uhradaSuma.Value
																novUhr.Uhrada = PrepoctyOasis.DajCenuZoZahranicnej(uhradaSuma.Value, DirectCast(dbh, tDokladFenrevelShop).Kurz, eZaokruhlenie.BezZaokruhlenia)
															Else
																novUhr.Uhrada = uhradaSuma.Value
															End If
															dbh.Saldo.Uhrady.Add(novUhr)
															uhradyDokladu.Add(novUhr)
														Next
													End If
												End If

												' Guards the commit: if dbh were Nothing the
												' transaction is aborted with an exception, which
												' the per-record Catch reports.
												AddHandler uowDoklad.BeforeCommitTransaction, Sub()
																															 If dbh Is Nothing Then Throw New Exception("Chyba činnosti v importe")

																														 End Sub

												uowDoklad.CommitChanges()
												' The remote id is recorded only after CommitChanges
												' succeeds, so importovaneIds lists committed
												' records only; an empty id is not recorded.
												Dim idDokl As String = CStr(privDbN("id"))
												If idDokl.IsNotEmpty Then importovaneIds.Add(idDokl)
												sbChyby.AppendLine($"Doklad číslo {cisloDokl} bol importovaný.")
											End Using

										Catch ex As Exception
											' GetBaseException reports the innermost error, which
											' is usually the actual cause when XPO wraps it.
											sbChyby.AppendLine($"Doklad {CStr(dokladBE("cisloDokladu"))} sa neimportoval: {ex.GetBaseException.Message}")
										Finally
											pocitadlo += 1
											' The counter runs in Finally, so skipped and failed
											' records also advance the progress bar.
											AplikaciaWin.ProgressBarUpdate($"Spracované doklady: {pocitadlo}/{totalRecords}", pocitadlo, False)
										End Try

									Next
									' Pokračuj s ďalšou stranou
									page += 1
								Catch ex As Exception
									' Chyba spracovania stránky, skoncim import
									sbChyby.AppendLine($"Chyba pri importe strany {page}: {ex.Message}")
									' Any page-level error ends paging; records committed from
									' earlier pages or earlier in this page remain committed.
									Exit Do
								End Try
							End Using
						Loop
						AplikaciaWin.SplashUpdateTextA("Potvrdzujem importované doklady...")
						' Runs after the loop whether paging finished or stopped early, so records
						' already committed are still passed to OznacImportovane with the shared
						' HttpClient and report.
						OznacImportovane(http, apiKey, importovaneIds, sbChyby, typImportu, nastGlob.EcoSunWebOnlineURL)
					End Using
				Finally
					' The progress window is closed even when an exception escapes the import
					' loop.
					AplikaciaWin.ProgressBarClose()
				End Try
				' The report always goes to the same file name in the temp folder and overwrites
				' the previous run's report.
				Dim filePath As String = Path.Combine(Path.GetTempPath(), "EcoSunOnline.txt")
				File.WriteAllText(filePath, sbChyby.ToString, Encoding.UTF8)
				Dim subor As New FileInfo(filePath)
				If subor.Exists Then
					Dim dia As New DialogEditSubor
					' The report file is opened in DialogEditSubor and shown modally, and the
					' dialog is disposed once it closes.
					dia.UkazOkno(subor, 10)
					dia.Text = "Prezeranie: " & subor.Name
					dia.ShowDialog()
					dia.Dispose()
				End If
			End Using
		End Using
	End Sub

End Module
