' Builds two CSV files in the shop's communication directory and posts each to a remote upload
' endpoint. Stock per catalogue number is summed over the selected warehouses into inventory.csv.
' Today's invoice lines are written to sales.csv. SpustitExport runs the steps in order and stops
' at the first failure: base export, inventory file, sales file, inventory upload, sales upload.
' ValidaciaExport checks the directory and the three settings the rows and the upload URL need.
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class WebObchodSpecialized : Inherits WebObchodBase
	Private ReadOnly CestaKarty As String

	Public Sub New(pAplikaciaData As AplikaciaDataEcosun, pWebZaznam As tWebObchod)
		MyBase.New(pAplikaciaData, pWebZaznam)
		LogRiadokPrefix = $"Kód obchodu: ""{Me.WebZaznam.Kod}"""
		' A missing directory becomes an empty string, which ValidaciaExport then rejects.
		CestaKarty = If(WebZaznam.KomunikacnyAdresar, String.Empty)
	End Sub

	''' <summary>
	''' Writes one inventory row: locator, quoted SKU, current time in sortable "s" format, then the
	''' quantity twice (available and gross). Invariant formatting keeps a dot separator, so 12.5 is
	''' never written as 12,5.
	''' </summary>
	Private Sub PridajVystupRiadokStav(ByRef pVystup As StringWriter, pKatCis As String, pStav As Decimal)
		' Záporný stav sa nepridáva
		If pStav < 0 Then Exit Sub
		Dim lLok = If(ADE.Nastavenia.GlobalOasis.SpecializedLocId, String.Empty)
		Dim lStav = pStav.ToStringInvariant
		If lLok.IsEmpty Then Exit Sub
		pVystup.WriteLine($"{lLok.Trim},""{pKatCis}"",""{Now:s}"",{lStav},{lStav}")
	End Sub
	''' <summary>
	''' Vydaj's sign picks the transaction type. 3 writes SALE,3 and -2 writes RETURN,2 (absolute
	''' value). 0 writes nothing. The document and line Oids give each row its ids.
	''' </summary>
	Private Sub PridajVystupRiadokDennePredaje(ByRef pVystup As StringWriter, pPol As SalesItem)
		Dim lLok = If(ADE.Nastavenia.GlobalOasis.SpecializedLocId, String.Empty)
		Dim lKatCis = If(pPol.SkladKarta.Katalog.KatalogoveCislo, String.Empty)
		If lLok.IsEmpty Or lKatCis.IsEmpty Then Exit Sub

		If pPol.Vydaj > 0 Then
			' VÝDAJ
			pVystup.WriteLine($"{lLok.Trim},""{lKatCis.Trim}"",""{Now:s}"",""SALE"",{pPol.Vydaj.ToStringInvariant},""{pPol.DokladVE.Oid}"",""{pPol.Oid}""")
		ElseIf pPol.Vydaj < 0 Then
			' VRATKA
			pVystup.WriteLine($"{lLok.Trim},""{lKatCis.Trim}"",""{Now:s}"",""RETURN"",{Math.Abs(pPol.Vydaj).ToStringInvariant},""{pPol.DokladVE.Oid}"",""{pPol.Oid}""")
		End If

	End Sub

	''' <summary>
	''' Keeps the base result, but the checks below still run and can overwrite pChyba. If all of
	''' them pass, the base result is returned.
	''' </summary>
	Public Overrides Function ValidaciaExport(ByRef pChyba As String) As Boolean
		ValidaciaExport = MyBase.ValidaciaExport(pChyba)

		If WebZaznam.KomunikacnyAdresar.IsEmpty Then
			pChyba = $"Nie je zadaný adresár pre export skladových kariet!"
			Return False
		End If

		' Creates the directory if it is missing, so the later file writes have a target.
		If Not Subory.AdresarKontrolaVytvor(CestaKarty, True) Then
			pChyba = $"Nie je možné vytvoriť adresár ""{CestaKarty}"" pre export skladových kariet!"
			Return False
		End If

		If ADE.Nastavenia.GlobalOasis.SpecializedLocId.IsEmpty Then
			pChyba = $"V nastaveniach nie je zadané ""Specialized - Locator ID""!"
			Return False
		End If
		If ADE.Nastavenia.GlobalOasis.SpecializedUser.IsEmpty Then
			pChyba = $"V nastaveniach nie je zadané ""Specialized - User""!"
			Return False
		End If
		If ADE.Nastavenia.GlobalOasis.SpecializedKey.IsEmpty Then
			pChyba = $"V nastaveniach nie je zadané ""Specialized - API key""!"
			Return False
		End If

	End Function

	''' <summary>
	''' Sums stock per trimmed catalogue number across every selected warehouse, then writes one row
	''' per number. Write errors are only logged and the function still returns True.
	''' </summary>
	Private Function SpustitExportKarty(ByRef pChyba As String) As Boolean
		pChyba = String.Empty
		Dim lCestaSubor = Path.Combine(CestaKarty, "inventory.csv")

		Dim lCollSklad As XPCollectionSun(Of tSklad) = New XPCollectionSun(Of tSklad)(Uow)
		' Keeps only warehouses whose Oid text is in the shop's export warehouse setting.
		Dim lSkladList = lCollSklad.Where(Function(skl) WebZaznam.KartyExpSklady.Contains(skl.Oid.ToString)).Select(Function(skl) skl).ToList

		Dim lPrehladStav As New Dictionary(Of String, Decimal)
		Dim lKarta As tKarta
		Dim lPocetKariet = 0
		VyvolajUdalostZaciatok(lSkladList.Count)
		For Each lSklad In lSkladList
			lPocetKariet += 1
			VyvolajUdalostPriebeh($"Načítanie skladu ""{lSklad.Cislo}""", lPocetKariet)

			Dim lSelectKarty = New XPQuery(Of tKarta)(Uow)
			' Limits cards to this warehouse and to catalogue items that have a number, are
			' web-enabled and are assigned to this shop.
			Dim lKartaList = lSelectKarty.Where(Function(kar) kar.Sklad.Oid = lSklad.Oid _
															  And Not String.IsNullOrEmpty(kar.Katalog.KatalogoveCislo) _
															  And kar.Katalog.WebObchod _
															  And kar.Katalog.WebObchody.Contains(Me.WebZaznam.Oid.ToString) _
														).Select(Function(kar) kar).ToList

			For Each lKarta In lKartaList
				' A new key starts at Nothing, which is 0 for Decimal, so the line after it can
				' add. Stock of 3 and -1 for one SKU in two warehouses gives 2. A total of -5 is
				' dropped by PridajVystupRiadokStav.
				If Not lPrehladStav.ContainsKey(lKarta.Katalog.KatalogoveCislo.Trim) Then lPrehladStav.Add(lKarta.Katalog.KatalogoveCislo.Trim, Nothing)
				lPrehladStav(lKarta.Katalog.KatalogoveCislo.Trim) += lKarta.Stav
			Next
		Next

		Dim lVystupStav As New StringWriter

		lVystupStav.WriteLine($"locator_id,sku,date,available_qty,gross_qty")

		lPocetKariet = 0
		Dim lKey As String
		Dim lValue As Decimal

		VyvolajUdalostZaciatok(lPrehladStav.Count)
		For Each lPolozkaStav In lPrehladStav
			lPocetKariet += 1
			VyvolajUdalostPriebeh($"Karta {lPocetKariet}/{lPrehladStav.Count}", lPocetKariet)

			lKey = lPolozkaStav.Key
			lValue = lPolozkaStav.Value

			' lPocetKariet counts every key, including skipped negative totals, so the logged
			' count can exceed the rows written.
			PridajVystupRiadokStav(lVystupStav, lKey, lValue)

		Next

		Dim lChyba = False
		Try
			My.Computer.FileSystem.WriteAllText(lCestaSubor, lVystupStav.ToString, False, Text.Encoding.UTF8)
		Catch ex As Exception
			lChyba = True
		End Try

		If Not lChyba Then
			LogZapis($"Súbor: ""{lCestaSubor}"", počet položiek: {lPocetKariet}.")
		Else
			LogZapis($"Súbor: ""{lCestaSubor}"" - chyba zápisu!")
		End If

		Return True
	End Function

	''' <summary>
	''' Only invoice documents dated today are read. A line is exported only if its card's warehouse
	''' is in the export list and its catalogue item is web-enabled for this shop.
	''' </summary>
	Private Function SpustitExportDennyPredaj(ByRef pChyba As String) As Boolean
		pChyba = String.Empty
		Dim lCestaSubor = Path.Combine(CestaKarty, "sales.csv")

		Dim lSelectDoklady = New XPQuery(Of tDokladVE)(Uow)
		Dim lDokladyList = lSelectDoklady.Where(Function(dok) dok.FA _
														  AndAlso dok.Datum.Date = Now.Date _
													).Select(Function(dok) dok).ToList

		Dim lPredajVystup As New StringWriter
		lPredajVystup.WriteLine($"locator_id,sku,date,transaction_type,transaction_qty,transaction_id,transaction_line_id")

		VyvolajUdalostZaciatok(lDokladyList.Count)
		Dim lDokladCnt = 0
		For Each lDoklad As tDokladFS In lDokladyList
			lDokladCnt += 1
			VyvolajUdalostPriebeh($"Načítanie dokladu ""{lDoklad.CisloFa}""", lDokladCnt)

			For Each lPolozka As SalesItem In lDoklad.Polozky

				' A line with no card, warehouse or catalogue is skipped before the property
				' accesses below.
				If lPolozka.SkladKarta?.Sklad Is Nothing Or lPolozka.SkladKarta?.Katalog Is Nothing Then Continue For

				' Kontrola, či je prihlásený ako predaj platný sklad
				If Not WebZaznam.KartyExpSklady.Contains(lPolozka.SkladKarta.Sklad.Oid.ToString) Then Continue For

				If lPolozka.SkladKarta.Katalog.WebObchod AndAlso lPolozka.SkladKarta.Katalog.WebObchody.Contains(Me.WebZaznam.Oid.ToString) Then

					PridajVystupRiadokDennePredaje(lPredajVystup, lPolozka)

				End If

			Next

		Next

		Dim lChyba = False
		Try
			My.Computer.FileSystem.WriteAllText(lCestaSubor, lPredajVystup.ToString, False, Text.Encoding.UTF8)
		Catch ex As Exception
			lChyba = True
		End Try

		If Not lChyba Then
			' The logged count is the number of documents, not the number of rows written.
			LogZapis($"Súbor: ""{lCestaSubor}"", počet položiek: {lDokladCnt}.")
		Else
			LogZapis($"Súbor: ""{lCestaSubor}"" - chyba zápisu!")
		End If

		Return True
	End Function

	''' <summary>
	''' Sends the named CSV as the LOAD_UDF_CSV multipart field, with user and key in the query
	''' string. The call blocks on .Result. Only HTTP 200 returns True. On an exception the message
	''' goes to pChyba and the function returns its default, False.
	''' </summary>
	Private Function Curl(ByRef pChyba As String, pSubor As String) As Boolean

		Dim lFile As New FileInfo(Path.Combine(CestaKarty, $"{pSubor}.csv"))
		If Not lFile.Exists Then
			LogZapis($"CURL - súbor: ""{lFile.FullName}"" neexistuje!")
			Return False
		End If

		Dim lUser As String = ADE.Nastavenia.GlobalOasis.SpecializedUser
		Dim lKey As String = ADE.Nastavenia.GlobalOasis.SpecializedKey

		Dim lUrl As String = $"https://pos.specialized.com/upload/?username={lUser}&api_key={lKey}"

		Dim lClient = New HttpClient()
		Dim request = New HttpRequestMessage(New HttpMethod("POST"), lUrl)

		Dim content = New MultipartFormDataContent()

		' Pridanie obsahu súboru do požiadavky
		content.Add(New ByteArrayContent(File.ReadAllBytes(lFile.FullName)), "LOAD_UDF_CSV", Path.GetFileName(lFile.FullName))

		request.Content = content

		Try
			' A non-OK status returns False without touching pChyba, so the caller may log an
			' empty message.
			Dim response = lClient.SendAsync(request).Result

			Curl = response.StatusCode = HttpStatusCode.OK

		Catch ex As Exception
			pChyba = ex.Message
		End Try

	End Function

	''' <summary>
	''' Every exit after the base export ends progress with VyvolajUdalostKoniec. Uploads run only
	''' after both files are generated. An inventory upload failure skips the sales upload.
	''' </summary>
	Public Overrides Function SpustitExport(ByRef pChyba As String) As Boolean

		If Not MyBase.SpustitExport(pChyba) Then
			LogZapis(pChyba)
			Return False
		End If

		' Export inventory.csv
		If Not SpustitExportKarty(pChyba) Then
			LogZapis(pChyba)
			VyvolajUdalostKoniec()
			Return False
		End If

		' Export sales.csv
		If Not SpustitExportDennyPredaj(pChyba) Then
			LogZapis(pChyba)
			VyvolajUdalostKoniec()
			Return False
		End If

		' Curl inventory.csv
		VyvolajUdalostPriebeh($"Odosielanie dát INVENTORY", -11)
		If Not Curl(pChyba, "inventory") Then
			LogZapis(pChyba)
			VyvolajUdalostKoniec()
			Return False
		End If

		' Curl sales.csv
		VyvolajUdalostPriebeh($"Odosielanie dát DAILY SALES", -11)
		If Not Curl(pChyba, "sales") Then
			LogZapis(pChyba)
			VyvolajUdalostKoniec()
			Return False
		End If

		VyvolajUdalostKoniec()
		Return True
	End Function

End Class
