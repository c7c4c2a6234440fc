' Imports one person's data from a filled-in Excel questionnaire into the payroll person record,
' and attaches the source file to that person. The file-picker handler loads the workbook into an
' off-screen SpreadsheetControl and keeps it in wb and fi; the Import handler later reads wb and
' fi, so a file must be picked first. Import finds or creates the person by digits-only birth
' number and fills fields from fixed cells on the "Dotaznik" sheet. Dropdown-style numeric cells
' are turned into catalog objects through DajHodnotuCiselnik, which reads the matching row of a
' lookup sheet. Everything is written in one unit of work that is committed only at the end.
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Win.PU

Namespace SelneRix.Win.Pam
Public Class ImportOsobnyDotaznik
	Inherits bXtraForm
	''' <summary>
	''' Set with the workbook when a file is picked; DajXLSXDoPrilohy reads its name, bytes, size,
	''' dates and hash for the attachment.
	''' </summary>
	Dim fi As IO.FileInfo = Nothing
	Dim DefaultAdresar As String = String.Empty
	Public ImpUow As UnitOfWorkSelneRix = Nothing
	Public WithEvents repositoryLookUpEditZnam As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
	Public lImportovanySubor As String = Nothing
	Dim objExcel As SpreadsheetControl
	''' <summary>
	''' Workbook of the picked file, kept between the pick and the Import click; Import reads its
	''' worksheets by fixed sheet names.
	''' </summary>
	Dim wb As IWorkbook

	Sub New(lAplikaciaWin As AplikaciaWin)
		' This call is required by the designer.
		MyBase.New(lAplikaciaWin)
		InitializeComponent()
		ImpUow = New UnitOfWorkSelneRix(lAplikaciaWin.AplikaciaData)
		' InitProperties runs only at run time, not when the form is opened in the designer.
		If Not Systemove.IsDesignMode Then InitProperties()
	End Sub

	Private Sub InitProperties()
	End Sub


	Private Sub BButtonEditImportovanySubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditImportovanySubor.ButtonClick
		Dim openFileDialog As New OpenFileDialog
		Dim baseDir As String
		' Falls back to the user's Documents folder when no default folder is set.
		If Not String.IsNullOrEmpty(Me.DefaultAdresar) Then
			baseDir = Retazce.AddBs(DefaultAdresar)
		Else
			baseDir = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
		End If

		openFileDialog.InitialDirectory = baseDir
		openFileDialog.Filter = "XLSX súbor (*.xlsx)|*.xlsx|XLS súbor (*.xls)|*.xls"
		openFileDialog.FilterIndex = 1
		openFileDialog.RestoreDirectory = True
		openFileDialog.Multiselect = False
		If (openFileDialog.ShowDialog = Windows.Forms.DialogResult.OK) Then
			Dim IlenFileNames As Integer = openFileDialog.FileNames.Length
			' Multiselect is off, so a confirmed dialog yields one name; only then are the
			' workbook, FileInfo and the edit text replaced together.
			If IlenFileNames = 1 Then
				Dim filename As String = openFileDialog.FileName
				' A new off-screen control is created for each pick, so wb always belongs to the
				' latest chosen file.
				objExcel = New SpreadsheetControl
				objExcel.LoadDocument(filename)
				wb = objExcel.Document
				fi = New IO.FileInfo(openFileDialog.FileName)
				Me.BButtonEditImportovanySubor.Text = openFileDialog.FileName
			End If
		End If
	End Sub
	Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
		Me.Close()
	End Sub

	Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
		Using lUow As New UnitOfWorkSelneRix(Me.AplikaciaWin.AplikaciaData)
			' Numeric dropdown values on "Dotaznik" are shifted by this offset to get the
			' zero-based row on the "Ciselniky" sheet, e.g. value 3 reads row index 4. The other
			' lookup sheets use value - 1 instead, so value 3 reads row index 2.
			Dim iOffsetSTatusPola As Integer = 1
			Dim wsDotaznik As Worksheet = wb.Worksheets("Dotaznik")
			Dim wsCiselniky As Worksheet = wb.Worksheets("Ciselniky")
			Dim wsZdravotnaPoistovna As Worksheet = wb.Worksheets("ZdravotnaPoistovna")
			Dim wsKodVzdelania As Worksheet = wb.Worksheets("KodVzdelania")
			Dim wsKodSkoly As Worksheet = wb.Worksheets("KodSkoly")
			Dim wsDochodok As Worksheet = wb.Worksheets("Dochodok")
			Dim wsNajVzdelanie As Worksheet = wb.Worksheets("NajVzdelanie")
			' Only the digits of the birth number are kept, so the same number typed with or
			' without a slash finds the same person.
			Dim RC As String = Retazce.IbaCisla(wsDotaznik.Range("b17").Value.TextValue)
			Dim Meno As String = wsDotaznik.Range("d3").Value.TextValue
			Dim Priezvisko As String = wsDotaznik.Range("g3").Value.TextValue
			' Leaving here happens before any commit, so nothing from this file is saved.
			If String.IsNullOrEmpty(RC) OrElse String.IsNullOrEmpty(Meno) OrElse String.IsNullOrEmpty(Priezvisko) Then
				Info.Vystraha("Rodné číslo/Meno/Priezvisko musí byť v XLS dokumente zadané!")
				Exit Sub
			End If
			' An existing person is updated in place; birth number, first name and surname are
			' written only for a new person.
			Dim Kmen As tPamKmen = lUow.FindObject(Of tPamKmen)(CriteriaOperator.Parse(NameOf(tPamKmen.RodneCislo) & "=?", RC))
			If Kmen Is Nothing Then
				Kmen = New tPamKmen(lUow)
				Kmen.RodneCislo = RC
				Kmen.Priezvisko = Priezvisko
				Kmen.Meno = Meno
			End If
			'Titul
			If wsDotaznik.Range("B3").Value.NumericValue <> 0 Then
				Kmen.Titul = DajHodnotuCiselnik(wsCiselniky, GetType(tTitul), NameOf(tTitul.Titul), lUow, wsDotaznik.Range("B3").Value.NumericValue + iOffsetSTatusPola, 6)
			End If
			'TitulZa
			If wsDotaznik.Range("L3").Value.NumericValue <> 0 Then
				Kmen.TitulZa = DajHodnotuCiselnik(wsCiselniky, GetType(tTitulZa), NameOf(tTitulZa.TitulZa), lUow, wsDotaznik.Range("L3").Value.NumericValue + iOffsetSTatusPola, 8)
			End If
			'Datum Narodenia
			Kmen.DatumNarodenia = wsDotaznik.Range("O3").Value.DateTimeValue
			'Rodne priezvisko
			If Not String.IsNullOrEmpty(wsDotaznik.Range("B6").Value.TextValue) Then
				Kmen.RodnePriezvisko = wsDotaznik.Range("B6").Value.TextValue
			End If
			'Miesto narodenia
			If wsDotaznik.Range("G6").Value.NumericValue <> 0 Then
				Kmen.MiestoNarodenia = DajHodnotuCiselnik(wsCiselniky, GetType(tObce), NameOf(tObce.NazovObce), lUow, wsDotaznik.Range("G6").Value.NumericValue + iOffsetSTatusPola, 10)
			End If
			'Stat Narodenia
			If wsDotaznik.Range("L6").Value.NumericValue <> 0 Then
				Kmen.StatNarodenia = DajHodnotuCiselnik(wsCiselniky, GetType(tStat), NameOf(tStat.Stat), lUow, wsDotaznik.Range("L6").Value.NumericValue + iOffsetSTatusPola, 2)
			End If
			'DomacaAdresa
			If Kmen.DomacaAdresa Is Nothing AndAlso Not String.IsNullOrEmpty(wsDotaznik.Range("D9").Value.TextValue) AndAlso wsDotaznik.Range("D11").Value.NumericValue <> 0 Then
				Dim da As New tAdresa(lUow)
				da.Ulica = wsDotaznik.Range("D9").Value.TextValue
				da.Supisne = wsDotaznik.Range("d10").Value.TextValue
				da.Orientacne = wsDotaznik.Range("i10").Value.TextValue
				If wsDotaznik.Range("d11").Value.NumericValue <> 0 Then
					Dim obec As tObce = DajHodnotuCiselnik(wsCiselniky, GetType(tObce), NameOf(tObce.NazovObce), lUow, wsDotaznik.Range("D11").Value.NumericValue + iOffsetSTatusPola, 10)
					If Not obec Is Nothing Then
						' Only the municipality name is copied, as text, into the address.
						da.Mesto = obec.NazovObce
					End If
				End If
				da.PSC = wsDotaznik.Range("d12").Value.TextValue
				If wsDotaznik.Range("G12").Value.NumericValue <> 0 Then
					da.Stat = DajHodnotuCiselnik(wsCiselniky, GetType(tStat), NameOf(tStat.Stat), lUow, wsDotaznik.Range("G12").Value.NumericValue + iOffsetSTatusPola, 2)
				End If
				da.Osoba = Kmen
				Kmen.DomacaAdresa = da

			End If
			'Postova adresa
			If Kmen.PostovaAdresa Is Nothing AndAlso Not String.IsNullOrEmpty(wsDotaznik.Range("m9").Value.TextValue) AndAlso wsDotaznik.Range("m11").Value.NumericValue <> 0 Then
				Dim da As New tAdresa(lUow)
				da.Ulica = wsDotaznik.Range("m9").Value.TextValue
				da.Supisne = wsDotaznik.Range("m10").Value.TextValue
				da.Orientacne = wsDotaznik.Range("r10").Value.TextValue
				If wsDotaznik.Range("M11").Value.NumericValue <> 0 Then
					Dim obec As tObce = DajHodnotuCiselnik(wsCiselniky, GetType(tObce), NameOf(tObce.NazovObce), lUow, wsDotaznik.Range("M11").Value.NumericValue + iOffsetSTatusPola, 10)
					If Not obec Is Nothing Then
						da.Mesto = obec.NazovObce
					End If
				End If
				da.PSC = wsDotaznik.Range("m12").Value.TextValue
				If wsDotaznik.Range("p12").Value.NumericValue <> 0 Then
					da.Stat = DajHodnotuCiselnik(wsCiselniky, GetType(tStat), NameOf(tStat.Stat), lUow, wsDotaznik.Range("P12").Value.NumericValue + iOffsetSTatusPola, 2)
				End If
				da.Osoba = Kmen
				Kmen.PostovaAdresa = da

			End If
			' When just one of the two addresses exists, the same object is used for both.
			If Kmen.DomacaAdresa Is Nothing AndAlso Not Kmen.PostovaAdresa Is Nothing Then
				Kmen.DomacaAdresa = Kmen.PostovaAdresa
			ElseIf Not Kmen.DomacaAdresa Is Nothing AndAlso Kmen.PostovaAdresa Is Nothing Then
				Kmen.PostovaAdresa = Kmen.DomacaAdresa
			End If
			'Telefon
			If Not String.IsNullOrEmpty(wsDotaznik.Range("D13").Value.TextValue) Then
				' Existing numbers are matched on digits only, so re-importing the same phone adds
				' no duplicate; the matched or new number becomes the main phone.
				Dim tel As tKomunikacneCislo = Kmen.Telefony.NajdiObjekt(CriteriaOperator.Parse("CisloNormal=?", Retazce.IbaCisla(wsDotaznik.Range("D13").Value.TextValue)))
				If tel Is Nothing Then
					tel = New tKomunikacneCislo(lUow)
					tel.Osoba = Kmen
					tel.Cislo = wsDotaznik.Range("D13").Value.TextValue
					tel.CisloNormal = Retazce.IbaCisla(wsDotaznik.Range("D13").Value.TextValue)
					tel.TypCisla = lUow.FindObject(Of tTypCisla)(CriteriaOperator.Parse(NameOf(tTypCisla.Typ) & "=?", "Telefón"))
					Kmen.KomunikacnyZoznam.Add(tel)
				End If
				Kmen.Telefon = tel
			End If
			'Mobil
			If Not String.IsNullOrEmpty(wsDotaznik.Range("M13").Value.TextValue) Then
				Dim tel As tKomunikacneCislo = Kmen.Mobily.NajdiObjekt(CriteriaOperator.Parse("CisloNormal=?", Retazce.IbaCisla(wsDotaznik.Range("M13").Value.TextValue)))
				If tel Is Nothing Then
					tel = New tKomunikacneCislo(lUow)
					tel.Osoba = Kmen
					tel.Cislo = wsDotaznik.Range("M13").Value.TextValue
					tel.CisloNormal = Retazce.IbaCisla(wsDotaznik.Range("M13").Value.TextValue)
					tel.TypCisla = lUow.FindObject(Of tTypCisla)(CriteriaOperator.Parse(NameOf(tTypCisla.Typ) & "=?", "Mobil"))
					Kmen.KomunikacnyZoznam.Add(tel)
				End If
				Kmen.Mobil = tel
			End If
			'Mail
			If Not String.IsNullOrEmpty(wsDotaznik.Range("D14").Value.TextValue) AndAlso Not String.IsNullOrEmpty(wsDotaznik.Range("M14").Value.TextValue) Then
				' The address is assembled from the name part and the domain part stored in two
				' cells; it is added to the contact list only if that exact text is not already
				' present.
				Dim mc As String = wsDotaznik.Range("D14").Value.TextValue.Trim & "@" & wsDotaznik.Range("M14").Value.TextValue.Trim
				Dim mailKomunikacneCislo As tKomunikacneCislo = Kmen.Maily.NajdiObjekt(CriteriaOperator.Parse("Cislo=?", mc))
				If mailKomunikacneCislo Is Nothing Then
					mailKomunikacneCislo = New tKomunikacneCislo(lUow)
					mailKomunikacneCislo.Osoba = Kmen
					mailKomunikacneCislo.Cislo = mc
					mailKomunikacneCislo.TypCisla = lUow.FindObject(Of tTypCisla)(CriteriaOperator.Parse(NameOf(tTypCisla.Typ) & "=?", "E-mail"))
					Kmen.KomunikacnyZoznam.Add(mailKomunikacneCislo)
				End If
			End If
			'Zdravotna poistovna
			If wsDotaznik.Range("F17").Value.NumericValue <> 0 Then
				' This lookup sheet uses value - 1 and column 0, so dropdown value 1 reads the
				' first row.
				Kmen.PamKmenParametre.ZdravotnaPoist = DajHodnotuCiselnik(wsZdravotnaPoistovna, GetType(tZdravPoistovna), NameOf(tZdravPoistovna.Nazov), lUow, wsDotaznik.Range("F17").Value.NumericValue - 1, 0)
			End If
			'Cislo op
			Kmen.COP = wsDotaznik.Range("O17").Value.TextValue
			'Narodnost
			If wsDotaznik.Range("B19").Value.NumericValue <> 0 Then
				Kmen.Narodnost = DajHodnotuCiselnik(wsCiselniky, GetType(tNarodnost), NameOf(tNarodnost.Narodnost), lUow, wsDotaznik.Range("B19").Value.NumericValue + iOffsetSTatusPola, 4)
			End If
			'Stat narodnost
			If wsDotaznik.Range("F19").Value.NumericValue <> 0 Then
				Kmen.StatObcianstvo = DajHodnotuCiselnik(wsCiselniky, GetType(tStat), NameOf(tStat.Stat), lUow, wsDotaznik.Range("F19").Value.NumericValue + iOffsetSTatusPola, 2)
			End If
			'Rodinny stav
			If wsDotaznik.Range("O19").Value.NumericValue <> 0 Then
				Kmen.KmenParametre.RodinnyStav = DajHodnotuCiselnik(wsCiselniky, GetType(tRodinnyStav), NameOf(tRodinnyStav.RodinnyStav), lUow, wsDotaznik.Range("O19").Value.NumericValue + iOffsetSTatusPola, 0)
			End If
			'Najvyssie vzdelanie
			If wsDotaznik.Range("E22").Value.NumericValue <> 0 Then
				' The list cell text is split on "/" inside DajHodnotuCiselnik and only the part
				' before it is matched against the education code.
				Kmen.StatisNajvyssieVzdelanie = DajHodnotuCiselnik(wsNajVzdelanie, GetType(tNajvyssieVzdelanieTR), NameOf(tNajvyssieVzdelanieTR.NajvyssieVzdelanieKod), lUow, wsDotaznik.Range("E22").Value.NumericValue - 1, 0)
			End If
			'Rok ukonenia skoly
			Kmen.StatisRokUkonceniaVzdelania = wsDotaznik.Range("E23").Value.TextValue.Trim
			'kod skoly
			If wsDotaznik.Range("E24").Value.NumericValue <> 0 Then
				Kmen.StatisKodSkoly = DajHodnotuCiselnik(wsKodSkoly, GetType(tcisSkoly), NameOf(tcisSkoly.Kod), lUow, wsDotaznik.Range("E24").Value.NumericValue - 1, 0)
			End If
			'Kod odbor vzdelania
			If wsDotaznik.Range("E25").Value.NumericValue <> 0 Then
				Kmen.StatisKodOdbVzdelania = DajHodnotuCiselnik(wsKodVzdelania, GetType(tcisKOV), NameOf(tcisKOV.Kod), lUow, wsDotaznik.Range("E25").Value.NumericValue - 1, 0)
			End If

			'Deti 
			For i As Integer = 42 To 49
				ImportujDeti(i, wsDotaznik, Kmen, lUow)
			Next
			'Zdravotny stav pre potreby dochodku
			If wsDotaznik.Range("B52").Value.BooleanValue OrElse wsDotaznik.Range("K52").Value.BooleanValue Then
				Dim dochStav() = wsDochodok.Range("A" & wsDotaznik.Range("D53").Value.NumericValue).Value.TextValue.Split("-")
				If dochStav.Count > 0 Then
					' Only the digits before the first "-" of that text are stored as the
					' health-state value.
					Kmen.PamKmenParametre.ZdravotnyStav = Retazce.IbaCisla(dochStav(0))
					If Kmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.InvalidaI Then
						' D54 is read only for this single state value; the start date from Q53 is
						' read only when the K52 box is ticked.
						Kmen.DochodkovyVekDatum = wsDotaznik.Range("D54").Value.DateTimeValue
					End If
					If wsDotaznik.Range("K52").Value.BooleanValue Then
						Kmen.PamKmenParametre.ZdravotnyStavOd = wsDotaznik.Range("Q53").Value.DateTimeValue
					End If
				End If
			End If
			'Pasove sporenie
			If wsDotaznik.Range("B63").Value.BooleanValue Then Kmen.ZaciatokSporeniaSOLLATRA = wsDotaznik.Range("N63").Value.DateTimeValue
			'IBAN Bankovy ucet
			If Not String.IsNullOrEmpty(wsDotaznik.Range("D75").Value.TextValue) Then
				' Spaces are removed before matching, so an IBAN typed in groups finds an account
				' already stored without them; existing accounts are left unchanged.
				Dim ba As tBankovyUcet = Kmen.BankoveUcty.NajdiObjekt(CriteriaOperator.Parse("IBAN=?", wsDotaznik.Range("D75").Value.TextValue.Replace(" ", "")))
				If ba Is Nothing Then
					ba = New tBankovyUcet(lUow)
					ba.IBAN = wsDotaznik.Range("D75").Value.TextValue.Replace(" ", "")
					ba.FormatujIBAN()
					' Offsets index into ba.IBAN as it stands after FormatujIBAN: characters 4–7
					' are the bank code used to find the bank. For a Slovak IBAN with a known
					' bank, 8–13 give the account prefix and 14–23 the account number.
					ba.KodBanky = ba.IBAN.Substring(4, 4)
					ba.BankUstav = lUow.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse(NameOf(tBankovyUstav.Kod) & "=?", ba.KodBanky))
					If ba.IBAN.Substring(0, 2) = "SK" AndAlso Not ba.BankUstav Is Nothing Then
						ba.Swift = ba.BankUstav.SWIFT
						ba.CisloUctu = ba.IBAN.Substring(14, 10)
						ba.PredCisloUctu = ba.IBAN.Substring(8, 6)
					End If
					' The SWIFT cell is used only when the bank lookup gave none.
					If String.IsNullOrEmpty(ba.Swift) AndAlso Not String.IsNullOrEmpty(wsDotaznik.Range("D76").Value.TextValue) Then ba.Swift = wsDotaznik.Range("D76").Value.TextValue
					If Not String.IsNullOrEmpty(wsDotaznik.Range("K76").Value.TextValue) Then ba.NazovBankovehoUctu = wsDotaznik.Range("K76").Value.TextValue
					ba.Kmen = Kmen
				End If
			End If
			'mail pracovny
			If wsDotaznik.Range("R77").Value.BooleanValue Then
				If Not String.IsNullOrEmpty(wsDotaznik.Range("D78").Value.TextValue) AndAlso Not String.IsNullOrEmpty(wsDotaznik.Range("M78").Value.TextValue) Then
					Dim mc As String = wsDotaznik.Range("D78").Value.TextValue.Trim & "@" & wsDotaznik.Range("M78").Value.TextValue.Trim
					Dim mailKomunikacneCislo As tKomunikacneCislo = Kmen.Maily.NajdiObjekt(CriteriaOperator.Parse("Cislo=?", mc))
					If mailKomunikacneCislo Is Nothing Then
						mailKomunikacneCislo = New tKomunikacneCislo(lUow)
						mailKomunikacneCislo.Osoba = Kmen
						mailKomunikacneCislo.Cislo = mc
						mailKomunikacneCislo.TypCisla = lUow.FindObject(Of tTypCisla)(CriteriaOperator.Parse(NameOf(tTypCisla.Typ) & "=?", "E-mail"))
						Kmen.KomunikacnyZoznam.Add(mailKomunikacneCislo)
					End If
					Kmen.MailOsobny = mailKomunikacneCislo
				End If
			End If
			'Heslo pre tacho kartu
			Kmen.HesloElektronicky = wsDotaznik.Range("I79").Value.TextValue
			'Velkost obuvi
			If Not String.IsNullOrEmpty(wsDotaznik.Range("I80").Value.TextValue) Then
				' Sizes and notes are appended with a line break rather than replaced, so
				' importing the same file again adds the same lines a second time.
				Kmen.VelkostObuv = Kmen.VelkostObuv & wsDotaznik.Range("I80").Value.TextValue & Chr(13) & Chr(10)
			End If
			'Velkost odevu
			If Not String.IsNullOrEmpty(wsDotaznik.Range("N80").Value.TextValue) Then
				Kmen.VelkostOdev = Kmen.VelkostOdev & wsDotaznik.Range("N80").Value.TextValue & Chr(13) & Chr(10)
			End If
			'Deti v akademickej pripravaze 1
			If Not String.IsNullOrEmpty(wsDotaznik.Range("B81").Value.TextValue) Then
				Kmen.Poznamka = Kmen.Poznamka & wsDotaznik.Range("B81").Value.TextValue & Chr(13) & Chr(10)
			End If
			'Deti v akademickej pripravaze 2
			If Not String.IsNullOrEmpty(wsDotaznik.Range("B82").Value.TextValue) Then
				Kmen.Poznamka = Kmen.Poznamka & wsDotaznik.Range("B82").Value.TextValue & Chr(13) & Chr(10)
			End If
			'Deti v akademickej pripravaze 3
			If Not String.IsNullOrEmpty(wsDotaznik.Range("B83").Value.TextValue) Then
				Kmen.Poznamka = Kmen.Poznamka & wsDotaznik.Range("B83").Value.TextValue & Chr(13) & Chr(10)
			End If
			'Deti v akademickej pripravaze 4
			If Not String.IsNullOrEmpty(wsDotaznik.Range("B84").Value.TextValue) Then
				Kmen.Poznamka = Kmen.Poznamka & wsDotaznik.Range("B84").Value.TextValue & Chr(13) & Chr(10)
			End If
			'Deti v akademickej pripravaze 5
			If Not String.IsNullOrEmpty(wsDotaznik.Range("B85").Value.TextValue) Then
				Kmen.Poznamka = Kmen.Poznamka & wsDotaznik.Range("B85").Value.TextValue & Chr(13) & Chr(10)
			End If
			' Each import adds a new attachment, even when the same file was imported before.
			DajXLSXDoPrilohy(lUow, Kmen)
			' The single commit writes the person, addresses, contacts, children, bank account and
			' attachment together; if anything before it throws, Using disposes the unit of work
			' without saving.
			lUow.CommitChanges()
		End Using
		Info.Oznam("Import dotazníka ukončený!")
	End Sub
	''' <summary>
	''' Stores the picked file's bytes, hash, size, dates and folder as an attachment of the person
	''' in the import unit of work, so it is saved by the caller's commit.
	''' </summary>
	Private Sub DajXLSXDoPrilohy(lUow As UnitOfWorkSelneRix, lKmen As tPamKmen)
		Dim priloha As tPriloha = New tPriloha(lUow)
		priloha.NazovSuboru = fi.NazovPlusPripona
		priloha.Data = Subory.FileToByte(fi.FullName)
		priloha.Pripona = fi.Extension
		priloha.DatumPridania = Now
		priloha.DatumUlozenia = fi.LastWriteTime
		priloha.PovodnaCesta = fi.DirectoryName
		priloha.Velkost = fi.Length
		priloha.HashCode = Subory.Hash(fi.FullName)
		priloha.Popis = "Osobný dotazník - importovaný"
		priloha.Agenda = eAplikaciaTyp.PamKmen
		priloha.Osoba = lKmen
		priloha.Save()

	End Sub
	''' <summary>
	''' Imports one child row: columns B, F, K, N and Q hold first name, surname, birth number,
	''' bonus start and bonus end. A child already in the person's family list with the same
	''' birth-number text is reused, and its name and bonus dates are not overwritten.
	''' </summary>
	Private Sub ImportujDeti(in_Riadok As Integer, ByRef in_wsDotaznik As Worksheet, ByRef in_Kmen As tPamKmen, ByRef in_Uow As UnitOfWorkSelneRix)
		If in_Riadok = 0 Then Exit Sub
		Dim stlRC As String = "K" & in_Riadok.ToString
		If Not String.IsNullOrEmpty(in_wsDotaznik.Range(stlRC).Value.TextValue) Then
			Dim stlMeno As String = "B" & in_Riadok.ToString
			Dim stlPriezvisko As String = "F" & in_Riadok.ToString
			Dim stlBonusOd As String = "N" & in_Riadok.ToString
			Dim stlDo As String = "Q" & in_Riadok.ToString
			' The birth number is matched exactly as typed, without keeping only digits, unlike
			' the person lookup.
			Dim Rodina As tPamRodina = in_Kmen.Rodina.NajdiObjekt(CriteriaOperator.Parse(NameOf(tPamRodina.RodneCislo) & "=?", in_wsDotaznik.Range(stlRC).Value.TextValue))
			If Rodina Is Nothing Then
				Rodina = New tPamRodina(in_Uow)
				Rodina.Meno = in_wsDotaznik.Range(stlMeno).Value.TextValue
				Rodina.Priezvisko = in_wsDotaznik.Range(stlPriezvisko).Value.TextValue
				Rodina.RodneCislo = in_wsDotaznik.Range(stlRC).Value.TextValue
				Rodina.BonusOd = in_wsDotaznik.Range(stlBonusOd).Value.DateTimeValue
				Rodina.BonusDo = in_wsDotaznik.Range(stlDo).Value.DateTimeValue
				in_Kmen.Rodina.Add(Rodina)
			End If
			' An empty bonus start cell leaves BonusOd at the default date, which compares equal
			' to Nothing, so the tax bonus flag is set only when a start date exists.
			If (Rodina.BonusOd <> Nothing) Then Rodina.DanovyBonus = True
			' Birth date is recalculated from the birth number for new and existing children
			' alike.
			Rodina.DatumNarodenia = PomocneFunkcie.DatumNarodeniaZRodnehoCisla(Rodina.RodneCislo)
		End If
	End Sub

	''' <summary>
	''' Reads the cell at zero-based row in_Riadok and column in_Stlpec of the given lookup sheet
	''' and returns the catalog object of type in_Trieda whose field in_Polozka equals the value
	''' taken from that cell. Returns Nothing when the value is empty or no object matches.
	''' </summary>
	Private Function DajHodnotuCiselnik(ByRef in_Harok As Worksheet, in_Trieda As Type, in_Polozka As String, in_Uow As UnitOfWorkSelneRix, in_Riadok As Integer, in_Stlpec As Integer) As XPObjectObneDor
		Dim ret As XPObjectObneDor = Nothing
		If in_Harok.Name = "NajVzdelanie" Then
			' For "NajVzdelanie" the text before the first "/" is the code, e.g. "X1 / text" looks
			' up "X1".
			Dim NV As String() = CType(in_Harok.Cells(in_Riadok, in_Stlpec), CellRange).Value.TextValue.Split("/")
			If Not String.IsNullOrEmpty(NV(0)) Then ret = in_Uow.FindObject(in_Trieda, CriteriaOperator.Parse(in_Polozka & "=?", NV(0).Trim))
		ElseIf in_Harok.Name = "KodSkoly" OrElse in_Harok.Name = "KodVzdelania" Then
			Dim KodSkolyAVzdelanie As String() = CType(in_Harok.Cells(in_Riadok, in_Stlpec), CellRange).Value.TextValue.Split("/")
			Dim hp As String
			' Without a "/" the whole text is matched against Nazov instead of the requested
			' field; with "A/B" the trimmed part after the slash is matched against in_Polozka.
			If KodSkolyAVzdelanie.Count = 1 Then
				in_Polozka = "Nazov"
				hp = KodSkolyAVzdelanie(0)
			Else
				hp = KodSkolyAVzdelanie(1)
			End If
			If Not String.IsNullOrEmpty(hp) Then ret = in_Uow.FindObject(in_Trieda, CriteriaOperator.Parse(in_Polozka & "=?", hp.Trim))
		Else
			' Other sheets match the untrimmed cell text directly.
			ret = in_Uow.FindObject(in_Trieda, CriteriaOperator.Parse(in_Polozka & "=?", CType(in_Harok.Cells(in_Riadok, in_Stlpec), CellRange).Value.TextValue))
		End If
		Return ret
	End Function
End Class
End Namespace
