' Imports document balances (tSaldo) and their payments from an Excel sheet, using the XML
' definition under ImportXLS/SaldoDokladov for the first data row, the row count and the column of
' each field. In the general path, each row is matched to an existing balance, either by invoice
' number and organization or, when no invoice column is configured, by variable symbol. A row with
' an amount creates or updates the balance, its organization and its first charge item, and a row
' with a payment adds or updates a payment item. In the Pelvino setup, files whose name contains
' kniha_vydanych_faktur take a separate path that only books foreign-currency payments against
' existing CZK receivables. Each row that reaches the end of the loop is committed on its own
' through one shared unit of work, and skipped rows are written to the log file shown at the end.
Option Compare Text

Imports System.Xml

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Xapi
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class ImportExcel
	Inherits ImportXlsDX

#Region "Saldo dokladov "

	''' <summary>
	''' Runs the whole import for the chosen file; column definitions are read from xDoc only after
	''' SetSheet succeeds.
	''' </summary>
	Private Sub XlsImportSaldoDokladov(openFileDialog As OpenFileDialog, v As Boolean)

		' Returns before the log is prepared when the confirmation is declined.
		If Not Otazocka(openFileDialog, "saldo dokladov") Then Return

		PripravLogSubor()
		Dim MasterPath As String = "ImportXLS/SaldoDokladov/"
		Dim MasterPathStlpce As String = $"{MasterPath}Stlpce/"

		'Nastavime list a nazrime do xml definicie

		If Not SetSheet(openFileDialog, MasterPath, False) Then Exit Sub

		' Bounds both the row loop and the splash progress; CInt throws if the node value is not
		' numeric.
		Dim pocetZaznamov As Integer = CInt(GetNodeValue(xDoc, MasterPath, "MaxPocetZaznamov"))
		Dim prvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, MasterPath, "PrvyRiadokDat"))
		' Each XmlParam names a column; one whose IsEmpty is true counts as not configured, and
		' its value is then never read from the sheet.
		Dim TypNorritec As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "TypNorritec")
		Dim AgendaNorritec As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "AgendaNorritec")
		Dim CisloFaktury As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "CisloFaktury")
		Dim VarSymbol As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "VarSymbol")
		Dim IdOrg As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "IdOrganizacie")
		Dim OrgNazov As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "NazovOrganizacie")

		Dim DatumVystav As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "DatumVystavenia")
		Dim DatumSplat As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "DatumSplatnosti")
		Dim DatumUhrady As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "DatumUhrady")
		Dim Poznamka As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "Poznamka")
		Dim sumaFa As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "SumaFA")
		Dim sumaFaZahranicna As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "SumaFAZah")
		Dim sumaDph As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "SumaDPHFA")
		Dim UhradaDph As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "SumaUhrady")
		Dim UhradaZahranicna As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "SumaUhradyZah")
		Dim KurzUhradyZah As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "KurzUhradyZah")
		Dim MenaUhradyZah As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "KodMenyZah")
		Dim UcetDokladu As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "UcetDokladu")
		Dim UcetUhrady As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "UcetUhrady")
		Dim IdUhrady As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "IDUhrady")
		Dim CisloOp As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "CisloOP")
		Dim DruhDokladu As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "DruhDokladu")
		Dim Zodpovedny As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "Zodpovedny")
		Dim Marza As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "Marza")

		Dim NazovOdberatela As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "OdberatelNazov")
		Dim Dobropis As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "Dobropis")

		Dim FormaUhrady As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "FormaUhrady")

		Dim CisloDokladuUhrada As XmlParam = GetNodeXmlParam(xDoc, MasterPathStlpce, "CisloDokladuUhrada")

		' Declared outside the row loop, so each value is overwritten per row only when its column
		' is configured and otherwise keeps its initial value for the whole file.
		Dim ucetFaImport As String = Nothing
		Dim ucetUhradyImport As String = Nothing


		Dim suma As String = ""
		Dim sumaZah As String = ""
		Dim uhradaSuma As String = ""
		Dim dph As String = ""
		Dim cmUhrada As String = ""

		Dim cisloOpImport As String = String.Empty
		Dim druhDokladuImport As String = String.Empty
		Dim uzivatel As String = String.Empty
		Dim marzaImport As String = ""

		Dim nazovOdberatelaImport As String = String.Empty
		Dim dobropisImport As String = String.Empty
		Dim formaUhradyImport As String = String.Empty
		Dim ruckaCisloUhrady As String = String.Empty

		' One unit of work serves every row; changes become persistent only at CommitChanges at
		' the end of each iteration.
		Dim uof As New UnitOfWorkEcoSun(oAplikaciaData)
		uof.WriteLog = False

		AplikaciaWin.SplashInit(pocetZaznamov, "Import dát z Excelu", "Saldo dokladu", "", True, True)

		' prazdneId True means rows are matched by variable symbol instead of invoice number;
		' eFormaUhrady and isSuplikacneKurzovyRozdiel are assigned only in that mode.
		Dim prazdneId As Boolean = False
		Dim eFormaUhrady As eTypUhrady = eTypUhrady.Tuzemska
		Dim isSuplikacneKurzovyRozdiel As Boolean = False

		Dim kurzUhrady As String = String.Empty
		Dim kodMeny As String = String.Empty

		Dim menaUhraZah As tMena = Nothing

		' Collects Pelvino rows whose receivable was not found, shown in one warning after the
		' loop.
		Dim nenajdeneNorritec As String = String.Empty

		Dim uspesneImportovana As Integer = 0
		Dim preskoceneZaznamy As Integer = 0

		Dim j As Integer
		' Inclusive bounds read pocetZaznamov + 1 rows, e.g. first row 2 and maximum 100 reads
		' rows 2 to 102; blank rows fall out through the skip checks.
		For j = prvyRiadokDat To pocetZaznamov + prvyRiadokDat

			' The condition does not depend on j, so every row of a file goes through the same
			' branch.
			If oAplikaciaData.SpolocneAppData.Pelvino AndAlso openFileDialog.FileName.ToLower.Contains("kniha_vydanych_faktur") Then	'Tu musime spracovat samostatne excel pre Pelvino

				'A)
				'Vyberieme RZS

				cmUhrada = GetCellValue(sheet, j, UhradaZahranicna).Replace(",", ".")	'RZS
				' Only rows with a nonzero foreign payment are booked; the comma is turned into a
				' dot before CDec.
				If cmUhrada.IsEmpty OrElse CDec(cmUhrada) = 0 Then
					preskoceneZaznamy = preskoceneZaznamy + 1
					Continue For
					'•	Z Excelu vyberte len noty kde je cena v zahraničnej mene vyplnená RZS
				End If
				Dim cisloFa As String = GetCellValue(sheet, j, CisloFaktury)

				Dim odberatelNazov As String = GetCellValue(sheet, j, OrgNazov)

				Dim datumFa As Date = GetCDate(GetCellValue(sheet, j, DatumVystav)).Date
				Dim datumSplatnosti As Date = GetCDate(GetCellValue(sheet, j, DatumSplat)).Date

				sumaZah = GetCellValue(sheet, j, sumaFaZahranicna).Replace(",", ".")
				ucetUhradyImport = GetCellValue(sheet, j, UcetUhrady)


				'B)
				'Vyhladam sumu faktury v RZS v agende pohladavky - počítam s Poliom CmPredpis 
				Dim saldoFa As tSaldo = Nothing

				' The invoice number must equal both VarSymbol and CisloDokladu of an
				' issued-invoice receivable flagged as foreign currency with currency code CZK.
				saldoFa = uof.FindObject(Of tSaldo)(CriteriaOperator.Parse($"{NameOf(tSaldo.VarSymbol)} = ? and {NameOf(tSaldo.CisloDokladu)} = ? and {NameOf(tSaldo.Agenda)} = ? and {NameOf(tSaldo.Typ)} = ? and {NameOf(tSaldo.CudziaMena)} = ? and {NameOf(tSaldo.Mena)}.{NameOf(tMena.KodMeny)} = ?", cisloFa, cisloFa, eSaldoAgenda.FaktúryVystavené, eTypNorritec.Pohľadávky, True, "CZK"))

				If saldoFa Is Nothing Then
					' Kept with issue date and customer so the final warning lets the user find
					' the row.
					nenajdeneNorritec = String.Concat(nenajdeneNorritec, vbCrLf, "Číslo FA: ", cisloFa,
												   ", dátum vystavenia: ", CStr(datumFa),
												   ", odberateľ: ", odberatelNazov)
					preskoceneZaznamy = preskoceneZaznamy + 1
					Continue For
				End If


				'Najdem to, iste uhradam
				Dim rzs As Decimal = CDec(cmUhrada)
				' The foreign invoice sum from the sheet is taken as the expected payment.
				Dim rzsUhrady As Decimal = CDec(sumaZah)

				Dim suma_faCm As Decimal = saldoFa.CmPredpis

				' A difference strictly between 0 and 1 against CmPredpis is treated as rounding:
				' rzs 100.40 with CmPredpis 100.00 sets rzsUhrady to 100.00.
				Dim rozdielSum As Boolean = (rzs - suma_faCm < 1 AndAlso rzs - suma_faCm > 0) OrElse (suma_faCm - rzs < 1 AndAlso suma_faCm - rzs > 0)
				If (rozdielSum) Then rzsUhrady = suma_faCm

				Dim rozdielSum2 As Boolean = (rzs - rzsUhrady < 1 AndAlso rzs - rzsUhrady > 0) OrElse (rzsUhrady - rzs < 1 AndAlso rzsUhrady - rzs > 0)
				' Same tolerance between payment and expected sum; in the example above rzs
				' becomes 100.00 as well, so the row counts as paid exactly.
				If rozdielSum2 Then rzs = rzsUhrady

				Dim datumUhrady3 As Date
				' Underpayment is dated today, while an exact payment takes the payment date from
				' the sheet.
				If rzs < rzsUhrady Then
					datumUhrady3 = DateTime.Now.Date
				ElseIf rzs = rzsUhrady Then
					datumUhrady3 = GetCDate(GetCellValue(sheet, j, DatumUhrady)).Date
				End If

				'spracujem datum uhrady
				saldoFa.DatumPoslednejUhrady = datumUhrady3
				saldoFa.CmUhrada = CDec(rzs)

				' Remaining foreign amount, e.g. CmPredpis 100 minus CmUhrada 100 gives 0.
				saldoFa.CmRozdiel = saldoFa.CmPredpis - saldoFa.CmUhrada

				'A teraz spravim uhradu v saldo polozkach

				Dim saldoUhrada As tSaldoPol = uof.FindObject(Of tSaldoPol)(
															CriteriaOperator.Parse($"{NameOf(tSaldoPol.Saldo)}.Oid=? and {NameOf(tSaldoPol.Saldo)}.{NameOf(tSaldo.Organizacia)}.{NameOf(tOrganizacia.Nazov)} = ? and {NameOf(tSaldoPol.Saldo)}.{NameOf(tSaldo.Agenda)} = ? and {NameOf(tSaldoPol.CudziaMena)} = ? and {NameOf(tSaldoPol.Typ)} = ?",
														saldoFa.Oid, saldoFa.Organizacia.Nazov, saldoFa.Agenda, saldoFa.CudziaMena, eSaldoPolTyp.Úhrada))

				' An existing payment item of this balance with the same organization name, agenda
				' and currency flag is reused, so re-importing updates one payment instead of
				' adding another; otherwise a new item is linked to the balance both ways.
				If saldoUhrada Is Nothing Then
					saldoUhrada = New tSaldoPol(uof)
					saldoUhrada.Typ = eSaldoPolTyp.Úhrada
					saldoUhrada.CisloDokladu = cisloFa
					saldoUhrada.CudziaMena = saldoFa.CudziaMena
					saldoUhrada.Saldo = saldoFa
					saldoFa.Polozky.Add(saldoUhrada)
				End If

				saldoUhrada.CmUhrada = rzs
				saldoUhrada.Mena = saldoFa.Mena
				saldoUhrada.Datum = datumUhrady3

				' The account is changed only when the sheet value names an existing analytic
				' account.
				If Not ucetUhradyImport.IsEmpty Then
					Dim ucet As tUcetAnalytika = uof.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", ucetUhradyImport))
					If ucet IsNot Nothing Then
						saldoUhrada.Ucet = ucet
					End If
				End If

				'nastavim atribut uhradeny 
				If saldoFa.CmRozdiel = 0 Then
					' "U" marks a fully paid balance and "+" an overpaid one; a positive remainder
					' leaves both flags as they were.
					saldoFa.U = "U"
					saldoFa.Uz = "U"
				ElseIf saldoFa.CmRozdiel < 0 Then
					saldoFa.U = "+"
					saldoFa.Uz = "+"
				End If

				AplikaciaWin.SplashUpdate($"Cislo: {cisloFa} - {odberatelNazov}", "", j, False)

			Else

				' Row-scoped values start empty for each row, unlike the ones declared before the
				' loop.
				Dim idUhradyImportXX As String = Nothing
				Dim varSymbolImport As String = Nothing
				Dim datumUhrady2 As Date = Nothing
				Dim datumSplatnost As Date = Nothing
				Dim datumVystaveniaImport As Date = Nothing
				Dim saldoUcet As tUcetAnalytika = Nothing
				Dim saldoUcetUhrada As tUcetAnalytika = Nothing
				Dim typNorritecImport As String = Nothing
				Dim agendaNorritecImport As String = Nothing
				Dim cisloFaImport As String = Nothing

				Dim idOrganizacieImport As String = GetCellValue(sheet, j, IdOrg)
				Dim nazovOrganizacieImport As String = GetCellValue(sheet, j, OrgNazov)
				' Without an invoice-number column the row is matched later by variable symbol.
				If Not CisloFaktury.IsEmpty Then
					cisloFaImport = GetCellValue(sheet, j, CisloFaktury)
					prazdneId = False
				Else
					cisloFaImport = ""
					prazdneId = True
				End If

				If Not prazdneId Then
					' With the column configured, a row whose invoice cell is empty is skipped
					' silently.
					If String.IsNullOrEmpty(cisloFaImport) Then
						preskoceneZaznamy = preskoceneZaznamy + 1
						Continue For
					End If
				End If

				AplikaciaWin.SplashUpdate($"Cislo: {cisloFaImport} - {idOrganizacieImport}", "", j, False)

				If Not TypNorritec.IsEmpty Then
					typNorritecImport = GetCellValue(sheet, j, TypNorritec)
				End If

				If Not AgendaNorritec.IsEmpty Then
					agendaNorritecImport = GetCellValue(sheet, j, AgendaNorritec)
				End If

				If Not DatumVystav.IsEmpty Then
					datumVystaveniaImport = GetCDate(GetCellValue(sheet, j, DatumVystav))
				End If

				If Not DatumUhrady.IsEmpty Then
					datumUhrady2 = GetCDate(GetCellValue(sheet, j, DatumUhrady))
				End If

				If Not IdUhrady.IsEmpty Then
					idUhradyImportXX = GetCellValue(sheet, j, IdUhrady)
				End If

				If Not DatumSplat.IsEmpty Then
					datumSplatnost = GetCDate(GetCellValue(sheet, j, DatumSplat))
				End If

				Dim PoznamkaImport As String = GetCellValue(sheet, j, Poznamka)

				If Not UcetDokladu.IsEmpty Then
					ucetFaImport = GetCellValue(sheet, j, UcetDokladu)
				End If

				If Not VarSymbol.IsEmpty Then
					varSymbolImport = GetCellValue(sheet, j, VarSymbol)
				End If

				If Not UcetUhrady.IsEmpty Then
					ucetUhradyImport = GetCellValue(sheet, j, UcetUhrady)
				End If

				If Not sumaFa.IsEmpty Then
					suma = GetCellValue(sheet, j, sumaFa)
				End If

				If Not sumaFaZahranicna.IsEmpty Then
					sumaZah = GetCellValue(sheet, j, sumaFaZahranicna)
				End If

				If Not UhradaDph.IsEmpty Then
					uhradaSuma = GetCellValue(sheet, j, UhradaDph)
				End If

				If Not UhradaZahranicna.IsEmpty Then
					cmUhrada = GetCellValue(sheet, j, UhradaZahranicna)
				End If

				If Not KurzUhradyZah.IsEmpty Then
					kurzUhrady = GetCellValue(sheet, j, KurzUhradyZah)
				End If

				If Not MenaUhradyZah.IsEmpty Then
					kodMeny = GetCellValue(sheet, j, MenaUhradyZah)
				End If

				If Not sumaDph.IsEmpty Then
					dph = GetCellValue(sheet, j, sumaDph)
				End If

				If Not CisloOp.IsEmpty Then
					cisloOpImport = GetCellValue(sheet, j, CisloOp)
				End If

				If Not DruhDokladu.IsEmpty Then
					druhDokladuImport = GetCellValue(sheet, j, DruhDokladu)
				End If

				If Not Zodpovedny.IsEmpty Then
					uzivatel = GetCellValue(sheet, j, Zodpovedny)
				End If

				If Not Marza.IsEmpty Then
					marzaImport = GetCellValue(sheet, j, Marza)
				End If

				' GetCDec turns each text amount into a Decimal; unconfigured columns feed their
				' initial empty strings here.
				Dim sumaDec As Decimal = GetCDec(suma)
				Dim sumaZahDec As Decimal = GetCDec(sumaZah)
				Dim uhra As Decimal = GetCDec(uhradaSuma)
				Dim uhraZah As Decimal = GetCDec(cmUhrada)
				Dim uhraZahKurz As Decimal = GetCDec(kurzUhrady)

				' Read without checking whether the column is configured.
				nazovOdberatelaImport = GetCellValue(sheet, j, NazovOdberatela)
				dobropisImport = GetCellValue(sheet, j, Dobropis)

				' An unknown currency code leaves menaUhraZah as Nothing, which later blocks a
				' payment of type Zahranicna_s_KR.
				If Not String.IsNullOrEmpty(kodMeny) Then
					menaUhraZah = uof.FindObject(GetType(tMena), CriteriaOperator.Parse($"{NameOf(tMena.KodMeny)} = ? ", kodMeny))
				Else
					menaUhraZah = Nothing
				End If


				Select Case prazdneId
					Case False
						'overime ci mame cislo faktury a ci mame neplatny nastaveny
						If sumaDec = 0 And uhra = 0 Then
							zapisLogovyRiadok($"&CRiadok {j}. Nie je definovaná hodnota dokladu ani úhrady ID org.: {idOrganizacieImport} - {nazovOrganizacieImport} FA: {cisloFaImport} ")
							preskoceneZaznamy = preskoceneZaznamy + 1
							Continue For
						End If

					Case True
						' Checks run in order: a fully blank row is skipped without a log line;
						' otherwise a missing variable symbol, missing payment, domestic plus
						' foreign payment without a rate, or missing payment date each log and
						' skip the row.
						If sumaDec = 0 And uhra = 0 And varSymbolImport.IsEmpty And datumUhrady2 = Nothing And uhraZahKurz = 0 Then
							preskoceneZaznamy = preskoceneZaznamy + 1
							Continue For
						ElseIf varSymbolImport.IsEmpty Then
							zapisLogovyRiadok($"&CRiadok {j}. Nie je zadaný variabilný symbol")
							preskoceneZaznamy = preskoceneZaznamy + 1
							Continue For
						ElseIf uhra = 0 And uhraZah = 0 Then
							zapisLogovyRiadok($"&CRiadok {j}. Pre variabilný symbol {varSymbolImport} nie je zadaná úhrada")
							preskoceneZaznamy = preskoceneZaznamy + 1
							Continue For
						ElseIf uhra <> 0 And uhraZah <> 0 And uhraZahKurz = 0 Then
							zapisLogovyRiadok($"&CRiadok {j}. Pre variabilný symbol {varSymbolImport} nie je zadaný kurz")
							preskoceneZaznamy = preskoceneZaznamy + 1
							Continue For

						ElseIf datumUhrady2 = Nothing Then
							zapisLogovyRiadok($"&CRiadok {j}. Pre úhradu nie je zadaný dátum ")
							preskoceneZaznamy = preskoceneZaznamy + 1
							Continue For
						End If

						' Payment type by which values are nonzero: domestic, foreign and rate
						' gives Zahranicna_bez_KR; foreign only gives Zahranicna_s_KR, with the
						' flag True when a rate is given; domestic only gives Tuzemska.
						If uhra <> 0 And uhraZah <> 0 And uhraZahKurz <> 0 Then
							eFormaUhrady = eTypUhrady.Zahranicna_bez_KR
						End If

						If uhra = 0 And uhraZah <> 0 And uhraZahKurz = 0 Then
							eFormaUhrady = eTypUhrady.Zahranicna_s_KR
							isSuplikacneKurzovyRozdiel = False
						End If

						If uhra = 0 And uhraZah <> 0 And uhraZahKurz <> 0 Then
							eFormaUhrady = eTypUhrady.Zahranicna_s_KR
							isSuplikacneKurzovyRozdiel = True
						End If

						If uhra <> 0 And uhraZah = 0 And uhraZahKurz = 0 Then
							eFormaUhrady = eTypUhrady.Tuzemska
						End If

				End Select

				Dim DPHImport As Decimal = GetCDec(dph)

				Dim cisloFaLong As Long
				' A non-numeric invoice number leaves cisloFaLong at 0.
				Long.TryParse(cisloFaImport, cisloFaLong)

				' DajTypNorritec yields both the agenda and the type, while DajAgenduNorritec
				' yields an agenda alone.
				Dim RootTyp As (eSaldoAgenda, eTypNorritec) = DajTypNorritec(typNorritecImport)
				Dim RootAgenda As eSaldoAgenda = DajAgenduNorritec(agendaNorritecImport)

				Dim ParamAgendaKriterium As CriteriaOperator = Nothing
				Dim ParamTypKriterium As CriteriaOperator = Nothing

				If typNorritecImport.IsNotEmpty Then
					' The type filter pins the agenda too, taken from the same tuple.
					ParamTypKriterium = CriteriaOperator.FromLambda(Of tSaldo)(Function(s As tSaldo) s.Typ = RootTyp.Item2 AndAlso s.Agenda = RootTyp.Item1)
				End If

				If agendaNorritecImport.IsNotEmpty Then
					ParamAgendaKriterium = CriteriaOperator.FromLambda(Of tSaldo)(Function(s As tSaldo) s.Agenda = RootAgenda)
				End If

				' ANDs the optional agenda and type filters in front of the given criteria; with
				' both columns empty it returns the given criteria unchanged.
				Dim lambdaAppendCriteria =
				Function(data As CriteriaOperator) As CriteriaOperator
					Dim CriteriaExpressionz As CriteriaOperator = Nothing

					If ParamAgendaKriterium IsNot Nothing Then
						CriteriaExpressionz = ParamAgendaKriterium
					End If
					If ParamTypKriterium IsNot Nothing Then
						If CriteriaExpressionz Is Nothing Then
							CriteriaExpressionz = ParamTypKriterium
						Else
							CriteriaExpressionz = CriteriaExpressionz And ParamTypKriterium
						End If
					End If

					If CriteriaExpressionz Is Nothing Then
						CriteriaExpressionz = data
					Else
						CriteriaExpressionz = CriteriaExpressionz And data
					End If
					Return CriteriaExpressionz
				End Function

				Dim RootSaldoLINQ As tSaldo = Nothing
				Dim prebuduSaldo As Boolean = False
				Dim prevzalSaldo As Boolean = False

				If Not prazdneId Then
					' Lookups fall back in order: organization id, then ICO in the same cell, then
					' charge amount; each keeps the invoice number and the optional type and
					' agenda filters.
					RootSaldoLINQ = uof.FindObject(GetType(tSaldo), lambdaAppendCriteria(CriteriaOperator.Parse($"{NameOf(tSaldo.CisloDokladu)} = ? and {NameOf(tSaldo.Organizacia)}.{NameOf(tOrganizacia.IdOrganizacie)} = ? ", cisloFaLong, idOrganizacieImport)))
					If RootSaldoLINQ Is Nothing Then RootSaldoLINQ = uof.FindObject(GetType(tSaldo), lambdaAppendCriteria(CriteriaOperator.Parse($"{NameOf(tSaldo.CisloDokladu)} = ? and {NameOf(tSaldo.Organizacia)}.{NameOf(tOrganizacia.ICO)} = ? ", cisloFaLong, idOrganizacieImport)))
					If RootSaldoLINQ Is Nothing Then RootSaldoLINQ = uof.FindObject(GetType(tSaldo), lambdaAppendCriteria(CriteriaOperator.Parse($"{NameOf(tSaldo.CisloDokladu)} = ? and {NameOf(tSaldo.Predpis)} = ? ", cisloFaLong, sumaDec)))

				Else

					Dim datalistNorritecLINQ As XPCollectionSun(Of tSaldo) = Nothing
					Dim datalistNorritecUspesneLINQ As XPCollectionSun(Of tSaldo) = Nothing


					' With Baz set, a variable symbol whose balances are all already marked "U" is
					' reported as paid and skipped.
					If oAplikaciaData.SpolocneAppDataEcoSun.Baz Then
						datalistNorritecLINQ = New XPCollectionSun(Of tSaldo)(uof, lambdaAppendCriteria(CriteriaOperator.Parse($"{NameOf(tSaldo.VarSymbol)} = ? AND {NameOf(tSaldo.U)} <> ?", varSymbolImport, "U")))
						datalistNorritecUspesneLINQ = New XPCollectionSun(Of tSaldo)(uof, lambdaAppendCriteria(CriteriaOperator.Parse($"{NameOf(tSaldo.VarSymbol)} = ? AND {NameOf(tSaldo.U)} = ?", varSymbolImport, "U")))
						If datalistNorritecUspesneLINQ.Count > 0 Then
							If datalistNorritecLINQ.Count = 0 Then
								zapisLogovyRiadok(True, $"Riadok {j}: podľa Var. Symbolu {varSymbolImport} sa neimportovala úhrada pretože doklad už je uhradený.")
								preskoceneZaznamy = preskoceneZaznamy + 1
								Continue For
							End If
						End If
					Else
						datalistNorritecLINQ = New XPCollectionSun(Of tSaldo)(uof, lambdaAppendCriteria(CriteriaOperator.Parse($"{NameOf(tSaldo.VarSymbol)} = ? ", varSymbolImport)))
					End If


					' With no match RootSaldoLINQ stays Nothing and the row is rejected further
					' down.
					If datalistNorritecLINQ.Count = 1 Then
						RootSaldoLINQ = datalistNorritecLINQ(0)
					Else
						If datalistNorritecLINQ.Count > 1 Then
							'najdem spravny doklad, kambu rozoznam, ktore to je 
							Dim prvySaldoLINQ As (Boolean, tSaldo) = DajSaldo(datalistNorritecLINQ)

							'13.02 2024 Dalsi rozoznanie je pomocou valuty
							If prvySaldoLINQ.Item1 Then
								RootSaldoLINQ = prvySaldoLINQ.Item2
							Else
								If oAplikaciaData.SpolocneAppDataEcoSun.Baz Then
									' May still be Nothing when every candidate has a currency,
									' which is handled like no match.
									RootSaldoLINQ = datalistNorritecLINQ.FirstOrDefault(Function(x) (x.Mena Is Nothing))
								Else
									zapisLogovyRiadok(True, $"Riadok {j}: podľa Var. Symbolu {varSymbolImport} sa nepodarilo určiť saldo - počet sáld s týmto VS: {datalistNorritecLINQ.Count}.")
									preskoceneZaznamy = preskoceneZaznamy + 1
									Continue For
								End If
							End If
						End If
					End If
				End If

				'riesim problem ked je doklad viac uhrad to uz vygenerovany doklad 
				Dim negenerovat As Boolean = False

				If oAplikaciaData.SpolocneAppData.ElneNex Then
					If Not RootSaldoLINQ Is Nothing Then
						' Only an unset DenSplatky is replaced, so an existing nonzero value
						' survives.
						If RootSaldoLINQ.DenSplatky = Nothing OrElse RootSaldoLINQ.DenSplatky = 0 Then
							RootSaldoLINQ.DenSplatky = 2
						End If
					End If
				End If


				' When no balance was found, ?. yields Nothing and the comparison does not pass
				' the If.
				If RootSaldoLINQ?.OidZdroj <> Nothing Then

					' A balance with OidZdroj only receives the payment; setting prazdneId
					' switches the payment lookup below to the balance and amount match used in
					' variable-symbol mode.
					prazdneId = True
					negenerovat = True

					'•	Pre už zavedené saldá faktúr fenix očakávame, že importy budú importovať len uhradu(fakturu negenerovat, nechat ju uz existujucu).
					RootSaldoLINQ.DenSplatky = 1

					If Not ucetFaImport.IsEmpty Then		'fa
						saldoUcet = uof.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", ucetFaImport))
						If Not saldoUcet Is Nothing Then
							RootSaldoLINQ.Ucet = saldoUcet
						End If
					End If

					If Not datumSplatnost.IsEmpty Then
						RootSaldoLINQ.DatumSplatnosti = datumSplatnost
					End If

					'Ak nesedi suma s predpisom saldo faktury, tak 
					If RootSaldoLINQ.Predpis <> sumaDec Then
						' A different charge amount is not written; only a service message with
						' the sheet amount is stored.
						RootSaldoLINQ.ServisnaSprava = $"Nesúlad sumy: {sumaDec}"
					End If

				End If

				'Doklad a saldo tu vytvorim nanovo len ak nie je vytvoreny z predoslej time
				If sumaDec <> 0 And negenerovat = False Then
					' A balance is created or overwritten only when the row carries a charge
					' amount.
					If (RootSaldoLINQ Is Nothing) Then
						RootSaldoLINQ = New tSaldo(uof)
						If oAplikaciaData.SpolocneAppData.ElneNex Then
							RootSaldoLINQ.DenSplatky = 3
						End If
					Else
						prevzalSaldo = True
					End If

					' Checked after a new balance may already be in the unit of work.
					If idOrganizacieImport.IsEmpty And nazovOrganizacieImport.IsEmpty Then
						zapisLogovyRiadok($"&CRiadok {j}. Prázdne ID aj názov organizácie")
						preskoceneZaznamy = preskoceneZaznamy + 1
						Continue For
					End If

					Dim odberatel2 As tOrganizacia = Nothing
					' Organization lookup order is ICO, then IdOrganizacie, then name, all on
					' trimmed values.
					If (odberatel2 Is Nothing) Then
						If idOrganizacieImport.IsNotEmpty Then
							odberatel2 = uof.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)}=?", idOrganizacieImport.Trim))
						End If
					End If
					If (odberatel2 Is Nothing) Then
						If idOrganizacieImport.IsNotEmpty Then
							odberatel2 = uof.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.IdOrganizacie)}=?", idOrganizacieImport.Trim))
						End If
					End If

					If (odberatel2 Is Nothing) Then
						If nazovOrganizacieImport.IsNotEmpty Then
							odberatel2 = uof.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.Nazov)}=?", nazovOrganizacieImport.Trim))
						End If
					End If

					If (odberatel2 Is Nothing) Then
						odberatel2 = New tOrganizacia(uof)
						' Values are cut to the maximum property size so the new organization can
						' be saved.
						odberatel2.IdOrganizacie = Left(idOrganizacieImport, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), NameOf(tOrganizacia.IdOrganizacie), False))
						odberatel2.ICO = Left(idOrganizacieImport, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), NameOf(tOrganizacia.ICO), False))
						odberatel2.Nazov = Left(nazovOrganizacieImport, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), NameOf(tOrganizacia.Nazov), False))
						zapisLogovyRiadok($"&CRiadok {j}. Nie je definovaná organizácia ID org.:{idOrganizacieImport} - {nazovOrganizacieImport} FA:{cisloFaImport} zavediem ju ")
					End If

					RootSaldoLINQ.Organizacia = odberatel2
					RootSaldoLINQ.Vfp_Apol = True
					RootSaldoLINQ.CisloDokladu = cisloFaLong
					RootSaldoLINQ.CisloOP = cisloOpImport

					If Not String.IsNullOrEmpty(uzivatel) Then
						RootSaldoLINQ.Zodpovedny = uof.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno=?", uzivatel))
					End If
					If Not String.IsNullOrEmpty(marzaImport) Then
						RootSaldoLINQ.MarzaDokladu = GetCDec(marzaImport)
					End If

					RootSaldoLINQ.ManualneZadane = True

					RootSaldoLINQ.Agenda = RootTyp.Item1
					RootSaldoLINQ.Typ = RootTyp.Item2

					' An agenda given in the sheet overrides the agenda derived from the type.
					If agendaNorritecImport.IsEmpty Then
					Else
						RootSaldoLINQ.Agenda = RootAgenda		'Nastavujem to co zadali v prilohe
					End If

					RootSaldoLINQ.Datum = datumVystaveniaImport

					' Without a due-date column the due date equals the issue date.
					If Not DatumSplat.IsEmpty Then
						RootSaldoLINQ.DatumSplatnosti = datumSplatnost
					Else
						RootSaldoLINQ.DatumSplatnosti = datumVystaveniaImport
					End If

					RootSaldoLINQ.Predpis = sumaDec
					RootSaldoLINQ.CmPredpis = sumaZahDec

					If sumaZahDec <> 0 Then
						RootSaldoLINQ.CudziaMena = True
						RootSaldoLINQ.Mena = menaUhraZah
						' sumaDec is nonzero inside this block, so the division cannot fail: 400
						' foreign over 10000 domestic gives a rate of 0.04.
						RootSaldoLINQ.Kurz = sumaZahDec / sumaDec
					End If

					RootSaldoLINQ.Dph = DPHImport

					' IIf evaluates both branches; with an empty variable symbol and invoice
					' 2024001 the result is "2024001".
					RootSaldoLINQ.VarSymbol = IIf(varSymbolImport.IsEmpty, cisloFaLong, varSymbolImport).ToString()

					If Not ucetFaImport.IsEmpty Then		'fa
						saldoUcet = uof.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", ucetFaImport))
						If Not saldoUcet Is Nothing Then
							RootSaldoLINQ.Ucet = saldoUcet
						End If
					End If

					' The first charge item is created once and then refreshed from the balance on
					' every import of the row.
					Dim PrvyPredpis As tSaldoPol = RootSaldoLINQ.PrvyPredpis

					If PrvyPredpis Is Nothing Then

						PrvyPredpis = New tSaldoPol(uof)
						PrvyPredpis.Typ = eSaldoPolTyp.Predpis
						PrvyPredpis.Saldo = RootSaldoLINQ
						RootSaldoLINQ.Polozky.Add(PrvyPredpis)
					End If

					' Takes this row's account lookup, which is Nothing when no account column
					' value matched.
					PrvyPredpis.Ucet = saldoUcet
					PrvyPredpis.Predpis = RootSaldoLINQ.Predpis
					PrvyPredpis.CmPredpis = RootSaldoLINQ.CmPredpis
					PrvyPredpis.Mena = RootSaldoLINQ.Mena
					PrvyPredpis.CudziaMena = RootSaldoLINQ.CudziaMena
					PrvyPredpis.CisloDokladu = RootSaldoLINQ.CisloDokladu
					PrvyPredpis.Poznamka = PoznamkaImport
					PrvyPredpis.Datum = RootSaldoLINQ.Datum
				End If


				If RootSaldoLINQ Is Nothing Then
					' In invoice-number mode a row without a balance is skipped only if it has a
					' domestic payment; otherwise it reaches the commit with nothing changed.
					If Not prazdneId Then
						If uhra <> 0 Then
							zapisLogovyRiadok($"&CRiadok {j}.K úhrade neviem nájsť položku v salde 'ID org.:{idOrganizacieImport} - {nazovOrganizacieImport} FA:{cisloFaImport} úhrada:{uhra} dátum:{datumUhrady2}'")
							preskoceneZaznamy = preskoceneZaznamy + 1
							Continue For
						End If
					Else
						zapisLogovyRiadok($"&CRiadok {j}.K úhrade neviem nájsť položku v salde s variabilnym symbolom '{varSymbolImport}' ")
						preskoceneZaznamy = preskoceneZaznamy + 1
						Continue For
					End If
				Else
					If uhra <> 0 Or uhraZah <> 0 Then
						Dim uhradaImport As tSaldoPol

						uhradaImport = Nothing

						If Not prazdneId Then
							' Matching an existing payment by balance, ICO, amount and date keeps
							' a re-imported row from booking the same payment twice.
							uhradaImport = uof.FindObject(Of tSaldoPol)(CriteriaOperator.Parse($"{NameOf(tSaldoPol.Saldo)}.Oid=? and {NameOf(tSaldoPol.Saldo)}.{NameOf(tSaldo.Organizacia)}.{NameOf(tOrganizacia.ICO)} = ? and {NameOf(tSaldoPol.Uhrada)} = ? and {NameOf(tSaldoPol.Datum)} = ?", RootSaldoLINQ.Oid, idOrganizacieImport, uhra, datumUhrady2))
						Else
							'Doklad ma viac uhrad v salde osetrit aby ich to nevzalo 2x

							If eFormaUhrady = eTypUhrady.Tuzemska Then
								' Domestic payments match on the domestic amount and foreign ones
								' on the foreign amount, both on the same date.
								uhradaImport = uof.FindObject(Of tSaldoPol)(CriteriaOperator.Parse($"{NameOf(tSaldoPol.Saldo)}.Oid=? and {NameOf(tSaldoPol.Uhrada)} = ? and {NameOf(tSaldoPol.Datum)} = ?", RootSaldoLINQ.Oid, uhra, datumUhrady2))
							Else
								uhradaImport = uof.FindObject(Of tSaldoPol)(CriteriaOperator.Parse($"{NameOf(tSaldoPol.Saldo)}.Oid=? and {NameOf(tSaldoPol.CmUhrada)} = ?  and {NameOf(tSaldoPol.Datum)} = ?", RootSaldoLINQ.Oid, uhraZah, datumUhrady2))
							End If
						End If

						If uhradaImport Is Nothing Then
							uhradaImport = New tSaldoPol(uof)
							uhradaImport.Typ = eSaldoPolTyp.Úhrada
							uhradaImport.Saldo = RootSaldoLINQ
							RootSaldoLINQ.Polozky.Add(uhradaImport)

						Else
							' Runs only for an already existing foreign payment; the currencies
							' are compared by reference, so both must be the same object from this
							' unit of work.
							If prazdneId And (eFormaUhrady = eTypUhrady.Zahranicna_bez_KR Or eFormaUhrady = eTypUhrady.Zahranicna_s_KR) Then
								If menaUhraZah Is Nothing Then
									menaUhraZah = RootSaldoLINQ.Mena
								Else
									If menaUhraZah IsNot RootSaldoLINQ.Mena Then
										zapisLogovyRiadok($"&CRiadok {j}.Kód meny k úhrade '{menaUhraZah.KodMeny}' s variabilnym symbolom '{varSymbolImport}' sa musí zhodovať s kódom meny v salde '{RootSaldoLINQ.Mena.KodMeny}'  ")
										preskoceneZaznamy = preskoceneZaznamy + 1
										Continue For
									End If
								End If
							End If
						End If

						'nastavim formu uhrady priamo z prilohy podla druhu eFormaUhrady 
						formaUhradyImport = GetCellValue(sheet, j, FormaUhrady)

						' A non-numeric payment form becomes 0.
						If formaUhradyImport.IsNotEmpty Then
							Dim eFU3 As Integer
							Integer.TryParse(formaUhradyImport, eFU3)
							uhradaImport.FormaUhrady = eFU3
						Else
							' Without a sheet value the payment form is copied from a tDokladVE
							' document of the balance.
							If Not RootSaldoLINQ.Doklad Is Nothing Then
								If TypeOf RootSaldoLINQ.Doklad Is tDokladVE Then
									uhradaImport.FormaUhrady = CType(RootSaldoLINQ.Doklad, tDokladVE).FormaUhrady
								End If
							End If
						End If

						saldoUcetUhrada = Nothing

						If Not ucetUhradyImport.IsEmpty Then
							saldoUcetUhrada = uof.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", ucetUhradyImport))
							If saldoUcetUhrada IsNot Nothing Then
								uhradaImport.Ucet = saldoUcetUhrada
							End If
						End If

						Select Case eFormaUhrady
							Case eTypUhrady.Tuzemska
								uhradaImport.Uhrada = uhra

							Case eTypUhrady.Zahranicna_bez_KR
								uhradaImport.Uhrada = uhra
								uhradaImport.CmUhrada = uhraZah
								uhradaImport.Mena = menaUhraZah
								uhradaImport.Kurz = uhraZahKurz
							Case eTypUhrady.Zahranicna_s_KR
								If menaUhraZah Is Nothing Then
									' Throwing ends the whole import; rows committed before stay
									' saved.
									Throw New Exception("Suma úhrady v zahraničnej mene je vyplnená, kurz nie je vyplnený a ani mena - error - nedokážem nájsť kurz bez meny")
								Else
									' The rate from the currency's rate table for the payment date
									' replaces any rate given in the sheet.
									uhraZahKurz = menaUhraZah.DajKurzPreDatum(datumUhrady2)
									If uhraZahKurz = 0 Then
										zapisLogovyRiadok($"&CRiadok {j}. K úhrade v '{menaUhraZah.KodMeny}' s variabilnym symbolom '{varSymbolImport}' nie je definovaný kurz v kurzovom lístku ' pre datum {datumUhrady2}  ")
										Continue For
									Else
										' The domestic amount is derived from the foreign amount
										' and this rate, rounded to 2 decimals.
										uhradaImport.Uhrada = Matematicke.Round2(PrepoctyOasis.DajCenuZoZahranicnej(uhraZah, uhraZahKurz), 2)
										uhradaImport.CmUhrada = uhraZah
										uhradaImport.Mena = menaUhraZah
										uhradaImport.Kurz = uhraZahKurz
										uhradaImport.CudziaMena = True
									End If
								End If

						End Select

						uhradaImport.Datum = datumUhrady2
						uhradaImport.Poznamka = PoznamkaImport

						uhradaImport.DruhDokladu = VratDruhDokladu(druhDokladuImport, uof)

						ruckaCisloUhrady = GetCellValue(sheet, j, CisloDokladuUhrada)

						' An explicit payment document number wins; a non-numeric one becomes 0,
						' and without one the balance's number is used.
						If ruckaCisloUhrady.IsNotEmpty Then
							Dim cisloDokladuUhrady As Long
							Long.TryParse(ruckaCisloUhrady, cisloDokladuUhrady)
							uhradaImport.CisloDokladu = cisloDokladuUhrady
						Else
							uhradaImport.CisloDokladu = RootSaldoLINQ.CisloDokladu
						End If


						' Called only after amounts, currency, rate and date are set on the
						' payment item.
						If eFormaUhrady = eTypUhrady.Zahranicna_s_KR Then
							uhradaImport.AktualizujKR(True)
						End If

					End If

					If dobropisImport.IsNotEmpty Then
						' Only "1" marks a credit note; any other non-empty value clears the flag.
						RootSaldoLINQ.Dobropis = If(dobropisImport = "1", True, False)
					End If

				End If

			End If

			' Each row is saved on its own, so rows left with Continue For reach no commit in
			' their own iteration.
			uof.CommitChanges()

			uspesneImportovana = uspesneImportovana + 1

		Next j

		' Only the Pelvino path fills this list.
		If nenajdeneNorritec.IsNotEmpty Then
			Info.Vystraha($"Niektoré saldá neboli v aplikácií nájdené. Tieto úhrady neboli importované: {vbCrLf}{nenajdeneNorritec}")
		End If

		' Closes the log with the count of rows that reached the commit, then shows it.
		KoniecLogSubor(uspesneImportovana, False)
		ukazLogovySubor()

	End Sub

#End Region

End Class
