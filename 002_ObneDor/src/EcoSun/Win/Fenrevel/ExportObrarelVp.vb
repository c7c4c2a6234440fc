' Exports sales for a date range to a semicolon-separated CSV file in a folder the user picks,
' limited to catalog items whose suppliers appear in a list fetched from the SelvaVan client. The
' export button checks the inputs and calls ExportujCSV. ExportujCSV loads the supplier IDs,
' queries sale lines by date and supplier, and totals them per customer, supplier and tax date. It
' then adds a contact person to each row and writes the file. Option Compare Text makes the string
' comparisons against "NVP" and "VP" case-insensitive.
Option Compare Text
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Trieda pre export CSV pre SELVAVAN
''' </summary>
Public Class ExportObrarelVp
	Inherits bXtraForm

	Private ReadOnly Panel As uPanelGrid

#Region "Konštruktor a dispozícia"
	''' <summary>
	''' Konštruktor formulára
	''' </summary>
	Sub New()
		InitializeComponent()
	End Sub

	''' <summary>
	''' Konštruktor formulára
	''' </summary>
	Sub New(ByVal pParentPanel As uPanelGrid)
		' The base form gets the parent panel's application object; the parameterless constructor
		' leaves that step out.
		MyBase.New(pParentPanel.oAplikaciaWin)

		' Toto volanie je nevyhnutné pre Windows Form dizajnér.
		InitializeComponent()

		' Dizajnér formulárov pripája nasledujúci riadok. Po	inicializácii Přidejte jakýkoliv inicializační kód.
		Panel = pParentPanel
	End Sub
#End Region

	Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
		Close()
	End Sub

	Private Sub BSimpleButtonExportCSV_Click(sender As Object, e As EventArgs) Handles BSimpleButtonExportCSV.Click
		' The DBNull check runs first because a cleared date editor can hold DBNull rather than
		' Nothing.
		If IsDBNull(BDateEditDatumOD.EditValue) OrElse BDateEditDatumOD.EditValue Is Nothing Then
			Info.Vystraha("Dátum OD je potrebné zadať!")
			ActiveControl = BDateEditDatumOD
			Exit Sub
		End If
		If IsDBNull(BDateEditDatumDO.EditValue) OrElse BDateEditDatumDO.EditValue Is Nothing Then
			Info.Vystraha("Dátum DO je potrebné zadať!")
			ActiveControl = BDateEditDatumDO
			Exit Sub
		End If
		' The folder must be non-null, must pass DataSpolFun.MaHodnotu, and must not turn into an
		' empty string.
		If Not (BButtonEditAdresaVP.EditValue IsNot Nothing AndAlso DataSpolFun.MaHodnotu(BButtonEditAdresaVP.EditValue)) OrElse String.IsNullOrEmpty(BButtonEditAdresaVP.EditValue.ToString) Then
			Info.Vystraha("Cieľový adresár je potrebné zadať!")
			ActiveControl = BButtonEditAdresaVP
			Exit Sub
		End If
		' The editor values arrive as Object and are converted to Date when passed in.
		ExportujCSV(BButtonEditAdresaVP.EditValue.ToString, BDateEditDatumOD.EditValue, BDateEditDatumDO.EditValue)
	End Sub

	Private Sub ExportujCSV(in_Cesta As String, in_DatumOD As Date, in_DatumDO As Date)
		Using uow As New UnitOfWorkEcoSun(AplikaciaWin.AplikaciaData)
			' prejdenie SELVAVAN zoznamu dodávateľov pre LP
			Dim icd As New List(Of String)
			Dim apiClient As New SelvaVan.SelvaVanClient(AplikaciaData, False)
			' If the result has neither data nor an error, icd stays empty and the export still
			' goes on.
			Dim supplierResult As DataResult(Of List(Of String)) = apiClient.GetSuppliersLP()

			If supplierResult.HaveData Then
				icd.AddRange(supplierResult.Data)
			ElseIf supplierResult.HaveError Then
				Info.Vystraha($"Chyba načítania dodávateľov z SELVAVAN: {supplierResult.ErrorMessage}")
				Exit Sub
			End If

			' The wait indicator is switched off at the end of the Using block on every path that
			' gets past this line.
			Info.Cakaj(True, "Načítanie údajov pre export")
			' parametrizovaný filter
			Dim xpqOrganizacie = New XPQuery(Of tOrganizaciaRelacia)(uow).Where(Function(x) icd.Contains(x.Organizacia.IdOrganizacie))
			' Builds one "?" placeholder per supplier ID, so three IDs give "?,?,?".
			Dim in_platnaPodmienka As String = String.Join(",", icd.Select(Function(h, i) "?"))
			Dim in_DodavateliaIčoParams() As Object = icd.Cast(Of Object).ToArray()

			' The parameter order must match the placeholders in the criteria: the two dates, the
			' excluded document type, then the supplier IDs.
			Dim params As New List(Of Object) From {in_DatumOD.Date, in_DatumDO.Date, eTypZbernyDoklad.VP}
			params.AddRange(icd)
			' Keeps lines between the dates whose document is not a VP collective document and
			' whose catalog item has at least one listed supplier.
			Dim filterCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse($"[DokladVE.Datum] >= ? And [DokladVE.Datum] <= ? And [DokladVE.TypZbernehoDokladu] <> ? {$"And [Katalog.Dodavatelia][[Organizacia.IdOrganizacie] In ({in_platnaPodmienka})]"}", params.ToArray)
			Dim xpcPolozky As New XPCollection(Of tPolFS)(uow, filterCriteria)
			' Joins sale lines to supplier relations on the catalog Oid and groups them by
			' customer, supplier and the date part of the tax date. Suma sums the net amounts, and
			' Max returns the organization shared by the group.
			Dim inner = From p As tPolFS In xpcPolozky Join d In xpqOrganizacie On p.Katalog.Oid Equals d.Katalog.Oid
						Group By odberatelOid = p.Organizacia.Oid, dodavatelOid = d.Organizacia.Oid, datumDanPln = p.DokladVE.DatumDanPln.Date
						Into G = Group
						Select New VyberPol With {
								 .Odberatel = G.Max(Function(x) x.p.Organizacia),
								 .Dodavatel = G.Max(Function(x) x.d.Organizacia),
								 .DatumDanPln = datumDanPln,
								 .Suma = G.Sum(Function(x) x.p.SpoluBezDPH)
								}
			Dim inner_list = inner.ToList
			Dim dataValues_list As New List(Of DataObrarelVP)
			If inner_list.Count > 0 Then
				For Each polozka As VyberPol In inner_list
					' Groups without a customer produce no row.
					If polozka.Odberatel Is Nothing Then Continue For
					Dim odberatel_mail As String = polozka.Odberatel?.Mail?.Cislo
					If Not polozka.Odberatel.Kategoria4 Is Nothing Then
						' Customers in category 4 "NVP" are left out, so a run where every
						' customer is excluded ends with the warning that no file was made.
						If polozka.Odberatel.Kategoria4.Kod = "NVP" Then Continue For
					End If
					Dim itmVP As New DataObrarelVP With {
								.email = odberatel_mail,
								.spolocnost = polozka.Odberatel.Nazov,
								.ico = polozka.Odberatel.ICO,
								.datum = If(polozka.DatumDanPln = Nothing, String.Empty, polozka.DatumDanPln.ToString("dd.MM.yyyy")),
								.cena = polozka.Suma.ToString("#0.00").Replace(",", "."),
								.dodavatel = If(String.IsNullOrEmpty(polozka.Dodavatel.SkratenyNazov),
									If(polozka.Dodavatel.Nazov.Length > 10, polozka.Dodavatel.Nazov.Substring(0, 10), polozka.Dodavatel.Nazov),
									polozka.Dodavatel.SkratenyNazov)
						}
					If polozka.Odberatel.Osoby.Count > 0 Then
						For Each osoba As tOsoba In polozka.Odberatel.Osoby
							' The first person tagged VP supplies the name, phone and e-mail, and
							' the loop stops there.
							If osoba.Tag1 = "VP" Then
								itmVP.meno = osoba.CeleMenoBezFunkcie
								itmVP.telefon = DajKontakt(osoba)
								itmVP.email = osoba.Mail?.Cislo
								Exit For
							End If
						Next
						' Falls back to the main contact person when no VP person gave a name.
						If String.IsNullOrEmpty(itmVP.meno) Then
							If Not polozka.Odberatel.HlavnaOsoba Is Nothing Then
								itmVP.meno = polozka.Odberatel.HlavnaOsoba.CeleMenoBezFunkcie
								itmVP.telefon = DajKontakt(polozka.Odberatel.HlavnaOsoba)
								itmVP.email = polozka.Odberatel.HlavnaOsoba.Mail?.Cislo
							End If
						End If
					End If
					' Only when no person was found does the organization's own phone number fill
					' the phone field.
					If String.IsNullOrEmpty(itmVP.meno) AndAlso polozka.Odberatel.Telefon IsNot Nothing AndAlso Not String.IsNullOrEmpty(polozka.Odberatel.Telefon.Cislo) Then
						itmVP.telefon = polozka.Odberatel.Telefon.Cislo
					End If
					If String.IsNullOrEmpty(itmVP.meno) Then itmVP.meno = String.Empty
					If String.IsNullOrEmpty(itmVP.ico) Then itmVP.ico = String.Empty
					' The e-mail falls back to the customer's address and then to an empty string.
					If String.IsNullOrEmpty(itmVP.email) Then itmVP.email = polozka.Odberatel.Mail?.Cislo
					If String.IsNullOrEmpty(itmVP.email) Then itmVP.email = String.Empty
					dataValues_list.Add(itmVP)

				Next
				'---------------------------------------------------------------------
				If dataValues_list.Count > 0 Then
					' Passing False leaves the UTF-8 byte order mark out of the file.
					Dim utf8WithoutBom As New System.Text.UTF8Encoding(False)
					' The name is stamped to the minute; because append is False, a second export
					' in the same minute overwrites the file.
					Dim csv_file As String = $"NakupujAUzivaj_{Now.ToString("yyyyMMdd")}_{Now.ToString("HHmm")}.csv"
					Dim csv_dir_file_name As String = System.IO.Path.Combine(in_Cesta, csv_file)
					Dim _fw As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(csv_dir_file_name, False, utf8WithoutBom)
					Dim delimeter As String = ";"
					' The header column order must match the data row written below.
					_fw.Write($"{"email"}{delimeter}{"meno"}{delimeter}{"telefon"}{delimeter}{"spolocnost"}{delimeter}{"ico"}{delimeter}{"dodavatel"}{delimeter}{"cena"}{delimeter}{"datum"}")
					_fw.WriteLine()
					For Each itm As DataObrarelVP In dataValues_list
						_fw.Write($"{itm.email?.Trim}{delimeter}{itm.meno?.Trim}{delimeter}{itm.telefon?.Trim}{delimeter}{itm.spolocnost?.Trim}{delimeter}{itm.ico?.Trim}{delimeter}{itm.dodavatel?.Trim}{delimeter}{itm.cena}{delimeter}{itm.datum}")
						_fw.WriteLine()
					Next
					_fw.Close()
					Info.Oznam($"Vytvorený súbor CSV:", csv_dir_file_name)
					Info.Cakaj(False, "Pracujem")
					' The form closes only after a file has been written.
					Close()
				Else
					Info.Vystraha("Predaje v rámci VP existujú, ale odberatelia majú nastavenú kategóriu 4 na NVP.", "Súbor CSV nebol vytvorený.")
				End If
			Else
				Info.Vystraha("Neexistujú žiadne predaje v rámci VP.", "Súbor CSV nebol vytvorený.")
			End If
			Info.Cakaj(False, "Pracujem")
		End Using
	End Sub
	'''<summary>
	''' vráti kontakt z objektu tOsoba
	''' </summary>
	Private Function DajKontakt(in_osoba As tOsoba) As String
		Dim result As String = String.Empty
		' Prefers a non-empty mobile number, then a landline number; returns an empty string if
		' neither exists.
		If in_osoba.Mobil IsNot Nothing AndAlso Not String.IsNullOrEmpty(in_osoba.Mobil.Cislo) Then
			result = in_osoba.Mobil.Cislo
		ElseIf in_osoba.Telefon IsNot Nothing AndAlso Not String.IsNullOrEmpty(in_osoba.Telefon.Cislo) Then
			result = in_osoba.Telefon.Cislo
		End If
		Return result
	End Function

	Private Sub BButtonEditAdresaVP_ButtonClick(sender As Object, e As EventArgs) Handles BButtonEditAdresaVP.ButtonClick
		Dim folderBrowserDialog As New FolderBrowserDialog() With {
		 .RootFolder = Environment.SpecialFolder.Desktop,
		 .SelectedPath = AplikaciaWin.AplikaciaData.Cesty.UserDir(""),
		 .Description = "Cieľový adresár pre export CSV súboru"
		}
		' Creates the suggested start folder if it is missing; on failure the message is shown and
		' the dialog still opens.
		If Not My.Computer.FileSystem.DirectoryExists(folderBrowserDialog.SelectedPath) Then
			Try
				My.Computer.FileSystem.CreateDirectory(folderBrowserDialog.SelectedPath)
			Catch ex As Exception
				Info.Zakaz($"Nie je možné vytvoriť adresár: {folderBrowserDialog.SelectedPath}!")
			End Try
		End If
		If folderBrowserDialog.ShowDialog() = DialogResult.OK Then
			' Cancelling the dialog keeps the folder that was there before.
			BButtonEditAdresaVP.EditValue = folderBrowserDialog.SelectedPath
		End If
	End Sub
End Class
End Namespace
