' Imports rows from an Excel sheet into the accounting data, covering cash journal items,
' accounting journal entries, depreciable asset cards, movements on depreciable assets, and other
' assets. RozhodniImport picks one import method from the import type and passes any type it does
' not handle to the base class. Each import method follows the same order: confirm with Otazocka,
' prepare the log with PripravLogSubor, and open the sheet with SetSheet. It then reads
' MaxPocetZaznamov, PrvyRiadokDat and the column settings from the XML node for that import, walks
' the row range with GetCellValue, and finds or creates objects in a unit of work. Finally it
' closes the log with the number of imported rows and shows it. The methods share the inherited
' objekt, oAplikaciaData, xDoc and sheet. Option Compare Text makes the = and Select Case string
' comparisons written in this file case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' Excel import that handles six import types itself and relies on the base ImportExcel for the
''' configuration, sheet, cell and log helpers.
''' </summary>
Friend Class ImportExcelJu
	Inherits ImportExcel

	''' <summary>
	''' Use this constructor for imports into an existing object: the cash journal item import
	''' writes into objekt and returns at once when it is Nothing.
	''' </summary>
	Public Sub New(lAplikaciaData As AplikaciaDataEcosun, lobjekt As XPObjectObneDor)
		MyBase.New(lAplikaciaData, lobjekt)
	End Sub

	''' <summary>
	''' Use this constructor for imports that work without a target object; those imports open their
	''' own UnitOfWorkEcoSun from oAplikaciaData.
	''' </summary>
	Public Sub New(lAplikaciaData As AplikaciaDataEcosun)
		MyBase.New(lAplikaciaData)
	End Sub

	''' <summary>
	''' Stores the type in nTypExcelImportu, then dispatches. sposobImportu is used only when the
	''' base class handles the type.
	''' </summary>
	Public Overrides Sub RozhodniImport(lTypExcelImportu As TypExcelImportu, sposobImportu As eSposobImportu)
		nTypExcelImportu = lTypExcelImportu

		Select Case lTypExcelImportu
			Case TypExcelImportu.XlsImportHS
				ImportXlsHospodarskeStrediska(OpenFileDialog)

			Case TypExcelImportu.XlsImportPuUctovnyDennik
				ImportXlsUctovnyDennik(OpenFileDialog)

			Case TypExcelImportu.XlsImportPenaznyDennikPol
				ImportXlsPolozkyPD(OpenFileDialog)

			Case TypExcelImportu.XlsImportPuMajetokOdpisovany
				ImportXlsMajetokOdpisovany(OpenFileDialog)

			Case TypExcelImportu.XlsImportPuMajetokOdpisovanyPohyby
				ImportXlsMajetokOdpisovanyPohyby(OpenFileDialog)

			Case TypExcelImportu.XlsImportPuMajetokOstatny
				ImportXlsMajetokOstatny(OpenFileDialog)

			Case Else
				MyBase.RozhodniImport(lTypExcelImportu, sposobImportu)
		End Select

		' CleanUp runs after whichever branch ran, including base handling and imports that
		' returned early.
		CleanUp()
	End Sub

	''' <summary>
	''' Appends cash journal items to the document held in objekt. The items are created in objekt's
	''' own unit of work and this method does not commit them, so saving stays with whoever owns
	''' that document.
	''' </summary>
	Private Sub ImportXlsPolozkyPD(ByVal dialog As OpenFileDialog)

		Dim oPD As tPenaznyDennikDoklad
		Dim oPDPolozka As tPenaznyDennik
		Dim rowDatum As String = vbNullString
		Dim rowVS As String = vbNullString
		Dim rowPrijem As String = vbNullString
		Dim rowVydaj As String = vbNullString
		Dim rowPrijemCM As String = vbNullString
		Dim rowVydajCM As String = vbNullString
		Dim strPoznamka As String = vbNullString

		' Without a target document there is nothing to append to, so the method returns before
		' asking or logging anything.
		If objekt Is Nothing Then Exit Sub
		If Not Otazocka(dialog, "PDDOKLADPOL") Then Exit Sub

		Dim rowPohyb As String = String.Empty

		PripravLogSubor()

		Dim pocetRiadkov As Integer = 0

		oPD = CType(objekt, tPenaznyDennikDoklad)
		oPDPolozka = Nothing

		' A document that holds exactly one item flagged PrazdnaPolozka has that item remembered
		' and renumbered to 0. It is deleted at the end only if at least one row was imported, so
		' a document that receives nothing keeps its placeholder.
		If oPD.Polozky.Count = 1 Then
			If CType(oPD.Polozky(0), tPenaznyDennik).PrazdnaPolozka Then
				oPDPolozka = CType(oPD.Polozky(0), tPenaznyDennik)
				oPDPolozka.Polozka = 0
			End If
		End If

		Dim xmlName As String = "ImportXLS/PDDOKLADPOL/"
		Dim xmlNameStlpce As String = $"{xmlName}Stlpce/"

		' When the sheet cannot be set, the method returns before any row is read or any item is
		' added.
		If Not SetSheet(dialog, xmlName, False) Then Exit Sub

		' CInt raises an exception when either setting is empty or not numeric, so both settings
		' must exist in the import configuration.
		Dim pocet_zaznamov As Integer = CInt(GetNodeValue(xDoc, xmlName, "MaxPocetZaznamov"))
		Dim prvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, xmlName, "PrvyRiadokDat"))

		Dim rowDatumnode As String = GetNodeValue(xDoc, xmlNameStlpce, "Datum")
		Dim rowPohybnode As String = GetNodeValue(xDoc, xmlNameStlpce, "Pohyb")
		Dim rowVSnode As String = GetNodeValue(xDoc, xmlNameStlpce, "VS")
		Dim rowPrijemnode As String = GetNodeValue(xDoc, xmlNameStlpce, "Prijem")
		Dim rowPrijemCMnode As String = GetNodeValue(xDoc, xmlNameStlpce, "PrijemCM")
		Dim rowVydajnode As String = GetNodeValue(xDoc, xmlNameStlpce, "Vydaj")
		Dim rowVydajCMnode As String = GetNodeValue(xDoc, xmlNameStlpce, "VydajCM")
		Dim rowPoznamkanode As String = GetNodeValue(xDoc, xmlNameStlpce, "Poznamka")
		rowPohyb = String.Empty
		rowVS = String.Empty
		rowPrijem = String.Empty
		rowVydaj = String.Empty
		rowPrijemCM = String.Empty
		rowVydajCM = String.Empty
		rowDatum = String.Empty
		strPoznamka = String.Empty

		' Sets the helper sums to the journal's currency and recalculates them for the document
		' before new items arrive. WriteLog is switched off for the whole import.
		Dim lUow = CType(objekt.Uow, UnitOfWorkEcoSun)
		lUow.PomocneSucty.NastavPomocneSuctyMena(oPD.AgendaDennik.Mena)
		lUow.PomocneSucty.PrepocetSumyPD(oPD)
		lUow.WriteLog = False

		' The row loop below is inclusive at both ends, so it visits MaxPocetZaznamov + 1 rows.
		' For example, PrvyRiadokDat 2 and MaxPocetZaznamov 100 give rows 2 through 102.
		AplikaciaWin.SplashInit(pocet_zaznamov, My.Resources.Pro_ImportExcelJu_ImportDatZExcelu, My.Resources.Pro_ImportExcelJu_PolozkyDokladuPD, "", True, False)

		'pre kazdy riadok xls
		For riadok As Integer = prvyRiadokDat To pocet_zaznamov + prvyRiadokDat

			' All cells of the row are read up front. Prijem and Vydaj are re-read from the sheet
			' later only to write the log text.
			AplikaciaWin.SplashUpdate(String.Format(My.Resources.Pro_ImportExcelJu_RiadokC0, riadok), "", riadok, False)
			rowVS = GetCellValue(sheet, riadok, rowVSnode)
			rowPrijem = GetCellValue(sheet, riadok, rowPrijemnode)
			rowVydaj = GetCellValue(sheet, riadok, rowVydajnode)
			rowPrijemCM = GetCellValue(sheet, riadok, rowPrijemCMnode)
			rowVydajCM = GetCellValue(sheet, riadok, rowVydajCMnode)
			rowDatum = GetCellValue(sheet, riadok, rowDatumnode)
			strPoznamka = GetCellValue(sheet, riadok, rowPoznamkanode)
			rowPohyb = GetCellValue(sheet, riadok, rowPohybnode)

			' A row with all four amount cells empty is skipped without ending the loop, so gaps
			' in the sheet are allowed and the loop always runs to the end of the range.
			If ExtensionsString.IsEmpty(rowPrijem) AndAlso
				ExtensionsString.IsEmpty(rowPrijemCM) AndAlso
				ExtensionsString.IsEmpty(rowVydaj) AndAlso
				ExtensionsString.IsEmpty(rowVydajCM) Then
				Continue For
			End If

			'na 1. riadku musim overit ci nie su prazdne
			If riadok = 1 Then
				' This block runs only when the data row number is 1. That row is imported only
				' when the loop below sets bolaPrazdnaHodnota while testing the configured column
				' identifiers of the four amount columns.
				Dim teststr As String = String.Empty
				Dim bolaPrazdnaHodnota As Boolean = False

				For Each teststr In {rowPrijemnode, rowVydajnode, rowPrijemCMnode, rowVydajCMnode}
					If String.IsNullOrWhiteSpace(teststr) AndAlso IsNumeric(teststr) Then

						bolaPrazdnaHodnota = True
						Exit For
					End If
				Next

				If Not bolaPrazdnaHodnota Then Continue For
			End If

			' Each imported row becomes a new item in the same unit of work as the document,
			' linked to it through DennikDoklad.
			Dim lPenaznyDennik = New tPenaznyDennik(lUow)
			lPenaznyDennik.DennikDoklad = oPD


			' The movement classification is matched on DruhPohybu. When no match exists the item
			' gets Nothing, and nothing is created.
			If ExtensionsString.IsNotEmpty(rowPohyb) Then
				lPenaznyDennik.PohybClenenie = lUow.Query(Of tPohybCleneniePenaznyDennik)().FirstOrDefault(Function(p) p.DruhPohybu = rowPohyb)
			End If

			lPenaznyDennik.VS = rowVS

			' A Prijem or Vydaj value that cannot be converted is logged with the row number and
			' the raw cell text. The field keeps its default and the row is still imported.
			Try
				lPenaznyDennik.Prijem = GetCDec(rowPrijem)
			Catch ex As Exception
				zapisLogovyRiadok(String.Format(My.Resources.Pro_ImportExcelJu_CRiadokC0PrijemSHodnotou1NieJe, riadok, GetCellValue(sheet, riadok, rowPrijemnode)))
			End Try
			Try
				lPenaznyDennik.Vydaj = GetCDec(rowVydaj)
			Catch ex As Exception
				zapisLogovyRiadok(String.Format(My.Resources.Pro_ImportExcelJu_CRiadokC0VydajSHodnotou1NieJe, riadok, GetCellValue(sheet, riadok, rowVydajnode)))
			End Try

			Try
				lPenaznyDennik.Datum = GetCDate(rowDatum)
			Catch ex As Exception
				zapisLogovyRiadok(String.Format(My.Resources.Pro_ImportExcelJu_CRiadokC0Hodnotu1NieJeMoznePreviest, riadok, rowDatum))
			End Try
			' A date that is missing or cannot be converted leaves Date.MinValue, so the item
			' takes the document's date instead.
			If lPenaznyDennik.Datum = Date.MinValue Then
				lPenaznyDennik.Datum = oPD.Datum
			End If

			' This is the foreign-currency branch, entered when either currency-amount cell has a
			' value. Because Or is used, both tests are always evaluated.
			If Not (String.IsNullOrEmpty(rowPrijemCM)) Or Not (String.IsNullOrEmpty(rowVydajCM)) Then
				'nastavovanie kurzu podla datumu z excelu ak je zadany
				If Not String.IsNullOrEmpty(rowDatum) AndAlso GetCDate(rowDatum) <> Nothing AndAlso lPenaznyDennik.DennikDoklad?.AgendaDennik?.Mena IsNot Nothing Then
					Dim lKurz = lPenaznyDennik.DennikDoklad.AgendaDennik.Mena.DajKurzPreDatum(GetCDate(rowDatum))

					If lKurz <> 0D Then
						lPenaznyDennik.DennikDoklad.Kurz = lKurz
					End If
				End If

				' These two conversions have no Try block. A currency amount that cannot be
				' converted raises an exception out of the import, and items already added stay in
				' the unit of work.
				lPenaznyDennik.PrijemCM = GetCDec(rowPrijemCM)
				lPenaznyDennik.VydajCM = GetCDec(rowVydajCM)

				'prekopiruje hodnotu do polozky pre rovnake meny
				lPenaznyDennik.NastavPohybyPrijemCM()

				'pre rovnake vstupne meny 
				'NastavPohybyPrijemCM() su nastavene uz aj hodnoty Prijem, Vydaj
				'takze na ne prepisat pred importom

				If lPenaznyDennik.PrijemCM <> 0D And lPenaznyDennik.PrijemCM = lPenaznyDennik.Prijem Then
					Try
						lPenaznyDennik.Prijem = GetCDec(rowPrijem)
					Catch ex As Exception
						zapisLogovyRiadok(String.Format(My.Resources.Pro_ImportExcelJu_CRiadokC0PrijemSHodnotou1NieJe, riadok, GetCellValue(sheet, riadok, rowPrijemnode)))
					End Try
				End If
				' Same rule for the expense side: a nonzero VydajCM that equals Vydaj after the
				' copy has Vydaj restored from the sheet.
				If lPenaznyDennik.VydajCM <> 0D And lPenaznyDennik.VydajCM = lPenaznyDennik.Vydaj Then
					Try
						lPenaznyDennik.Vydaj = GetCDec(rowVydaj)
					Catch ex As Exception
						zapisLogovyRiadok(String.Format(My.Resources.Pro_ImportExcelJu_CRiadokC0VydajSHodnotou1NieJe, riadok, GetCellValue(sheet, riadok, rowVydajnode)))
					End Try
				End If

			End If

			' An empty note cell leaves whatever note the new item already has.
			If Not String.IsNullOrEmpty(strPoznamka) Then
				lPenaznyDennik.Poznamka = strPoznamka
			End If

			' pocetRiadkov counts only rows that reached this point. Skipped rows are not counted.
			oPD.Polozky.Add(lPenaznyDennik)
			pocetRiadkov += 1

		Next

		' The placeholder item is removed only after real items exist, so the document is never
		' left with no items because of this import.
		If pocetRiadkov > 0 Then
			If oPDPolozka IsNot Nothing Then
				oPDPolozka.Delete()
			End If
		End If

		' The log is closed with the count of added items and then shown to the user.
		KoniecLogSubor(pocetRiadkov, False)

		ukazLogovySubor()
	End Sub

	''' <summary>
	''' Imports accounting journal entries into new or existing journal documents. Each row is
	''' committed separately in a unit of work of its own.
	''' </summary>
	Private Sub ImportXlsUctovnyDennik(ByVal dialog As OpenFileDialog)

		Dim pocetRiadkov As Integer
		Dim pocetPrazdnychRiadkov As Integer
		Dim oDokladRiadok As tDennikDoklad

		If Not Otazocka(dialog, My.Resources.Pro_ImportExcelJu_UctovnyDennik) Then Exit Sub

		PripravLogSubor()

		' In this method the names are reversed compared with the other imports: xmlNameStlpce
		' holds the base path and xmlName holds the path of the column settings.
		Dim xmlNameStlpce As String = "ImportXLS/PuUctovnyDennik/"
		Dim xmlName As String = String.Format("{0}Stlpce/", xmlNameStlpce)

		If Not SetSheet(dialog, xmlNameStlpce, False) Then
			Exit Sub
		End If

		Dim pocet_zaznamov As Integer = CInt(GetNodeValue(xDoc, xmlNameStlpce, "MaxPocetZaznamov"))
		Dim prvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, xmlNameStlpce, "PrvyRiadokDat"))
		Dim rowPocStavnode As String = GetNodeValue(xDoc, xmlName, "PocStav")
		Dim rowDatumnode As String = GetNodeValue(xDoc, xmlName, "Datum")
		Dim rowDruhDokladunode As String = GetNodeValue(xDoc, xmlName, "DruhDokladu")
		Dim rowCisloDokladunode As String = GetNodeValue(xDoc, xmlName, "CisloDokladu")
		Dim rowSumaMDnode As String = GetNodeValue(xDoc, xmlName, "SumaMD")
		Dim rowSumaDLnode As String = GetNodeValue(xDoc, xmlName, "SumaDL")
		Dim rowUcetAnalytikanode As String = GetNodeValue(xDoc, xmlName, "UcetAnalytika")
		Dim rowHSnode As String = GetNodeValue(xDoc, xmlName, "HS")
		Dim rowZakazkanode As String = GetNodeValue(xDoc, xmlName, "Zakazka")
		Dim rowOrganizaciaICOnode As String = GetNodeValue(xDoc, xmlName, "OrganizaciaICO")
		Dim rowOrganizaciaNazovnode As String = GetNodeValue(xDoc, xmlName, "OrganizaciaNazov")
		Dim rowPoznamkanode As String = GetNodeValue(xDoc, xmlName, "Poznamka")

		' These flags are overwritten by the mode test below. poc_stav True means two journal
		' lines per row, and JeImportMD_DLstlpec False means no row is imported.
		Dim JeImportMD_DLstlpec As Boolean = True
		Dim poc_stav As Boolean = False

		Dim eanPolozky As String = GetNodeValue(xDoc, xmlName, "EanPolozky")


		Dim colSuma As String = GetNodeValue(xDoc, xmlName, "Suma")
		Dim colUcetAnalytikaMD As String = GetNodeValue(xDoc, xmlName, "UcetAnalytikaMD")
		Dim colUcetAnalytikaDL As String = GetNodeValue(xDoc, xmlName, "UcetAnalytikaDL")

		' The column configuration decides the mode. With separate MD and DL account columns, each
		' row yields a debit line and a credit line. With one account column plus SumaMD and
		' SumaDL, each row yields a single line carrying both sides. Any other layout is only
		' logged.
		If JeImportJZ(rowDatumnode, rowDruhDokladunode, rowCisloDokladunode, rowSumaMDnode, rowSumaDLnode, rowUcetAnalytikanode, colSuma, colUcetAnalytikaMD, colUcetAnalytikaDL) Then
			poc_stav = True
			JeImportMD_DLstlpec = True
		ElseIf JeImportZZ(rowDatumnode, rowDruhDokladunode, rowCisloDokladunode, rowSumaMDnode, rowSumaDLnode, rowUcetAnalytikanode, colSuma, colUcetAnalytikaMD, colUcetAnalytikaDL) Then
			poc_stav = False
			JeImportMD_DLstlpec = True
		Else

			' The message depends on the cause: a missing document kind, document number or date
			' column, or a mix of amount and account columns that fits neither mode.
			If ExtensionsString.IsEmpty(rowDruhDokladunode) Or ExtensionsString.IsEmpty(rowCisloDokladunode) Or ExtensionsString.IsEmpty(rowDatumnode) Then

				zapisLogovyRiadok(My.Resources.Pro_ImportExcelJu_CStlpceMusiaBytZadaneCisloDokladuDruhDokladuDatumRiadku)
			Else
				zapisLogovyRiadok(My.Resources.Pro_ImportExcelJu_CImportMozeBytZadefinovanyTromiSposobmi1ZadanyUcetA)
			End If

			' BolaChybaNejaka marks the failed configuration. The loop below is skipped, so the
			' log closes with zero rows.
			BolaChybaNejaka = 1
			poc_stav = False
			JeImportMD_DLstlpec = False
		End If

		If ExtensionsString.IsEmpty(rowDruhDokladunode) Or
			  ExtensionsString.IsEmpty(rowCisloDokladunode) Or
			  ExtensionsString.IsEmpty(rowDatumnode) Or
			  ExtensionsString.IsEmpty(rowSumaMDnode) Or
			  ExtensionsString.IsEmpty(rowSumaDLnode) Or
			  ExtensionsString.IsEmpty(rowUcetAnalytikanode) Then
		End If

		Dim spracovanyRiadok As Integer = 0

		If JeImportMD_DLstlpec Then

			Dim rowDatum As Date
			Dim rowCisloDokladu As Long

			Dim rowDruhDokladu As String = ""
			Dim rowSumaMD As Decimal
			Dim rowSumaDL As Decimal
			Dim rowUcetAnalytika As String = ""
			Dim rowOrganizaciaICO As String = ""
			Dim rowOrganizaciaNazov As String = ""
			Dim rowPocStav As Boolean
			Dim colUcetAnalytikaMDstr As String = ""
			Dim colUcetAnalytikaDLstr As String = ""


			' A fresh unit of work is used, and it is committed after every row, so rows imported
			' before a failure or a cancel stay saved.
			Dim lUow = New UnitOfWorkEcoSun(oAplikaciaData)

			lUow.WriteLog = False

			AplikaciaWin.SplashInit(pocet_zaznamov, My.Resources.Pro_ImportExcelJu_ImportDatZExcelu, My.Resources.Pro_ImportExcelJu_NadpisUctovnehoDennika, "", True, True)

			'pre kazdy riadok xls
			For riadok As Integer = prvyRiadokDat To pocet_zaznamov + prvyRiadokDat

				' A cancel from the progress window ends the loop after the last committed row.
				' The flag is reset so that the next import does not stop at once.
				If PomocneFunkcie.ProgressCancelled Then
					PomocneFunkcie.ProgressCancelled = False
					Exit For
				End If

				spracovanyRiadok = riadok

				AplikaciaWin.SplashUpdate(String.Format(My.Resources.Pro_ImportExcelJu_RiadokC0, riadok), "", riadok, False)
				' An empty document number together with an empty document kind marks the end of
				' data, so the import stops here, unlike the cash journal import, which skips such
				' rows.
				Dim rowCisloDokladuStr = GetCellValue(sheet, riadok, rowCisloDokladunode)
				rowDruhDokladu = GetCellValue(sheet, riadok, rowDruhDokladunode)
				'ak je prazdne cislo dokladu a prazdny druh dokladu skoncim import
				If ExtensionsString.IsEmpty(rowCisloDokladuStr) And ExtensionsString.IsEmpty(rowDruhDokladu) Then
					pocetPrazdnychRiadkov += 1
					Exit For
				End If

				' A number, date or amount that cannot be converted is logged with its raw cell
				' text. Only that row is skipped, and pocetPrazdnychRiadkov counts it.
				Try
					rowCisloDokladu = CLng(rowCisloDokladuStr)
				Catch ex As Exception
					zapisLogovyRiadok(String.Format(My.Resources.Pro_ImportExcelJu_CCisloDokladu0JeVNespravnomFormate, GetCellValue(sheet, riadok, rowCisloDokladunode)))
					pocetPrazdnychRiadkov += 1
					Continue For
				End Try

				Try
					rowDatum = GetCDate(GetCellValue(sheet, riadok, rowDatumnode))
				Catch ex As Exception
					zapisLogovyRiadok(String.Format(My.Resources.Pro_ImportExcelJu_CDatum0JeVNespravnomFormate, GetCellValue(sheet, riadok, rowDatumnode)))
					pocetPrazdnychRiadkov += 1
					Continue For
				End Try
				Try
					rowSumaMD = GetCDec(GetCellValue(sheet, riadok, rowSumaMDnode))
				Catch ex As Exception
					zapisLogovyRiadok(String.Format(My.Resources.Pro_ImportExcelJu_CSuma0JeVNespravnomFormate, GetCellValue(sheet, riadok, rowSumaMDnode)))
					pocetPrazdnychRiadkov += 1
					Continue For
				End Try

				Try
					rowSumaDL = GetCDec(GetCellValue(sheet, riadok, rowSumaDLnode))
				Catch ex As Exception
					zapisLogovyRiadok(String.Format(My.Resources.Pro_ImportExcelJu_CSuma0JeVNespravnomFormate, GetCellValue(sheet, riadok, rowSumaDLnode)))
					pocetPrazdnychRiadkov += 1
					Continue For
				End Try

				Dim sumaRiadku As Decimal

				' The Suma cell is converted on every row in both modes, so a value there that
				' cannot be converted skips the row.
				Try
					sumaRiadku = GetCDec(GetCellValue(sheet, riadok, colSuma))
				Catch ex As Exception
					zapisLogovyRiadok(String.Format(My.Resources.Pro_ImportExcelJu_CSuma0JeVNespravnomFormate, GetCellValue(sheet, riadok, colSuma)))
					pocetPrazdnychRiadkov += 1
					Continue For
				End Try

				rowUcetAnalytika = GetCellValue(sheet, riadok, rowUcetAnalytikanode)
				rowOrganizaciaICO = GetCellValue(sheet, riadok, rowOrganizaciaICOnode)
				rowOrganizaciaNazov = GetCellValue(sheet, riadok, rowOrganizaciaNazovnode)
				' The PocStav cell is read as a Boolean. When true, the row is treated as an
				' opening balance and placed in period 0.
				rowPocStav = ExtensionsString.ToBoolean(GetCellValue(sheet, riadok, rowPocStavnode))

				colUcetAnalytikaMDstr = GetCellValue(sheet, riadok, colUcetAnalytikaMD)
				colUcetAnalytikaDLstr = GetCellValue(sheet, riadok, colUcetAnalytikaDL)

				' Account codes, ICO and name are trimmed before lookups so that spaces around the
				' cell text do not prevent a match.
				If Not String.IsNullOrEmpty(rowUcetAnalytika) Then
					rowUcetAnalytika = rowUcetAnalytika.Trim()
				End If

				If Not String.IsNullOrEmpty(colUcetAnalytikaMDstr) Then
					colUcetAnalytikaMDstr = colUcetAnalytikaMDstr.Trim()
				End If

				If Not String.IsNullOrEmpty(colUcetAnalytikaDLstr) Then
					colUcetAnalytikaDLstr = colUcetAnalytikaDLstr.Trim()
				End If


				If Not String.IsNullOrEmpty(rowOrganizaciaICO) Then
					rowOrganizaciaICO = rowOrganizaciaICO.Trim()
				End If
				If Not String.IsNullOrEmpty(rowOrganizaciaNazov) Then
					rowOrganizaciaNazov = rowOrganizaciaNazov.Trim()
				End If

				' The period is the month of the row's date, or 0 for an opening balance. For
				' example, a date in March gives period 3. Because the period is part of the
				' document key, the same number and kind in different months gives separate
				' documents.
				Dim rowObdobie = rowDatum.Month
				If rowPocStav Then
					rowObdobie = 0
				End If

				' Values longer than the tOrganizacia property size are cut to that size before
				' the lookup. For example, with a size of 12, a 15-character ICO keeps its first
				' 12 characters.
				If rowOrganizaciaICO IsNot Nothing AndAlso rowOrganizaciaICO.Length > oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), NameOf(tOrganizacia.ICO), False) Then
					rowOrganizaciaICO = Left(rowOrganizaciaICO, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), NameOf(tOrganizacia.ICO), False))
				End If

				If rowOrganizaciaNazov IsNot Nothing AndAlso rowOrganizaciaNazov.Length > oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), NameOf(tOrganizacia.Nazov), False) Then
					rowOrganizaciaNazov = Left(rowOrganizaciaNazov, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), NameOf(tOrganizacia.Nazov), False))
				End If

				' The document is looked up by number, trimmed kind and period. Several rows with
				' the same key add lines to one document.
				oDokladRiadok = NajdiAleboVytvorDoklad(lUow, rowCisloDokladu, rowDruhDokladu.Trim(), rowObdobie)


				' Single-line mode: one journal line carries both MaDat and Dal from the sheet and
				' uses the single account column.
				If Not poc_stav Then
					'------------------------denny riadok 1------------------------
					Dim oDennikMD As tDennik = Nothing

					If oDennikMD Is Nothing Then
						oDennikMD = New tDennik(lUow)
						oDennikMD.DennikDoklad = oDokladRiadok
						oDennikMD.Datum = rowDatum
						oDennikMD.MaDat = rowSumaMD
						oDennikMD.Dal = rowSumaDL
						oDennikMD.Ucet = NajdiAleboVytvorUcet(lUow, rowUcetAnalytika)
						oDennikMD.Agenda = eDennikAgenda.Uctovny
						' For an opening balance, the document's automatic period is switched off
						' and both the document and the line are forced into period 0.
						If rowPocStav Then
							oDennikMD.DennikDoklad.AutoObdobie = False
							oDennikMD.DennikDoklad.ObdobieMesiac = 0
							oDennikMD.ObdobieMesiac = 0
						End If
					End If

					oDennikMD.HS = NajdiAleboVytvorHS(lUow, GetCellValue(sheet, riadok, rowHSnode))
					oDennikMD.Zakazka = NajdiAleboVytvorZakazku(lUow, GetCellValue(sheet, riadok, rowZakazkanode))
					' The organization is looked up by ICO first and by name only when ICO is
					' empty. It is never created, so with no match the line has no organization.
					If Not String.IsNullOrEmpty(rowOrganizaciaICO) Then
						oDennikMD.Organizacia = lUow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICO = ?", rowOrganizaciaICO))
					ElseIf Not String.IsNullOrEmpty(rowOrganizaciaNazov) Then
						oDennikMD.Organizacia = lUow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ?", rowOrganizaciaNazov))
					End If
					oDennikMD.Poznamka = GetCellValue(sheet, riadok, rowPoznamkanode)


				Else
					'------------------------denny riadok 1------------------------
					Dim oDennikMD1 As tDennik = Nothing

					If oDennikMD1 Is Nothing Then
						oDennikMD1 = New tDennik(lUow)
						oDennikMD1.DennikDoklad = oDokladRiadok
						' When a Suma column is configured, the same amount goes to both lines.
						' For example, Suma 500 gives MaDat 500 on the MD account and Dal 500 on
						' the DL account. Without a Suma column, the lines take SumaMD and SumaDL.
						Dim hodnotaSumaMD As Decimal = If(ExtensionsString.IsEmpty(colSuma), rowSumaMD, sumaRiadku)
						oDennikMD1 = DajRiadokDennika(oDennikMD1, rowDatum, hodnotaSumaMD, 0D, colUcetAnalytikaMDstr, lUow, rowPocStav, rowHSnode, riadok, rowZakazkanode, rowOrganizaciaICO, rowOrganizaciaNazov, rowPoznamkanode)
					End If


					'------------------------denny riadok 2------------------------
					Dim oDennikDL As tDennik = Nothing

					If oDennikDL Is Nothing Then
						oDennikDL = New tDennik(lUow)
						oDennikDL.DennikDoklad = oDokladRiadok
						Dim hodnotaSumaDL As Decimal = If(ExtensionsString.IsEmpty(colSuma), rowSumaDL, sumaRiadku)
						'nastaveni polozek denniku
						oDennikDL = DajRiadokDennika(oDennikDL, rowDatum, 0D, hodnotaSumaDL, colUcetAnalytikaDLstr, lUow, rowPocStav, rowHSnode, riadok, rowZakazkanode, rowOrganizaciaICO, rowOrganizaciaNazov, rowPoznamkanode)
					End If

				End If

				' Committing per row makes each row's document, accounts, cost centres and orders
				' visible to the lookups of the next row.
				lUow.CommitChanges()
				pocetRiadkov += 1
			Next

			' The progress window is closed only on this path, which is entered when the column
			' configuration matched a mode.
			AplikaciaWin.SplashClose(False)

		End If

		KoniecLogSubor(pocetRiadkov, False)

		ukazLogovySubor()
	End Sub

	''' <summary>
	''' Requires the document kind, number and date columns. It also requires either a Suma column
	''' alone or both SumaMD and SumaDL without Suma, together with separate MD and DL account
	''' columns and no single account column.
	''' </summary>
	Private Shared Function JeImportJZ(colDatum As String, colDruhDokladu As String, colCisloDokladu As String, colSumaMD As String, colSumaDL As String, colUcetAnalytika As String, colSuma As String, colUcetAnalytikaMD As String, colUcetAnalytikaDL As String) As Boolean
		Dim blnJeImportJZ As Boolean = (ExtensionsString.IsNotEmpty(colDruhDokladu) And ExtensionsString.IsNotEmpty(colCisloDokladu) And ExtensionsString.IsNotEmpty(colDatum)) _
		                               And ((ExtensionsString.IsNotEmpty(colSuma) And ExtensionsString.IsEmpty(colSumaMD) And ExtensionsString.IsEmpty(colSumaDL)) Or (ExtensionsString.IsEmpty(colSuma) And ExtensionsString.IsNotEmpty(colSumaMD) And ExtensionsString.IsNotEmpty(colSumaDL))) _
		                               And ((ExtensionsString.IsEmpty(colUcetAnalytika) And ExtensionsString.IsNotEmpty(colUcetAnalytikaMD) And ExtensionsString.IsNotEmpty(colUcetAnalytikaDL)))

		Return blnJeImportJZ
	End Function

	''' <summary>
	''' Requires the document kind, number and date columns, SumaMD and SumaDL without Suma, and a
	''' single account column with both separate account columns empty.
	''' </summary>
	Private Shared Function JeImportZZ(colDatum As String, colDruhDokladu As String, colCisloDokladu As String, colSumaMD As String, colSumaDL As String, colUcetAnalytika As String, colSuma As String, colUcetAnalytikaMD As String, colUcetAnalytikaDL As String) As Boolean
		Dim blnJeImportZZ As Boolean = (ExtensionsString.IsNotEmpty(colDruhDokladu) And ExtensionsString.IsNotEmpty(colCisloDokladu) And ExtensionsString.IsNotEmpty(colDatum)) _
		                               And ((ExtensionsString.IsEmpty(colSuma) And ExtensionsString.IsNotEmpty(colSumaMD) And ExtensionsString.IsNotEmpty(colSumaDL))) _
		                               And ((ExtensionsString.IsNotEmpty(colUcetAnalytika) And ExtensionsString.IsEmpty(colUcetAnalytikaMD) And ExtensionsString.IsEmpty(colUcetAnalytikaDL)))

		Return blnJeImportZZ
	End Function

	''' <summary>
	''' Fills the given line in place and returns the same instance. The account, cost centre and
	''' order are found or created, while the organization is only looked up. The cost centre, order
	''' and note cells are read again from the sheet using row index pi.
	''' </summary>
	Private Function DajRiadokDennika(priadokDennika As tDennik, pDatum As Date, pSumaMD As Decimal, pSumaDL As Decimal, pUcet As String, puow As UnitOfWorkEcoSun, ppocstav As Boolean, pcolHS As String, pi As Integer, pcolZakazka As String, prowOrganizaciaICO As String, prowOrganizaciaNazov As String, pcolPoznamka As String) As tDennik

		Dim rowDennik As tDennik = priadokDennika

		rowDennik.Datum = pDatum
		rowDennik.MaDat = pSumaMD
		rowDennik.Dal = pSumaDL
		rowDennik.Ucet = NajdiAleboVytvorUcet(puow, pUcet)
		If ppocstav Then
			rowDennik.DennikDoklad.AutoObdobie = False
			rowDennik.DennikDoklad.ObdobieMesiac = 0
			rowDennik.ObdobieMesiac = 0
		End If

		rowDennik.HS = NajdiAleboVytvorHS(puow, GetCellValue(sheet, pi, pcolHS))
		rowDennik.Zakazka = NajdiAleboVytvorZakazku(puow, GetCellValue(sheet, pi, pcolZakazka))
		If Not String.IsNullOrEmpty(prowOrganizaciaICO) Then
			rowDennik.Organizacia = puow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICO = ?", prowOrganizaciaICO))
		ElseIf Not String.IsNullOrEmpty(prowOrganizaciaNazov) Then
			rowDennik.Organizacia = puow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ?", prowOrganizaciaNazov))
		End If

		rowDennik.Poznamka = GetCellValue(sheet, pi, pcolPoznamka)

		Return rowDennik

	End Function


	' Importe Odpisovane majetky
	' -------------------------------------------------------------

	Private Sub ImportXlsMajetokOdpisovany(ByVal dialog As OpenFileDialog)

		' Holds the cell read from the column configured as CisloHS. It is used only to link an
		' existing HS.
		Dim eanPolozky As String

		' Creates or updates depreciable asset cards keyed by evidence number. Each row is
		' committed separately.
		If Not Otazocka(dialog, My.Resources.Pro_ImportExcelJu_OdpisovanyMajetok) Then Exit Sub

		PripravLogSubor()

		Dim pocetRiadkov As Integer = 0

		Dim xmlName As String = "ImportXLS/PuMajetokOdpisovany/"
		Dim xmlNameStlpce As String = $"{xmlName}Stlpce/"

		If Not SetSheet(dialog, xmlName, False) Then Exit Sub

		Dim pocet_zaznamov As Integer = CInt(GetNodeValue(xDoc, xmlName, "MaxPocetZaznamov"))
		Dim prvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, xmlName, "PrvyRiadokDat"))

		Dim rowEvidencneCislonode As String = GetNodeValue(xDoc, xmlNameStlpce, "EvidencneCislo")
		Dim rowTypnode As String = GetNodeValue(xDoc, xmlNameStlpce, "Typ")
		Dim rowDruhnode As String = GetNodeValue(xDoc, xmlNameStlpce, "Druh")
		Dim rowNaznode As String = GetNodeValue(xDoc, xmlNameStlpce, "Nazov")
		Dim rowPopisnode As String = GetNodeValue(xDoc, xmlNameStlpce, "Popis")
		Dim rowZodpovednynode As String = GetNodeValue(xDoc, xmlNameStlpce, "Zodpovedny")
		Dim rowUcetMajetkunode As String = GetNodeValue(xDoc, xmlNameStlpce, "UcetMajetku")
		Dim rowUcetOpravoknode As String = GetNodeValue(xDoc, xmlNameStlpce, "UcetOpravok")
		Dim rowUcetOdpisovnode As String = GetNodeValue(xDoc, xmlNameStlpce, "UcetOdpisov")
		Dim rowDatumnadobudnutianode As String = GetNodeValue(xDoc, xmlNameStlpce, "DatumNadobudnutia")
		Dim rowNeodpisovanynode As String = GetNodeValue(xDoc, xmlNameStlpce, "Neodpisovany")
		Dim rowVyrobcanode As String = GetNodeValue(xDoc, xmlNameStlpce, "Vyrobca")
		Dim rowRokvyrobynode As String = GetNodeValue(xDoc, xmlNameStlpce, "RokVyroby")
		Dim rowSkladnode As String = GetNodeValue(xDoc, xmlNameStlpce, "SkladCislo")
		Dim rowSkladovakartanode As String = GetNodeValue(xDoc, xmlNameStlpce, "SkladovaKartaCislo")
		Dim rowHsnode As String = GetNodeValue(xDoc, xmlNameStlpce, "CisloHS")


		Dim lUow As New UnitOfWorkEcoSun(oAplikaciaData)
		lUow.WriteLog = False

		AplikaciaWin.SplashInit(pocet_zaznamov, My.Resources.Pro_ImportExcelJu_ImportDatZExcelu, My.Resources.Pro_ImportExcelJu_OdpisovanyMajetok, "", True, False)


		For riadok As Integer = prvyRiadokDat To pocet_zaznamov + prvyRiadokDat

			AplikaciaWin.SplashUpdate(String.Format(My.Resources.Pro_ImportExcelJu_RiadokC0, riadok), "", riadok, False)

			' The first row with an empty evidence number ends the import. A value that is not
			' numeric makes CLng raise an exception, which ends the import with the earlier rows
			' already committed.
			If GetCellValue(sheet, riadok, rowEvidencneCislonode).Equals("") Then Exit For
			Dim rowEvidencneCislo As Long = CLng(GetCellValue(sheet, riadok, rowEvidencneCislonode))

			Dim rowTyp As String = GetCellValue(sheet, riadok, rowTypnode)
			Dim rowDruh As String = GetCellValue(sheet, riadok, rowDruhnode)
			Dim rowNazov As String = GetCellValue(sheet, riadok, rowNaznode)
			Dim rowPopis As String = GetCellValue(sheet, riadok, rowPopisnode)
			Dim rowZodpovedny As String = GetCellValue(sheet, riadok, rowZodpovednynode)
			Dim rowUcetMajetku As String = GetCellValue(sheet, riadok, rowUcetMajetkunode)
			Dim rowUcetOpravok As String = GetCellValue(sheet, riadok, rowUcetOpravoknode)
			Dim rowUcetOdpisov As String = GetCellValue(sheet, riadok, rowUcetOdpisovnode)
			Dim rowDatumNadobudnutia As Date = GetCDate(GetCellValue(sheet, riadok, rowDatumnadobudnutianode))
			Dim rowNeodpisovany As Boolean = ExtensionsString.ToBoolean(GetCellValue(sheet, riadok, rowNeodpisovanynode))
			Dim rowVyrobca As String = GetCellValue(sheet, riadok, rowVyrobcanode)
			' CInt raises an exception for an empty or non-numeric production year, so this column
			' must hold a number on every imported row.
			Dim rowRokVyroby As Integer = CInt(GetCellValue(sheet, riadok, rowRokvyrobynode))
			Dim rowSklad As String = GetCellValue(sheet, riadok, rowSkladnode)
			Dim rowSkladovaKarta As String = GetCellValue(sheet, riadok, rowSkladovakartanode)
			eanPolozky = GetCellValue(sheet, riadok, rowHsnode)

			' An existing card with the same evidence number is updated; otherwise a new one is
			' created with that number.
			Dim oMajetokOdpisovany As tOdpisovanyMajetok = lUow.FindObject(Of tOdpisovanyMajetok)(CriteriaOperator.Parse($"{NameOf(tOdpisovanyMajetok.EvidCislo)} = ?", rowEvidencneCislo))
			'zalozenie majetku
			If oMajetokOdpisovany Is Nothing Then
				oMajetokOdpisovany = New tOdpisovanyMajetok(lUow)
				oMajetokOdpisovany.EvidCislo = rowEvidencneCislo
			End If

			'zaradenie majetku, dohladanie uctov, odpisovej skupiny a ostatnych udajov skupiny
			If Not String.IsNullOrEmpty(rowTyp) Then
				' "nehmotny" is tested first because it contains "hmotny". For example, "Nehmotný
				' majetok" becomes Nehmotný. Text that matches neither leaves Typ unchanged.
				If rowTyp.ToLower.Contains("nehmotny") OrElse rowTyp.ToLower.Contains("nehmotný") Then
					oMajetokOdpisovany.Typ = eMajetokTyp.Nehmotný
				ElseIf rowTyp.ToLower.Contains("hmotny") OrElse rowTyp.ToLower.Contains("hmotný") Then
					oMajetokOdpisovany.Typ = eMajetokTyp.Hmotný
				End If
			End If
			' The kind is matched on KodProdukcie. With no match, Druh becomes Nothing.
			If ExtensionsString.IsNotEmpty(rowDruh) AndAlso (Not String.IsNullOrEmpty(rowDruh)) Then
				oMajetokOdpisovany.Druh = lUow.FindObject(Of tDruhMajetok)(CriteriaOperator.Parse($"{NameOf(tDruhMajetok.KodProdukcie)} = ?", rowDruh))
			End If
			If Not String.IsNullOrEmpty(rowNazov) Then
				oMajetokOdpisovany.Nazov = rowNazov
			End If
			If Not String.IsNullOrEmpty(rowPopis) Then
				oMajetokOdpisovany.TypPopis = rowPopis
			End If
			' Each account cell goes through DajUcet, which creates the analytic account, and its
			' synthetic account if needed, when the code is not found.
			If Not String.IsNullOrEmpty(rowUcetMajetku) Then
				oMajetokOdpisovany.UcetMajetku = DajUcet(rowUcetMajetku, lUow)
			End If
			If Not String.IsNullOrEmpty(rowUcetOpravok) Then
				oMajetokOdpisovany.UcetOpravok = DajUcet(rowUcetOpravok, lUow)
			End If
			If Not String.IsNullOrEmpty(rowUcetOdpisov) Then
				oMajetokOdpisovany.UcetOdpisov = DajUcet(rowUcetOdpisov, lUow)
			End If
			' The responsible person is matched by surname and filled in only while the card has
			' none, so a later import does not replace it.
			If oMajetokOdpisovany.Zodpovedny Is Nothing AndAlso Not String.IsNullOrEmpty(rowZodpovedny) Then
				oMajetokOdpisovany.Zodpovedny = lUow.FindObject(Of tOsoba)(CriteriaOperator.Parse($"{NameOf(tOsoba.Priezvisko)} = ?", rowZodpovedny))
			End If
			' From here on, the checks test the column setting, not the cell. When a column is
			' configured, an empty cell still overwrites the card value with whatever the
			' conversion of an empty cell returns.
			If Not String.IsNullOrEmpty(rowDatumnadobudnutianode) Then
				oMajetokOdpisovany.DatumNadobudnutia = rowDatumNadobudnutia
			End If
			If Not String.IsNullOrEmpty(rowNeodpisovanynode) Then
				oMajetokOdpisovany.Neodpisovany = rowNeodpisovany
			End If
			If Not String.IsNullOrEmpty(rowVyrobcanode) Then
				oMajetokOdpisovany.Vyrobca = rowVyrobca
			End If
			If Not String.IsNullOrEmpty(rowRokvyrobynode) Then
				oMajetokOdpisovany.RokVyroby = rowRokVyroby
			End If
			If Not String.IsNullOrEmpty(rowSkladnode) Then
				oMajetokOdpisovany.Sklad = rowSklad
			End If
			If Not String.IsNullOrEmpty(rowSkladovakartanode) Then
				oMajetokOdpisovany.CisloSkladovejKarty = rowSkladovaKarta
			End If

			' The cost centre is only looked up by its number. An unknown number leaves the card's
			' current HS unchanged and creates nothing.
			If ExtensionsString.IsNotEmpty(eanPolozky) Then

				Dim lHS = lUow.Query(Of tHS)().FirstOrDefault(Function(s) s.Cislo = eanPolozky)
				If lHS IsNot Nothing Then
					oMajetokOdpisovany.HS = lHS
				End If

			End If

			lUow.CommitChanges()
			pocetRiadkov += 1

		Next

		KoniecLogSubor(pocetRiadkov, False)

		ukazLogovySubor()
	End Sub

	''' <summary>
	''' Finds the analytic account by its exact code. A missing account is created and linked to the
	''' synthetic account named by the first three characters, which is also created if missing. For
	''' example, "321100" uses synthetic "321".
	''' </summary>
	Private Function DajUcet(rowUcet As String, uow As UnitOfWorkEcoSun) As tUcetAnalytika
		Dim ucet As tUcetAnalytika = uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)} = ?", rowUcet))

		'zalozenie tUcetAnalytika a tUcetSyntetika
		If ucet Is Nothing Then
			ucet = New tUcetAnalytika(uow)
			ucet.Ucet = rowUcet

			Dim syntetika As tUcetSyntetika = uow.FindObject(Of tUcetSyntetika)(CriteriaOperator.Parse($"{NameOf(tUcetSyntetika.Ucet)} = ?", Left(rowUcet, 3)))
			If syntetika Is Nothing Then
				ucet.Syntetika = New tUcetSyntetika(uow)
				ucet.Syntetika.Ucet = Left(rowUcet, 3)
			Else
				ucet.Syntetika = syntetika
			End If
		End If
		Return ucet
	End Function

	' Import Pohyb na odpisovany majetok 
	' -------------------------------------------------------------

	Private Sub ImportXlsMajetokOdpisovanyPohyby(ByVal dialog As OpenFileDialog)


		' Imports movements on depreciable assets. Each row updates or creates one movement and is
		' committed on its own, unless the first-year method is missing.
		If Not Otazocka(dialog, My.Resources.Pro_ImportExcelJu_OdpisovanyMajetokPohyby) Then Exit Sub

		PripravLogSubor()

		Dim pocetRiadkov As Integer = 0

		Dim xmlName As String = "ImportXLS/PuMajetokOdpisovanyPohyby/"
		Dim xmlNameStlpce As String = $"{xmlName}Stlpce/"
		If Not SetSheet(dialog, xmlName, False) Then Exit Sub

		Dim pocet_zaznamov As Integer = CInt(GetNodeValue(xDoc, xmlName, "MaxPocetZaznamov"))
		Dim prvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, xmlName, "PrvyRiadokDat"))

		Dim rowEvidencneCisloKartyNode As String = GetNodeValue(xDoc, xmlNameStlpce, "EvidencneCisloKarty")
		Dim rowDatumPohybunode As String = GetNodeValue(xDoc, xmlNameStlpce, "DatumPohybu")
		Dim rowDruhPohybuKodnode As String = GetNodeValue(xDoc, xmlNameStlpce, "DruhPohybuKod")
		Dim rowCiastkaDanovanode As String = GetNodeValue(xDoc, xmlNameStlpce, "CiastkaDanova")
		Dim rowCiastkaUctovnanode As String = GetNodeValue(xDoc, xmlNameStlpce, "CiastkaUctovna")
		Dim rowZostatkovaCenaDanovanode As String = GetNodeValue(xDoc, xmlNameStlpce, "ZostatkovaCenaDanova")
		Dim rowZostatkovaCenaUctovnanode As String = GetNodeValue(xDoc, xmlNameStlpce, "ZostatkovaCenaUctovna")
		Dim rowDatumZaradeniaNode As String = GetNodeValue(xDoc, xmlNameStlpce, "DatumZaradenia")
		Dim rowNadobudaciaCenaDanovaNode As String = GetNodeValue(xDoc, xmlNameStlpce, "NadobudaciaCenaDanova")
		Dim rowNadobudaciaCenaUctovnaNode As String = GetNodeValue(xDoc, xmlNameStlpce, "NadobudaciaCenaUctovna")
		Dim rowDruhDokladuNode As String = GetNodeValue(xDoc, xmlNameStlpce, "DruhDokladu")
		Dim rowUcetPohybunode As String = GetNodeValue(xDoc, xmlNameStlpce, "UcetPohybu")
		Dim rowCisloDokladunode As String = GetNodeValue(xDoc, xmlNameStlpce, "CisloDokladu")
		Dim rowPoznamkanode As String = GetNodeValue(xDoc, xmlNameStlpce, "Poznamka")
		Dim rowDanovaOdpisovaSkupinanode As String = GetNodeValue(xDoc, xmlNameStlpce, "DanovaOdpisovaSkupina")
		Dim rowUctovnaOdpisovaSkupinanode As String = GetNodeValue(xDoc, xmlNameStlpce, "UctovnaOdpisovaSkupina")
		Dim rowDanovyOdpisnode As String = GetNodeValue(xDoc, xmlNameStlpce, "DanovyOdpis")
		Dim rowUctovnyOdpisnode As String = GetNodeValue(xDoc, xmlNameStlpce, "UctovnyOdpis")
		Dim rowUctovnyOdpisPrvyRoknnode As String = GetNodeValue(xDoc, xmlNameStlpce, "UctovnyOdpisPrvyRok")

		Dim lUow As New UnitOfWorkEcoSun(oAplikaciaData)
		lUow.WriteLog = False
		AplikaciaWin.SplashInit(pocet_zaznamov, My.Resources.Pro_ImportExcelJu_ImportDatZExcelu, My.Resources.Pro_ImportExcelJu_OdpisovanyMajetokPohyby, "", True, False)

		' Na prvom kroku import nezohliadnujem CM a tak ani mnozstvo

		For riadok As Integer = prvyRiadokDat To pocet_zaznamov + prvyRiadokDat

			AplikaciaWin.SplashUpdate(String.Format(My.Resources.Pro_ImportExcelJu_RiadokC0, riadok), "", riadok, False)

			' The first row with an empty card number ends the import. A value that is not numeric
			' makes CLng raise an exception.
			If GetCellValue(sheet, riadok, rowEvidencneCisloKartyNode).Equals("") Then Exit For
			Dim rowEvidencneCisloKarty As Long = CLng(GetCellValue(sheet, riadok, rowEvidencneCisloKartyNode))
			Dim rowDatumPohybu As Date = GetCDate(GetCellValue(sheet, riadok, rowDatumPohybunode))

			Dim rowDruhPohybuKod As String = GetCellValue(sheet, riadok, rowDruhPohybuKodnode)
			Dim rowCiastkaDanova As String = GetCellValue(sheet, riadok, rowCiastkaDanovanode)
			Dim rowCiastkaUctovna As String = GetCellValue(sheet, riadok, rowCiastkaUctovnanode)
			Dim rowZostatkovaCenaDanova As String = GetCellValue(sheet, riadok, rowZostatkovaCenaDanovanode)
			Dim rowZostatkovaCenaUctovna As String = GetCellValue(sheet, riadok, rowZostatkovaCenaUctovnanode)
			Dim rowDatumZaradenia As String = GetCellValue(sheet, riadok, rowDatumZaradeniaNode)
			Dim rowNadobudaciaCenaDanova As String = GetCellValue(sheet, riadok, rowNadobudaciaCenaDanovaNode)
			Dim rowNadobudaciaCenaUctovna As String = GetCellValue(sheet, riadok, rowNadobudaciaCenaUctovnaNode)
			Dim rowDruhDokladu As String = GetCellValue(sheet, riadok, rowDruhDokladuNode)
			Dim rowUcetPohybu As String = GetCellValue(sheet, riadok, rowUcetPohybunode)
			Dim rowCisloDokladu As String = GetCellValue(sheet, riadok, rowCisloDokladunode)
			Dim rowPoznamka As String = GetCellValue(sheet, riadok, rowPoznamkanode)
			Dim rowDanovaOdpisovaSkupina As String = GetCellValue(sheet, riadok, rowDanovaOdpisovaSkupinanode)
			Dim rowUctovnaOdpisovaSkupina As String = GetCellValue(sheet, riadok, rowUctovnaOdpisovaSkupinanode)
			Dim rowDanovyOdpis As String = GetCellValue(sheet, riadok, rowDanovyOdpisnode)
			Dim rowUctovnyOdpis As String = GetCellValue(sheet, riadok, rowUctovnyOdpisnode)
			Dim rowUctovnyOdpisPrvyRok As String = GetCellValue(sheet, riadok, rowUctovnyOdpisPrvyRoknnode)


			Dim karta As tOdpisovanyMajetok = lUow.FindObject(Of tOdpisovanyMajetok)(CriteriaOperator.Parse($"{NameOf(tOdpisovanyMajetok.EvidCislo)} = ?", rowEvidencneCisloKarty))
			' The movement kind is matched on the leading digits of the cell, so "12 Zaradenie"
			' looks up code "12".
			Dim druhPohybu As tDruhPohybuMajetok = lUow.FindObject(Of tDruhPohybuMajetok)(CriteriaOperator.Parse($"{NameOf(tDruhPohybuMajetok.Kod)} = ?", ZoberKodDruhuMajetku(rowDruhPohybuKod)))

			' An existing movement is recognised by card, date, kind and amount, where the amount
			' is passed as the raw text of the tax-amount cell. Any differing value creates a new
			' movement.
			Dim pohyb As tPohybMajetok = lUow.FindObject(Of tPohybMajetok)(New GroupOperator(GroupOperatorType.And,
					CriteriaOperator.Parse($"{NameOf(tPohybMajetok.Karta)} = ?", karta),
					CriteriaOperator.Parse($"{NameOf(tPohybMajetok.Datum)} = ?", rowDatumPohybu),
					CriteriaOperator.Parse($"{NameOf(tPohybMajetok.DruhPohybu)} = ?", druhPohybu),
					CriteriaOperator.Parse($"{NameOf(tPohybMajetok.Ciastka)} = ?", rowCiastkaDanova)))

			' For a new movement, an unknown card number creates a new card. The evidence number
			' is then written to the card in both cases.
			If pohyb Is Nothing Then
				pohyb = New tPohybMajetok(lUow)

				'zalozenie karty
				If karta Is Nothing Then
					pohyb.Karta = New tOdpisovanyMajetok(lUow)
				Else
					pohyb.Karta = karta
				End If
				pohyb.Karta.EvidCislo = rowEvidencneCisloKarty

			End If

			pohyb.Datum = rowDatumPohybu

			' A kind that was not found leaves the movement's current kind unchanged.
			If (druhPohybu Is Nothing) Then
			Else
				pohyb.DruhPohybu = druhPohybu
			End If

			' The acquisition price cells, when filled, replace the amounts just set. For example,
			' CiastkaDanova 0 with NadobudaciaCenaDanova 1200 leaves Ciastka 1200.
			pohyb.Ciastka = GetCDec(rowCiastkaDanova)
			pohyb.CiastkaUctovna = GetCDec(rowCiastkaUctovna)
			If Not String.IsNullOrEmpty(rowNadobudaciaCenaDanova) Then pohyb.Ciastka = GetCDec(rowNadobudaciaCenaDanova)
			If Not String.IsNullOrEmpty(rowNadobudaciaCenaUctovna) Then pohyb.CiastkaUctovna = GetCDec(rowNadobudaciaCenaUctovna)
			pohyb.ZostatkovaCena = GetCDec(rowZostatkovaCenaDanova)
			pohyb.ZostatkovaCenaUctovna = GetCDec(rowZostatkovaCenaUctovna)
			pohyb.ZaciatokOdpisovania = GetCDate(rowDatumZaradenia)

			' The document kind, account and depreciation groups are only looked up. Values not
			' found set Nothing and create nothing.
			pohyb.DruhDokladu = lUow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh = ?", rowDruhDokladu))
			pohyb.Ucet = lUow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet = ?", rowUcetPohybu))
			pohyb.CisloDokladu = GetCLong(rowCisloDokladu)
			pohyb.Poznamka = rowPoznamka

			pohyb.DanovaSkupina = lUow.FindObject(Of tDanovaOdpisSkupinaMajetok)(CriteriaOperator.Parse($"{NameOf(tDanovaOdpisSkupinaMajetok.OdpisovaSkupina)} = ?", rowDanovaOdpisovaSkupina))
			pohyb.UctovnaSkupina = lUow.FindObject(Of tUctovnaOdpisSkupinaMajetok)(CriteriaOperator.Parse($"{NameOf(tUctovnaOdpisSkupinaMajetok.OdpisovaSkupina)} = ?", rowUctovnaOdpisovaSkupina))

			pohyb.DanovyOdpis = DajEnumMajetokOdpis(rowDanovyOdpis)
			pohyb.UctovnyOdpis = DajEnumMajetokOdpis(rowUctovnyOdpis)


			' The first-year accounting depreciation is required. Without it the row is logged,
			' the pending changes of this row, including a new movement or card, are rolled back,
			' and the row is not counted.
			If String.IsNullOrEmpty(rowUctovnyOdpisPrvyRok) Then
				zapisLogovyRiadok(String.Format(My.Resources.Pro_ImportExcelJu_CRiadokC0ACKarty1PovinnyUdaj, riadok, rowEvidencneCisloKarty))
				lUow.RollbackTransaction()
			Else
				' Only "alikvotne", in any letter case, selects the proportional method; every
				' other value means the first-year depreciation is not performed.
				If rowUctovnyOdpisPrvyRok.ToLower().Equals("alikvotne") Then
					pohyb.UctovnyOdpis1rok = eMajetokOdpis1rok.Alikvotne
				Else
					pohyb.UctovnyOdpis1rok = eMajetokOdpis1rok.Nevykonava
				End If

				lUow.CommitChanges()
				pocetRiadkov += 1
			End If


		Next

		KoniecLogSubor(pocetRiadkov, False)

		ukazLogovySubor()

	End Sub

	''' <summary>
	''' Matches parts of the text in a fixed order: both "rovnomern" and "mesa" give the monthly
	''' straight-line method, then "chlen" and "nezmenen" are tried. Empty or unmatched text gives
	''' Nezvolene. For example, "Rovnomerný mesačný" gives RovnomernýMesačný.
	''' </summary>
	Private Function DajEnumMajetokOdpis(rowDanovyOdpis As String) As eMajetokOdpis
		If String.IsNullOrEmpty(rowDanovyOdpis) Then Return eMajetokOdpis.Nezvolene

		If rowDanovyOdpis.ToLower().Contains("rovnomern") AndAlso rowDanovyOdpis.ToLower().Contains("mesa") Then
			Return eMajetokOdpis.RovnomernýMesačný
		ElseIf rowDanovyOdpis.ToLower().Contains("chlen") Then
			Return eMajetokOdpis.Clenenym
		ElseIf rowDanovyOdpis.ToLower().Contains("nezmenen") Then
			Return eMajetokOdpis.Nezmenený
		Else
			Return eMajetokOdpis.Nezvolene
		End If
	End Function


	''' <summary>
	''' Returns the digits before the first non-digit character, so "05-Nákup" gives "05". When the
	''' text starts with a non-digit, the result stays Nothing and the kind lookup finds nothing.
	''' </summary>
	Private Function ZoberKodDruhuMajetku(kod As String) As String
		Dim sbNewString As String

		For Each c In kod.ToString().ToCharArray()
			If Char.IsDigit(c) Then
				sbNewString += c.ToString()
			Else
				Exit For
			End If
		Next

		Return sbNewString
	End Function

	' Importe Ostatny majetok
	' -------------------------------------------------------------

	Private Sub ImportXlsMajetokOstatny(ByVal dialog As OpenFileDialog)

		' Imports other assets keyed by evidence number. This method has no end-of-data test, so
		' every row in the configured range is processed, empty ones included, and each row is
		' committed.
		If Not Otazocka(dialog, My.Resources.Pro_ImportExcelJu_OstatnyMajetok) Then Exit Sub

		PripravLogSubor()

		Dim pocetRiadkov As Integer = 0

		Dim xmlName As String = "ImportXLS/PuMajetokOstatny/"
		Dim xmlNameStlpce As String = $"{xmlName}Stlpce/"

		If Not SetSheet(dialog, xmlName, False) Then Exit Sub

		Dim pocet_zaznamov As Integer = CInt(GetNodeValue(xDoc, xmlName, "MaxPocetZaznamov"))
		Dim prvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, xmlName, "PrvyRiadokDat"))

		Dim rowEvidencneCisloNode As String = GetNodeValue(xDoc, xmlNameStlpce, "EvidencneCislo")
		Dim rowTypNode As String = GetNodeValue(xDoc, xmlNameStlpce, "Typ")
		Dim rowNazovNode As String = GetNodeValue(xDoc, xmlNameStlpce, "Nazov")
		Dim rowNadobudaciaCenaNode As String = GetNodeValue(xDoc, xmlNameStlpce, "NadobudaciaCena")
		Dim rowDatumZaradeniaNode As String = GetNodeValue(xDoc, xmlNameStlpce, "DatumZaradenia")
		Dim rowDatumVyradeniaNode As String = GetNodeValue(xDoc, xmlNameStlpce, "DatumVyradenia")
		Dim rowKusyNode As String = GetNodeValue(xDoc, xmlNameStlpce, "Kusy")
		Dim rowKodZaradeniaNode As String = GetNodeValue(xDoc, xmlNameStlpce, "KodZaradenia")
		Dim rowKodVyradeniaNode As String = GetNodeValue(xDoc, xmlNameStlpce, "KodVyradenia")
		Dim rowTypPopisNode As String = GetNodeValue(xDoc, xmlNameStlpce, "TypPopis")
		Dim rowHsNode As String = GetNodeValue(xDoc, xmlNameStlpce, "HS")
		Dim rowZodpovednyNode As String = GetNodeValue(xDoc, xmlNameStlpce, "Zodpovedny")
		Dim rowUmiestnenieNode As String = GetNodeValue(xDoc, xmlNameStlpce, "Umiestnenie")
		Dim rowDruhDokladuNode As String = GetNodeValue(xDoc, xmlNameStlpce, "DruhDokladu")
		Dim rowCisloDokladuNode As String = GetNodeValue(xDoc, xmlNameStlpce, "CisloDokladu")
		Dim rowPoznamkaNode As String = GetNodeValue(xDoc, xmlNameStlpce, "Poznamka")

		Dim lUow As New UnitOfWorkEcoSun(oAplikaciaData)
		lUow.WriteLog = False
		AplikaciaWin.SplashInit(pocet_zaznamov, My.Resources.Pro_ImportExcelJu_ImportDatZExcelu, My.Resources.Pro_ImportExcelJu_OstatnyMajetok, "", True, False)


		For riadok As Integer = prvyRiadokDat To pocet_zaznamov + prvyRiadokDat

			AplikaciaWin.SplashUpdate(String.Format(My.Resources.Pro_ImportExcelJu_RiadokC0, riadok), "", riadok, False)

			Dim rowEvidencneCislo As String = GetCellValue(sheet, riadok, rowEvidencneCisloNode)
			Dim rowTyp As String = GetCellValue(sheet, riadok, rowTypNode)
			Dim rowNazov As String = GetCellValue(sheet, riadok, rowNazovNode)
			Dim rowNadobudaciaCena As String = GetCellValue(sheet, riadok, rowNadobudaciaCenaNode)
			Dim rowDatumZaradenia As String = GetCellValue(sheet, riadok, rowDatumZaradeniaNode)
			Dim rowDatumVyradenia As String = GetCellValue(sheet, riadok, rowDatumVyradeniaNode)
			Dim rowKusy As String = GetCellValue(sheet, riadok, rowKusyNode)
			Dim rowKodZaradenia As String = GetCellValue(sheet, riadok, rowKodZaradeniaNode)
			Dim rowKodVyradenia As String = GetCellValue(sheet, riadok, rowKodVyradeniaNode)
			Dim rowTypPopis As String = GetCellValue(sheet, riadok, rowTypPopisNode)
			Dim rowHs As String = GetCellValue(sheet, riadok, rowHsNode)
			Dim rowZodpovedny As String = GetCellValue(sheet, riadok, rowZodpovednyNode)
			Dim rowUmiestnenie As String = GetCellValue(sheet, riadok, rowUmiestnenieNode)
			Dim rowDruhDokladu As String = GetCellValue(sheet, riadok, rowDruhDokladuNode)
			Dim rowCisloDokladu As String = GetCellValue(sheet, riadok, rowCisloDokladuNode)
			Dim rowPoznamka As String = GetCellValue(sheet, riadok, rowPoznamkaNode)


			' The lookup compares the evidence number as cell text. A new asset stores the number
			' converted with GetCLong.
			Dim tMajetokOstatny As tOstatnyMajetok = lUow.FindObject(Of tOstatnyMajetok)(CriteriaOperator.Parse($"{NameOf(tOstatnyMajetok.EvidCislo)} = ?", rowEvidencneCislo))

			'zalozenie majetku
			If tMajetokOstatny Is Nothing Then
				tMajetokOstatny = New tOstatnyMajetok(lUow)
				tMajetokOstatny.EvidCislo = GetCLong(rowEvidencneCislo)
			End If
			' Unlike the depreciable asset import, these checks test the cell itself, so empty
			' cells never overwrite existing values.
			If Not String.IsNullOrEmpty(rowTyp) Then
				tMajetokOstatny.Typ = DajTypMajetku(rowTyp)
			End If
			If Not String.IsNullOrEmpty(rowNazov) Then
				tMajetokOstatny.Nazov = rowNazov
			End If
			If Not String.IsNullOrEmpty(rowNadobudaciaCena) Then
				tMajetokOstatny.NadobudaciaHodnota = GetCDec(rowNadobudaciaCena)
			End If
			If Not String.IsNullOrEmpty(rowDatumZaradenia) Then
				tMajetokOstatny.DatumZaradenia = GetCDate(rowDatumZaradenia)
			End If
			If Not String.IsNullOrEmpty(rowDatumVyradenia) Then
				tMajetokOstatny.DatumVyradenia = GetCDate(rowDatumVyradenia)
			End If
			If Not String.IsNullOrEmpty(rowKusy) Then
				tMajetokOstatny.Kusy = GetCDec(rowKusy)
			End If
			If Not String.IsNullOrEmpty(rowKodZaradenia) Then
				' Entry and retirement codes must match the movement kind code exactly; no digit
				' prefix is taken here.
				tMajetokOstatny.KodZaradenia = lUow.FindObject(Of tDruhPohybuMajetok)(CriteriaOperator.Parse($"{NameOf(tDruhPohybuMajetok.Kod)} = ?", rowKodZaradenia))
			End If
			If Not String.IsNullOrEmpty(rowKodVyradenia) Then
				tMajetokOstatny.KodVyradenia = lUow.FindObject(Of tDruhPohybuMajetok)(CriteriaOperator.Parse($"{NameOf(tDruhPohybuMajetok.Kod)} = ?", rowKodVyradenia))
			End If
			If Not String.IsNullOrEmpty(rowTypPopis) Then
				tMajetokOstatny.TypPopis = rowTypPopis
			End If
			If Not String.IsNullOrEmpty(rowHs) Then
				tMajetokOstatny.HS = lUow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)} = ?", rowHs))
			End If
			If Not String.IsNullOrEmpty(rowZodpovedny) Then
				' The cost centre, responsible person, location and kind are only looked up. A
				' value that is not found sets the reference to Nothing.
				tMajetokOstatny.Zodpovedny = lUow.FindObject(Of tOsoba)(CriteriaOperator.Parse($"{NameOf(tOsoba.Priezvisko)} = ?", rowZodpovedny))
			End If
			If Not String.IsNullOrEmpty(rowUmiestnenie) Then
				tMajetokOstatny.Umiestnenie = lUow.FindObject(Of tUmiestnenie)(CriteriaOperator.Parse($"{NameOf(tUmiestnenie.Popis)} = ?", rowUmiestnenie))
			End If
			If Not String.IsNullOrEmpty(rowDruhDokladu) Then
				tMajetokOstatny.Druh = lUow.FindObject(Of tDruhMajetok)(CriteriaOperator.Parse($"{NameOf(tDruhMajetok.Polozka)} = ?", rowDruhDokladu))
			End If
			If Not String.IsNullOrEmpty(rowCisloDokladu) Then
				tMajetokOstatny.CisloDokladuText = rowCisloDokladu
			End If
			If Not String.IsNullOrEmpty(rowPoznamka) Then
				tMajetokOstatny.Poznamka = rowPoznamka
			End If

			' Each row is committed on its own, so earlier rows stay saved if a later conversion
			' raises an exception.
			lUow.CommitChanges()
			pocetRiadkov += 1

		Next

		KoniecLogSubor(pocetRiadkov, False)

		ukazLogovySubor()

	End Sub

	''' <summary>
	''' Accepts full words with or without the accent and the short forms "h" and "n", ignoring case
	''' and outer spaces. Nothing or any other text gives Hmotný.
	''' </summary>
	Private Function DajTypMajetku(hodnota As String) As eMajetokTyp
		If hodnota Is Nothing Then Return eMajetokTyp.Hmotný

		hodnota = hodnota.ToLower.Trim()
		Select Case hodnota
			Case "hmotny", "hmotný", "h"
				Return eMajetokTyp.Hmotný

			Case "nehmotny", "nehmotný", "n"
				Return eMajetokTyp.Nehmotný

			Case Else
				Return eMajetokTyp.Hmotný
		End Select
	End Function


	'Pomocne funkcie

	Private Function NajdiAleboVytvorZakazku(uow As UnitOfWorkEcoSun, cislo As String) As tPripad
		' Empty input gives Nothing. Otherwise the number is trimmed, cut to the property size of
		' tPripad.Cislo, and an order with that number is found or created. For example, with a
		' size of 10, "ZAK-2024-00017" becomes "ZAK-2024-0".
		If ExtensionsString.IsEmpty(cislo) Then
			Return Nothing
		End If

		cislo = cislo.Trim
		Dim colStrance = oAplikaciaData.GetMaxPropertySize(GetType(tPripad), NameOf(tPripad.Cislo), False)
		If cislo.Length > colStrance Then cislo = Left(cislo, colStrance)

		Dim zakazka As tPripad = uow.FindObject(Of tPripad)(CriteriaOperator.Parse("Cislo = ?", cislo))
		If zakazka Is Nothing Then
			zakazka = New tPripad(uow)
			zakazka.Cislo = cislo
		End If
		Return zakazka
	End Function

	Private Function NajdiAleboVytvorHS(uow As UnitOfWorkEcoSun, cislo As String) As tHS
		' Same steps as for orders: empty gives Nothing, the number is trimmed and cut to the size
		' of tHS.Cislo, and the cost centre is found or created.
		If ExtensionsString.IsEmpty(cislo) Then
			Return Nothing
		End If

		cislo = cislo.Trim
		Dim colStrance = oAplikaciaData.GetMaxPropertySize(GetType(tHS), NameOf(tHS.Cislo), False)
		If cislo.Length > colStrance Then cislo = Left(cislo, colStrance)

		Dim hs As tHS = uow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo = ?", cislo))
		If hs Is Nothing Then
			hs = New tHS(uow)
			hs.Cislo = cislo
		End If
		Return hs
	End Function

	Private Function NajdiAleboVytvorUcet(uow As UnitOfWorkEcoSun, ucet As String) As tUcetAnalytika

		' The code is not trimmed here, so callers pass trimmed text. It is cut to the property
		' size, and a new account is created without a synthetic account, unlike DajUcet.
		If ExtensionsString.IsEmpty(ucet) Then
			Return Nothing
		End If

		Dim colStrance = oAplikaciaData.GetMaxPropertySize(GetType(tUcetAnalytika), NameOf(tUcetAnalytika.Ucet), False)
		If ucet.Length > colStrance Then ucet = Left(ucet, colStrance)


		Dim tucet As tUcetAnalytika = uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet = ?", ucet))
		If tucet Is Nothing Then
			tucet = New tUcetAnalytika(uow)
			tucet.Ucet = ucet
		End If
		Return tucet
	End Function

	Private Function NajdiAleboVytvorDoklad(uow As UnitOfWorkEcoSun, cisloDokladu As Long, druhDokladu As String, obdobie As Integer) As tDennikDoklad
		' A document is identified by its number, the Druh of its document kind, and its month
		' period. A new document keeps the number from the sheet because numbering by kind is
		' switched off. It is marked as posted with immediate recalculation switched off.
		Dim doklad As tDennikDoklad = uow.FindObject(Of tDennikDoklad)(CriteriaOperator.Parse("CisloDokladu = ? And DruhDokladu.Druh = ? And ObdobieMesiac = ?", cisloDokladu, druhDokladu, obdobie))
		If doklad Is Nothing Then
			doklad = New tDennikDoklad(uow)
			doklad.CislovatPodlaDruhuDokladu = False
			doklad.DruhDokladu = NajdiAleboVytvorDruhUctu(uow, druhDokladu)
			doklad.CisloDokladu = cisloDokladu

			doklad.Zauctovane = True
			doklad.OkamzityPrepocet = False

		End If
		Return doklad

	End Function

	Private Function NajdiAleboVytvorDruhUctu(uow As UnitOfWorkEcoSun, druhDokladu As String) As tDruhUctDokladu
		' An empty kind gives Nothing. Otherwise the kind is found by Druh or created with that
		' value.
		If ExtensionsString.IsEmpty(druhDokladu) Then
			Return Nothing
		End If

		Dim doklad As tDruhUctDokladu = uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh = ?", druhDokladu))
		If doklad Is Nothing Then
			doklad = New tDruhUctDokladu(uow)
			doklad.Druh = druhDokladu
		End If
		Return doklad
	End Function


End Class
