' Drives a Shoptet web shop link: it checks and creates the communication folders, exports either
' an XML product feed (then sent over FTP) or order states, and imports orders from XML files.
' Import reads the three order folder paths that ValidaciaImport sets, so validation has to run
' first. SpracujObjednavky collects the files, processes each one through SpracujObjednavku,
' commits each resulting document, and records the whole run as a tWebObchodUdalost with good and
' failed counts. The payment name lists are filled at the start of each import from the global
' settings.
Imports System.IO

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Obsluha webového obchodu Shoptet.
''' </summary>
Partial Public Class WebObchodShoptet
	Inherits WebObchodBase

	Private exportovaneTagy As List(Of tWebObchodExportovanyTag)
	Private shopItemType As Type = GetType(tWebObchodExportovanyTag.ShoptetKarty.ShopItem)
	Private Property Vystup As String
	Private bolKurzovyListokNacitany As Boolean = False
	Private odlozenyKurzovyListok As tKurzovyListok
	Private _nastaveniaGlobalFenrevel As tNastaveniaOasisGlobal

	''' <summary>Konštruktor.</summary>
	Public Sub New(pAplikaciaData As AplikaciaDataEcosun,
				   pWebZaznam As tWebObchod)

		MyBase.New(pAplikaciaData, pWebZaznam)

		' naplnenie predpony pre logovanie
		LogRiadokPrefix = $"Kód obchodu: ""{WebZaznam.Kod}"""

	End Sub


#Region "Spoločná logika..."

	''' <summary>
	''' Validácia možnosti spustenia exportu.
	''' </summary>
	Public Overrides Function ValidaciaExport(ByRef pChyba As String) As Boolean
		' The base result is kept unless a folder check below fails. A failed base check does not
		' stop the folder checks, and a failing folder check overwrites pChyba.
		ValidaciaExport = MyBase.ValidaciaExport(pChyba)

		If WebZaznam.KomunikacnyAdresar.IsEmpty Then
			pChyba = "Nie je zadaný adresár pre export"
			Return False
		End If

		If Not Subory.AdresarKontrolaVytvor(WebZaznam.KomunikacnyAdresar, True) Then
			pChyba = $"Nie je mozné vytvoriť adresár ""{WebZaznam.KomunikacnyAdresar}"" pre export"
			Return False
		End If

	End Function


	''' <summary>
	''' Validácia možnosti spustenia importu.
	''' </summary>
	Public Overrides Function ValidaciaImport(ByRef pChyba As String) As Boolean
		' The paths are set before base validation, so they are filled even when the base check
		' fails. A missing communication folder becomes an empty string and is rejected below.
		CestaShoptetObjednavky_naSpracovanie = If(WebZaznam.KomunikacnyAdresar, String.Empty)
		CestaShoptetObjednavky_spracovaneOk = Path.Combine(CestaShoptetObjednavky_naSpracovanie, "Spracovane_ok")
		CestaShoptetObjednavky_spracovaneZle = Path.Combine(CestaShoptetObjednavky_naSpracovanie, "Spracovane_zle")

		ValidaciaImport = MyBase.ValidaciaImport(pChyba)

		If CestaShoptetObjednavky_naSpracovanie.IsEmpty Then
			pChyba = "Nie je zadaný adresár pre spracované objednávky!"
			Return False
		End If

		' The processing folder is checked before its two subfolders, for processed-OK and
		' processed-failed files.
		If Not Subory.AdresarKontrolaVytvor(CestaShoptetObjednavky_naSpracovanie, True) Then
			pChyba = $"Nie je možné vytvoriť adresár ""{CestaShoptetObjednavky_naSpracovanie}"" pre import objednávok!"
			Return False
		End If

		If Not Subory.AdresarKontrolaVytvor(CestaShoptetObjednavky_spracovaneOk, True) Then
			pChyba = $"Nie je možné vytvoriť adresár ""{CestaShoptetObjednavky_spracovaneOk}"" pre import objednávok!"
			Return False
		End If

		If Not Subory.AdresarKontrolaVytvor(CestaShoptetObjednavky_spracovaneZle, True) Then
			pChyba = $"Nie je možné vytvoriť adresár ""{CestaShoptetObjednavky_spracovaneZle}"" pre import objednávok!"
			Return False
		End If

	End Function


	''' <summary>Výkon exportu.</summary>
	Public Overrides Function SpustitExport(ByRef pChyba As String) As Boolean
		SpustitExport = MyBase.SpustitExport(pChyba)
		' When the base export fails, the error is logged and False is returned before any feed or
		' order state work.
		If Not SpustitExport Then
			LogZapis(pChyba)
			Exit Function
		End If

		SpustitExport = True

		Select Case WebZaznam.TypSpracovania
			Case tWebObchod.eTypSpracovania.SkladoveKarty

				Dim XmlPath As String = IO.Path.Combine(WebZaznam.KomunikacnyAdresar,
																$"ShoptetFeed.xml")

				' Shoptet builds the XML in one step. ShoptetFeed first builds a
				' catalog-to-stock/price dictionary and then writes the XML from it.
				Select Case WebZaznam.Typ
					Case tWebObchod.eTyp.Shoptet
						SpracujDataAVytvorXML(XmlPath)
					Case tWebObchod.eTyp.ShoptetFeed
						Dim dataNaSpracovanie As Dictionary(Of tKatalog, tStavCena) = PripravDataPreXMLSpecial()
						PoskladajXmlSuborSpecial(XmlPath, dataNaSpracovanie)
				End Select

				' odoslanie súboru na FTP server
				PosliSuborNaFTP(SpustitExport, pChyba, XmlPath, WebZaznam.PoUspesnomOdoslaniNaFtpOdstranLokalneXml)

			Case tWebObchod.eTypSpracovania.StavyObjednavok ' 5
				' For order-state exports, this result replaces the True set above.
				SpustitExport = SpracujExportStavovObj(pChyba)
		End Select

	End Function


	''' <summary>Výkon importu.</summary>
	Public Overrides Function SpustitImport(ByRef pChyba As String) As Boolean
		SpustitImport = MyBase.SpustitImport(pChyba)
		If Not SpustitImport Then
			LogZapis(pChyba)
			Exit Function
		End If

		' Only the Shoptet type processes orders. The end event is raised on both the failure and
		' success paths.
		Select Case WebZaznam.Typ
			Case tWebObchod.eTyp.Shoptet
				If Not SpracujObjednavky(pChyba) Then
					VyvolajUdalostKoniec()
					Exit Function
				End If

		End Select

		VyvolajUdalostKoniec()
		Return True

	End Function

#End Region


#Region "Vlastnosti"

	Private ReadOnly Property itemTypeValue_billing As String = "billing"
	Private ReadOnly Property itemTypeValue_shipping As String = "shipping"

	''' <summary>
	''' Filled only in ValidaciaImport and read by SpracujObjednavky.
	''' </summary>
	Private Property CestaShoptetObjednavky_naSpracovanie As String
	Private Property CestaShoptetObjednavky_spracovaneOk As String
	Private Property CestaShoptetObjednavky_spracovaneZle As String

	''' <summary>
	''' Appended by SpracujObjednavky with lowercased, trimmed payment names. They are not cleared
	''' between calls.
	''' </summary>
	Private Property obj_nazvyPlatieb_paragon As New List(Of String)
	Private Property obj_nazvyPlatieb_dobierka As New List(Of String)
	Private Property obj_nazvyPlatieb_prevod As New List(Of String)

#End Region


#Region "Spracovanie objednávok"

	''' <summary>
	''' Spracovanie Objednávok
	''' </summary>
	Private Function SpracujObjednavky(ByRef pChyba As String) As Boolean

		Dim vsetkyZiadankyOK As Boolean = True ' Kontrola, či boli spracované všetky žiadanky.

		Dim pocetSpracovanychObjednavok As Integer = 0
		Dim pocetUspesneSpracovanychObjednavok As Integer = 0

		' The shop record is loaded through the same Uow as the event, so XPO can link the two
		' within one session.
		Dim udalost As New tWebObchodUdalost(Me.Uow) With {.DatumSpustenia = Now()}
		udalost.WebObchod = New XPQuery(Of tWebObchod)(Me.Uow).
								 Where(Function(w) w.Oid = WebZaznam.Oid).FirstOrDefault()

		udalost.Typ = tWebObchodUdalost.eTypUdalosti.Prebehlo

		' A setting like "Hotovost; Karta;;" yields "hotovost" and "karta". Blank segments are
		' dropped by the Trim filter.
		obj_nazvyPlatieb_paragon.AddRange(If(ADE.Nastavenia.GlobalOasis.WebObchodNazvyPlatiebParagon, String.Empty).Split(";"c).Where(
				Function(f) f.Trim <> String.Empty).Select(Function(f) f.ToLower.Trim))
		obj_nazvyPlatieb_dobierka.AddRange(If(ADE.Nastavenia.GlobalOasis.WebObchodNazvyPlatiebDobierka, String.Empty).Split(";"c).Where(
				Function(f) f.Trim <> String.Empty).Select(Function(f) f.ToLower.Trim))
		obj_nazvyPlatieb_prevod.AddRange(If(ADE.Nastavenia.GlobalOasis.WebObchodNazvyPlatiebPrevod, String.Empty).Split(";"c).Where(
				Function(f) f.Trim <> String.Empty).Select(Function(f) f.ToLower.Trim))

		Dim zoznamSuborov As New List(Of IO.FileInfo)
		' With a URL, only the downloaded file is processed. If the download returns Nothing, the
		' list stays empty and the run falls into the no-file branch.
		If Not String.IsNullOrEmpty(WebZaznam.ObjednavkyUrlNaStiahnutieXML) Then
			LogZapis($"Sťahujem xml z webu: ""{WebZaznam.ObjednavkyUrlNaStiahnutieXML}""")
			Dim subor As IO.FileInfo = StiahniSuborZWebu(pChyba, CestaShoptetObjednavky_naSpracovanie, WebZaznam.ObjednavkyUrlNaStiahnutieXML)
			If subor IsNot Nothing Then zoznamSuborov = New List(Of FileInfo) From {subor}
			LogZapis($"Xml stiahnuté")
		Else

			Dim adresar = New IO.DirectoryInfo(CestaShoptetObjednavky_naSpracovanie)
			' Only top-level files with the configured import extension are taken; the
			' Spracovane_ok and Spracovane_zle subfolders are not searched.
			zoznamSuborov = adresar.GetFiles($"*.{WebZaznam.VratPriponuImpSuboru}", IO.SearchOption.TopDirectoryOnly).ToList
		End If
		' If zoznamSuborov is Nothing, the comparison yields Nothing, which If treats as False.
		If zoznamSuborov?.Count > 0 Then
			' spracovanie jednotlivých súborov
			For Each listObjednavok In zoznamSuborov
				Dim chybaSPracovania As String = String.Empty
				Dim vysledok As (Integer, List(Of OrderDocument)) = SpracujObjednavku(chybaSPracovania, listObjednavok)
				' A file counts as OK only with no error text and every order turned into a
				' document. For example, 5 orders with 4 documents makes the file not OK.
				Dim vSpracovanomSubore_vsetkyZiadankyOK As Boolean = String.IsNullOrEmpty(chybaSPracovania) AndAlso vysledok.Item2.Count = vysledok.Item1
				If Not vSpracovanomSubore_vsetkyZiadankyOK Then
					' Each failing file overwrites pChyba, so only the last failing file's message
					' is kept. That message can be empty when only the counts differ.
					pChyba = chybaSPracovania
				End If
				' Once any file fails, the overall flag stays False.
				vsetkyZiadankyOK = If(Not vsetkyZiadankyOK, False, vSpracovanomSubore_vsetkyZiadankyOK)
				pocetSpracovanychObjednavok = pocetSpracovanychObjednavok + vysledok.Item1
				pocetUspesneSpracovanychObjednavok = pocetUspesneSpracovanychObjednavok + vysledok.Item2.Count
				' The value returned for the file is stored on every document from it. Each
				' document's own unit of work is committed after that, so the link is saved with
				' it.
				Dim zdrojovySubor = ImportObjednavkyPrelozSubor(listObjednavok, vSpracovanomSubore_vsetkyZiadankyOK)
				For Each Poloz In vysledok.Item2
					Poloz.ZdrojovySubor = zdrojovySubor
					DirectCast(Poloz.Uow, UnitOfWorkSun).CommitChanges()
				Next
			Next
			udalost.PocetDobrych = pocetUspesneSpracovanychObjednavok
			' For example, 10 orders processed with 8 documents gives 8 good and 2 failed.
			udalost.PocetChybnych = pocetSpracovanychObjednavok - pocetUspesneSpracovanychObjednavok
			udalost.Popis = $"Úspešne naimportovaných {pocetUspesneSpracovanychObjednavok} z {pocetSpracovanychObjednavok}."
			If pChyba <> String.Empty OrElse pocetSpracovanychObjednavok <> pocetUspesneSpracovanychObjednavok Then
				udalost.Typ = tWebObchodUdalost.eTypUdalosti.Chyba
				LogZapis(pChyba)
				If udalost.PoznamkaText.IsEmpty Then
					udalost.PoznamkaText = pChyba
				Else
					udalost.PoznamkaText &= $"{vbNewLine}{pChyba}"
				End If
			End If

		Else
			' A run with no input file is recorded as one failure with type PrebehloSChybou rather
			' than Chyba.
			udalost.PocetChybnych = 1
			udalost.Popis = "Neexistuje žiadny súbor na import."
			pChyba = pChyba & udalost.Popis
			LogZapis(pChyba)
			udalost.Typ = tWebObchodUdalost.eTypUdalosti.PrebehloSChybou
		End If

		' Any outcome other than Prebehlo forces a False return and adds a log location to the
		' description.
		If udalost.Typ <> tWebObchodUdalost.eTypUdalosti.Prebehlo Then
			Dim dopInfo As String = $" Logy: {IO.Path.Combine(ADE.Cesty.LogDir, "WebObchod.log")}"
			' If the combined text is 60 characters or fewer, a fixed relative path is appended
			' instead.
			If dopInfo.Length > 60 Then
				udalost.Popis &= dopInfo
			Else
				udalost.Popis &= "Logy: ...\EcoSun.NET\LogFiles\WebObchod.log"
			End If
			vsetkyZiadankyOK = False
		End If

		udalost.DatumUkoncenia = Now()
		' This commits the event on the class's own Uow, separately from the per-document commits
		' made earlier.
		DirectCast(Me.Uow, UnitOfWorkSun).CommitChanges()

		Return vsetkyZiadankyOK
	End Function

#End Region

End Class
