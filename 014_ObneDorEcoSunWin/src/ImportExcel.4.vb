' Imports people from an Excel sheet into the database and turns an organizations sheet into a
' semicolon-separated text file. Option Compare Text makes every string `=` comparison here
' case-insensitive. Both imports ask for confirmation through Otazocka. They then call SetSheet
' and stop if it fails, and only after that read settings from xDoc and cells from sheet.
' ImportXlsOsoby handles each row in a shared unit of work and commits after every accepted row.
' Rows it rejects are counted and written to the log that PripravLogSubor opens and KoniecLogSubor
' closes.
Option Compare Text

Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class ImportExcel
	Inherits ImportXlsDX


	''' <summary>
	''' Walks the configured row range, resolves each person's organization, checks the current
	''' user's rights, then finds or creates the person and fills its linked records.
	''' </summary>
	Private Sub ImportXlsOsoby(ByVal openFileDialog As OpenFileDialog)


		If Otazocka(openFileDialog, "Osoby") = False Then Exit Sub


		PripravLogSubor()


		' načítanie konfigurácie
		Dim sheetName = "ImportXLS/Osoby/"
		Dim colName = $"{sheetName}Stlpce/"

		' The configuration keys are built as paths: the sheet settings sit under ImportXLS/Osoby/
		' and the column mappings under ImportXLS/Osoby/Stlpce/.
		If Not SetSheet(openFileDialog, sheetName, False) Then Exit Sub


		Dim MaxPocetZaznamov = CInt(GetNodeValue(xDoc, sheetName, "MaxPocetZaznamov"))
		Dim PrvyRiadokDat = CInt(GetNodeValue(xDoc, sheetName, "PrvyRiadokDat"))

		Dim colIdOrganizacie As String = GetNodeValue(xDoc, colName, "IdOrganizacie")
		Dim colnNazovOrganizacie As String = GetNodeValue(xDoc, colName, "NazovOrganizacie")
		Dim colnPobocka As String = GetNodeValue(xDoc, colName, "Pobocka")


		Dim colMeno = GetNodeValue(xDoc, colName, "Meno")
		Dim colPriezvisko = GetNodeValue(xDoc, colName, "Priezvisko")
		Dim colTelefon = GetNodeValue(xDoc, colName, "Telefon")
		Dim colMobil = GetNodeValue(xDoc, colName, "Mobil")
		Dim colFax = GetNodeValue(xDoc, colName, "Fax")
		Dim colMail = GetNodeValue(xDoc, colName, "Mail")
		Dim colPoznamka = GetNodeValue(xDoc, colName, "Poznamka")
		Dim colFunkcia = GetNodeValue(xDoc, colName, "Funkcia")
		Dim colOsobneCislo = GetNodeValue(xDoc, colName, "OsobneCislo")
		Dim colKategoria1 = GetNodeValue(xDoc, colName, "Kategoria1")
		Dim colDatumNastupu = GetNodeValue(xDoc, colName, "DatumNastupu")
		Dim colULica = GetNodeValue(xDoc, colName, "Ulica")
		Dim colPSC = GetNodeValue(xDoc, colName, "PSC")
		Dim colMesto = GetNodeValue(xDoc, colName, "Mesto")
		Dim colPracovneZaradenie = GetNodeValue(xDoc, colName, "PracovneZaradenie")
		Dim colHospodarskeStredisko = GetNodeValue(xDoc, colName, "HospodarskeStredisko")
		Dim colDatumNarodenia = GetNodeValue(xDoc, colName, "DatumNarodenia")
		Dim colICO = GetNodeValue(xDoc, colName, "ICO")
		Dim colHlavnaOsoba = GetNodeValue(xDoc, colName, "HlavnaOsoba")

		Dim prislusnaOrganizacia As tOrganizacia = Nothing

		' One RichTextBox is reused for every row, only to turn the plain-text note into RTF for
		' Poznamka.
		Dim poznamkaTXT As New System.Windows.Forms.RichTextBox

		Dim hlavnaOsoba As Boolean = False

		Dim pocChybnych As Integer = 0
		Dim pocUspesnych As Integer = 0

		Dim uowT As New UnitOfWorkEcoSun(oAplikaciaData) With {.WriteLog = False}

		Dim prOsoby As tOsoba = Nothing

		AplikaciaWin.SplashInit(MaxPocetZaznamov, MLString.ml_string(2308, "Import dát z Excelu"), "Osoby", String.Empty, True)

		' The bounds are inclusive, so MaxPocetZaznamov + 1 rows are read. For example,
		' PrvyRiadokDat = 2 and MaxPocetZaznamov = 100 read rows 2 through 102.
		For riadok As Integer = PrvyRiadokDat To MaxPocetZaznamov + PrvyRiadokDat

			prislusnaOrganizacia = Nothing

			Dim IdOrganizacie = GetCellValue(sheet, riadok, colIdOrganizacie)
			' The organization is matched by IdOrganizacie first, then by ICO, then by name. If
			' none of these match, the application's own organization is used.
			If Not String.IsNullOrEmpty(IdOrganizacie) Then prislusnaOrganizacia = uowT.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("IdOrganizacie=?", IdOrganizacie))
			If prislusnaOrganizacia Is Nothing Then
				Dim ico As String = GetCellValue(sheet, riadok, colICO)
				If Not String.IsNullOrEmpty(ico) Then prislusnaOrganizacia = uowT.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICO=?", ico))
			End If

			If prislusnaOrganizacia Is Nothing Then
				' The name is read only when a Nazov column is configured. It is cut to the stored
				' Nazov length so that it can equal a saved, possibly truncated name.
				If Not String.IsNullOrEmpty(colnNazovOrganizacie) Then
					Dim nazovOrganizacie = GetCellValue(sheet, riadok, colnNazovOrganizacie)
					nazovOrganizacie = Left(nazovOrganizacie, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "Nazov"))
					If Not String.IsNullOrEmpty(nazovOrganizacie) Then prislusnaOrganizacia = uowT.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov=?", nazovOrganizacie))
				End If
			End If
			If prislusnaOrganizacia Is Nothing Then prislusnaOrganizacia = uowT.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia.Oid))

			Dim meno As String = GetCellValue(sheet, riadok, colMeno)
			Dim priezvisko As String = GetCellValue(sheet, riadok, colPriezvisko)
			Dim pobocka As String = GetCellValue(sheet, riadok, colnPobocka)

			' This is reached only when even the own-organization lookup by Oid returned nothing.
			If prislusnaOrganizacia Is Nothing Then
				zapisLogovyRiadok($"&CNa riadku {riadok}., k osobe {meno} {priezvisko} nebola nájdená organizácia")
				pocChybnych += 1
				Continue For
			End If


			AplikaciaWin.SplashUpdate(String.Format(MLString.ml_string(2314, "Priezvisko: {0}"), priezvisko), String.Empty, riadok, False)

			Dim poznamka As String = GetCellValue(sheet, riadok, colPoznamka)
			Dim telefon As String = GetCellValue(sheet, riadok, colTelefon)
			Dim mail As String = GetCellValue(sheet, riadok, colMail)
			Dim mobil As String = GetCellValue(sheet, riadok, colMobil)
			Dim fax As String = GetCellValue(sheet, riadok, colFax)
			Dim funkcia As String = GetCellValue(sheet, riadok, colFunkcia)
			Dim cop As String = GetCellValue(sheet, riadok, colOsobneCislo)

			Dim kategoria1 As String = GetCellValue(sheet, riadok, colKategoria1)
			Dim vHlavnaOsoba As String = GetCellValue(sheet, riadok, colHlavnaOsoba)
			If Not String.IsNullOrEmpty(vHlavnaOsoba) Then
				vHlavnaOsoba = vHlavnaOsoba.ToLower.Trim
				' Only "áno" or "1", after trimming, marks the main person. Any other value, or an
				' empty cell, leaves hlavnaOsoba False for this row.
				If vHlavnaOsoba = "áno" OrElse vHlavnaOsoba = "1" Then
					hlavnaOsoba = True
				Else
					hlavnaOsoba = False
				End If
			Else
				hlavnaOsoba = False
			End If


			Dim datumNastupu As Date = VratDatumOsobyZExcelu(riadok, colDatumNastupu, "Dátum nástupu do zamestnania")


			Dim ulica As String = GetCellValue(sheet, riadok, colULica)
			Dim psc As String = GetCellValue(sheet, riadok, colPSC)
			Dim mesto As String = GetCellValue(sheet, riadok, colMesto)

			Dim prislusneZaradenie As String = GetCellValue(sheet, riadok, colPracovneZaradenie)
			Dim hokose As String = GetCellValue(sheet, riadok, colHospodarskeStredisko)


			Dim d = VratDatumOsobyZExcelu(riadok, colDatumNarodenia, "Dátum narodenia")


			' ******************* zapisovanie údajov do databáze ********************
			Dim opravneniaAgenda = oAplikaciaData.AktualnyUzivatel.PristupAgendyCZV("Osoby", eOpravnenieAgendaCo.Zobrazit, False)
			Dim pristupOsoby = oAplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Osoby")
			Dim nemámeTlačidlá = (oAplikaciaData.SpolocneAppDataEcoSun.Obvofen AndAlso Date.Today <= #5/10/2023#)
			' The match on surname plus first name runs only when nemámeTlačidlá is False.
			' Whenever it does run, a matching person is updated instead of being created again.
			If Not nemámeTlačidlá Then prOsoby = uowT.FindObject(Of tOsoba)(CriteriaOperator.Parse("Priezvisko=? And Meno=?", priezvisko, meno))

			If prOsoby Is Nothing Then
				' A new person can be created under any access level except ZakazatCitaAVytvarat.
				If pristupOsoby = eOpravnenieAgendaUzivatelPZ.ZakazatCitaAVytvarat Then
					zapisLogovyRiadok($"&Na riadku {riadok}., osoba {meno} {priezvisko} neexistuje a nemáte oprávnenie vytvárať nové osoby")
					pocChybnych += 1
					Continue For
				End If
				prOsoby = New tOsoba(uowT) With {
				 .Organizacia = prislusnaOrganizacia,
				.Meno = Left(meno, oAplikaciaData.GetMaxPropertySize(GetType(tOsoba), "Meno")),
					 .Priezvisko = Left(priezvisko, oAplikaciaData.GetMaxPropertySize(GetType(tOsoba), "Priezvisko"))
				}
			Else
				' For an existing person, Citat rejects the row outright. Zapisovat requires the
				' current user to own the record. Skupina requires the owner's group to be the
				' user's group.
				If opravneniaAgenda = eOpravnenieAgendaUzivatel.Citat Then
					zapisLogovyRiadok($"&Na riadku {riadok}., osoba {meno} {priezvisko}  nemáte oprávnenie meniť údaje osoby")
					pocChybnych += 1
					Continue For
				End If
				If opravneniaAgenda = eOpravnenieAgendaUzivatel.Zapisovat AndAlso prOsoby.Vlastnik.Oid <> oAplikaciaData.AktualnyUzivatel.Oid Then
					zapisLogovyRiadok($"&Na riadku {riadok}., osoba {meno} {priezvisko}  nemáte oprávnenie meniť údaje tejto osoby")
					pocChybnych += 1
					Continue For
				End If
				If opravneniaAgenda = eOpravnenieAgendaUzivatel.Skupina AndAlso prOsoby.Vlastnik.Skupina.Oid <> oAplikaciaData.AktualnyUzivatel.Skupina.Oid Then
					zapisLogovyRiadok($"&Na riadku {riadok}., osoba {meno} {priezvisko}  nemáte oprávnenie meniť údaje tejto osoby")
					pocChybnych += 1
					Continue For
				End If

			End If

			prOsoby.Funkcia = Left(funkcia, oAplikaciaData.GetMaxPropertySize(GetType(tOsoba), "Funkcia"))
			poznamkaTXT.Text = poznamka
			prOsoby.Poznamka = poznamkaTXT.Rtf

			' Each of the four contacts is cut to the maximum length of tKomunikacneCislo.Cislo
			' and passed to AddCislo with its own type.
			DatoveFunkcieEcosun.AddCislo(prOsoby, uowT, Left(telefon, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo")), eTypCisla.Telefón)
			DatoveFunkcieEcosun.AddCislo(prOsoby, uowT, Left(mobil, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo")), eTypCisla.Mobil)
			DatoveFunkcieEcosun.AddCislo(prOsoby, uowT, Left(fax, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo")), eTypCisla.Fax)
			DatoveFunkcieEcosun.AddCislo(prOsoby, uowT, Left(mail, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo")), eTypCisla.Mail)

			prOsoby.COP = cop

			If Not String.IsNullOrEmpty(kategoria1) Then
				' Categories, work types and cost centres use find-or-create by name or number. A
				' value not yet in the database is created and saved within the same unit of work.
				Dim ka = uowT.FindObject(Of tKategoriaOsoby1)(CriteriaOperator.Parse("Nazov=?", kategoria1))
				If ka Is Nothing Then
					ka = New tKategoriaOsoby1(uowT) With {.Nazov = kategoria1}
					ka.Save()
				End If
				prOsoby.Kategoria1 = ka
			End If

			If Not String.IsNullOrEmpty(prislusneZaradenie) Then
				Dim dp = uowT.FindObject(Of tDruhPrace)(CriteriaOperator.Parse("Nazov=?", prislusneZaradenie))
				If dp Is Nothing Then
					dp = New tDruhPrace(uowT) With {.Nazov = prislusneZaradenie}
					dp.Save()
				End If

				' A work assignment is reused when one already links this person to this work
				' type. Otherwise a new one is created, dated with the start date read from the
				' row.
				Dim prz As tPracaZaradenie = uowT.FindObject(Of tPracaZaradenie)(CriteriaOperator.Parse("DruhPrace=? And Osoba=?", dp, prOsoby))
				If prz Is Nothing Then
					prz = New tPracaZaradenie(uowT) With {.Osoba = prOsoby, .Datum = datumNastupu, .DruhPrace = dp, .Popis = prislusneZaradenie}
					prz.Save()
				End If
				prOsoby.PracaZaradenie.Add(prz)
			End If

			If Not String.IsNullOrEmpty(hokose) Then
				Dim hs = uowT.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo=?", hokose))
				If hs Is Nothing Then
					hs = New tHS(uowT) With {.Cislo = hokose}
					hs.Save()
				End If
				prOsoby.HS = hs
			End If
			prOsoby.DatumNastupu = datumNastupu
			prOsoby.DatumNarodenia = d
			' An address is added only when street or city is non-empty. Each such row appends a
			' new address and makes it the postal address, even for a person who already exists.
			If Not String.IsNullOrEmpty(ulica & mesto) Then
				Dim adr As New tAdresa(uowT) With {.Ulica = Left(ulica, oAplikaciaData.GetMaxPropertySize(GetType(tAdresa), "Ulica")),
				.Mesto = Left(mesto, oAplikaciaData.GetMaxPropertySize(GetType(tAdresa), "Mesto")),
				.PSC = Left(psc, oAplikaciaData.GetMaxPropertySize(GetType(tAdresa), "PSC"))
				}
				prOsoby.Adresy.Add(adr)
				prOsoby.PostovaAdresa = adr
			End If

			' The organization is never Nothing at this point, because such rows were skipped
			' earlier. The check therefore depends only on hlavnaOsoba.
			If hlavnaOsoba AndAlso prislusnaOrganizacia IsNot Nothing Then
				prislusnaOrganizacia.HlavnaOsoba = prOsoby
			End If

			prOsoby.OsobaJeSkolena = True

			prOsoby.Save()

			' Committing per row keeps all earlier rows stored when a later row is rejected or
			' fails.
			uowT.CommitChanges()

			' The person is reset so that the next row starts with no person.
			prOsoby = Nothing
			prislusnaOrganizacia = Nothing
			pocUspesnych += 1

		Next

		' Only the success count is passed here. Each rejected row already has its own line in the
		' log.
		KoniecLogSubor(pocUspesnych, False)
		UkazLogovySubor()
	End Sub
	''' <summary>
	''' Returns True without asking when uzsapital is set. Otherwise it returns the user's Yes/No
	''' answer to a prompt showing the agenda name and the chosen file.
	''' </summary>
	Public Function Otazocka(ByVal openFileDialog As OpenFileDialog, ByVal nazovAgendy As String) As Boolean
		If uzsapital Then Return True

		If Info.Yn("Importovať " & nazovAgendy & " zo súboru:", openFileDialog.FileName) Then
			Return True
		Else
			Return False
		End If
	End Function

    ''' <summary>
    ''' Reads ICO, name and description from the Organizacie sheet section and appends text lines to
    ''' a CSV file, without writing to the database.
    ''' </summary>
    Private Sub ImportXlsOrganizacie2(ByVal openFileDialog As OpenFileDialog)

		If Otazocka(openFileDialog, "Organizácie") = False Then Exit Sub

        Dim sheetName = "ImportXLS/Organizacie/"
        Dim colName = $"{sheetName}Stlpce/"
        If Not SetSheet(openFileDialog, sheetName, False) Then Exit Sub

        Dim MaxPocetZaznamov = CInt(GetNodeValue(xDoc, sheetName, "MaxPocetZaznamov"))
        Dim PrvyRiadokDat = CInt(GetNodeValue(xDoc, sheetName, "PrvyRiadokDat"))

		Dim colNazovFirmy = GetNodeValue(xDoc, colName, "Nazov")
		Dim colnPopis = GetNodeValue(xDoc, colName, "Popis")

		Dim colIco = GetNodeValue(xDoc, colName, "Ico")

		Dim Firma As String
		Dim Popis As String
		Dim Ico As String

		Dim uowT As New UnitOfWorkEcoSun(oAplikaciaData) With {.WriteLog = False}

		AplikaciaWin.SplashInit(MaxPocetZaznamov, "Import dát z Excelu", "Org.maling", "", True)


		Dim f As String = "c:\temp\zoznam.csv"
		Dim oWriteStream As IO.StreamWriter
		' The second argument True opens the file for appending, so earlier content is kept.
		' AutoFlush writes each line to disk as soon as it is written.
		oWriteStream = My.Computer.FileSystem.OpenTextFileWriter(f, True)
		oWriteStream.AutoFlush = True

		For r As Integer = PrvyRiadokDat To MaxPocetZaznamov + PrvyRiadokDat

			Ico = GetCellValue(sheet, r, colIco)
			Popis = GetCellValue(sheet, r, colnPopis)
			Firma = GetCellValue(sheet, r, colNazovFirmy)

			' Rows without an ICO are skipped and produce no output.
			If String.IsNullOrEmpty(Ico) Then
				Continue For
			End If

            AplikaciaWin.SplashUpdate($"Cislo: {Ico} - {Firma}", "", r, False)

			' Popis is split on commas, and each part becomes its own line "ICO;name;part". For
			' example, "a,b" yields two lines. An empty-string Popis still yields one line with an
			' empty last field.
			For Each clen In Popis.Split(","c)

				oWriteStream.WriteLine($"{Ico};{Firma};{clen}")

			Next

		Next

		' The writer is closed only after the whole row range has been read.
		oWriteStream.Close()

	End Sub

End Class
