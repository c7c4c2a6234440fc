' Imports received invoices into persistent documents through a form. The import button validates
' the chosen directory, and ImportSpusti opens a timestamped protocol and passes each top-level
' *.xml file to ImportXML. ImportXML finds or builds one tDokladPE per PohyboveDoklady element
' through VytvorHlavickuXmlFaktura and its line builder VytvorPolozkuXmlFaktura, which creates
' missing stock cards through ZalozKartuXML in a separate unit of work. The fields writerTXT,
' xmlDoc and luow are shared, so the XML builders only work while ImportSpusti has the protocol
' open and ImportXML has loaded the document. A second path, ImportSpusti1 with ImportTXT and
' VytvorHlavickuTxtFaktura, reads a fixed-width text file into tDokladVE documents. Option Compare
' Text makes the VB string comparisons in this class case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.IO
Imports System.Text

Namespace EcoSun.Win.Fenrevel
Public Class ImportIneXml_HeliosFD
	''' <summary>
	''' Rebuilt for every XML file in ImportXML from the source path and a "Sprac_"-prefixed path
	''' inside the backup directory.
	''' </summary>
	Public lXml As Fw.Win.XMLHelper
	''' <summary>
	''' Holds the XML file currently being imported; VytvorHlavickuXmlFaktura copies its BaseURI
	''' into Poznamka2, so it must be loaded before any header is built.
	''' </summary>
	Dim xmlDoc As Xml.XmlDocument
	''' <summary>
	''' Created anew for each XML file in ImportXML; every lookup, header and line of that file goes
	''' through it, and it is committed after each new invoice.
	''' </summary>
	Dim luow As UnitOfWorkEcoSun
	Dim lSklad, lodkial As String
	Dim lObjektImportu As XPObjectObneDor
	Dim tempUserDirectory As String
	''' <summary>
	''' Opened and closed inside ImportSpusti, while ImportXML and VytvorHlavickuXmlFaktura write to
	''' it, so those two methods rely on being called from ImportSpusti's file loop.
	''' </summary>
	Dim writerTXT As StreamWriter
	''' <summary>
	''' False suppresses the byte-order mark, so the protocol file starts directly with its text.
	''' </summary>
	Dim utf8WithoutBom As New UTF8Encoding(False)
	Dim showAfterCreate As Boolean
	''' <summary>
	''' Replaced in ImportSpusti by a timestamped full path in the import directory.
	''' </summary>
	Dim resultFileName As String = "Helios_protokol.txt"

	Public Sub New()
		' This call is required by the designer.
		InitializeComponent()
	End Sub

	''' <summary>
	''' InitValues must run after InitializeComponent because it binds the designer-created lookup
	''' editors.
	''' </summary>
	Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, odkial As String, Optional objektImportu As XPObjectObneDor = Nothing)
		MyBase.New(lAplikaciaWin)

		' This call is required by the designer.
		InitializeComponent()

		lodkial = odkial
		lObjektImportu = objektImportu
		InitValues()

		Me.Icon = AplikaciaWin.MainForm.Icon
	End Sub

	''' <summary>
	''' Fills the lookups: three document-type editors filtered by movement-type codes 100, 215 and
	''' 217, and the warehouse editor bound twice, where the second binding keyed on Oid runs last.
	''' Of the three type editors, the header builders read only BLookUpEditTypDokladu.
	''' </summary>
	Private Sub InitValues()
		' The lookup objects belong to this unit of work, not to the import units, which is why
		' the header builders re-fetch the selected document type by Oid in their own unit.
		Dim lunit As New UnitOfWorkEcoSun(AplikaciaData)

		SpolFun.BindXpoLookupView(BLookUpEditSklad, "Cislo", DataSpolFun.GetView(Of tSklad)(lunit, Nothing, Nothing), "Typ!", {"Cislo", "Nazov"}, Nothing, 0, -1, "EditValueObject")

		Dim xpcPozn As New XPCollectionSun(lunit, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 100"))
		SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", xpcPozn, "Oid", {"Kod", "Nazov"}, Nothing, 0)

		Dim xpcPozn1 As New XPCollectionSun(lunit, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 215"))
		SpolFun.BindXpoLookup(BLookUpEditTypDokladuEU, "Kod", xpcPozn1, "Oid", {"Kod", "Nazov"}, Nothing, 0)

		Dim xpcPozn2 As New XPCollectionSun(lunit, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 217"))
		SpolFun.BindXpoLookup(BLookUpEditTypDokladuEUmimo, "Kod", xpcPozn2, "Oid", {"Kod", "Nazov"}, Nothing, 0)

		Dim xpcSklad As New XPCollectionSun(lunit, GetType(tSklad))
		SpolFun.BindXpoLookup(BLookUpEditSklad, "Cislo", xpcSklad, "Oid", {"Cislo", "Nazov"}, Nothing, 0)
	End Sub

	''' <summary>
	''' Returns False after showing a message and focusing the directory editor, so the click
	''' handler stops before any import work starts.
	''' </summary>
	Private Function Validator() As Boolean
		If BButtonEditAdresar.Text.IsEmpty Then
			Info.Zakaz("Nie je zadaný adresár pre import!")
			BButtonEditAdresar.Select()
			Return False
		End If

		If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
			Info.Zakaz("Zadaný adresár neexistuje!")
			BButtonEditAdresar.Select()
			Return False
		End If
		Return True
	End Function

	''' <summary>
	''' Early failures (missing directory, backup folder not creatable, no XML files) return before
	''' the protocol is opened, so no protocol file is written for them. Otherwise every file is
	''' imported, its failure message appended, and the result is True only if each ImportXML call
	''' succeeded.
	''' </summary>
	Private Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean
		Dim lFactPocet As Integer
		Dim lPoradieVet As Integer = 1
		Dim lOK As Boolean = True
		Dim lTextNavrat As String = String.Empty
		Dim laDirInfo As DirectoryInfo
		Dim laDirZaloha As DirectoryInfo
		Dim laFilesPole() As FileInfo

		pTextNavrat = String.Empty

		' overenie existencie adresara
		laDirInfo = New DirectoryInfo(pAdresar)
		' The "Zaloha" backup folder lives under the import directory.
		laDirZaloha = New DirectoryInfo(IO.Path.Combine(laDirInfo.FullName, "Zaloha"))

		If Not Subory.AdresarKontrola(laDirInfo.FullName) Then
			pTextNavrat = $"Adresár ""{laDirInfo.FullName}"" neexistuje!"
			Return False
		End If

		If Not Subory.AdresarKontrolaVytvor(laDirZaloha.FullName, True) Then
			pTextNavrat = $"Nie je možné vytvoriť adresár ""{laDirZaloha.FullName}""!"
			Return False
		End If
		' TopDirectoryOnly keeps files inside the Zaloha subfolder from being picked up again.
		laFilesPole = laDirInfo.GetFiles("*.xml", SearchOption.TopDirectoryOnly)

		If laFilesPole.Count = 0 Then
			pTextNavrat = $"Adresár ""{laDirInfo.FullName}"" neobsahuje žiadne XML súbory!"
			Return False
		End If

		' Used here only to read the current user's login for the protocol header.
		Dim Luow = New UnitOfWorkEcoSun(AplikaciaData)

		tempUserDirectory = laDirInfo.FullName

		' Name carries year, two-digit month, day, hour and minute (month 3 becomes "03"), so two
		' runs in the same minute share one name.
		resultFileName = "Helios_protokol_R" & Now.Year.ToString & "_M" & Now.Month.ToString("00") & "_D" & Now.Day.ToString("00") & "_H" & Now.Hour.ToString("00") & "_Min" & Now.Minute.ToString("00") & ".txt"
		resultFileName = System.IO.Path.Combine(tempUserDirectory, resultFileName)
		' False means overwrite, so a second run in the same minute replaces the earlier protocol.
		writerTXT = My.Computer.FileSystem.OpenTextFileWriter(resultFileName, False, utf8WithoutBom)
		writerTXT.Write("Import došlých faktúr HELIOS : " + Luow.AplikaciaData.AktualnyUzivatel.LoginMeno)
		writerTXT.WriteLine()

		' spravujem jeden naraz
		For Each laFileInfo As FileInfo In laFilesPole
			lTextNavrat = String.Empty

			writerTXT.WriteLine()
			writerTXT.Write("*** Importovaný súbor : " + laFileInfo.FullName)
			writerTXT.WriteLine()

			' A failing file adds its message plus a newline to the summary; a successful one
			' increments the count shown at the end.
			If Not ImportXML(laFileInfo, laDirInfo, laDirZaloha, lTextNavrat) Then
				pTextNavrat = $"{pTextNavrat}{lTextNavrat}{vbNewLine}"
				lOK = False
			Else
				lFactPocet += 1
			End If
			lPoradieVet += 1
		Next

		writerTXT.WriteLine()
		writerTXT.Write("Koniec. Dátum importu " + Now.Date.ToString + ".")
		writerTXT.Close()

		' UseShellExecute opens the protocol in the program associated with .txt files; Close only
		' releases the Process object and neither waits for nor ends the viewer.
		Dim viewer As New System.Diagnostics.Process()
		viewer.StartInfo.UseShellExecute = True
		viewer.StartInfo.FileName = resultFileName
		viewer.Start()
		viewer.Close()
		writerTXT.Dispose()

		' Example: one file failing with message M and one succeeding gives "M", two newlines,
		' then the count 1; Trim strips leading and trailing CR/LF characters, so with no failures
		' the text begins with the count.
		pTextNavrat = $"{pTextNavrat}{vbNewLine}Počet naimportovaných súborov: {lFactPocet}."
		pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray)

		Return lOK
	End Function

	''' <summary>
	''' Walks the root element, its first body and every PohyboveDoklady below it. Each document is
	''' looked up by VS equal to cisloDokladu: new ones are built, recalculated, saldo-updated and
	''' committed, while existing ones are only logged. The source file and its backup copy are
	''' deleted only after the whole loop.
	''' </summary>
	Private Function ImportXML(pSubor As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
		Dim lOK As Boolean = True
		Dim laSuborZaloha As FileInfo
		Dim laSuborImport As FileInfo

		pTextNavrat = String.Empty

		' Used only to delete a same-named copy in the backup folder at the end.
		laSuborZaloha = New FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))
		laSuborImport = New FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))

		If Not laSuborImport.Exists Then
			pTextNavrat = $"Súbor ""{laSuborImport.FullName}"" neexistuje!"
			Return False
		End If

		Dim pSuborXML As New FileInfo(laSuborImport.FullName)

		lXml = New Fw.Win.XMLHelper(laSuborImport.FullName, System.IO.Path.Combine(pZaloha.FullName, "Sprac_" & pSuborXML.Name))

		' kontrola otvorenia
		xmlDoc = New Xml.XmlDocument
		' Load throws on malformed XML; neither this method nor ImportSpusti catches it.
		xmlDoc.Load(laSuborImport.FullName)

		luow = New UnitOfWorkEcoSun(AplikaciaData)

		' Returning Nothing from a Boolean function yields False, so a file without the expected
		' structure counts as failed with an empty message and is left in place.
		Dim listHeliosIQ_1 As Xml.XmlNodeList = xmlDoc.SelectNodes("HeliosIQ_1")
		If listHeliosIQ_1.Count = 0 Then
			Return Nothing
		End If

		Dim HeliosIQ_1 As Xml.XmlNode = listHeliosIQ_1.Item(0)
		Dim listBody As Xml.XmlNodeList = HeliosIQ_1.SelectNodes("body")
		If listBody.Count = 0 Then
			Return Nothing
		End If
		Dim Body1 As Xml.XmlNode = listBody.Item(0)
		Dim listPohyboveDoklady As Xml.XmlNodeList = Body1.SelectNodes("PohyboveDoklady")

		If listPohyboveDoklady.Count = 0 Then
			Return Nothing
		End If

		Dim PohyboveDoklady As Xml.XmlNode

		AplikaciaWin.AktualizujProgress("Helios - FD", String.Empty, listPohyboveDoklady.Count.ToString, -1, True, False)

		Dim texr As tDokladPE
		For lc2 As Integer = 0 To (listPohyboveDoklady.Count - 1)
			PohyboveDoklady = listPohyboveDoklady.Item(lc2)

			' A document without a cisloDokladu element makes the indexer return Nothing, and
			' reading InnerText then throws.
			texr = luow.FindObject(Of tDokladPE)(CriteriaOperator.Parse($"{"VS"}= ?", PohyboveDoklady("cisloDokladu").InnerText))
			AplikaciaWin.AktualizujProgress($"{lc2 + 1}/{listPohyboveDoklady.Count} VS: {PohyboveDoklady("cisloDokladu").InnerText}", String.Empty, String.Empty, lc2 + 1, False, False)

			If texr Is Nothing Then
				' Reference is read from the body, so every document in the file uses the first
				' Reference block.
				Dim listReference As Xml.XmlNodeList = Body1.SelectNodes("Reference")

				If listReference.Count = 0 Then
					Return Nothing
				End If
				Dim Reference As Xml.XmlNode = listReference.Item(0)

				' If the builder gives Nothing, the whole file stops; invoices committed earlier
				' in this loop stay saved and the file is not deleted.
				texr = VytvorHlavickuXmlFaktura(luow, PohyboveDoklady, Reference)
				If texr Is Nothing Then Return Nothing

				texr.Prepocet()

				texr.SaldoPrepocet()
				writerTXT.Write("Faktúra zapísaná :" + texr.VS + " " + texr.Celkom.ToString)
				writerTXT.WriteLine()

				' Committing per invoice saves each new invoice independently of later ones.
				luow.CommitChanges()
			Else
				writerTXT.Write("Faktúra existuje :" + texr.VS + " " + texr.Celkom.ToString)
				writerTXT.WriteLine()
			End If
		Next
		AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

		' Reached only after every document was processed; the source is deleted, not moved to the
		' backup folder.
		Subory.SuborVymaz(laSuborZaloha.FullName)
		Subory.SuborVymaz(laSuborImport.FullName)

		' lOK is never changed here, so every path reaching this line returns True.
		Return lOK
	End Function

	''' <summary>
	''' Matches Polozka entries of the first TabCisOrg against TabDokladyZbozi: the entry whose Klic
	''' equals MistoUrceni supplies the warehouse-group prefix, and the entry whose Klic equals
	''' CisloOrg triggers the organization lookup. It then picks the warehouse, finds or creates the
	''' tDokladPE by VS, fills the header and adds one line per TabPohybyZbozi.
	''' </summary>
	Private Function VytvorHlavickuXmlFaktura(louw As UnitOfWorkEcoSun, listPohyboveDoklady0 As Xml.XmlNode, listReference0 As Xml.XmlNode) As tDokladPE
		Dim lj As Integer = 0
		Dim listTabDokladyZbozi As Xml.XmlNodeList = listPohyboveDoklady0.SelectNodes("TabDokladyZbozi")
		If listTabDokladyZbozi.Count = 0 Then
			Return Nothing
		End If

		Dim TabDokladyZbozi As Xml.XmlNode = listTabDokladyZbozi.Item(0)
		Dim reg_Cis As String = TabDokladyZbozi("CisloOrg").InnerText

		' Without a MistoUrceni element, test stays "aaa" and only a Polozka whose Klic equals it
		' (case-insensitively) can change IC_DIC_A.
		Dim test As String = "aaa"
		If TabDokladyZbozi("MistoUrceni") IsNot Nothing Then
			test = TabDokladyZbozi("MistoUrceni").InnerText
		End If

		' Replaced by the CisloOrg of the last matching Polozka with non-empty CisloOrg, then used
		' as the prefix of the warehouse group name.
		Dim IC_DIC_A As String = "1378"
		Dim OasisOrg As tOrganizacia = Nothing
		Dim contiSklad As tSklad = Nothing

		Dim listCisOrg As Xml.XmlNodeList = listReference0.SelectNodes("TabCisOrg")
		If listCisOrg.Count = 0 Then
			Return Nothing
		End If
		Dim TabCisOrg As Xml.XmlNode = listCisOrg.Item(0)

		Dim listPolozka As Xml.XmlNodeList = TabCisOrg.SelectNodes("Polozka")
		Dim Polozka As Xml.XmlNode

		' Example: entries {Klic=A, CisloOrg=X} and {Klic=R}, with MistoUrceni A and CisloOrg R,
		' set IC_DIC_A to X and look up the organization. If no Klic equals CisloOrg, OasisOrg
		' stays Nothing, and the header code below reads its properties.
		For lj = 0 To (listPolozka.Count - 1)
			Polozka = listPolozka.Item(lj)
			' Each Polozka must have a Klic element, or reading InnerText throws.
			If (Polozka("Klic").InnerText = test) AndAlso (Polozka("CisloOrg") IsNot Nothing) AndAlso (Polozka("CisloOrg").InnerText.IsNotEmpty) Then
				IC_DIC_A = Polozka("CisloOrg").InnerText
			End If

			If (Polozka("Klic").InnerText = reg_Cis) Then
				' The organization is looked up by a fixed IdOrganizacie whichever entry matched;
				' if it is missing, the method logs and returns Nothing, which stops the whole
				' file.
				OasisOrg = louw.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{"IdOrganizacie"} = ?", "6619841003"))
				If OasisOrg Is Nothing Then
					writerTXT.Write("Organizácia neexistuje : 6619841003")
					writerTXT.WriteLine()
					Return Nothing
				End If
			End If
		Next

		' First choice is a warehouse whose group name starts with IC_DIC_A, then warehouse number
		' "00"; if neither exists, reading contiSklad.HS below throws.
		If contiSklad Is Nothing Then
			contiSklad = louw.FindObject(Of tSklad)(CriteriaOperator.Parse($"StartsWith({"Skupina"}.{"Nazov"},?)", IC_DIC_A))
		End If

		If contiSklad Is Nothing Then
			contiSklad = louw.FindObject(Of tSklad)(CriteriaOperator.Parse($"{"Cislo"} = ?", "00"))
		End If

		' When ImportXML has just found no document with this VS, this creates a new header with a
		' fresh Guid and the VS.
		Dim lHlavicka As tDokladPE = louw.FindObject(Of tDokladPE)(CriteriaOperator.Parse($"{"VS"}= ? ", listPohyboveDoklady0("cisloDokladu").InnerText))

		If lHlavicka Is Nothing Then
			lHlavicka = New tDokladPE(louw)
			lHlavicka.Oid = System.Guid.NewGuid
			lHlavicka.VS = listPohyboveDoklady0("cisloDokladu").InnerText
		End If

		' hlavicka
		lHlavicka.Organizacia = OasisOrg
		lHlavicka.FakturacnaAdresa = OasisOrg.FakturacnaAdresa
		lHlavicka.AdresaDorucenia = OasisOrg.FakturacnaAdresa
		lHlavicka.ICDPH = OasisOrg.ICDPH

		lHlavicka.Poznamka = Retazce.Text2Rtf(TabDokladyZbozi("CisloOrg").InnerText)

		lHlavicka.Poznamka2 = xmlDoc.BaseURI
		lHlavicka.HS = contiSklad.HS

		Dim lOidDokladTypu As Guid
		Dim lDokladTyp As tDokladTyp

		' EditValue must hold a tDokladTyp; with nothing selected, the cast gives Nothing and .Oid
		' throws. The type is re-fetched by Oid so it belongs to louw.
		lOidDokladTypu = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid

		lDokladTyp = louw.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{"Oid"} = ?", lOidDokladTypu))

		lHlavicka.Typ = lDokladTyp
		lHlavicka.Ucet = lDokladTyp.Ucet

		' Only the first 10 characters are parsed as yyyy-MM-dd, so any time part after the date
		' is dropped; Datum and DatumDanPln both come from DUZP, and DatumDopravy is set only when
		' DatRealizace exists.
		lHlavicka.DatumV = DateTime.ParseExact(TabDokladyZbozi("DatPovinnostiFa").InnerText.Substring(0, 10), "yyyy-MM-dd", Nothing)
		lHlavicka.Datum = DateTime.ParseExact(TabDokladyZbozi("DUZP").InnerText.Substring(0, 10), "yyyy-MM-dd", Nothing)
		lHlavicka.DatumDanPln = DateTime.ParseExact(TabDokladyZbozi("DUZP").InnerText.Substring(0, 10), "yyyy-MM-dd", Nothing)
		lHlavicka.DatumSplatnosti = DateTime.ParseExact(TabDokladyZbozi("Splatnost").InnerText.Substring(0, 10), "yyyy-MM-dd", Nothing)
		If TabDokladyZbozi("DatRealizace") IsNot Nothing Then lHlavicka.DatumDopravy = DateTime.ParseExact(TabDokladyZbozi("DatRealizace").InnerText.Substring(0, 10), "yyyy-MM-dd", Nothing)
		lHlavicka.FA = True
		lHlavicka.DL = True

		' Mena is not set in this method, so a rate is fetched only if the header already carries
		' a non-EUR currency.
		If lHlavicka.Mena IsNot Nothing AndAlso lHlavicka.Mena.KodMeny <> "EUR" Then
			lHlavicka.Kurz = lHlavicka.Mena.DajKurzPreDatum(lHlavicka.DatumDanPln)
			lHlavicka.KurzDph = lHlavicka.Kurz

			lHlavicka.ZadavatVCudzejMene = True
		End If

		' A document without TabPohybyZbozi returns Nothing and stops the file;
		' VytvorPolozkuXmlFaktura as shown always returns a line, so every movement is added.
		Dim listTabPohybyZbozi As Xml.XmlNodeList = listPohyboveDoklady0.SelectNodes("TabPohybyZbozi")
		Dim nlTabPohybyZbozi As Xml.XmlNode
		Dim lPohyb As tPolFS
		If listTabPohybyZbozi.Count = 0 Then
			Return Nothing
		End If

		For lj = 0 To (listTabPohybyZbozi.Count - 1)
			nlTabPohybyZbozi = listTabPohybyZbozi.Item(lj)

			lPohyb = VytvorPolozkuXmlFaktura(louw, nlTabPohybyZbozi, lHlavicka, contiSklad)
			If lPohyb IsNot Nothing Then
				lHlavicka.Polozky.Add(lPohyb)
			End If
		Next

		Return lHlavicka
	End Function

	''' <summary>
	''' Resolves the stock card in order: catalog number RegCis in the warehouse, then catalog name
	''' Nazev1 (or "." when absent), then a new card if the catalog checkbox is on, else the card
	''' with catalog number "." in warehouse "00". It then sets the VAT rate, quantity and unit
	''' prices from the movement.
	''' </summary>
	Private Function VytvorPolozkuXmlFaktura(louw As UnitOfWorkEcoSun, NListTabPohybyZbozi0 As Xml.XmlNode, lOasisHlavicka As tDokladFS, lSklad As tSklad) As tPolFS
		' CInt rounds the editor value to a whole percentage, using banker's rounding, so 19.6
		' becomes 20 and 20.5 becomes 20.
		Dim ar As New arc
		Dim lPol As tPolFS
		Dim lNazov As String = "bez názvu"
		Dim Karta_Prijem As tKarta
		Dim lSkladCislo As String = "00"

		' A missing warehouse falls back to number "00", and lSkladCislo then keeps "00" for the
		' card lookups.
		If lSklad Is Nothing Then
			lSklad = louw.FindObject(Of tSklad)(CriteriaOperator.Parse($"{"Cislo"} = ?", "00"))
		Else
			lSkladCislo = lSklad.Cislo
		End If

		Dim ZalozitKartu As Boolean = CheckEditFajkaKatalog.Checked
		ar.kau = CInt(Me.BCalcEditDphPreKarty.Value)

		' The first flag changes only this line's rate when it differs from the card's; the second
		' rewrites the rate stored on the card or its catalog.
		Dim ZmenKartamDphNaTuto As Boolean = BCheckEditPouzitTutoDphNaPolAjAkKartaMaInu.Checked
		Dim UpravaExistujucichKarietDph As Boolean = BCheckEditZmenitKartamDphNaTuto.Checked

		Karta_Prijem = louw.FindObject(Of tKarta)(CriteriaOperator.Parse($"{"Katalog"}.{"KatalogoveCislo"} = ? And ({"Sklad"}.{"Cislo"} = ?)",
				NListTabPohybyZbozi0("RegCis").InnerText, lSkladCislo))
		If Karta_Prijem Is Nothing Then
			If NListTabPohybyZbozi0("Nazev1") IsNot Nothing Then
				lNazov = NListTabPohybyZbozi0("Nazev1").InnerText.ToString
			Else
				lNazov = "."
			End If

			Karta_Prijem = louw.FindObject(Of tKarta)(CriteriaOperator.Parse($"{"Katalog"}.{"Nazov"} = ? And ({"Sklad"}.{"Cislo"} = ?)", lNazov, lSkladCislo))

			If Karta_Prijem Is Nothing Then
				If ZalozitKartu Then
					Karta_Prijem = ZalozKartuXML(louw, lNazov, lSklad, NListTabPohybyZbozi0("RegCis").InnerText, ar.kau, "t.l")

				Else
					Karta_Prijem = louw.FindObject(Of tKarta)(CriteriaOperator.Parse($"{"Katalog"}.{"Cislo"} = ? And ({"Sklad"}.{"Cislo"} = ?)", ".", "00"))
				End If
			End If
		End If

		lPol = New tPolFS(louw)
		lPol.SetDokladFenrevel(lOasisHlavicka)
		lPol.SkladKarta = Karta_Prijem
		' A warehouse with an independent VAT rate uses the card's rate, otherwise the catalog's;
		' if no card was resolved, Karta_Prijem is Nothing and this line throws.
		Dim lDphAkt As tDphSadzba = If(Karta_Prijem.Sklad.NezavislaSadzbaDPH, Karta_Prijem.DphSadzba, Karta_Prijem.Katalog.DphSadzba)
		If ZmenKartamDphNaTuto AndAlso lDphAkt.Percento <> ar.kau Then
			' If no rate with that percentage exists, FirstOrDefault yields Nothing.
			lPol.DphSadzba = louw.Query(Of tDphSadzba)().Where(Function(d) d.Percento = ar.kau).FirstOrDefault
		Else
			lPol.DphSadzba = lDphAkt
		End If

		' The card or catalog change is made in louw, so it is saved with ImportXML's commit.
		If UpravaExistujucichKarietDph Then
			If Karta_Prijem.Sklad.NezavislaSadzbaDPH Then
				Karta_Prijem.DphSadzba = louw.Query(Of tDphSadzba)().Where(Function(d) d.Percento = ar.kau).FirstOrDefault
			Else
				Karta_Prijem.Katalog.DphSadzba = louw.Query(Of tDphSadzba)().Where(Function(d) d.Percento = ar.kau).FirstOrDefault
			End If
		End If
		lPol.MJ = louw.FindObject(Of tMJ)(CriteriaOperator.Parse($"{"Kod"} = ?", "t.l"))
		' Dots become commas before Convert.ToDecimal, which parses with the current culture, so a
		' comma decimal separator is assumed. Values above 100 are divided by 1000: "2500.000"
		' gives 2.5, while "50.5" stays 50.5.
		If Convert.ToDecimal(Retazce.ChrTran(NListTabPohybyZbozi0("Mnozstvi").InnerText, ".", ",")) > 100 Then
			lPol.Prijem = Convert.ToDecimal(Retazce.ChrTran(NListTabPohybyZbozi0("Mnozstvi").InnerText, ".", ",")) / 1000
		Else
			lPol.Prijem = Convert.ToDecimal(Retazce.ChrTran(NListTabPohybyZbozi0("Mnozstvi").InnerText, ".", ","))
		End If

		' A zero quantity becomes 1 so the price divisions below never divide by zero.
		If lPol.Prijem = 0 Then lPol.Prijem = 1

		lPol.Prijem_mj = lPol.Prijem
		' Unit prices are line totals divided by quantity, taken as absolute values: a total of
		' 12.50 with quantity 2.5 gives 5. A negative quantity keeps its sign while prices stay
		' positive.
		lPol.CenaBezDph = Math.Abs(Convert.ToDecimal(Retazce.ChrTran(NListTabPohybyZbozi0("CCbezDaniKcPoS").InnerText, ".", ",")) / lPol.Prijem)
		lPol.CenaDph = Math.Abs(Convert.ToDecimal(Retazce.ChrTran(NListTabPohybyZbozi0("CCsDPHKcPoS").InnerText, ".", ",")) / lPol.Prijem)
		If lPol.CenaBezDph < 0 Then
			lPol.Prijem = -1 * lPol.Prijem
			lPol.CenaBezDph = Math.Abs(lPol.CenaBezDph)
			lPol.CenaDph = Math.Abs(lPol.CenaDph)
		End If

		' Each movement must contain Nazev2, or reading InnerText throws.
		lPol.Poznamka = Retazce.Text2Rtf(NListTabPohybyZbozi0("Nazev2").InnerText)

		Return lPol
	End Function

	''' <summary>
	''' Runs the text import for one file: checks the directory, creates the backup folder, calls
	''' ImportTXT and builds the summary the same way as ImportSpusti.
	''' </summary>
	Private Function ImportSpusti1(pAdresar As String, pSubor As String, pSuborPol As String, ByRef pTextNavrat As String) As Boolean
		Dim lssFactA As String = String.Empty
		Dim lFactPocet As Integer
		Dim lOK As Boolean = True

		pTextNavrat = String.Empty

		' ImportTXT uses only the file's Name and recombines it with the directory, so the bare
		' name stored by BButtonEditSubor is enough.
		Dim laSubor As FileInfo = New FileInfo(pSubor)
		Dim laSuborPol As FileInfo = New FileInfo(pSuborPol)

		' overenie existencie adresara
		Dim laDirInfo As DirectoryInfo = New DirectoryInfo(pAdresar)
		Dim laDirZaloha As DirectoryInfo = New DirectoryInfo(IO.Path.Combine(laDirInfo.FullName, "Zaloha"))

		If Not Subory.AdresarKontrola(laDirInfo.FullName) Then
			pTextNavrat = $"Adresár ""{laDirInfo.FullName}"" neexistuje!"
			Return False
		End If

		If Not Subory.AdresarKontrolaVytvor(laDirZaloha.FullName, True) Then
			pTextNavrat = $"Nie je možné vytvoriť adresár ""{laDirZaloha.FullName}""!"
			Return False
		End If

		Dim Luow = New UnitOfWorkEcoSun(AplikaciaData)

		lssFactA = String.Empty

		If Not ImportTXT(laSubor, laSuborPol, laDirInfo, laDirZaloha, lssFactA) Then
			pTextNavrat = $"{pTextNavrat}{lssFactA}{vbNewLine}"
			lOK = False
		Else
			lFactPocet += 1
		End If

		pTextNavrat = $"{pTextNavrat}{vbNewLine}Počet naimportovaných súborov: {lFactPocet}."
		pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray)

		Return lOK
	End Function

	''' <summary>
	''' Reads the whole file, treats each non-empty LF-separated line as a fixed-width record
	''' producing one tDokladVE, commits twice per record, then moves the source into the backup
	''' folder.
	''' </summary>
	Private Function ImportTXT(pSubor As FileInfo, pSuborPol As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
		Dim lOK As Boolean = True
		Dim laSuborZaloha As FileInfo
		Dim laSuborImport As FileInfo

		pTextNavrat = String.Empty

		laSuborZaloha = New FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))
		laSuborImport = New FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))

		If Not laSuborImport.Exists Then
			pTextNavrat = $"Súbor ""{laSuborImport.FullName}"" neexistuje!"
			Return False
		End If

		Dim lTextuSuboru As String
		' A read error leaves the text empty, and the empty check below reports it.
		Try
			lTextuSuboru = Subory.FileToStr(laSuborImport.FullName)
		Catch ex As Exception
			lTextuSuboru = String.Empty
		End Try

		Dim lPocitador As Integer = 0

		Dim lHlavicka As tDokladVE = Nothing

		If lTextuSuboru.IsEmpty Then
			pTextNavrat = $"Súbor ""{laSuborImport.FullName}"" nie je možné načítať, alebo má nulový obsah!"
			Return False
		End If

		' The progress total counts CR characters; for LF-only text it counts LF characters minus
		' one.
		Dim lPocet As Integer = Retazce.PocetVyskytov(lTextuSuboru, vbCr)

		If lPocet = 0 Then
			lPocet = Retazce.PocetVyskytov(lTextuSuboru, vbLf) - 1
		End If

		AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocet.ToString, -1, True, False)

		Dim Luow = New UnitOfWorkEcoSun(AplikaciaData)

		For Each Line As String In lTextuSuboru.Split(CChar(Chr(10)))
			Line = Line.Trim(CChar(Chr(10)))

			lPocitador += 1

			If Line = "" Then Continue For 'Následovné vykonávanie riadku preskočí prázdne riadky
			' The first 8 characters are the invoice number and must be numeric, or CInt throws.
			Dim RiadokBody As Integer = CInt(Line.Substring(0, 8))

			' The progress label shows the record's text up to the first semicolon.
			AplikaciaWin.AktualizujProgress($"{Line.Split(CChar(";"))(0)}: {lPocitador}/{lPocet}", String.Empty, String.Empty, lPocitador, False, False)

			' Offsets used: 0-8 invoice number, 8-38 name, 38-68 street, 68-98 city, 128-138 ICO,
			' 138-153 DIC, 205-213 document and tax date, 213-221 DatumV, 221-229 due date, so a
			' record must be at least 229 characters long or Substring throws.
			lHlavicka = VytvorHlavickuTxtFaktura(Line, Luow)

			' The first pass recalculates and commits with application logic on. The next fields
			' are set while AplikacnaLogikaVypnuta is True, and it is reset before the second
			' recalculation and commit. Example: a record starting "00012345" gives CisloFa 12345
			' and CisloKV "0000012345".
			lHlavicka.Prepocet()
			Luow.CommitChanges()

			lHlavicka.AplikacnaLogikaVypnuta = True

			If lHlavicka.Celkom < 0 Then lHlavicka.Dobropis = True
			lHlavicka.CisloFa = CInt(Line.Substring(0, 8))
			lHlavicka.CisloKV = "00" & Line.Substring(0, 8)
			lHlavicka.DatumSplatnosti = DateTime.ParseExact(Line.Substring(221, 8), "yyyyMMdd", Nothing)

			' If no analytic account has Ucet "31110", the header's Ucet becomes Nothing.
			Dim lOWUcetAnalytika As tUcetAnalytika = Luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"{"Ucet"}= ? ", "31110"))
			lHlavicka.Ucet = lOWUcetAnalytika

			lHlavicka.AplikacnaLogikaVypnuta = False
			lHlavicka.Prepocet()
			Luow.CommitChanges()
		Next

		AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

		' The earlier backup copy is removed first because MoveTo fails when the destination
		' exists; a failed move is reported, but the invoices stay committed.
		Subory.SuborVymaz(laSuborZaloha.FullName)

		Try
			laSuborImport.MoveTo(laSuborZaloha.FullName)
		Catch ex As Exception
			pTextNavrat = $"Súbor ""{laSuborImport.FullName}"" nie je možné presunúť do ""{laSuborZaloha.FullName}""!"
			lOK = False
		End Try

		Return lOK
	End Function

	''' <summary>
	''' Finds or creates the tDokladVE by invoice number, then the organization by the raw
	''' 15-character DIC field (padding included), then by ICO with spaces removed. Otherwise it
	''' creates a new organization whose name, street and city come untrimmed from the record.
	''' </summary>
	Private Function VytvorHlavickuTxtFaktura(ria As String, Uow As UnitOfWorkEcoSun) As tDokladVE
		Dim lOasisDokladVE As tDokladVE
		Dim lOasisOrganizacia As tOrganizacia
		Dim lAdresa As tAdresa
		Dim lUzivatel As tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(Uow)

		lOasisDokladVE = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse($"{"CisloFa"}= ? ", CInt(ria.Substring(0, 8))))
		If lOasisDokladVE Is Nothing Then
			lOasisDokladVE = New tDokladVE(Uow)
			lOasisDokladVE.CisloFa = CInt(ria.Substring(0, 8))
			lOasisDokladVE.Oid = System.Guid.NewGuid
		End If

		lOasisOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{"DIC"}= ? ", ria.Substring(138, 15)))
		If lOasisOrganizacia Is Nothing Then
			lOasisOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{"ICO"}= ? ", Retazce.ChrTran(ria.Substring(128, 10).Trim, " ", "")))
			If lOasisOrganizacia Is Nothing Then
				lOasisOrganizacia = New tOrganizacia(Uow)
				lOasisOrganizacia.Nazov = ria.Substring(8, 30)

				lAdresa = New tAdresa(Uow)

				lAdresa.Ulica = ria.Substring(38, 30)
				lAdresa.Mesto = ria.Substring(68, 30)

				lOasisOrganizacia.FakturacnaAdresa = lAdresa
				lOasisOrganizacia.Adresy.Add(lAdresa)

				lOasisOrganizacia.DIC = ria.Substring(138, 15)
				lOasisOrganizacia.ICO = Retazce.ChrTran(ria.Substring(128, 10).Trim, " ", "")
				lOasisOrganizacia.SkratenyNazov = ria.Substring(128, 10)
				lOasisOrganizacia.EDIFakturacneMiesto = "import TXT"
			End If
		End If

		lOasisDokladVE.Organizacia = lOasisOrganizacia
		lOasisDokladVE.FakturacnaAdresa = lOasisOrganizacia.FakturacnaAdresa

		lOasisDokladVE.Datum = DateTime.ParseExact(ria.Substring(205, 8), "yyyyMMdd", Nothing)
		lOasisDokladVE.DatumDanPln = DateTime.ParseExact(ria.Substring(205, 8), "yyyyMMdd", Nothing)
		lOasisDokladVE.DatumSplatnosti = DateTime.ParseExact(ria.Substring(221, 8), "yyyyMMdd", Nothing)
		lOasisDokladVE.DatumV = DateTime.ParseExact(ria.Substring(213, 8), "yyyyMMdd", Nothing)

		' A rate is fetched only when the document already has a currency; Mena is not set here.
		If lOasisDokladVE.Mena IsNot Nothing Then
			lOasisDokladVE.Kurz = lOasisDokladVE.Mena.DajKurzPreDatum(lOasisDokladVE.DatumDanPln)
			lOasisDokladVE.KurzDph = lOasisDokladVE.Kurz
		End If

		' The fallback to type "200-00" applies only when the selected type is not found in Uow;
		' with nothing selected, the cast gives Nothing and .Oid throws first.
		Dim lOidDokladTypu As Guid = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
		Dim lDokladTyp As tDokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{"Oid"} = ?", lOidDokladTypu))
		If lDokladTyp Is Nothing Then
			lDokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{"Kod"} = ?", "200-00"))
		End If

		lOasisDokladVE.Typ = lDokladTyp
		lOasisDokladVE.FA = True
		lOasisDokladVE.DL = False

		Return lOasisDokladVE
	End Function

	''' <summary>
	''' Works in its own unit of work. It finds a catalog by name or creates one with RegCis as
	''' number and catalog number, the VAT rate by percentage and unit Tj ("ks" when empty), then
	''' always creates a new warehouse card. Its commit saves the catalog and card even if the
	''' caller's invoice is never committed, and the catalog note is overwritten even for an
	''' existing catalog.
	''' </summary>
	Private Function ZalozKartuXML(Uow As UnitOfWorkEcoSun, iNazov As String, contiSklad As tSklad, RegCis As String, Dph_Proc As Decimal, Tj As String) As tKarta
		Dim lOid As Guid

		Using lUow As New UnitOfWorkEcoSun(Uow.AplikaciaData)
			Dim lOasisKatalog As tKatalog
			Dim lOasisKarta As tKarta

			lOasisKatalog = lUow.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{"Nazov"} = ? ", iNazov))
			If lOasisKatalog Is Nothing Then
				lOasisKatalog = New tKatalog(lUow)
				lOasisKatalog.Cislo = RegCis
				lOasisKatalog.Nazov = iNazov

				lOasisKatalog.DphSadzba = lUow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{"Percento"} = ?", Dph_Proc))
				lOasisKatalog.MJ = lUow.FindObject(Of tMJ)(CriteriaOperator.Parse($"{"Kod"} = ?",
					If(Tj.IsEmpty, "ks", Tj)))

				lOasisKatalog.Poznamka = "Helios Katalog"
				lOasisKatalog.KatalogoveCislo = RegCis
			End If

			lOasisKarta = New tKartaSkladova(lUow)

			lOasisKarta.Katalog = lOasisKatalog
			lOasisKarta.Typ = eTypKarty.Tovar
			' The warehouse is re-fetched into lUow because XPO objects from another session
			' cannot be assigned.
			lOasisKarta.Sklad = lUow.GetObjectByOid(Of tSklad)(contiSklad)
			lOasisKarta.DphSadzba = lOasisKatalog.DphSadzba

			lOasisKatalog.Poznamka = "Helios Karta"

			lUow.CommitChanges()

			lOid = lOasisKarta.Oid
		End Using

		' The card is reloaded by key into the caller's unit so it can be assigned to a line that
		' lives there.
		Return Uow.GetObjectByKey(Of tKarta)(lOid)
	End Function

	''' <summary>
	''' Opens a folder browser preset to the current directory text and stores the chosen path only
	''' when the user confirms.
	''' </summary>
	Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
		Dim dialog As FolderBrowserDialog = New FolderBrowserDialog()

		dialog.RootFolder = Environment.SpecialFolder.MyComputer
		dialog.ShowNewFolderButton = True
		dialog.Description = "Adresár pre import"
		dialog.SelectedPath = BButtonEditAdresar.Text
		' Shows the FolderBrowserDialog.
		If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			BButtonEditAdresar.Text = dialog.SelectedPath
		End If
	End Sub

	''' <summary>
	''' On success the summary is shown and the form closes; on failure the error text is shown and
	''' the form stays open for another attempt.
	''' </summary>
	Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
		Dim lTextNavrat As String = String.Empty

		If Not Validator() Then Exit Sub

		If ImportSpusti(BButtonEditAdresar.Text, lTextNavrat) Then
			Info.Oznam(lTextNavrat)
			Me.Close()
		Else
			Info.Zakaz(lTextNavrat)
		End If
	End Sub

	Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
		Me.Close()
	End Sub

	''' <summary>
	''' Opening the stream checks that the chosen file can be read before its bare name, not its
	''' full path, is stored in the editor; if it cannot be opened, a message is shown instead.
	''' </summary>
	Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
		Dim lSubor As String
		Dim lSuborInfo As FileInfo = Nothing
		Dim dialog As OpenFileDialog = New OpenFileDialog()
		Dim lInitDir As String

		If BButtonEditAdresar.Text <> "" Then
			lInitDir = BButtonEditAdresar.Text
		Else
			lInitDir = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
		End If

		dialog.InitialDirectory = lInitDir
		dialog.Filter = "TXT súbor (*.txt)|*.txt"
		dialog.FilterIndex = 1
		dialog.RestoreDirectory = True
		dialog.Multiselect = False

		If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			Dim Length As Integer

			Length = dialog.FileNames.Length

			If Length = 1 Then
				Dim stream As System.IO.Stream

				Try
					stream = dialog.OpenFile()
				Catch
					stream = Nothing
				End Try

				If (Not stream Is Nothing) Then
					lSubor = dialog.FileName
					lSuborInfo = New FileInfo(lSubor)

					BButtonEditSubor.Text = lSuborInfo.Name

					stream.Close()
					stream.Dispose()
				Else
					MsgBox("Súbor má niekto otvorený ...")
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' Same selection logic as BButtonEditSubor_ButtonClick, storing the file name in
	''' BButtonEditSuborPol.
	''' </summary>
	Private Sub BButtonEditSuborPol_ButtonClick_1(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSuborPol.ButtonClick
		Dim lSubor As String
		Dim lSuborInfo As FileInfo = Nothing
		Dim dialog As OpenFileDialog = New OpenFileDialog()
		Dim lInitDir As String

		If BButtonEditAdresar.Text <> "" Then
			lInitDir = BButtonEditAdresar.Text
		Else
			lInitDir = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
		End If

		dialog.InitialDirectory = lInitDir
		dialog.Filter = "TXT súbor (*.txt)|*.txt"
		dialog.FilterIndex = 1
		dialog.RestoreDirectory = True
		dialog.Multiselect = False

		If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			Dim Length As Integer

			Length = dialog.FileNames.Length

			If Length = 1 Then
				Dim stream As System.IO.Stream

				Try
					stream = dialog.OpenFile()
				Catch
					stream = Nothing
				End Try

				If (Not stream Is Nothing) Then
					lSubor = dialog.FileName
					lSuborInfo = New FileInfo(lSubor)

					BButtonEditSuborPol.Text = lSuborInfo.Name

					stream.Close()
					stream.Dispose()
				Else
					MsgBox("Súbor má niekto otvorený ...")
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' Carries the whole-number VAT percentage read from BCalcEditDphPreKarty for one line, used
	''' both for new catalogs and for rate overrides.
	''' </summary>
	Friend NotInheritable Class arc
		Public kau As Decimal
	End Class
End Class
End Namespace
