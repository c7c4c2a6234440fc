' Imports rows of per-employee payroll deviations from an Excel sheet, with one sub for each of
' three sheet layouts. Each sub follows the same sequence. It calls Otazocka, prepares the log and
' opens the sheet through SetSheet. It then reads the row window and column identifiers from its
' XML settings branch and stops if the current month is closed. Finally it walks the rows with a
' progress splash. Each row is matched to a tPamPracovnyPomer by its number through one unit of
' work, and each accepted value goes to ZapisZaznamDoOdchylok with a deviation code. The log is
' then closed and shown.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports ObneDor.EcoSun.Win.Pam
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Pam
Partial Class ImportExcelPAM
	Inherits ImportExcel

	''' <summary>
	''' Imports rows that carry their own deviation code, two values, a month and a year. A
	''' deviation is written only when the code, value 1, month and year are all non-zero and the
	''' month and year equal the application's current period. Rows for any other period are dropped
	''' without a log line.
	''' </summary>
	Private Sub XlsImportOdchylkyKod(ByVal openFileDialog As OpenFileDialog)

		' A False result from Otazocka ends the import before the log is prepared or the sheet is
		' opened.
		If Not Otazocka(openFileDialog, "PamOdchylkyKod") Then Exit Sub

		PripravLogSubor()
		' Counts the rows that reach the end of the loop body, which means rows with a matched
		' employment. Rows left through Continue For are not counted. The total is handed to
		' KoniecLogSubor.
		Dim StlacenoChybyPoc As Integer = 0

		Dim VetvaNazov As String = "ImportXLS/PamOdchylkyKod/"
		Dim VetvaStlpce As String = String.Format("{0}{1}", VetvaNazov, "Stlpce/")
		' GetCellValue reads through the sheet field that SetSheet fills, so the settings below
		' are read only after SetSheet succeeds.
		If Not SetSheet(openFileDialog, VetvaNazov, False) Then Exit Sub

		' The row window comes from settings. With PrvyRiadokDat 2 and MaxPocetZaznamov 500, the
		' loop visits rows 2 through 501, and the splash is sized by the same count.
		Dim MaxPocetZaznamov As Integer = GetNodeValue(xDoc, VetvaNazov, "MaxPocetZaznamov")
		Dim PrvyRiadokDat As Integer = GetNodeValue(xDoc, VetvaNazov, "PrvyRiadokDat")

		' Each value is a column identifier that GetCellValue combines with the row number.
		Dim StlCisloPP As String = GetNodeValue(xDoc, VetvaStlpce, "CisloPP")
		Dim StlKodOdchylky As String = GetNodeValue(xDoc, VetvaStlpce, "KodOdchylky")
		Dim StlHodnota1 As String = GetNodeValue(xDoc, VetvaStlpce, "Hodnota1")
		Dim StlHodnota2 As String = GetNodeValue(xDoc, VetvaStlpce, "Hodnota2")
		Dim StlMesiac As String = GetNodeValue(xDoc, VetvaStlpce, "Mesiac")
		Dim StlRok As String = GetNodeValue(xDoc, VetvaStlpce, "Rok")

		' One unit of work serves every lookup and write in this run.
		Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
		uow.WriteLog = False

		' The period shown in the warning is the same ROT period that rows are compared against
		' further down.
		If JeUzavierkaMesiaca(uow) Then
			Info.Vystraha($"Účotvné obdobie {uow.AplikaciaData.ROT.Obdobie.ToString} / {uow.AplikaciaData.ROT.AppRok.Rok} je uzamknuté. Nie je možné importovať údaje.")
			Exit Sub
		End If

		AplikaciaWin.SplashInit(MaxPocetZaznamov, "Import dát z Excelu", "PamOdchylkyKod", String.Empty, True, False)

		Dim CisloPP As String, Odchylka As String, Hodnota1 As String, Hodnota2 As String, Mesiac As String, Rok As String
		For RiadokExcelu As Integer = PrvyRiadokDat To MaxPocetZaznamov + PrvyRiadokDat - 1

			' A row whose IbaCisla result is empty is skipped with no log line and is not counted.
			CisloPP = IbaCisla(GetCellValue(sheet, RiadokExcelu, StlCisloPP))
			If String.IsNullOrEmpty(CisloPP) Then
				Continue For
			Else
				Odchylka = GetCellValue(sheet, RiadokExcelu, StlKodOdchylky)
				Hodnota1 = GetCellValue(sheet, RiadokExcelu, StlHodnota1)
				Hodnota2 = GetCellValue(sheet, RiadokExcelu, StlHodnota2)
				Mesiac = GetCellValue(sheet, RiadokExcelu, StlMesiac)
				Rok = GetCellValue(sheet, RiadokExcelu, StlRok)
			End If

			AplikaciaWin.SplashUpdate(String.Format("Cislo PP: {0}", CisloPP), String.Empty, RiadokExcelu, False)

			' The match is exact equality on Cislo, with the cell text as the parameter.
			' FindObject returns Nothing when no record matches.
			Dim oPracovnyPomer As tPamPracovnyPomer = uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Cislo)}=?", CisloPP))
			If oPracovnyPomer Is Nothing Then
				zapisLogovyRiadok($"&CNa riadku {RiadokExcelu}. Zamestnanec s číslom PP {CisloPP} nie je zadaný v pracovných pomeroch.")
				Continue For
			End If

			'kontrola, ci je zaplneny kod odchylky
			Dim jeOdchylka As Boolean = False
			' Zero is treated like an empty cell, so a code of 0 blocks the write just as a
			' missing code does.
			If Not String.IsNullOrEmpty(Odchylka) AndAlso GetCDec(Odchylka) <> 0 Then
				jeOdchylka = True
			End If

			'kontrola, ci je zaplnena hodnota 1
			Dim jeHod1 As Boolean = False
			If Not String.IsNullOrEmpty(Hodnota1) AndAlso GetCDec(Hodnota1) <> 0 Then
				jeHod1 = True
			End If

			'kontrola, ci je zaplnena hodnota 2
			Dim Hod2Hodnota As Decimal = 0
			' Value 2 is optional, and an empty or zero cell passes 0.
			If Not String.IsNullOrEmpty(Hodnota2) AndAlso GetCDec(Hodnota2) <> 0 Then
				Hod2Hodnota = GetCDec(Hodnota2)
			End If

			'mesiac
			Dim jeMesiac As Boolean = False
			Dim MesiacCislo As Integer = 0
			If Not String.IsNullOrEmpty(Mesiac) AndAlso GetCDec(Mesiac) <> 0 Then
				jeMesiac = True
				' Convert.ToInt32 on a decimal rounds half to even, so a cell holding 4.5 gives
				' month 4.
				MesiacCislo = Convert.ToInt32(GetCDec(Mesiac))
			Else
				' A missing month or year only adds a log line. The row still counts, and the
				' write condition below then fails for it.
				zapisLogovyRiadok($"&CNa riadku {RiadokExcelu}. Zamestnanec s číslom PP {CisloPP} nie je zadaný mesiac.")
			End If

			'rok
			Dim jeRok As Boolean = False
			Dim RokCislo As Integer = 0
			If Not String.IsNullOrEmpty(Rok) AndAlso GetCDec(Rok) <> 0 Then
				jeRok = True
				RokCislo = Convert.ToInt32(GetCDec(Rok))
			Else
				zapisLogovyRiadok($"&CNa riadku {RiadokExcelu}. Zamestnanec s číslom PP {CisloPP} nie je zadaný rok.")
			End If

			If jeOdchylka AndAlso jeHod1 AndAlso jeMesiac AndAlso jeRok Then
				' Example: with current period 3, a row with month 4 passes every check above yet
				' is skipped here without a log line.
				If MesiacCislo = uow.AplikaciaData.ROT.Obdobie AndAlso RokCislo = uow.AplikaciaData.ROT.AppRok.Rok.ToInteger Then
					' Trim strips surrounding spaces from the code before it is passed on.
					ZapisZaznamDoOdchylok(uow, oPracovnyPomer, Trim(Odchylka), GetCDec(Hodnota1), Hod2Hodnota, True)
				End If
			End If

			StlacenoChybyPoc += 1

		Next RiadokExcelu

		KoniecLogSubor(StlacenoChybyPoc, False)

		ukazLogovySubor()

	End Sub

	''' <summary>
	''' Imports fixed columns, each tied to one literal deviation code. Every non-empty, non-zero
	''' cell in a row produces its own ZapisZaznamDoOdchylok call, so one row can write several
	''' deviations.
	''' </summary>
	Private Sub XlsImportPamOdvody(ByVal openFileDialog As OpenFileDialog)

		If Not Otazocka(openFileDialog, "PamOdvody") Then Exit Sub

		PripravLogSubor()
		Dim StlacenoChybyPoc As Integer = 0

		Dim VetvaNazov As String = "ImportXLS/PamOdvody/"
		Dim VetvaStlpce As String = String.Format("{0}{1}", VetvaNazov, "Stlpce/")
		If Not SetSheet(openFileDialog, VetvaNazov, False) Then Exit Sub

		Dim MaxPocetZaznamov As Integer = GetNodeValue(xDoc, VetvaNazov, "MaxPocetZaznamov")
		Dim PrvyRiadokDat As Integer = GetNodeValue(xDoc, VetvaNazov, "PrvyRiadokDat")

		Dim StlCisloPP As String = GetNodeValue(xDoc, VetvaStlpce, "CisloPP")
		' The settings keys only locate the columns. The codes actually written are the string
		' literals in the calls below.
		Dim StlOdvodnene As String = GetNodeValue(xDoc, VetvaStlpce, "Odch102")
		Dim StlNeodvodnene As String = GetNodeValue(xDoc, VetvaStlpce, "Odch103")
		Dim StlCestovneZahr As String = GetNodeValue(xDoc, VetvaStlpce, "Odch106")
		Dim StlCestovneTuzem As String = GetNodeValue(xDoc, VetvaStlpce, "Odch107")
		Dim StlOdmenaDovodZam As String = GetNodeValue(xDoc, VetvaStlpce, "Odch2150")
		Dim StlOdmenaDovodZamDen As String = GetNodeValue(xDoc, VetvaStlpce, "Odch2150Den")
		Dim StlOsobitnaOdmena As String = GetNodeValue(xDoc, VetvaStlpce, "Odch980")
		Dim StlDovolenka As String = GetNodeValue(xDoc, VetvaStlpce, "Odch3123")
		Dim StlVyplaty As String = GetNodeValue(xDoc, VetvaStlpce, "Odch002")
		Dim StlStravne As String = GetNodeValue(xDoc, VetvaStlpce, "Odch0064")
		Dim StlOddychovanie As String = GetNodeValue(xDoc, VetvaStlpce, "Odch1138")

		Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
		uow.WriteLog = False

		If JeUzavierkaMesiaca(uow) Then
			Info.Vystraha($"Účotvné obdobie {uow.AplikaciaData.ROT.Obdobie.ToString} / {uow.AplikaciaData.ROT.AppRok.Rok} je uzamknuté. Nie je možné importovať údaje.")
			Exit Sub
		End If

		AplikaciaWin.SplashInit(MaxPocetZaznamov, "Import dát z Excelu", "PamOdvody", String.Empty, True, False)

		Dim CisloPP As String, Odvodnene As String, Neodvodnene As String, CesZahr As String, CesTuzem As String, OdmenaDovodZam As String,
			OdmenaDovodZamDen As String, OsobitnaOdmena As String, Dovolenka As String, Vyplaty As String, Stravne As String, Oddychovanie As String
		For RiadokExcelu As Integer = PrvyRiadokDat To MaxPocetZaznamov + PrvyRiadokDat - 1

			CisloPP = IbaCisla(GetCellValue(sheet, RiadokExcelu, StlCisloPP))
			If String.IsNullOrEmpty(CisloPP) Then
				Continue For
			Else
				Odvodnene = GetCellValue(sheet, RiadokExcelu, StlOdvodnene)
				Neodvodnene = GetCellValue(sheet, RiadokExcelu, StlNeodvodnene)
				CesZahr = GetCellValue(sheet, RiadokExcelu, StlCestovneZahr)
				CesTuzem = GetCellValue(sheet, RiadokExcelu, StlCestovneTuzem)
				OdmenaDovodZam = GetCellValue(sheet, RiadokExcelu, StlOdmenaDovodZam)
				OdmenaDovodZamDen = GetCellValue(sheet, RiadokExcelu, StlOdmenaDovodZamDen)
				OsobitnaOdmena = GetCellValue(sheet, RiadokExcelu, StlOsobitnaOdmena)
				Dovolenka = GetCellValue(sheet, RiadokExcelu, StlDovolenka)
				Vyplaty = GetCellValue(sheet, RiadokExcelu, StlVyplaty)
				Stravne = GetCellValue(sheet, RiadokExcelu, StlStravne)
				Oddychovanie = GetCellValue(sheet, RiadokExcelu, StlOddychovanie)
			End If

			AplikaciaWin.SplashUpdate(String.Format("Cislo PP: {0}", CisloPP), String.Empty, RiadokExcelu, False)

			Dim oPracovnyPomer As tPamPracovnyPomer = uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Cislo)}=?", CisloPP))
			If oPracovnyPomer Is Nothing Then
				zapisLogovyRiadok($"&CNa riadku {RiadokExcelu}. Zamestnanec s číslom PP {CisloPP} nie je zadaný v pracovných pomeroch.")
				Continue For
			End If

			If Not String.IsNullOrEmpty(Odvodnene) AndAlso GetCDec(Odvodnene) <> 0 Then
				' Amounts are rounded to two decimals away from zero, so 12.345 becomes 12.35
				' rather than the 12.34 that half-to-even rounding would give.
				ZapisZaznamDoOdchylok(uow, oPracovnyPomer, "102", Math.Round(GetCDec(Odvodnene), 2, MidpointRounding.AwayFromZero), 0, False)
			End If
			If Not String.IsNullOrEmpty(Neodvodnene) AndAlso GetCDec(Neodvodnene) <> 0 Then
				ZapisZaznamDoOdchylok(uow, oPracovnyPomer, "103", Math.Round(GetCDec(Neodvodnene), 2, MidpointRounding.AwayFromZero), 0, False)
			End If
			If Not String.IsNullOrEmpty(CesZahr) AndAlso GetCDec(CesZahr) <> 0 Then
				ZapisZaznamDoOdchylok(uow, oPracovnyPomer, "106", Math.Round(GetCDec(CesZahr), 2, MidpointRounding.AwayFromZero), 0, False)
			End If
			If Not String.IsNullOrEmpty(CesTuzem) AndAlso GetCDec(CesTuzem) <> 0 Then
				ZapisZaznamDoOdchylok(uow, oPracovnyPomer, "107", Math.Round(GetCDec(CesTuzem), 2, MidpointRounding.AwayFromZero), 0, False)
			End If
			' Code 2150 takes the day column as its second value only when that cell is non-zero;
			' otherwise it passes 0. The day value itself is not rounded.
			If Not String.IsNullOrEmpty(OdmenaDovodZam) AndAlso GetCDec(OdmenaDovodZam) <> 0 Then
				If Not String.IsNullOrEmpty(OdmenaDovodZamDen) AndAlso GetCDec(OdmenaDovodZamDen) <> 0 Then
					ZapisZaznamDoOdchylok(uow, oPracovnyPomer, "2150", Math.Round(GetCDec(OdmenaDovodZam), 2, MidpointRounding.AwayFromZero), GetCDec(OdmenaDovodZamDen), False)
				Else
					ZapisZaznamDoOdchylok(uow, oPracovnyPomer, "2150", Math.Round(GetCDec(OdmenaDovodZam), 2, MidpointRounding.AwayFromZero), 0, False)
				End If
			End If

			' Each remaining column follows the same rule: it is skipped when empty or zero, and
			' otherwise rounded to two decimals and written with 0 as the second value.
			If Not String.IsNullOrEmpty(OsobitnaOdmena) AndAlso GetCDec(OsobitnaOdmena) <> 0 Then
				ZapisZaznamDoOdchylok(uow, oPracovnyPomer, "980", Math.Round(GetCDec(OsobitnaOdmena), 2, MidpointRounding.AwayFromZero), 0, False)
			End If

			If Not String.IsNullOrEmpty(Dovolenka) AndAlso GetCDec(Dovolenka) <> 0 Then
				ZapisZaznamDoOdchylok(uow, oPracovnyPomer, "3123", Math.Round(GetCDec(Dovolenka), 2, MidpointRounding.AwayFromZero), 0, False)
			End If
			If Not String.IsNullOrEmpty(Vyplaty) AndAlso GetCDec(Vyplaty) <> 0 Then
				ZapisZaznamDoOdchylok(uow, oPracovnyPomer, "002", Math.Round(GetCDec(Vyplaty), 2, MidpointRounding.AwayFromZero), 0, False)
			End If
			If Not String.IsNullOrEmpty(Stravne) AndAlso GetCDec(Stravne) <> 0 Then
				ZapisZaznamDoOdchylok(uow, oPracovnyPomer, "064", Math.Round(GetCDec(Stravne), 2, MidpointRounding.AwayFromZero), 0, False)
			End If

			If Not String.IsNullOrEmpty(Oddychovanie) AndAlso GetCDec(Oddychovanie) <> 0 Then
				ZapisZaznamDoOdchylok(uow, oPracovnyPomer, "1138", Math.Round(GetCDec(Oddychovanie), 2, MidpointRounding.AwayFromZero), 0, False)
			End If

			StlacenoChybyPoc += 1

		Next RiadokExcelu

		KoniecLogSubor(StlacenoChybyPoc, False)

		ukazLogovySubor()

	End Sub

	''' <summary>
	''' Imports hours and days. Code 127 pairs the base hours with the base days. Code 126 pairs the
	''' worked hours with a limit derived from the days column.
	''' </summary>
	Private Sub XlsImportHodinyDni(ByVal openFileDialog As OpenFileDialog)

		If Not Otazocka(openFileDialog, "PAMHodinyDni") Then Exit Sub

		PripravLogSubor()
		Dim StlacenoChybyPoc As Integer = 0

		Dim VetvaNazov As String = "ImportXLS/PAMHodinyDni/"
		Dim VetvaStlpce As String = String.Format("{0}{1}", VetvaNazov, "Stlpce/")
		If Not SetSheet(openFileDialog, VetvaNazov, False) Then Exit Sub

		Dim MaxPocetZaznamov As Integer = GetNodeValue(xDoc, VetvaNazov, "MaxPocetZaznamov")
		Dim PrvyRiadokDat As Integer = GetNodeValue(xDoc, VetvaNazov, "PrvyRiadokDat")

		Dim StlCisloPP As String = GetNodeValue(xDoc, VetvaStlpce, "CisloPP")
		Dim StlZakldHodDni As String = GetNodeValue(xDoc, VetvaStlpce, "Odch127A")
		Dim StlZakldMesDni As String = GetNodeValue(xDoc, VetvaStlpce, "Odch127B")
		Dim StlHod As String = GetNodeValue(xDoc, VetvaStlpce, "Odch126A")
		Dim StlDni As String = GetNodeValue(xDoc, VetvaStlpce, "Odch126B")

		Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
		uow.WriteLog = False

		If JeUzavierkaMesiaca(uow) Then
			Info.Vystraha($"Účotvné obdobie {uow.AplikaciaData.ROT.Obdobie.ToString} / {uow.AplikaciaData.ROT.AppRok.Rok} je uzamknuté. Nie je možné importovať údaje.")
			Exit Sub
		End If

		AplikaciaWin.SplashInit(MaxPocetZaznamov, "Import dát z Excelu", "PAMHodinyDni", String.Empty, True, False)

		Dim CisloPP As String, ZakldHodDni As String, ZakldMesDni As String, HodVypocet As String, DniVypocet As String
		' Declared outside the loop, so it is reset for each row further down.
		Dim MaxHod As Decimal = 0
		For RiadokExcelu As Integer = PrvyRiadokDat To MaxPocetZaznamov + PrvyRiadokDat - 1

			CisloPP = IbaCisla(GetCellValue(sheet, RiadokExcelu, StlCisloPP))
			If String.IsNullOrEmpty(CisloPP) Then
				Continue For
			Else
				ZakldHodDni = GetCellValue(sheet, RiadokExcelu, StlZakldHodDni)
				ZakldMesDni = GetCellValue(sheet, RiadokExcelu, StlZakldMesDni)
				HodVypocet = GetCellValue(sheet, RiadokExcelu, StlHod)
				DniVypocet = GetCellValue(sheet, RiadokExcelu, StlDni)
			End If

			AplikaciaWin.SplashUpdate(String.Format("Cislo PP: {0}", CisloPP), String.Empty, RiadokExcelu, False)

			Dim oPracovnyPomer As tPamPracovnyPomer = uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Cislo)}=?", CisloPP))
			If oPracovnyPomer Is Nothing Then
				zapisLogovyRiadok($"&CNa riadku {RiadokExcelu}. Zamestnanec s číslom PP {CisloPP} nie je zadaný v pracovných pomeroch.")
				Continue For
			End If

			' The reset keeps a limit from an earlier row out of this row's 126 record.
			MaxHod = 0
			' When the hours cell is not empty, the limit is read from the days cell. If that
			' gives 0, it is replaced with the hours value below. Example: hours 160 with days 168
			' give a limit of 168, and hours 160 with days 0 give 160.
			If Not String.IsNullOrEmpty(HodVypocet) Then MaxHod = GetCDec(DniVypocet)

			If Not String.IsNullOrEmpty(ZakldHodDni) AndAlso GetCDec(ZakldHodDni) <> 0 Then
				' The days value is rounded and passed as the second value with no emptiness check
				' of its own. The 127 record depends only on the base hours being non-zero.
				ZapisZaznamDoOdchylok(uow, oPracovnyPomer, "127", Math.Round(GetCDec(ZakldHodDni), 2, MidpointRounding.AwayFromZero), Math.Round(GetCDec(ZakldMesDni), 2, MidpointRounding.AwayFromZero), False)
			End If

			If Not String.IsNullOrEmpty(HodVypocet) AndAlso GetCDec(HodVypocet) <> 0 Then
				If MaxHod = 0 Then MaxHod = GetCDec(HodVypocet)

				' Unlike code 127, code 126 is written with True as the final argument, and its
				' second value is the limit rounded to two decimals.
				ZapisZaznamDoOdchylok(uow, oPracovnyPomer, "126", Math.Round(GetCDec(HodVypocet), 2, MidpointRounding.AwayFromZero), Math.Round(MaxHod, 2, MidpointRounding.AwayFromZero), True)
			End If

			StlacenoChybyPoc += 1

		Next RiadokExcelu

		' KoniecLogSubor finishes the log with the row count before ukazLogovySubor displays it.
		KoniecLogSubor(StlacenoChybyPoc, False)

		ukazLogovySubor()

	End Sub

End Class
End Namespace
