' Imports inspection definitions for one electrical VTZ device from an Excel sheet, and the
' sheet's own name says which device. The sheet layout comes from XML settings under
' ImportXLS/DefiniciePrehliadokElektrickeVTZ: the first data row, a row cap and the column of each
' field. Each row not yet defined for the device resolves a group and catalogue definition,
' generates inspections through VypocetDefiniciiPrehliadokVTZ, then adjusts them to the
' last-inspection date and commits. Option Compare Text makes the unit letters and the technician
' codes match without regard to case.
Option Compare Text

Imports Newtonsoft.Json
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.DatoveFunkcieVtz
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class ImportExcelVTZ
	Inherits ImportExcel

#Region "definicie prehliadok"

	Private Sub ImportXlsDefiniciePrehliadokElektrickeVTZ(openFileDialog As System.Windows.Forms.OpenFileDialog)
		Dim nodePrefix As String = "ImportXLS/DefiniciePrehliadokElektrickeVTZ/"
		Dim nodePrefixStlpce As String = String.Format("{0}Stlpce/", nodePrefix)

		' Nothing else runs unless SetSheet returns True, because sheet and the settings read
		' below are used only after it.
		If Not SetSheet(openFileDialog, nodePrefix, False) Then Return

		Dim rowCount As Integer = SheetPocetRiadkov()
		' Sheets reporting more than 5000 rows are capped at the configured MaxPocetZaznamov.
		If rowCount > 5000 Then rowCount = CInt(GetNodeValue(xDoc, nodePrefix, "MaxPocetZaznamov"))

		Dim rowStart As Integer = CInt(GetNodeValue(xDoc, nodePrefix, "PrvyRiadokDat"))
		' Turns the last row number into a count of data rows: with 120 rows and PrvyRiadokDat 3,
		' rowCount becomes 118 and the loop visits rows 3 to 120.
		rowCount -= (rowStart - 1)

		Dim xpNazovZariadenia As XmlParam = GetNodeXmlParam(xDoc, nodePrefixStlpce, "NazovZariadenia")
		Dim xpNazovPrehliadky As XmlParam = GetNodeXmlParam(xDoc, nodePrefixStlpce, "NazovPrehliadky")
		Dim colDatumPoslednejPrehliadky As String = GetNodeValue(xDoc, nodePrefixStlpce, "DatumPoslednejPrehliadky")
		Dim colReviznyTechnik As String = GetNodeValue(xDoc, nodePrefixStlpce, "ReviznyTechnik")
		Dim colInterval As String = GetNodeValue(xDoc, nodePrefixStlpce, "Interval")

		Dim druhVtz As EnumDruhVTZ = EnumDruhVTZ.Elektrické
		Dim typCiselnika As EnumTypCiselnika = EnumTypCiselnika.DefiniciePrehliadokElektrickeVTZ

		Dim vtzZariadenieElektriceke As tVtzZariadenieElektricke = Nothing

		Dim nazovZariadenia As String
		Dim nazovPrehliadky As String
		Dim datumPoslednejPrehliadky As Date
		Dim interval As Integer = 0
		Dim revTechnik As tUzivatel
		Dim revTechnikMeno As String
		Dim skupina As tSkupinaVtz
		Dim cisDefPrehliadky As tCisDefiniciePrehliadky
		Dim defPres As tDefiniciaPrehliadky

		Dim jednotkaSucin As String
		Dim jednotkaIntervalu As String
		Dim mierkaIntervalu As eMierka = eMierka.Mesiace


		Dim unit As New UnitOfWorkEcoSun(oAplikaciaData)
		unit.WriteLog = True

		Dim msg As String = "Importovať definície prehliadok pre '" & druhVtz.ToString() & "' zariadenia (" & rowCount.ToString() & " definícií) ?"
		If Not Info.Yn(msg) Then Return

		AplikaciaWin.SplashInit(rowCount, MLString.ml_string(2308, "Import dát z Excelu"), "Definície prehliadok", String.Empty, True, False)

		nazovZariadenia = sheet.Name
		nazovZariadenia = nazovZariadenia.Trim

		' The trimmed sheet name must equal the Nazov of an electrical device, or the splash
		' closes and the import stops before any row is read.
		vtzZariadenieElektriceke = unit.FindObject(Of tVtzZariadenieElektricke)(CriteriaOperator.Parse("DruhVtz = ? AND Nazov = ?", druhVtz, nazovZariadenia))
		If vtzZariadenieElektriceke Is Nothing Then
			AplikaciaWin.SplashClose(False)
			Info.Vystraha("Nie je vytovené zariadenie s názovm '" & nazovZariadenia & "'")
			Return
		End If

		For row As Integer = rowStart To rowCount + rowStart - 1
			Dim hodnotaDatum As String = GetCellValue(sheet, row, colDatumPoslednejPrehliadky)
			' An empty date cell takes the current time, and any other value is parsed with the
			' Slovak culture.
			If String.IsNullOrEmpty(hodnotaDatum) Then
				datumPoslednejPrehliadky = Now()
			Else
				datumPoslednejPrehliadky = Date.Parse(hodnotaDatum, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
			End If
			nazovPrehliadky = GetCellValue(sheet, row, xpNazovPrehliadky)
			' The name is cut to the length allowed for tDruhPrehliadky.Nazov, so the lookup below
			' and any catalogue entry created later use the same text.
			nazovPrehliadky = Left(nazovPrehliadky, oAplikaciaData.GetMaxPropertySize(GetType(tDruhPrehliadky), "Nazov", False))

			AplikaciaWin.SplashUpdate(String.Format("Zariadenie: {0}, prehliadka : {1}", nazovZariadenia, nazovPrehliadky), String.Empty, row, False)

			defPres = unit.FindObject(Of tDefiniciaPrehliadky)(CriteriaOperator.Parse("ZariadenieElektricke.Nazov = ? AND Definicia.DruhPrehliadky.Nazov = ?", nazovZariadenia, nazovPrehliadky))

			' A row is skipped without changes when this device already has a definition for the
			' inspection, so running the import again adds only new rows.
			If defPres IsNot Nothing Then
				Continue For
			End If

			jednotkaSucin = GetCellValue(sheet, row, colInterval)
			If Not String.IsNullOrEmpty(jednotkaSucin) Then
				jednotkaSucin = jednotkaSucin.Trim

				' The cell holds a count, a space, then a unit. "6 M" gives 6 months, "2 T" gives
				' weeks, "10 D" gives days, and any other letter means months. An empty cell keeps
				' the interval and unit from the previous row.
				jednotkaIntervalu = jednotkaSucin.Substring(jednotkaSucin.IndexOf(" "c) + 1)
				If Not String.IsNullOrEmpty(jednotkaIntervalu) Then
					jednotkaIntervalu = jednotkaIntervalu.Trim
					Select Case jednotkaIntervalu
						Case "M"
							mierkaIntervalu = eMierka.Mesiace
						Case "T"
							mierkaIntervalu = eMierka.Tyzdne
						Case "D"
							mierkaIntervalu = eMierka.Dni
						Case Else
							mierkaIntervalu = eMierka.Mesiace
					End Select
				End If
				jednotkaSucin = jednotkaSucin.Substring(0, jednotkaSucin.IndexOf(" "c))
				interval = CInt(jednotkaSucin.Trim)
			End If

			revTechnikMeno = GetCellValue(sheet, row, colReviznyTechnik)

			' An empty cell, TI or TISR assigns the logged-in user, and any other value is looked
			' up as a login name.
			If String.IsNullOrEmpty(revTechnikMeno) Or revTechnikMeno = "TI" Or revTechnikMeno = "TISR" Then
				revTechnik = oAplikaciaData.AktualnyUzivatelFromUnit(unit)
			Else
				revTechnik = DatoveFunkcieEcosun.GetUzivatelByLoginMeno(revTechnikMeno, unit, True)
			End If

			skupina = GetSkupinaVTZByKod(druhVtz, "UdrzbaStroja", "Údržba stroja", interval, unit, True)
			cisDefPrehliadky = GetCisDefPrehlByNazovPrehliadky(druhVtz, skupina, nazovPrehliadky, interval, mierkaIntervalu, EnumTypCiselnika.DefiniciePrehliadokElektrickeVTZ, unit, True)

			Dim xpcPrehliadka As New XPCollectionSun(unit, GetType(tCisDefiniciePrehliadky), CriteriaOperator.Parse("Oid = ?", cisDefPrehliadky.Oid))
			' The collection is filtered to the one resolved definition by Oid. If it comes back
			' empty, the user is told and the row still goes on to the passport step and the
			' commit.
			If xpcPrehliadka.Count > 0 Then
				VypocetDefiniciiPrehliadokVTZ(unit, xpcPrehliadka, vtzZariadenieElektriceke, False)
			Else
				Info.Oznam("Chýba záznam v číselníku definícií prehliadok pre skupinu " & skupina?.SkupinaKod?.ToString())
			End If

			'Pasportizácia prehliadok pre zariadenie
			DatoveFunkcieVtz.PrehliadkaJedna(vtzZariadenieElektriceke, Nothing)

			'Prepis podla datumu poslednej preehliadky
			Dim xpColPrehliadky As New XPCollectionSun(unit, GetType(tPrehliadka), CriteriaOperator.Parse("DruhVtz = ? AND Zariadenie = ? AND DruhPrehliadky = ?", EnumDruhVTZ.Elektrické, vtzZariadenieElektriceke, cisDefPrehliadky.DruhPrehliadky))
			' Moves the inspections of this kind for this device to the date of the last
			' inspection and to the resolved technician.
			PrepisVytvorenePrehliadkyPodlaDatumuPoslednejPrehliadky(xpColPrehliadky, datumPoslednejPrehliadky, revTechnik)

			' Changes are committed after each row, so rows that finished before an exception stay
			' saved.
			unit.CommitChanges()
		Next

		' Runs only after the last row, once the splash is closed.
		AplikaciaWin.SplashClose(False)
		CleanUp()
	End Sub

#End Region

End Class
