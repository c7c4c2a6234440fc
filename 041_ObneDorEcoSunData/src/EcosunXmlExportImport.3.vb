' Converts stored documents and their items into XML wrapper objects for export, and imports
' Ecosun XML files back into documents. On export, NaplnDokladWrapper picks a wrapper class by the
' document's runtime type and calls the matching Napln* method; each subtype method first calls
' the method for the type it builds on, so shared header and total fields are written in one
' place. Items are then mapped the same way into the wrapper's Polozky list. On import,
' SpustiImport reads each listed file, checks its format version and hands it to ImportujXml,
' which creates the documents one by one. Both import methods add their counts and messages to the
' same EcosunXmlResult passed in by the caller.
Imports System.IO
Imports System.Text
Imports System.Xml.Serialization
Imports DevExpress.Data.Linq
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Exceptions
Imports ObneDor.EcoSun.Data.EcosunXmlStruktury
Imports ObneDor.Fw.Data

Partial Public Class EcoSunXmlExportImport
	Inherits EcosunXmlBase

#Region "Export Ecosun XML do wrapper objektov"

	''' <summary>
	''' Returns a filled wrapper whose class matches the document's subtype. Items are appended
	''' after the header, so the wrapper's Polozky list is expected to exist already when the
	''' wrapper is constructed.
	''' </summary>
	Public Overridable Function NaplnDokladWrapper(dok As tDoklad) As EcosunXmlStruktury.XmlDoklad

		Dim retVal As EcosunXmlStruktury.XmlDoklad

		' The checks run from the more specific types down to tDoklad, because TypeOf also matches
		' subclasses. tDoklad is the parameter type, so it catches any document not matched above;
		' moving that branch earlier would send every document to the plain wrapper and drop the
		' subtype fields.
		If TypeOf dok Is tDokladVE Then
			Dim d As tDokladVE = CType(dok, tDokladVE)
			Dim doklad As New EcosunXmlStruktury.XmlDokladVE
			NaplnDokladVE(doklad, d)
			retVal = doklad
		ElseIf TypeOf dok Is tDokladPE Then
			Dim d As tDokladPE = CType(dok, tDokladPE)
			Dim doklad As New EcosunXmlStruktury.XmlDokladPE
			NaplnDokladPE(doklad, d)
			retVal = doklad
		ElseIf TypeOf dok Is tDokladPEVE Then
			Dim d As tDokladPEVE = CType(dok, tDokladPEVE)
			Dim doklad As New EcosunXmlStruktury.XmlDokladPEVE
			NaplnDokladPEVE(doklad, d)
			retVal = doklad
		ElseIf TypeOf dok Is tDokladFS Then
			Dim d As tDokladFS = CType(dok, tDokladFS)
			Dim doklad As New EcosunXmlStruktury.XmlDokladFS
			NaplnDokladFS(doklad, d)
			retVal = doklad
		ElseIf TypeOf dok Is tDokladODPFV Then
			Dim d As tDokladODPFV = CType(dok, tDokladODPFV)
			Dim doklad As New EcosunXmlStruktury.XmlDokladODPFV
			NaplnDokladODPFV(doklad, d)
			retVal = doklad
		ElseIf TypeOf dok Is tDokladOVPFD Then
			Dim d As tDokladOVPFD = CType(dok, tDokladOVPFD)
			Dim doklad As New EcosunXmlStruktury.XmlDokladOVPFD
			NaplnDokladOVPFD(doklad, d)
			retVal = doklad
		ElseIf TypeOf dok Is tDokladOPF Then
			Dim d As tDokladOPF = CType(dok, tDokladOPF)
			Dim doklad As New EcosunXmlStruktury.XmlDokladOPF
			NaplnDokladOPF(doklad, d)
			retVal = doklad
		ElseIf TypeOf dok Is tDoklad Then
			Dim doklad As New EcosunXmlStruktury.XmlDoklad
			NaplnDoklad(doklad, dok)
			retVal = doklad
		Else
			Throw New Exception(GlobalDataError.VlastneErrory.NezobrazPozorNamiestoErrorAleSchovajStacktrace & String.Format($"Nerozpoznaný typ {dok.GetType.Name} pri napĺňaní objektu dokladu na export"))
		End If

		' Items follow the same rule: tPolFS and tPolOPF are tested before tPol. Items are mapped
		' by their own type, independent of the document's type. An unrecognised item type throws
		' and stops the export of the whole document.
		For Each p In dok.PolozkyBase

			If TypeOf p Is tPolFS Then
				Dim pol As New EcosunXmlStruktury.XmlPolFS
				NaplnPolozkuFS(pol, CType(p, tPolFS))
				retVal.Polozky.Add(pol)

			ElseIf TypeOf p Is tPolOPF Then
				Dim pol As New EcosunXmlStruktury.XmlPolOPF
				NaplnPolozkuOPF(pol, CType(p, tPolOPF))
				retVal.Polozky.Add(pol)

			ElseIf TypeOf p Is tPol Then
				Dim pol As New EcosunXmlStruktury.XmlPol
				NaplnPolozku(pol, CType(p, tPol))
				retVal.Polozky.Add(pol)

			Else
				Throw New Exception(GlobalDataError.VlastneErrory.NezobrazPozorNamiestoErrorAleSchovajStacktrace & String.Format($"Nerozpoznaný typ {p.GetType.Name} pri napĺňaní objektu položky na export"))
			End If
		Next

		Return retVal
	End Function

#End Region

#Region "Import Ecosun XML"

	''' <summary>
	''' Processes the files in list order, so each file is fully imported and moved before the next
	''' one is read. A failure to read or deserialize a file, or a version mismatch, throws and
	''' leaves the remaining files unprocessed. Per-document failures inside a file do not stop the
	''' loop.
	''' </summary>
	Private Sub SpustiImport(sprava As EcosunXmlStruktury.EcosunXmlResult)

		Log("Import spustený")

		' These two counters only feed the "file x/y" part of the progress text shown by
		' ImportujXml.
		Dim celkovyPocetSuborov As Integer = Parametre.Import_ZoznamSuborovImport.Count
		Dim aktualnyPocetSuborov As Integer = 0
		For Each s In Parametre.Import_ZoznamSuborovImport
			aktualnyPocetSuborov += 1
			' Each list entry is a pair: the folder in Item1 and the file name in Item2.
			Dim cesta As String = Path.Combine(s.Item1, s.Item2)
			If File.Exists(cesta) Then
				Dim ser As XmlSerializer = New XmlSerializer(GetType(EcosunXmlStruktury.EcosunXML))
				Dim existovaliZmenyVCisleradoch As Boolean
				' The file is read as Windows-1250 text. Because a TextReader is handed to the
				' serializer, this code page decides the decoding, not the encoding named in the
				' XML declaration.
				Using reader As StreamReader = New StreamReader(cesta, Encoding.GetEncoding(1250))
					Dim xml As EcosunXmlStruktury.EcosunXML
					Try
						' XmlSerializer reports malformed or unexpected XML as
						' InvalidOperationException. Other exception types pass straight out of
						' this Try.
						xml = CType(ser.Deserialize(reader), EcosunXmlStruktury.EcosunXML)
					Catch ex As InvalidOperationException
						' The error is logged before either branch, so it is recorded even when it
						' is rethrown unchanged.
						GlobalDataError.WriteErrorLog(ex, ADE)
						Dim detail As String = GlobalDataError.GetErrorPopis(ex, "", ADE)
						If detail.Contains("There is an error in XML document (2, 2") AndAlso detail.Contains("<DokladyFS xmlns=''> was not expected") Then
							Dim msg = "Nepodarilo sa čítať XML súbor - pravdepodobne sa pokúšate importovať XML, ktoré bolo vyexportované cez funkcie v tabuľke faktúr - toto je iný formát Ecosunového XML - exportované cez funkcie treba importovať cez funkcie, a importovať cez toto okno exportu/importu je možné len XML vyexportované týmto okno cez ""Druh operácie"" Export"
							msg &= vbCrLf & vbCrLf & vbCrLf & "Detail chyby: " & vbCrLf & vbCrLf & detail
							Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & msg)
						Else
							' Any other deserialization error is rethrown as is, keeping its
							' original stack trace.
							Throw ' hubim nevyriesitelne
						End If
					End Try

					' kontrola verzie import/export XML voci verzii programu
					If xml.VerziaEcosunXml < VerziaEcosunXml Then
						' Only files with a lower version than the program's are rejected; equal
						' or higher versions pass this check. A stored version of 0 is shown as 1
						' in the message. For example, a file at 0 against a program at 3 yields
						' "(1)" and "(3)".
						Dim verziaXmlZ As Integer = If(xml.VerziaEcosunXml = 0, 1, xml.VerziaEcosunXml)
						Dim verziaXmlDo As Integer = VerziaEcosunXml
						Dim msg As String = $"Import nie je možný - XML súbor ({s.Item2}) bol exportovaný na staršej EcosunXML verzii ({verziaXmlZ}) než je Vaša ({verziaXmlDo}) a medzi nimi bol nezlúčiteľný rozdiel - je potrebné vyexportovať XML na rovnakej verzii ako sa importuje - napr. aktualizujte Ecosuny na rovnaké verzie."
						Log(msg)
						Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace + msg)
					End If

					' ImportujXml returns True only when no document in the file raised an
					' exception; this is also True for a file with no documents. That value is
					' passed to the move step after End Using, so the reader has already released
					' the file when it is moved.
					existovaliZmenyVCisleradoch = ImportujXml(xml, aktualnyPocetSuborov, celkovyPocetSuborov, sprava)
				End Using
				' presun suborov cez priecinok poImporte ak existuje

				CestaPriecinokHistoriaOdlozeneXML_Import_PresunPoImporte(existovaliZmenyVCisleradoch, cesta)
			Else
				' A missing file does not stop the import. It adds a message and counts as one
				' entry in PocetCelkom, so it appears in the totals alongside the documents.
				Dim msg As String = String.Format("Importovaný súbor neexistuje ({0})", cesta)
				Log(msg)
				sprava.Sprava.Add(msg)
				sprava.PocetCelkom += 1
			End If
		Next
	End Sub

	''' <summary>
	''' Imports every document of one deserialized file and returns False if at least one of them
	''' failed. Failures are collected in sprava and do not interrupt the remaining documents.
	''' </summary>
	Private Function ImportujXml(xml As EcosunXmlStruktury.EcosunXML, aktualnySuborCislo As Integer, pocetSuborov As Integer, sprava As EcosunXmlStruktury.EcosunXmlResult) As Boolean

		Dim retVal As Boolean = True
		' PocetCelkom accumulates over all files and missing-file entries, while
		' naimportovanychZaAkt restarts at 0 for each file. Example: file 1 has 3 documents and
		' file 2 has 5. For file 2 the bar is initialised to 8 and the counter runs 1 to 5.
		sprava.PocetCelkom += xml.Doklady.Count
		Me.ProgressBarInit("Import Ecosun XML", sprava.PocetCelkom)
		Dim naimportovanychZaAkt As Integer = 0
		If xml.Doklady.Count > 0 Then
			For Each d In xml.Doklady
				' Each document has its own Try, so one bad document only marks the result as
				' False and adds a message. The loop then continues with the next document.
				Try
					naimportovanychZaAkt += 1
					Me.ProgressBarUpdate($"Prebiaha import súboru {aktualnySuborCislo}/{pocetSuborov}, doklad {naimportovanychZaAkt}/{sprava.PocetCelkom}", naimportovanychZaAkt)
					VytvorDoklad(xml, d, sprava)
				Catch ex As Exception
					Dim msg = $"Doklad {d.Oid} sa nepodarilo naimportovať. "
					' The note about a duplicate Oid is added only for XPO constraint violations
					' in the mode that imports records with their original Oid. In other modes the
					' message carries just the exception text.
					If TypeOf (ex) Is ConstraintViolationException AndAlso Me.DruhOperacie = EcosunXmlBase.eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
						msg &= "V databáze už existuje záznam s rovnakým Oid. "
					End If
					' Both the exception message and its stack trace go into the log and into the
					' result's message list.
					msg &= ex.Message & " " & ex.StackTrace
					Log(msg)
					sprava.Sprava.Add(msg)
					retVal = False
				End Try
			Next
		End If
		' The progress display is closed even when the file had no documents, since
		' ProgressBarInit runs before the Count check.
		Me.InitProgressClose()

		Return retVal
	End Function

#End Region


	''' <summary>
	''' Base filler shared by every document wrapper: header, related objects, totals, then
	''' foreign-currency totals. The subtype fillers call it first, directly or through another
	''' filler.
	''' </summary>
	Private Sub NaplnDoklad(doklad As XmlDoklad, d As tDoklad)

		' header
		doklad.Metadata.Rok = d.Datum.Year
		doklad.Oid = d.Oid
		doklad.Tpoh = d.Tpoh

		doklad.TypDokladu = d.Typ.Kod
		doklad.DphVypocet = d.DphVypocet

		doklad.Organizacia = NaplnOrganizaciu(d.Organizacia)
		doklad.VlastnaOrganizacia = NaplnOrganizaciu(d.VlastnaOrganizacia)
		doklad.FakturacnaAdresa = NaplnAdresu(d.FakturacnaAdresa)
		doklad.AdresaDorucenia = NaplnAdresu(d.AdresaDorucenia)
		doklad.Mena = NaplnMenu(d.Mena)
		doklad.Kurz = d.Kurz
		doklad.DatumV = d.DatumV
		doklad.Datum = d.Datum
		doklad.DatumDanPln = d.DatumDanPln
		doklad.Popis = d.Popis
		doklad.FormaUhrady = d.FormaUhrady
		doklad.HS = NaplnHS(d.HS)
		doklad.Doprava = NaplnDopravu(d.Doprava)
		doklad.BankovyUcet = NaplnBankovyUcet(d.BankovyUcet)
		' The own bank account is taken from the own organisation's main account, so
		' d.VlastnaOrganizacia must not be Nothing here. It is dereferenced without a check.
		doklad.BankovyUcetVlastny = NaplnBankovyUcet(d.VlastnaOrganizacia.HlavnyUcet)
		doklad.ZadatVelicinyManualne = d.ZadatVelicinyManualne
		doklad.Objem = d.Objem
		doklad.Hmotnost = d.Hmotnost
		doklad.Plocha = d.Plocha
		doklad.Dobropis = d.Dobropis
		doklad.Poznamka = d.Poznamka
		doklad.TextSpodny = d.TextSpodny
		doklad.TextVrchny = d.TextVrchny

		' sumare
		doklad.Celkom = d.Celkom
		doklad.CelkomZakladna = d.CelkomZakladna
		doklad.CelkomZnizena = d.CelkomZnizena
		doklad.CelkomKorekcia = d.CelkomKorekcia
		doklad.Zaklad = d.Zaklad
		doklad.ZakladZakladna = d.ZakladZakladna
		doklad.ZakladZnizena = d.ZakladZnizena
		doklad.ZakladNulova = d.ZakladNulova
		doklad.ZakladKorekcia = d.ZakladKorekcia
		doklad.Dph = d.Dph
		doklad.DphZakladna = d.DphZakladna
		doklad.DphZnizena = d.DphZnizena
		doklad.DphKorekcia = d.DphKorekcia
		doklad.Zaokruhlenie = d.Zaokruhlenie
		doklad.CmZaokruhlenie = d.CmZaokruhlenie

		' cudzie meny 
		doklad.ZadavatVCudzejMene = d.ZadavatVCudzejMene
		doklad.ZadavatVCudzejMenePF = d.ZadavatVCudzejMenePF
		doklad.CudziaMena = d.CudziaMena
		doklad.CmCelkom = d.CmCelkom
		doklad.CmCelkomZakladna = d.CmCelkomZakladna
		doklad.CmCelkomZnizena = d.CmCelkomZnizena
		doklad.CmCelkomKorekcia = d.CmZaokruhlenie
		doklad.CmZaklad = d.CmZaklad
		doklad.CmZakladZakladna = d.CmZakladZakladna
		doklad.CmZakladZnizena = d.CmZakladZnizena
		doklad.CmZakladNulova = d.CmZakladNulova
		doklad.CmDph = d.CmDph
		doklad.CmDphZakladna = d.CmDphZakladna
		doklad.CmDphZnizena = d.CmDphZnizena

	End Sub

	''' <summary>
	''' Adds the FS-specific numbering and due-date fields on top of the base fields. It is also the
	''' base step for PEVE, and through that for PE and VE.
	''' </summary>
	Private Sub NaplnDokladFS(doklad As XmlDokladFS, fs As tDokladFS)
		NaplnDoklad(doklad, fs)

		doklad.FA = fs.FA
		doklad.DL = fs.DL
		doklad.CisloFa = fs.CisloFa
		doklad.Cislo = fs.Cislo
		doklad.DatumSplatnosti = fs.DatumSplatnosti
	End Sub

	''' <summary>
	''' Builds on NaplnDokladFS, so a PEVE wrapper carries the base, FS and PEVE fields.
	''' </summary>
	Private Sub NaplnDokladPEVE(doklad As XmlDokladPEVE, peve As tDokladPEVE)
		NaplnDokladFS(doklad, peve)

		doklad.DatumP = peve.DatumP
		doklad.VS = peve.VS
		doklad.CisloKV = peve.CisloKV
		doklad.TypZbernehoDokladu = peve.TypZbernehoDokladu
	End Sub

	''' <summary>
	''' Besides the PEVE fields, a linked collective invoice is written only as a small reference
	''' holding its Oid and VS. When there is none, ZbernaFA is left unset.
	''' </summary>
	Private Sub NaplnDokladVE(doklad As XmlDokladVE, ve As tDokladVE)
		NaplnDokladPEVE(doklad, ve)

		If ve.ZbernaFa IsNot Nothing Then
			Dim zbernaFaXml = New XmlDokladZbernaFA With {
				.Oid = ve.ZbernaFa.Oid,
				.ZbernaFaVS = ve.ZbernaFa.VS
				}
			doklad.ZbernaFA = zbernaFaXml
		End If
	End Sub

	''' <summary>
	''' Same shape as NaplnDokladVE: PEVE fields plus an Oid/VS reference to the collective invoice,
	''' set only when one is linked.
	''' </summary>
	Private Sub NaplnDokladPE(doklad As XmlDokladPE, pe As tDokladPE)
		NaplnDokladPEVE(doklad, pe)
		If pe.ZbernaFa IsNot Nothing Then
			Dim zbernaFaXml = New XmlDokladZbernaFA With {
				.Oid = pe.ZbernaFa.Oid,
				.ZbernaFaVS = pe.ZbernaFa.VS
				}
			doklad.ZbernaFA = zbernaFaXml
		End If
	End Sub

	''' <summary>
	''' This branch builds on NaplnDoklad directly rather than on NaplnDokladFS, so FS fields such
	''' as CisloFa are not written for OPF documents.
	''' </summary>
	Private Sub NaplnDokladOPF(doklad As XmlDokladOPF, opf As tDokladOPF)
		NaplnDoklad(doklad, opf)

		doklad.VS = opf.VS
		doklad.CisloPovodnejOBJ = opf.CisloPovodnejOBJ
		doklad.CisloDobropisu = opf.CisloDobropisu
		doklad.StavOBJ = opf.StavOBJ
		doklad.ZalohaPercento = opf.ZalohaPercento
		doklad.Zaloha = opf.Zaloha
		doklad.CmZaloha = opf.CmZaloha
		' The counter-document is written only as its Oid, not as a nested object.
		doklad.ProtiDokladOid = opf.ProtidokladOid
		doklad.VS_OBJ = opf.VS_OBJ
		doklad.Vybavena = opf.Vybavena
		doklad.DatumExpedicie = opf.DatumExpedicie
		doklad.PF = opf.PF
		doklad.OBJ = opf.OBJ
		doklad.CisloPF = opf.CisloPF
		doklad.CisloOBJ = opf.CisloOBJ
		doklad.DatumUhrady = opf.DatumUhrady
		doklad.KS = opf.KS
		doklad.CisloKV = opf.CisloKV
		doklad.ZdrojRok = opf.ZdrojRok
		doklad.Preneseny = opf.Preneseny

		' CCP POLIA V DB SA ZATIAL PREMENOVALI NA ParcelID A CisloCP

		doklad.CisloCP = opf.CisloCP
		doklad.ParcelID = opf.ParcelID

		doklad.VybavenostVyroby = opf.VybavenostVyroby
		doklad.DatumSplatnosti = opf.DatumSplatnosti
	End Sub

	''' <summary>
	''' Adds StavOD, mapped by its own helper, to the OPF fields.
	''' </summary>
	Private Sub NaplnDokladODPFV(doklad As XmlDokladODPFV, odpfv As tDokladODPFV)
		NaplnDokladOPF(doklad, odpfv)

		doklad.StavOD = NaplnStavOD(odpfv.StavOD)
	End Sub

	''' <summary>
	''' Writes only the fields filled by NaplnDokladOPF. What distinguishes it in the output is the
	''' XmlDokladOVPFD wrapper type chosen in NaplnDokladWrapper.
	''' </summary>
	Private Sub NaplnDokladOVPFD(doklad As XmlDokladOVPFD, ovpfd As tDokladOVPFD)
		NaplnDokladOPF(doklad, ovpfd)

	End Sub

	''' <summary>
	''' Base item filler used directly for plain items and as the first step of the FS and OPF item
	''' fillers.
	''' </summary>
	Private Sub NaplnPolozku(polozka As XmlPol, pol As tPol)
		polozka.Oid = pol.Oid
		polozka.Poradie = pol.iPoradieRiadku
		polozka.Cislo = pol.Cislo
		polozka.Nazov = pol.Nazov
		polozka.MJ = NaplnMJ(pol.MJ)
		polozka.Vydaj = pol.Vydaj
		polozka.Vydaj_mj = pol.Vydaj_mj
		polozka.Prijem = pol.Prijem
		polozka.Prijem_mj = pol.Prijem_mj
		polozka.CenaBezDPH = pol.CenaBezDph
		polozka.CenaDPH = pol.CenaDph
		polozka.Cena_mj = pol.Cena_mj
		polozka.CmCenaBezDPH = pol.CmCenaBezDph
		polozka.CmCenaDPH = pol.CmCenaDph
		polozka.DphSadzba = NaplnDphSadzbu(pol.DphSadzba)
		polozka.DphPlnenie = NaplnDphPlnenie(pol.DphPlnenie)
		polozka.Koeficient = pol.Koeficient
		polozka.PomernyOdpocet = pol.PomernyOdpocet
		polozka.BezKrateniaZakladu = pol.BezKrateniaZakladu
		polozka.Katalog = NaplnKatalog(pol.Katalog)
		polozka.Karta = NaplnKartu(pol.SkladKarta)
		' The null-conditional passes Nothing when the item has no stock card. NaplnSklad then
		' returns Nothing, and no warehouse is written.
		polozka.Sklad = NaplnSklad(pol.SkladKarta?.Sklad)
		polozka.TuzSamozdanenie = pol.TuzSamozdanennie
		polozka.Poznamka = pol.Poznamka

		' A linked collective delivery note is written as an Oid-only reference. Otherwise
		' ZbernyDL stays unset.
		If pol.ZbernyDL IsNot Nothing Then
			Dim zbernyDLXml = New XmlDokladZbernyDL With {
				.Oid = pol.ZbernyDL.Oid
				}
			polozka.ZbernyDL = zbernyDLXml
		End If
	End Sub

	''' <summary>
	''' Adds the collective-item type. The linked collective item is stored as its Oid and left at
	''' its default when there is no link.
	''' </summary>
	Private Sub NaplnPolozkuFS(polozka As XmlPolFS, pol As tPolFS)
		NaplnPolozku(polozka, pol)

		polozka.TypZbernejPolozky = pol.TypZbernejPolozky
		If pol.ZbernaPolozka IsNot Nothing Then
			polozka.ZbernaPolozka = pol.ZbernaPolozka.Oid
		End If
	End Sub

	Private Sub NaplnPolozkuOPF(polozka As XmlPolOPF, pol As tPolOPF)
		NaplnPolozku(polozka, pol)

		polozka.DatumExpedicie = pol.DatumExpedicie
		polozka.DatumDodania = pol.DatumDodania
		' A missing nullable value is written as the type's default rather than left empty.
		polozka.NerobitRezervaciuKontrahovane = pol.NerobitRezervaciuKontrahovane.GetValueOrDefault
		polozka.ObalPolozka = If(pol.ObalPolozka?.Oid, Guid.Empty) ' ak Nothing tak ulozim prazdne guid, ak nie, tak oid objektu
		polozka.Dodane = pol.Dodane
		polozka.Dodane_mj = pol.Dodane_mj
		polozka.DodaneKorekcia = pol.DodaneKorekcia
		polozka.DodaneKorekcia_mj = pol.DodaneKorekcia_mj
		polozka.DodanePocStav_mj = pol.DodanePocStav_mj
		polozka.DodanePocStav = pol.DodanePocStav
		polozka.Volne_mj = pol.Volne_mj
		polozka.PocStavVyrobeneDokoncenychVP = pol.PocStavVyrobeneDokoncenychVP
		polozka.MnozstvoNaVPDokoncenychPredosleRoky = pol.MnozstvoNaVPDokoncenychPredosleRoky
		polozka.DodaneKorekciaPredosleRoky = pol.DodaneKorekciaPredosleRoky
		polozka.Tag2 = pol.Tag2
		polozka.Tag3 = pol.Tag3
		polozka.NeponukatNaVP = pol.NeponukatNaVP
		polozka.HS = NaplnHS(pol.Hs)
	End Sub


	''' <summary>
	''' Returning Nothing for a missing warehouse lets callers pass optional references through
	''' without their own checks. The same pattern is used by the catalogue, card and customs tariff
	''' fillers.
	''' </summary>
	Private Function NaplnSklad(sklad As tSklad) As XmlSklad

		If sklad Is Nothing Then Return Nothing

		Return New XmlSklad With {
			.Oid = sklad.Oid,
			.Cislo = sklad.Cislo,
			.Nazov = sklad.Nazov,
			.Neviazany = sklad.Neviazany
			}
	End Function

	''' <summary>
	''' The catalogue's metadata year is the application's year as an integer. The eight price
	''' levels are copied one for one, each with net and gross prices, their S variants, validity,
	''' markup and price kind.
	''' </summary>
	Private Function NaplnKatalog(katalog As tKatalog) As XmlKatalog

		If katalog Is Nothing Then Return Nothing

		Dim retVal As New XmlKatalog
		retVal.Metadata.Rok = katalog.AplikaciaDataEcoSun.RokAkoInt
		With retVal
			.Oid = katalog.Oid
			.Cislo = katalog.Cislo
			.Nazov = katalog.Nazov
			.Nazov2 = katalog.Nazov2
			.Nazov3 = katalog.Nazov3
			.KatalogoveCislo = katalog.KatalogoveCislo
			.DphSadzba = NaplnDphSadzbu(katalog.DphSadzba)
			.MJ = NaplnMJ(katalog.MJ)
			.Skupina = NaplnKartaSkupinu(katalog.KartaSkupina)
			.Charakter = katalog.Charakter
			.ColnySadzobnik = NaplnColnySadzobnik(katalog.ColnySadzobnik)
			.HlavnyDodavatel = NaplnOrganizaciuRelaciu(katalog.HlavnyDodavatel)
			.CenaBezDph1 = katalog.CenaBezDph1
			.CenaDph1 = katalog.CenaDph1
			.CenaBezDph1S = katalog.CenaBezDph1S
			.CenaDph1S = katalog.CenaDph1S
			.PlatnostCeny1 = katalog.PlatnostCeny1
			.Prirazka1 = katalog.Prirazka1
			.DruhCeny1 = katalog.DruhCeny1
			.CenaBezDph2 = katalog.CenaBezDph2
			.CenaDph2 = katalog.CenaDph2
			.CenaBezDph2S = katalog.CenaBezDph2S
			.CenaDph2S = katalog.CenaDph2S
			.PlatnostCeny2 = katalog.PlatnostCeny2
			.Prirazka2 = katalog.Prirazka2
			.DruhCeny2 = katalog.DruhCeny2
			.CenaBezDph3 = katalog.CenaBezDph3
			.CenaDph3 = katalog.CenaDph3
			.CenaBezDph3S = katalog.CenaBezDph3S
			.CenaDph3S = katalog.CenaDph3S
			.PlatnostCeny3 = katalog.PlatnostCeny3
			.Prirazka3 = katalog.Prirazka3
			.DruhCeny3 = katalog.DruhCeny3
			.CenaBezDph4 = katalog.CenaBezDph4
			.CenaDph4 = katalog.CenaDph4
			.CenaBezDph4S = katalog.CenaBezDph4S
			.CenaDph4S = katalog.CenaDph4S
			.PlatnostCeny4 = katalog.PlatnostCeny4
			.Prirazka4 = katalog.Prirazka4
			.DruhCeny4 = katalog.DruhCeny4
			.CenaBezDph5 = katalog.CenaBezDph5
			.CenaDph5 = katalog.CenaDph5
			.CenaBezDph5S = katalog.CenaBezDph5S
			.CenaDph5S = katalog.CenaDph5S
			.PlatnostCeny5 = katalog.PlatnostCeny5
			.Prirazka5 = katalog.Prirazka5
			.DruhCeny5 = katalog.DruhCeny5
			.CenaBezDph6 = katalog.CenaBezDph6
			.CenaDph6 = katalog.CenaDph6
			.CenaBezDph6S = katalog.CenaBezDph6S
			.CenaDph6S = katalog.CenaDph6S
			.PlatnostCeny6 = katalog.PlatnostCeny6
			.Prirazka6 = katalog.Prirazka6
			.DruhCeny6 = katalog.DruhCeny6
			.CenaBezDph7 = katalog.CenaBezDph7
			.CenaDph7 = katalog.CenaDph7
			.CenaBezDph7S = katalog.CenaBezDph7S
			.CenaDph7S = katalog.CenaDph7S
			.PlatnostCeny7 = katalog.PlatnostCeny7
			.Prirazka7 = katalog.Prirazka7
			.DruhCeny7 = katalog.DruhCeny7
			.CenaBezDph8 = katalog.CenaBezDph8
			.CenaDph8 = katalog.CenaDph8
			.CenaBezDph8S = katalog.CenaBezDph8S
			.CenaDph8S = katalog.CenaDph8S
			.PlatnostCeny8 = katalog.PlatnostCeny8
			.Prirazka8 = katalog.Prirazka8
			.DruhCeny8 = katalog.DruhCeny8
		End With
		Return retVal
	End Function

	''' <summary>
	''' The card refers to its catalogue only by Oid, and karta.Katalog is dereferenced unchecked,
	''' so a card without a catalogue would throw here. The card's eight price levels go into the
	''' Neviazana slots of the XML card.
	''' </summary>
	Private Function NaplnKartu(karta As tKarta) As XmlKarta

		If karta Is Nothing Then Return Nothing

		Dim retVal As New XmlKarta
		retVal.Metadata.Rok = karta.AplikaciaDataEcoSun.RokAkoInt
		With retVal
			.Oid = karta.Oid
			.Katalog = karta.Katalog.Oid
			.DphSadzba = NaplnDphSadzbu(karta.DphSadzba)
			.Skupina = NaplnKartaSkupinu(karta.KartaSkupina)
			.Typ = karta.Typ
			.CenaBezDph1Neviazana = karta.CenaBezDph1
			.CenaDph1Neviazana = karta.CenaDph1
			.CenaBezDph1SNeviazana = karta.CenaBezDph1S
			.CenaDph1SNeviazana = karta.CenaDph1S
			.PlatnostCeny1Neviazana = karta.PlatnostCeny1
			.Prirazka1Neviazana = karta.Prirazka1
			.DruhCeny1Neviazana = karta.DruhCeny1Neviazana
			.CenaBezDph2Neviazana = karta.CenaBezDph2
			.CenaDph2Neviazana = karta.CenaDph2
			.CenaBezDph2SNeviazana = karta.CenaBezDph2S
			.CenaDph2SNeviazana = karta.CenaDph2S
			.PlatnostCeny2Neviazana = karta.PlatnostCeny2
			.Prirazka2Neviazana = karta.Prirazka2
			.DruhCeny2Neviazana = karta.DruhCeny2Neviazana
			.CenaBezDph3Neviazana = karta.CenaBezDph3
			.CenaDph3Neviazana = karta.CenaDph3
			.CenaBezDph3SNeviazana = karta.CenaBezDph3S
			.CenaDph3SNeviazana = karta.CenaDph3S
			.PlatnostCeny3Neviazana = karta.PlatnostCeny3
			.Prirazka3Neviazana = karta.Prirazka3
			.DruhCeny3Neviazana = karta.DruhCeny3Neviazana
			.CenaBezDph4Neviazana = karta.CenaBezDph4
			.CenaDph4Neviazana = karta.CenaDph4
			.CenaBezDph4SNeviazana = karta.CenaBezDph4S
			.CenaDph4SNeviazana = karta.CenaDph4S
			.PlatnostCeny4Neviazana = karta.PlatnostCeny4
			.Prirazka4Neviazana = karta.Prirazka4
			.DruhCeny4Neviazana = karta.DruhCeny4Neviazana
			.CenaBezDph5Neviazana = karta.CenaBezDph5
			.CenaDph5Neviazana = karta.CenaDph5
			.CenaBezDph5SNeviazana = karta.CenaBezDph5S
			.CenaDph5SNeviazana = karta.CenaDph5S
			.PlatnostCeny5Neviazana = karta.PlatnostCeny5
			.Prirazka5Neviazana = karta.Prirazka5
			.DruhCeny5Neviazana = karta.DruhCeny5Neviazana
			.CenaBezDph6Neviazana = karta.CenaBezDph6
			.CenaDph6Neviazana = karta.CenaDph6
			.CenaBezDph6SNeviazana = karta.CenaBezDph6S
			.CenaDph6SNeviazana = karta.CenaDph6S
			.PlatnostCeny6Neviazana = karta.PlatnostCeny6
			.Prirazka6Neviazana = karta.Prirazka6
			.DruhCeny6Neviazana = karta.DruhCeny6Neviazana
			.CenaBezDph7Neviazana = karta.CenaBezDph7
			.CenaDph7Neviazana = karta.CenaDph7
			.CenaBezDph7SNeviazana = karta.CenaBezDph7S
			.CenaDph7SNeviazana = karta.CenaDph7S
			.PlatnostCeny7Neviazana = karta.PlatnostCeny7
			.Prirazka7Neviazana = karta.Prirazka7
			.DruhCeny7Neviazana = karta.DruhCeny7Neviazana
			.CenaBezDph8Neviazana = karta.CenaBezDph8
			.CenaDph8Neviazana = karta.CenaDph8
			.CenaBezDph8SNeviazana = karta.CenaBezDph8S
			.CenaDph8SNeviazana = karta.CenaDph8S
			.PlatnostCeny8Neviazana = karta.PlatnostCeny8
			.Prirazka8Neviazana = karta.Prirazka8
			.DruhCeny8Neviazana = karta.DruhCeny8Neviazana
		End With
		Return retVal
	End Function

	''' <summary>
	''' Copies the customs tariff entry flat, with Oid, code, commodity and the remaining field. A
	''' missing entry yields Nothing, so nothing is written for it.
	''' </summary>
	Private Function NaplnColnySadzobnik(cs As tColnySadzobnik) As XmlColnySadzobnik
		If cs Is Nothing Then
			Return Nothing
		End If

		Return New XmlColnySadzobnik With {
				.Oid = cs.Oid,
				.Kod = cs.Kod,
				.Komodita = cs.Komodita,
				.BRILETOR = cs.BRILETOR
			}
	End Function

End Class
