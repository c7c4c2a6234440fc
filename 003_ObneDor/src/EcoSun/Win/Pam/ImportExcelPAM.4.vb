' Imports personnel employment relationships from an Excel sheet into the payroll data through a
' DevExpress XPO unit of work. The sheet position, the row count and the column name for each
' field come from the loaded XML settings under ImportXLS/PracovnyPomer/. Each usable row is
' matched to an existing employee by birth number, then finds or creates that employee's
' employment record by start date. Its parameters are filled from the cells, with defaults for
' empty ones. Any optional wage item and vacation figures are attached, and the unit of work is
' committed after every row. A log file is prepared first, then closed and shown at the end.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms

Namespace EcoSun.Win.Pam
	Friend Partial Class ImportExcelPAM : Inherits ImportExcel

		''' <summary>
		''' Runs the whole import for one chosen workbook. Nothing is read unless Otazocka returns
		''' True for the "PracovnyPomer" import. It returns early without writing anything if
		''' SetSheet fails.
		''' </summary>
		Private Sub XlsImportPracovnePomery(openFileDialog As OpenFileDialog)
			If Otazocka(openFileDialog, "PracovnyPomer") Then
				' The log is prepared before any row is read, so KoniecLogSubor at the end always
				' has an open log to close.
				PripravLogSubor()
				' Counts the rows that reach the commit at the end of the loop. Rows skipped by
				' any Continue For are not counted.
				Dim pocetZapytanychOdoslanychEmailov As Integer = 0
				Dim strZaznamy As String = "ImportXLS/PracovnyPomer/"
				' Column names are read from a Stlpce/ child of the same settings node, so each
				' key below must exist there with exactly this spelling.
				Dim strStlpce As String = String.Format("{0}Stlpce/", strZaznamy)
				Dim rc As Boolean = SetSheet(openFileDialog, strZaznamy, False)
				If rc = False Then Exit Sub
				' Both values come from the settings, not from the sheet. The loop reads exactly
				' MaxPocetZaznamov rows starting at PrvyRiadokDat, whether or not those rows hold
				' data.
				Dim maxPocetZaznamov As Integer = GetNodeValue(xDoc, strZaznamy, "MaxPocetZaznamov")
				Dim prviRiadokDat As Integer = GetNodeValue(xDoc, strZaznamy, "PrvyRiadokDat")
				Dim nazovStlpcaCarovyKod As String = GetNodeValue(xDoc, strStlpce, "CisloPP")
				Dim nazovStlpcaDatumNastupu As String = GetNodeValue(xDoc, strStlpce, "ZaciatokPP")
				Dim nazovStlpcaDatumUkoncenia As String = GetNodeValue(xDoc, strStlpce, "KoniecPP")
				Dim nazovStlpcaRodneCislo As String = GetNodeValue(xDoc, strStlpce, "RodneCislo")
				Dim nazovStlpcaIBAN As String = GetNodeValue(xDoc, strStlpce, "IBAN")
				Dim nazovStlpcaSposobOdmenyDohody As String = GetNodeValue(xDoc, strStlpce, "SposobOdmenyDohody")
				Dim nazovStlpcaStupenNarocnosti As String = GetNodeValue(xDoc, strStlpce, "StupenNarocnosti")
				Dim nazovStlpcaTypPracPomeru As String = GetNodeValue(xDoc, strStlpce, "TypPracPomeru")
				Dim nazovStlpcaUplatnitDanovzBonus As String = GetNodeValue(xDoc, strStlpce, "UplatnitDanovzBonus")
				Dim nazovStlpcaUplatnitOPpreZP As String = GetNodeValue(xDoc, strStlpce, "UplatnitOPpreZP")
				Dim nazovStlpcaUvazokHodin As String = GetNodeValue(xDoc, strStlpce, "UvazokHodin")
				Dim nazovStlpcaUvazokPodlaZP As String = GetNodeValue(xDoc, strStlpce, "UvazokPodlaZP")
				Dim nazovStlpcaVyplatneMiesto As String = GetNodeValue(xDoc, strStlpce, "VyplatneMiesto")
				Dim nazovStlpcaNepravidelnyPrijem As String = GetNodeValue(xDoc, strStlpce, "NepravidelnyPrijem")
				Dim nazovStlpcaDruhZamestnania As String = GetNodeValue(xDoc, strStlpce, "DruhZamestnania")
				Dim nazovStlpcaTypZamestnanca As String = GetNodeValue(xDoc, strStlpce, "TypZamestnanca")
				Dim nazovStlpcaDruhPracovnehoPomeru As String = GetNodeValue(xDoc, strStlpce, "DruhPracovnehoPomeru")
				Dim nazovStlpcaCipCislo As String = GetNodeValue(xDoc, strStlpce, "CipCislo")
				Dim nazovStlpcaCipInterneCislo As String = GetNodeValue(xDoc, strStlpce, "CipInterneCislo")
				Dim nazovStlpcaSkupinaStravnika As String = GetNodeValue(xDoc, strStlpce, "SkupinaStravnika")
				Dim nazovStlpcaZasielatMzduNaUcet As String = GetNodeValue(xDoc, strStlpce, "ZasielatMzduNaUcet")
				Dim nazovStlpcaVynimkaStudent As String = GetNodeValue(xDoc, strStlpce, "VynimkaStudent")
				Dim nazovStlpcaNazovPracPozicie As String = GetNodeValue(xDoc, strStlpce, "NazovPracovnejPozicie")
				Dim nazovStlpcaKodObceMiestoPracoviska As String = GetNodeValue(xDoc, strStlpce, "KodObceMiestoPracoviska")
				Dim nazovStlpcaKodStatisISCO08 As String = GetNodeValue(xDoc, strStlpce, "KodStatisISCO08")
				Dim nazovStlpcaCisloZmluvySOLLATRA As String = GetNodeValue(xDoc, strStlpce, "CisloZmluvySOLLATRA")
				Dim nazovStlpcaMiestoVykonuPrace As String = GetNodeValue(xDoc, strStlpce, "MiestoVykonuPrace")
				Dim nazovStlpcaICPV As String = GetNodeValue(xDoc, strStlpce, "ICPV")
				Dim nazovStlpcaZdravotnaPoistovna As String = GetNodeValue(xDoc, strStlpce, "ZdravotnaPoistovna")
				Dim nazovStlpcaHS As String = GetNodeValue(xDoc, strStlpce, "HospodarskeStredisko")
				Dim nazovStlpcaCiastkaOdmeny As String = GetNodeValue(xDoc, strStlpce, "CiastkaOdmeny")
				Dim nazovStlpcaUplatnitNezdanitelneMinimum As String = GetNodeValue(xDoc, strStlpce, "UplatnitNezdanitelneMinimum")
				Dim nazovStlpcaDovolenkaNarok As String = GetNodeValue(xDoc, strStlpce, "DovolenkaNarok")
				' The settings key is spelled "DovolenkaMinylyRok". A settings file that uses any
				' other spelling gives no column for this field.
				Dim nazovStlpcaDovolenkaMinulyRok As String = GetNodeValue(xDoc, strStlpce, "DovolenkaMinylyRok")
				Dim nazovStlpcaDovolenkaDodatkova As String = GetNodeValue(xDoc, strStlpce, "DovolenkaDodatkova")
				Dim nazovStlpcaDovolenkaCerpanie As String = GetNodeValue(xDoc, strStlpce, "DovolenkaCerpanie")
				Dim nazovStlpcaDovolenkaKratenie As String = GetNodeValue(xDoc, strStlpce, "DovolenkaKratenie")
				Dim nazovStlpcaDovolenkaZostatok As String = GetNodeValue(xDoc, strStlpce, "DovolenkaZostatok")
				Dim nazovStlpcaDovolenkaCerpanieMinRok As String = GetNodeValue(xDoc, strStlpce, "DovolenkaCerpanieMinRok")
				Dim nazovStlpcaDovolenkaKratenieAbsencie As String = GetNodeValue(xDoc, strStlpce, "DovolenkaKratenieAbs")

				' One unit of work serves all rows. WriteLog is turned off before any change is
				' made. The same object is also used through its Session type for FindObject and
				' Query.
				Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
				uow.WriteLog = False
				Dim session As Session = uow
				' The splash progress range is set to the configured row count. SplashUpdate later
				' reports the sheet row index against it.
				AplikaciaWin.SplashInit(maxPocetZaznamov, "Import dát z Excelu", "ZamestnanciPam", String.Empty, True, False)
				Dim datumNastupu, datumUkonceni As Date
				Dim cisloPP, rodneCislo, datumNastupuText, datumUkonceniaText, iBANBankovyUcet, sposobOdmenyDohody, stupenNarocnosti, druhPracPomeru, typPracPomeru, uplatnitDanovzBonus, uplatnitOPpreZP, uvazokHodin, uvazokPodlaZP, vyplatneMiesto, nepravidelnyPrijem, druhZamestnania As String
				Dim typZamestnanca, cipCislo, cipInterneCislo, skupinaStravnika, zasielatMzduNaUcet, vynimkaStudent, nazovPracovnejPozicie, kodObceMiestoPracosiska, kodIsco, cislaSollatra As String
				Dim miestoVykonuPrace, iCPV, zdPoist, hs, ciastkaOdmeny, unezdanitelneMinimum As String
				Dim dovolenkaCerpanie, dovolenkaNarok, dovolenkaCerpanieMinRok, dovolenkaDodatkova, dovolenkaZostatokMinlyRok, dovolenkaKratenie, dovolenkaKratenieAbs, dovolenkaZostatok As String

				Dim pamKmen As tPamKmen
				Dim pamPracPomer As tPamPracovnyPomer
				Dim pamVypocet As tPamMzdyVypocet
				datumNastupu = Nothing
				datumUkonceni = Nothing
				' All work-function records are loaded once. Every imported record gets the first
				' one, if any exists.
				Dim pracFunkcia As New XPCollectionSun(Of tCisPracFunkciaPam)(uow)
				Dim hsCol As New XPCollectionSun(Of tHS)(uow)
				' The loop covers MaxPocetZaznamov rows beginning at PrvyRiadokDat. For example, a
				' first row of 2 and a maximum of 100 give rows 2 through 101.
				For row As Integer = prviRiadokDat To maxPocetZaznamov + prviRiadokDat - 1
					cisloPP = Retazce.IbaCisla(GetCellValue(sheet, row, nazovStlpcaCarovyKod))
					' The end date is reset for every row, so a blank end-date cell never inherits
					' the previous row's value.
					datumUkonceni = Nothing
					rodneCislo = Retazce.IbaCisla(GetCellValue(sheet, row, nazovStlpcaRodneCislo))
					' A row with no birth number, or with no start-date text, is skipped before
					' any lookup. It is not counted.
					If String.IsNullOrEmpty(rodneCislo) Then Continue For
					datumNastupuText = GetCellValue(sheet, row, nazovStlpcaDatumNastupu)
					If String.IsNullOrEmpty(datumNastupuText) Then Continue For
					datumUkonceniaText = GetCellValue(sheet, row, nazovStlpcaDatumUkoncenia)
					If Not String.IsNullOrEmpty(datumUkonceniaText) Then
						' Text without a dot is read as eight digits: the first four are the year,
						' the next two the month, the last two the day. Any other length leaves
						' the end date unset. Text with dots is parsed with the Slovak culture,
						' which orders it day, month, year.
						If Not datumUkonceniaText.Contains(".") Then
							If datumUkonceniaText.Length = 8 Then
								datumUkonceni = New Date(datumUkonceniaText.Substring(0, 4).ToInteger(), datumUkonceniaText.Substring(4, 2).ToInteger(),
														 datumUkonceniaText.Substring(6, 2).ToInteger())
							End If
						Else
							datumUkonceni = Date.Parse(datumUkonceniaText, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
						End If
						' Relationships that ended before the year preceding the application year
						' are skipped. With application year Y, an end in Y-1 is kept and an end
						' in Y-2 is skipped. Unset end dates are never skipped here.
						If datumUkonceni <> Date.MinValue AndAlso datumUkonceni.Year < uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger() - 1 Then Continue For
					End If
					iBANBankovyUcet = GetCellValue(sheet, row, nazovStlpcaIBAN)
					sposobOdmenyDohody = GetCellValue(sheet, row, nazovStlpcaSposobOdmenyDohody)
					stupenNarocnosti = GetCellValue(sheet, row, nazovStlpcaStupenNarocnosti)
					typPracPomeru = GetCellValue(sheet, row, nazovStlpcaTypPracPomeru)
					uplatnitDanovzBonus = GetCellValue(sheet, row, nazovStlpcaUplatnitDanovzBonus)
					uplatnitOPpreZP = GetCellValue(sheet, row, nazovStlpcaUplatnitOPpreZP)
					uvazokHodin = GetCellValue(sheet, row, nazovStlpcaUvazokHodin)
					uvazokPodlaZP = GetCellValue(sheet, row, nazovStlpcaUvazokPodlaZP)
					vyplatneMiesto = GetCellValue(sheet, row, nazovStlpcaVyplatneMiesto)
					nepravidelnyPrijem = GetCellValue(sheet, row, nazovStlpcaNepravidelnyPrijem)
					druhZamestnania = GetCellValue(sheet, row, nazovStlpcaDruhZamestnania)
					typZamestnanca = GetCellValue(sheet, row, nazovStlpcaTypZamestnanca)
					druhPracPomeru = GetCellValue(sheet, row, nazovStlpcaDruhPracovnehoPomeru)
					cipCislo = GetCellValue(sheet, row, nazovStlpcaCipCislo)
					cipInterneCislo = GetCellValue(sheet, row, nazovStlpcaCipInterneCislo)
					skupinaStravnika = GetCellValue(sheet, row, nazovStlpcaSkupinaStravnika)
					zasielatMzduNaUcet = GetCellValue(sheet, row, nazovStlpcaZasielatMzduNaUcet)
					vynimkaStudent = GetCellValue(sheet, row, nazovStlpcaVynimkaStudent)
					nazovPracovnejPozicie = GetCellValue(sheet, row, nazovStlpcaNazovPracPozicie)
					kodObceMiestoPracosiska = GetCellValue(sheet, row, nazovStlpcaKodObceMiestoPracoviska)
					kodIsco = GetCellValue(sheet, row, nazovStlpcaKodStatisISCO08)
					cislaSollatra = GetCellValue(sheet, row, nazovStlpcaCisloZmluvySOLLATRA)
					miestoVykonuPrace = GetCellValue(sheet, row, nazovStlpcaMiestoVykonuPrace)
					iCPV = GetCellValue(sheet, row, nazovStlpcaICPV)
					zdPoist = GetCellValue(sheet, row, nazovStlpcaZdravotnaPoistovna)
					hs = GetCellValue(sheet, row, nazovStlpcaHS)
					ciastkaOdmeny = GetCellValue(sheet, row, nazovStlpcaCiastkaOdmeny)
					unezdanitelneMinimum = GetCellValue(sheet, row, nazovStlpcaUplatnitNezdanitelneMinimum)
					dovolenkaNarok = GetCellValue(sheet, row, nazovStlpcaDovolenkaNarok)
					dovolenkaZostatokMinlyRok = GetCellValue(sheet, row, nazovStlpcaDovolenkaMinulyRok)
					dovolenkaDodatkova = GetCellValue(sheet, row, nazovStlpcaDovolenkaDodatkova)
					dovolenkaCerpanie = GetCellValue(sheet, row, nazovStlpcaDovolenkaCerpanie)
					dovolenkaKratenie = GetCellValue(sheet, row, nazovStlpcaDovolenkaKratenie)
					dovolenkaZostatok = GetCellValue(sheet, row, nazovStlpcaDovolenkaZostatok)
					dovolenkaCerpanieMinRok = GetCellValue(sheet, row, nazovStlpcaDovolenkaCerpanieMinRok)
					dovolenkaKratenieAbs = GetCellValue(sheet, row, nazovStlpcaDovolenkaKratenieAbsencie)

					' The employee must already exist, matched on the digits-only birth number.
					' Rows with no matching employee are skipped without creating anything.
					pamKmen = session.FindObject(Of tPamKmen)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamKmen.RodneCislo)), rodneCislo))
					If pamKmen Is Nothing Then Continue For

					' The start date uses the same two formats as the end date. It is parsed only
					' after the employee is found.
					If Not datumNastupuText.Contains(".") Then
						If datumNastupuText.Length = 8 Then
							datumNastupu = New Date(datumNastupuText.Substring(0, 4).ToInteger(), datumNastupuText.Substring(4, 2).ToInteger(),
							datumNastupuText.Substring(6, 2).ToInteger())
						End If
					Else
						datumNastupu = Date.Parse(datumNastupuText, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
					End If

					AplikaciaWin.SplashUpdate($"Pracovný pomer: {cisloPP}", String.Empty, row, False)

					' An existing relationship is identified by the employee's birth number
					' together with the start date. When one is found, the row updates it in place
					' and keeps its number.
					pamPracPomer = session.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?", NameOf(tPamPracovnyPomer.Zamestnanec),
																												NameOf(pamKmen.RodneCislo), NameOf(pamPracPomer.Zaciatok)),
																											   rodneCislo, datumNastupu))
					Dim nextVal As Integer
					If pamPracPomer Is Nothing Then
						' The highest relationship number currently stored is taken first. It is
						' needed only if the sheet's number is already in use.
						nextVal = session.Query(Of tPamPracovnyPomer).Select(Function(t) t.Cislo).Max()
						' When no record carries the sheet's number, the new record takes that
						' number unchanged.
						pamPracPomer = session.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(pamPracPomer.Cislo)), cisloPP))
						If pamPracPomer Is Nothing Then
							pamPracPomer = New tPamPracovnyPomer(uow) With {
																		  .Cislo = cisloPP.ToInteger(), .Oid = Nothing
																		  }
						Else
							' When the sheet's number is already in use, a new record is still
							' created. A sheet number that converts to zero becomes the stored
							' maximum plus one; otherwise the sheet's number is used.
							pamPracPomer = Nothing
							pamPracPomer = New tPamPracovnyPomer(uow) With {.Oid = Nothing}
							If cisloPP.ToInteger() = 0 Then
								nextVal = nextVal + 1
							Else
								nextVal = cisloPP.ToInteger()
							End If
							pamPracPomer.Cislo = nextVal
						End If

						pamPracPomer.Zaciatok = datumNastupu
						' New records are attached to the employee's PracovnePomery collection,
						' which links them to the employee before the commit.
						pamKmen.PracovnePomery.Add(pamPracPomer)
					End If
					' A Date compared with Nothing means the default date, so this line needs a
					' parsed end date. An end date earlier than the start date is ignored, and any
					' stored end date is kept.
					If datumUkonceni <> Nothing AndAlso datumUkonceni >= datumNastupu Then
						pamPracPomer.Koniec = datumUkonceni
					End If
					If Not String.IsNullOrEmpty(iBANBankovyUcet) Then
						' The IBAN cell only switches account payment on. The account stored is
						' the employee's main account, not the text in the cell.
						pamPracPomer.Parametre.NaUcet = True
						pamPracPomer.Parametre.ZalohaNaUcet = True
						pamPracPomer.Parametre.BankovyUcet = pamKmen.HlavnyUcet
					End If
					If Not String.IsNullOrEmpty(sposobOdmenyDohody) Then
						' Unrecognised text leaves the current setting unchanged. Only an empty
						' cell forces the monthly default.
						Select Case sposobOdmenyDohody
							Case "Mesačne odmeňovaný", "Mesačne"
								pamPracPomer.Parametre.OdmenovanieDohody = enumDruhOdmenovaniaDohody.Mesacne
							Case "Hodinovo odmeňovaný", "Hodinovo"
								pamPracPomer.Parametre.OdmenovanieDohody = enumDruhOdmenovaniaDohody.Hodinovo
						End Select
					Else
						pamPracPomer.Parametre.OdmenovanieDohody = enumDruhOdmenovaniaDohody.Mesacne
					End If
					If Not String.IsNullOrEmpty(stupenNarocnosti) Then
						pamPracPomer.Parametre.StupenNarocnosti = stupenNarocnosti.ToInteger()
					Else
						pamPracPomer.Parametre.StupenNarocnosti = 1
					End If
					If Not String.IsNullOrEmpty(typPracPomeru) Then
						' As above, only the two listed texts change the type, and an empty cell
						' defaults to a standard employment relationship.
						Select Case typPracPomeru
							Case "Pracovný pomer"
								pamPracPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.PracovnyPomer
							Case "Štátnozamestnanecký pomer"
								pamPracPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.StatnozamestnaneckyPomer
						End Select
					Else
						pamPracPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.PracovnyPomer
					End If
					If Not String.IsNullOrEmpty(uplatnitDanovzBonus) Then
						' Yes-like values are matched after UCase, so "ano", "Yes" and "1" all
						' give True. Any other non-empty text gives False, and so does an empty
						' cell.
						Select Case UCase(uplatnitDanovzBonus)
							Case "TRUE", "A", "1", "ÁNO", "ANO", "Y", "YES"
								pamPracPomer.Parametre.UplatnitBonus = True
							Case Else
								pamPracPomer.Parametre.UplatnitBonus = False
						End Select
					Else
						pamPracPomer.Parametre.UplatnitBonus = False
					End If
					If Not String.IsNullOrEmpty(unezdanitelneMinimum) Then
						Select Case UCase(unezdanitelneMinimum)
							Case "TRUE", "A", "1", "ÁNO", "ANO", "Y", "YES"
								pamPracPomer.Parametre.UplatnitNezdanitelneMinimum = True
							Case Else
								pamPracPomer.Parametre.UplatnitNezdanitelneMinimum = False
						End Select
					Else
						pamPracPomer.Parametre.UplatnitNezdanitelneMinimum = False
					End If
					If Not String.IsNullOrEmpty(uplatnitOPpreZP) Then
						Select Case UCase(uplatnitOPpreZP)
							Case "TRUE", "A", "1", "ÁNO", "ANO", "Y", "YES"
								pamPracPomer.Parametre.UplatOdpocPolozkaZP = True
							Case Else
								pamPracPomer.Parametre.UplatOdpocPolozkaZP = False
						End Select
					Else
						' Unlike the other yes/no fields, an empty cell here defaults to True.
						pamPracPomer.Parametre.UplatOdpocPolozkaZP = True
					End If
					If Not String.IsNullOrEmpty(uvazokHodin) Then
						' Text such as "37,5 hod" is split on spaces and only the first piece is
						' kept. The decimal comma becomes a dot before CDec, and an empty cell
						' gives 40 hours.
						If uvazokHodin.Contains("hod") Then
							Dim hodiny() As String = uvazokHodin.Split(New Char() {" "c})
							If hodiny.Count > 0 Then pamPracPomer.Parametre.UvazokHodin = CDec(hodiny(0).Replace(",", "."))
						Else
							pamPracPomer.Parametre.UvazokHodin = CDec(uvazokHodin.Replace(",", "."))
						End If
					Else
						pamPracPomer.Parametre.UvazokHodin = 40
					End If
					If Not String.IsNullOrEmpty(uvazokPodlaZP) Then
						pamPracPomer.Parametre.UvazokHodinZP = CDec(uvazokPodlaZP.Replace(",", "."))
					Else
						pamPracPomer.Parametre.UvazokHodinZP = 40
					End If
					If Not String.IsNullOrEmpty(vyplatneMiesto) Then
						pamPracPomer.Parametre.VyplatneMiesto = CInt(vyplatneMiesto)
					Else
						pamPracPomer.Parametre.VyplatneMiesto = 0
					End If
					If Not String.IsNullOrEmpty(nepravidelnyPrijem) Then
						Select Case UCase(nepravidelnyPrijem)
							Case "TRUE", "A", "1", "ÁNO", "ANO", "Y", "YES"
								pamPracPomer.NepravidelnyPrijem = True
							Case Else
								pamPracPomer.NepravidelnyPrijem = False
						End Select
					Else
						pamPracPomer.NepravidelnyPrijem = False
					End If
					' An empty cell looks up the kind of employment whose code is "000". A code
					' with no match stores Nothing.
					If Not String.IsNullOrEmpty(druhZamestnania) Then
						pamPracPomer.DruhZamestnania = session.FindObject(Of tcisDruhZamestnania)(
							CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tcisDruhZamestnania.DruhZamestnania)), druhZamestnania))
					Else
						pamPracPomer.DruhZamestnania = session.FindObject(Of tcisDruhZamestnania)(
							CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tcisDruhZamestnania.DruhZamestnania)), "000"))
					End If
					' A filled cell is matched on TypZamestnancaSP. An empty one is matched on the
					' separate numeric property TypZamestnancaSPcislo with value 1.
					If Not String.IsNullOrEmpty(typZamestnanca) Then
						pamPracPomer.Parametre.DruhRLFO = session.FindObject(Of tcisDruhRLFO)(
							CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tcisDruhRLFO.TypZamestnancaSP)), typZamestnanca))
					Else
						pamPracPomer.Parametre.DruhRLFO = session.FindObject(Of tcisDruhRLFO)(
							CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tcisDruhRLFO.TypZamestnancaSPcislo)), 1))
					End If
					If Not String.IsNullOrEmpty(miestoVykonuPrace) Then pamPracPomer.Parametre.MiestoVykonuPrace = miestoVykonuPrace
					If Not String.IsNullOrEmpty(iCPV) Then pamPracPomer.ICPVznec = iCPV
					If Not String.IsNullOrEmpty(druhPracPomeru) Then
						' Each kind can be given as a full Slovak name, a two-digit code or an
						' abbreviation. Unmatched text keeps the current kind, and an empty cell
						' sets the monthly kind.
						Select Case druhPracPomeru
							Case "Mesačne odmeňovaný", "10", "THP"
								pamPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.MesacnePraceVykonavane
							Case "Hodinovo odmeňovaný", "20", "NEV"
								pamPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.HodinovePraceVykonavane
							Case "Jednicovo odmeňovaný", "30", "VYR"
								pamPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.JednicovePraceVykonavane
							Case "Dohoda o vykonaní práce", "40", "DVP"
								pamPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.DohodaOVykonaniPrace
							Case "Dohoda o pracovnej činnosti", "50", "DPČ"
								pamPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.DohodaOPracovnejCinnosti
							Case "Dohoda o brigádnickej činnosti študenta", "60", "DBČ"
								pamPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.DohodaOBrigadnickejCinnosti
							Case "Odborný výcvik", "70", "OV"
								pamPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.OdbornyVycvik
							Case "Výkon sezónnej práce", "80", "VSP"
								pamPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.VykonSeznonnejPrace
						End Select
					Else
						pamPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.MesacnePraceVykonavane
					End If
					If Not String.IsNullOrEmpty(cipCislo) Then pamPracPomer.CisID = cipCislo.ToInteger()
					If Not String.IsNullOrEmpty(cipInterneCislo) Then pamPracPomer.CipInterneID = cipInterneCislo
					If Not String.IsNullOrEmpty(skupinaStravnika) Then pamPracPomer.SkupinaStravnika = skupinaStravnika.ToInteger()
					If Not String.IsNullOrEmpty(vynimkaStudent) Then
						Select Case UCase(vynimkaStudent)
							Case "TRUE", "A", "1", "ÁNO", "ANO", "Y", "YES"
								pamPracPomer.Parametre.VynimkaStudent = True
							Case Else
								pamPracPomer.Parametre.VynimkaStudent = False
						End Select
					Else
						pamPracPomer.Parametre.VynimkaStudent = False
					End If
					' The health insurer is set only when the employee has none yet. Three name
					' fragments each map to an insurer code. Text matching none of them leaves the
					' insurer unset.
					If Not String.IsNullOrEmpty(zdPoist) AndAlso pamPracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist Is Nothing Then
						Dim kodZdrPoist As String = String.Empty
						If zdPoist.Contains("Všeobecná") Then
							kodZdrPoist = "25"
						ElseIf zdPoist.Contains("Dôvera") Then
							kodZdrPoist = "24"
						ElseIf zdPoist.Contains("Union") Then
							kodZdrPoist = "27"
						End If
						If Not String.IsNullOrEmpty(kodZdrPoist) Then pamPracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist = session.FindObject(Of tZdravPoistovna)(
																CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tZdravPoistovna.ZpKodPoistovne)), kodZdrPoist))
					End If
					If Not String.IsNullOrEmpty(nazovPracovnejPozicie) Then pamPracPomer.StatisNazovPracPozicie = nazovPracovnejPozicie
					If Not String.IsNullOrEmpty(kodObceMiestoPracosiska) Then
						pamPracPomer.StatisObecPracoviska = session.FindObject(Of tObce)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tObce.KodObce)), kodObceMiestoPracosiska))
					End If
					If Not String.IsNullOrEmpty(kodIsco) Then
						pamPracPomer.StatisISCO08 = session.FindObject(Of tSKISCO08)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSKISCO08.Kod)), kodIsco))
					End If
					If Not String.IsNullOrEmpty(cislaSollatra) Then pamPracPomer.Parametre.PamSOLLATRACisloZmluvy = cislaSollatra
					' Every imported relationship gets the first work function from the collection
					' loaded before the loop, regardless of the row.
					If pracFunkcia.Count > 0 Then pamPracPomer.Parametre.PracovnaFunkcia = pracFunkcia(0)
					If Not String.IsNullOrEmpty(hs) Then
						' The cost centre is looked up first by name and then by number. If both
						' fail, a new one is created that uses the full text as its name and the
						' first 20 characters as its number.
						Dim hospSt As tHS = session.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tHS.Nazov)), hs))
						If hospSt Is Nothing Then hospSt = session.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tHS.Cislo)), hs))
						If hospSt Is Nothing Then
							Dim cislo As String = If(hs.Length > 20, hs.Substring(0, 20), hs).ToString()
							hospSt = New tHS(uow) With {.Cislo = cislo, .Nazov = hs, .Oid = Nothing}
						End If
						pamPracPomer.Parametre.HS = hospSt
					End If
					If Not String.IsNullOrEmpty(ciastkaOdmeny) Then
						Dim pamMzd As tPamMzdove = Nothing
						' The amount is parsed with the Slovak culture and thousands separators,
						' so "1 250,50" reads as 1250.50.
						Dim ciastka As Decimal = Decimal.Parse(ciastkaOdmeny, Globalization.NumberStyles.Number, Globalization.CultureInfo.GetCultureInfo("sk-SK"))
						Dim definMzdPolozka As tDefiniciaMzdovaPolozka
						' The amount chooses the wage item. Above 100, item "M002" is used and a
						' monthly or hourly kind becomes monthly; for example, 850 turns an hourly
						' kind monthly. Otherwise "M003" is used and those kinds become hourly, so
						' 4,50 turns a monthly kind hourly. Agreement and other kinds are never
						' changed here.
						If ciastka > 100 Then
							definMzdPolozka = session.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tDefiniciaMzdovaPolozka.Kod)),
																													 "M002"))
							If pamPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.MesacnePraceVykonavane OrElse
								pamPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.HodinovePraceVykonavane Then
								pamPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.MesacnePraceVykonavane
							End If
						Else
							definMzdPolozka = session.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tDefiniciaMzdovaPolozka.Kod)), "M003"))
							If pamPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.MesacnePraceVykonavane OrElse
								pamPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.HodinovePraceVykonavane Then
								pamPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.HodinovePraceVykonavane
							End If
						End If
						' A wage item is written only when its definition exists and the amount is
						' positive. An existing item for the same relationship and definition gets
						' only its amount updated.
						If definMzdPolozka IsNot Nothing AndAlso ciastka > 0 Then
							pamMzd = session.FindObject(Of tPamMzdove)(
								CriteriaOperator.Parse(String.Format("{0}=? And {1}=?  ", NameOf(tPamMzdove.PamPracovnyPomer), NameOf(tPamMzdove.MzdovaPolozka)),
													   pamPracPomer.Oid, definMzdPolozka.Oid))
							If pamMzd Is Nothing Then
								Dim pamMzdove1 As New tPamMzdove(uow) With {.PamPracovnyPomer = pamPracPomer, .MzdovaPolozka = definMzdPolozka, .Ciastka = ciastka}
								' New wage items become valid from the first day of the
								' application's current period month in the application year.
								pamMzdove1.PlatnostOd = New Date(CInt(uow.AplikaciaDataEcoSun.ROT.AppRok.Rok), uow.AplikaciaDataEcoSun.ROT.Obdobie, 1)
								pamMzd = pamMzdove1
							Else
								pamMzd.Ciastka = ciastka
							End If
						End If
					End If
					' Vacation figures are written only when the entitlement cell is filled. They
					' go to the payroll calculation for the application's current month and year,
					' which is created if missing.
					If Not String.IsNullOrEmpty(dovolenkaNarok) Then
						pamVypocet = session.FindObject(Of tPamMzdyVypocet)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPamMzdyVypocet.Mesiac), NameOf(tPamMzdyVypocet.Rok)),
																										   pamPracPomer.Oid, uow.AplikaciaDataEcoSun.ROT.Obdobie, uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger()))
						If pamVypocet Is Nothing Then pamVypocet = New tPamMzdyVypocet(uow) With {.PracPomer = pamPracPomer, .Mesiac = uow.AplikaciaDataEcoSun.ROT.Obdobie, .Rok = uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger()}

						pamVypocet.DovolenkaNarok = Decimal.Parse(dovolenkaNarok, Globalization.NumberStyles.Number, Globalization.CultureInfo.GetCultureInfo("sk-SK"))
						If Not String.IsNullOrEmpty(dovolenkaZostatokMinlyRok) Then pamVypocet.DovolenkaZostatokMinulyRok = Decimal.Parse(dovolenkaZostatokMinlyRok, Globalization.NumberStyles.Number, Globalization.CultureInfo.GetCultureInfo("sk-SK"))
						If Not String.IsNullOrEmpty(dovolenkaDodatkova) Then pamVypocet.DodatocnaDovolenka = Decimal.Parse(dovolenkaDodatkova, Globalization.NumberStyles.Number, Globalization.CultureInfo.GetCultureInfo("sk-SK"))
						' Usage from the previous year is added after the current usage, and
						' absence reductions are added after the ordinary reduction. For example,
						' 5 and 2 give 7. If the first cell of a pair is empty, the addition goes
						' onto the value already stored.
						If Not String.IsNullOrEmpty(dovolenkaCerpanie) Then pamVypocet.DovolenkaCerpanie = Decimal.Parse(dovolenkaCerpanie, Globalization.NumberStyles.Number, Globalization.CultureInfo.GetCultureInfo("sk-SK"))
						If Not String.IsNullOrEmpty(dovolenkaCerpanieMinRok) Then pamVypocet.DovolenkaCerpanie += Decimal.Parse(dovolenkaCerpanieMinRok, Globalization.NumberStyles.Number, Globalization.CultureInfo.GetCultureInfo("sk-SK"))
						If Not String.IsNullOrEmpty(dovolenkaKratenie) Then pamVypocet.DovolenkaKratene = Decimal.Parse(dovolenkaKratenie, Globalization.NumberStyles.Number, Globalization.CultureInfo.GetCultureInfo("sk-SK"))
						If Not String.IsNullOrEmpty(dovolenkaKratenieAbs) Then pamVypocet.DovolenkaKratene += Decimal.Parse(dovolenkaKratenieAbs, Globalization.NumberStyles.Number, Globalization.CultureInfo.GetCultureInfo("sk-SK"))
						If Not String.IsNullOrEmpty(dovolenkaZostatok) Then pamVypocet.DovolenkaZostatok = Decimal.Parse(dovolenkaZostatok, Globalization.NumberStyles.Number, Globalization.CultureInfo.GetCultureInfo("sk-SK"))

					End If
					pocetZapytanychOdoslanychEmailov += 1
					' Committing after each row means a later row that throws leaves earlier rows
					' saved.
					uow.CommitChanges()
				Next row
				' The log is closed with the number of rows that reached the commit. It is then
				' shown to the user.
				KoniecLogSubor(pocetZapytanychOdoslanychEmailov, False)
				ukazLogovySubor()
			End If
		End Sub
	End Class
End Namespace
