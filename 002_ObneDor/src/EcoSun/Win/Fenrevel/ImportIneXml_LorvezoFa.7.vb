' Imports invoices from a fixed-width text file in a chosen folder into EcoSun documents, with
' helpers that build document items from fixed-width rows or XML nodes and create missing catalog
' entries and warehouse cards. ImportSpusti1 checks the folder, makes sure the Zaloha subfolder
' exists and hands the file to ImportTXT. ImportTXT turns each line into an invoice header through
' VytvorHlavickuTxtFaktura, commits it, and then moves the file into Zaloha. The card-creating
' helpers commit in their own unit of work and return the card reloaded in the caller's one.
' Option Compare Text makes every string "=" comparison here case-insensitive, for example the "Z"
' test on the catalog number.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Fenrevel
Imports System.Xml

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneXml_LorvezoFa
	Inherits Fw.Win.bXtraForm

	''' <summary>
	''' Builds a tPolOPF item under lOasisHlavicka from one XML item node. Only Pol_Cislo and
	''' Zakazka are tested for presence; Pol_Text, Dph_Proc, Tj, Mnozstvi and Cast_Kc are read
	''' directly, so a missing one makes the indexer return Nothing and the InnerText access throws.
	''' </summary>
	Private Function VytvorPolozkuXmlPredfaktura(louw As UnitOfWorkEcoSun, listDataPackPolozka0 As XmlNode, lOasisHlavicka As tDokladODPFV) As tPolOPF


		Dim lPolozka As tPolOPF = Nothing
		Dim lSklad As String = "00"
		Dim lEANKat As String = "."

		' lContiSklad starts as Nothing, so warehouse "00" is looked up on every call; it scopes
		' the card search and becomes the warehouse of any card created below.
		Dim lContiSklad As tSklad = Nothing
		If lContiSklad Is Nothing Then
			lContiSklad = luow.FindObject(Of tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", "00"))
			lSklad = "00"
		End If

		' Without Pol_Cislo the number falls back to ".", so such lines resolve to the card of
		' catalog "." in warehouse "00".
		lEANKat = If(listDataPackPolozka0("Pol_Cislo") IsNot Nothing, listDataPackPolozka0("Pol_Cislo").InnerText.ToString(), ".")
		Dim lKarta_ As tKarta
		lKarta_ = luow.FindObject(Of tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", lEANKat, lSklad))

		' With no matching card, the checkbox decides: checked creates a catalog and card from the
		' line data; unchecked uses the "." placeholder card, which can itself be Nothing.
		If lKarta_ Is Nothing Then
			If CheckEditFajkaKatalog.Checked = True Then
				lKarta_ = ZalozKartuXML(luow, lEANKat, lContiSklad, listDataPackPolozka0("Pol_Text").InnerText, Convert.ToDecimal(Retazce.ChrTran(listDataPackPolozka0("Dph_Proc").InnerText, ".", ",")), listDataPackPolozka0("Tj").InnerText)
			Else
				lKarta_ = luow.FindObject(Of tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", "00"))

			End If

		Else

		End If

		lPolozka = New tPolOPF(luow)
		lPolozka.SetDokladFenrevel(lOasisHlavicka)

		'----------------
		lPolozka.SkladKarta = lKarta_
		' Dph_Proc goes through Retazce.ChrTran with "." and "," before Convert.ToDecimal, which
		' parses using the current culture.
		lPolozka.DphSadzba = luow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", Convert.ToDecimal(Retazce.ChrTran(listDataPackPolozka0("Dph_Proc").InnerText, ".", ","))))

		' This second lookup replaces the rate found above, so the item carries the application's
		' base VAT rate.
		lPolozka.DphSadzba = luow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", luow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH()))
		lPolozka.DphPlnenie = lOasisHlavicka.Typ.DphPlnenieZakladZnizen.PlnenieDph

		lPolozka.MJ = luow.FindObject(Of tMJ)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", listDataPackPolozka0("Tj").InnerText))

		' A zero quantity is raised to 1 so the division in the unit-price calculation below never
		' divides by zero.
		lPolozka.Vydaj = Convert.ToDecimal(Retazce.ChrTran(listDataPackPolozka0("Mnozstvi").InnerText, ".", ","))
		If lPolozka.Vydaj = 0 Then
			lPolozka.Vydaj = 1
		End If
		' The sign of the line total is moved onto the quantity, e.g. Mnozstvi "2" with Cast_Kc
		' "-120.50" gives Vydaj -2.
		If Convert.ToDecimal(Retazce.ChrTran(listDataPackPolozka0("Cast_Kc").InnerText, ".", ",")) < 0 And lPolozka.Vydaj > 0 Then
			lPolozka.Vydaj = -lPolozka.Vydaj
		End If
		lPolozka.Vydaj_mj = lPolozka.Vydaj

		' The unit price is always positive: -120.50 / -2 gives CenaDph 60.25.
		lPolozka.CenaDph = Math.Abs(Convert.ToDecimal(Retazce.ChrTran(listDataPackPolozka0("Cast_Kc").InnerText, ".", ",")) / lPolozka.Vydaj)
		' Net price is derived from the gross price and the rate, e.g. 121 at 20 % gives
		' 121*100/120 = 100.8333, rounded below to 100.83.
		lPolozka.CenaBezDph = lPolozka.CenaDph * 100 / (100 + lPolozka.DphSadzba.Percento)

		lPolozka.CenaBezDph = Math.Round(lPolozka.CenaBezDph, 2)
		lPolozka.Nazov = listDataPackPolozka0("Pol_Text").InnerText
		lPolozka.PoznamkaText = lEANKat & " " & listDataPackPolozka0("Pol_Text").InnerText
		If listDataPackPolozka0("Zakazka") IsNot Nothing Then
			lPolozka.Poznamka = listDataPackPolozka0("Zakazka").InnerText
		End If

		lPolozka.Poznamka = listDataPackPolozka0("Pol_Text").InnerText
		Return Nothing


	End Function
	''' <summary>
	''' Runs the text import for one file and returns True only when ImportTXT succeeds; pTextNavrat
	''' collects the error text and the count of imported files.
	''' </summary>
	Private Function ImportSpusti1(pAdresar As String, pSubor As String, pSuborPol As String, ByRef pTextNavrat As String) As Boolean
		Dim lsuccess As Boolean = True
		Dim lText As String = String.Empty
		Dim lSubor As IO.FileInfo
		Dim lSuborPol As IO.FileInfo
		Dim lAdresar As IO.DirectoryInfo
		Dim lZaloha As IO.DirectoryInfo

		Dim lTextNavrat1 As String
		' Nothing for an Integer is 0; a single file is handled, so the count ends as 0 or 1.
		Dim lPocetNaimportovanychVet As Integer = Nothing
		pTextNavrat = String.Empty
		lSubor = New IO.FileInfo(pSubor)
		lSuborPol = New IO.FileInfo(pSuborPol)
		lAdresar = New IO.DirectoryInfo(pAdresar)
		lZaloha = New IO.DirectoryInfo(IO.Path.Combine(lAdresar.FullName, "Zaloha"))


		' The source folder must exist before anything else is done.
		If Subory.AdresarKontrola(lAdresar.FullName) = False Then
			pTextNavrat = $"Adresár ""{lAdresar.FullName}"" neexistuje!"
			Return False
		End If

		' The Zaloha subfolder receives the processed file; the import stops if it cannot be
		' created.
		If Subory.AdresarKontrolaVytvor(lZaloha.FullName, True) = False Then
			pTextNavrat = $"Nie je možné vytvoriť adresár ""{lZaloha.FullName}""!"
			Return False
		End If

		Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)

		lTextNavrat1 = String.Empty
		' Errors from ImportTXT are appended line by line to the message returned to the caller.
		If ImportTXT(lSubor, lSuborPol, lAdresar, lZaloha, lTextNavrat1) = False Then
			pTextNavrat = $"{pTextNavrat}{lTextNavrat1}{vbNewLine}"
			lsuccess = False
		Else
			lPocetNaimportovanychVet += 1
		End If

		pTextNavrat = $"{pTextNavrat}{vbNewLine}Počet naimportovaných súborov: {lPocetNaimportovanychVet}."
		' Removes line-break characters left at either end of the composed message.
		pTextNavrat = pTextNavrat.Trim(vbNewLine)
		Return lsuccess
	End Function

	''' <summary>
	''' Reads the file named pSubor from pAdresar, creates or updates one invoice header per
	''' non-empty line, and afterwards moves the file into pZaloha. Headers are committed line by
	''' line, so a later failure leaves the earlier invoices saved.
	''' </summary>
	Private Function ImportTXT(pSubor As IO.FileInfo, pSuborPol As IO.FileInfo, pAdresar As IO.DirectoryInfo, pZaloha As IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean
		Dim lsuccess As Boolean = True
		Dim lZalohaSuborPath As IO.FileInfo
		Dim lAdresarSuborPath As IO.FileInfo
		Dim lSubor As String
		Dim lPocetRiadkov As Integer
		Dim lRiadokIndex As Integer
		Dim lFaIndex As Integer = 0
		Dim lDictionaryFa As New Dictionary(Of Integer, String)
		pTextNavrat = String.Empty

		' Both paths are rebuilt from the file name only; the folder part of pSubor is not used.
		lZalohaSuborPath = New IO.FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))
		lAdresarSuborPath = New IO.FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))

		If lAdresarSuborPath.Exists = False Then
			pTextNavrat = $"Súbor ""{lAdresarSuborPath.FullName}"" neexistuje!"
			Return False
		End If
		Try
			' A read failure becomes empty content, which the emptiness check below reports as an
			' unreadable or empty file.
			lSubor = Subory.FileToStr(lAdresarSuborPath.FullName)
		Catch ex As Exception
			lSubor = String.Empty
		End Try
		Dim lProgressPozicia As Integer

		lProgressPozicia = 0

		If lSubor.IsEmpty Then
			pTextNavrat = $"Súbor ""{lAdresarSuborPath.FullName}"" nie je možné načítať, alebo má nulový obsah!"
			Return False
		End If

		' The line count only sizes the progress bar; CR-terminated files are counted by CR,
		' LF-only files by LF minus one.
		lPocetRiadkov = Retazce.PocetVyskytov(lSubor, vbCr)
		If lPocetRiadkov = 0 Then
			lPocetRiadkov = Retazce.PocetVyskytov(lSubor, vbLf) - 1
		End If
		AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetRiadkov.ToString, -1, True, False)

		Dim lUowS As New Data.UnitOfWorkEcoSun(AplikaciaData)
		Dim lOasisHlavicka As tDokladVE = Nothing
		Dim llOid As Integer = 0
		Dim llOidPoz As Integer = 0
		Dim ppriznak As Boolean = False


		''------------ import faktúr ------------------
		For Each lri In lSubor.Split(vbLf)
			' Split already drops the LF; a trailing CR stays in the line, which the fixed-width
			' Substring reads ignore because they end earlier.
			lri = lri.Trim(vbLf)
			lRiadokIndex += 1

			'samotný import
			If lri = "" Then Continue For
			' The first 8 characters are converted implicitly to Integer; non-numeric text throws
			' InvalidCastException and stops the import.
			llOid = lri.Substring(0, 8)
			AplikaciaWin.AktualizujProgress($"{lri.Split(";")(0)}: {lRiadokIndex}/{lPocetRiadkov}", String.Empty, String.Empty, lRiadokIndex, False, False)

			' The header is built, recalculated and committed first, so Celkom is known before the
			' credit-note check below.
			lOasisHlavicka = VytvorHlavickuTxtFaktura(lri, lUowS)
			lOasisHlavicka.Prepocet()
			lUowS.CommitChanges()

			' The following fields are set with AplikacnaLogikaVypnuta raised; it is cleared again
			' before the second Prepocet and commit.
			lOasisHlavicka.AplikacnaLogikaVypnuta = True
			' A negative recalculated total marks the document as a credit note.
			If lOasisHlavicka.Celkom < 0 Then
				lOasisHlavicka.Dobropis = True
			End If
			lOasisHlavicka.CisloFa = CInt(lri.Substring(0, 8))
			' CisloKV is the 8-character number prefixed with "00", e.g. "12345678" gives
			' "0012345678".
			lOasisHlavicka.CisloKV = "00" & lri.Substring(0, 8)
			lOasisHlavicka.DatumSplatnosti = DateTime.ParseExact(lri.Substring(221, 8), "yyyyMMdd", Nothing)

			Dim lUcetFa As tUcetAnalytika
			' Every imported invoice is posted to the analytic account "31110".
			lUcetFa = lUowS.FindObject(Of tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)}= ? ", New String() {"31110"}))

			lOasisHlavicka.Ucet = lUcetFa

			lOasisHlavicka.AplikacnaLogikaVypnuta = False
			lOasisHlavicka.Prepocet()
			lUowS.CommitChanges()

		Next

		' Signals the end of the run to the progress display.
		AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
		' An earlier backup with the same name is removed first, because FileInfo.MoveTo throws
		' when the target file already exists.
		Subory.SuborVymaz(lZalohaSuborPath.FullName)

		'------------ premiestnenie súboru do spracovaných ------------------
		Try
			' A failed move returns False and a message, but the invoices committed above stay
			' saved.
			lAdresarSuborPath.MoveTo(lZalohaSuborPath.FullName)
		Catch ex As Exception
			pTextNavrat = $"Súbor ""{lAdresarSuborPath.FullName}"" nie je možné presunúť do ""{lZalohaSuborPath.FullName}""!"
			lsuccess = False
		End Try


		Return lsuccess
	End Function
	''' <summary>
	''' Maps one fixed-width row onto a tDokladVE: positions 0–8 invoice number, 8–38 name, 38–68
	''' street, 68–98 city, 128–138 ICO, 138–153 DIC, and yyyyMMdd dates at 205, 213 and 221. Rows
	''' shorter than 229 characters make Substring throw.
	''' </summary>
	Private Function VytvorHlavickuTxtFaktura(ria As String, Uow As UnitOfWorkEcoSun) As tDokladVE
		Dim lAktualnyUzivatel As tUzivatel
		lAktualnyUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(Uow)

		Dim lOasisHlavicka As tDokladVE
		' An existing document with the same invoice number is reused, so importing the same file
		' again updates it instead of adding a duplicate.
		lOasisHlavicka = Uow.FindObject(Of tDokladVE)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladVE.CisloFa)}= ? ", CInt(ria.Substring(0, 8))))
		If lOasisHlavicka Is Nothing Then
			lOasisHlavicka = New tDokladVE(Uow)
			lOasisHlavicka.CisloFa = ria.Substring(0, 8)
			lOasisHlavicka.Oid = Guid.NewGuid
		Else
		End If
		Dim lOrganizacia As tOrganizacia
		' The partner is matched by DIC first, then by ICO with all spaces removed; only when both
		' fail is a new organisation with a billing address created.
		lOrganizacia = Uow.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tOrganizacia.DIC)}= ? ", ria.Substring(138, 15)))
		If lOrganizacia Is Nothing Then
			lOrganizacia = Uow.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)}= ? ", Retazce.ChrTran(ria.Substring(128, 10).Trim, " ", "")))
			If lOrganizacia Is Nothing Then
				lOrganizacia = New tOrganizacia(Uow)
				lOrganizacia.Nazov = ria.Substring(8, 30)
				Dim lAdresa As New tAdresa(Uow)
				lAdresa.Ulica = ria.Substring(38, 30)
				lAdresa.Mesto = ria.Substring(68, 30)
				lOrganizacia.FakturacnaAdresa = lAdresa
				lOrganizacia.Adresy.Add(lAdresa)
				lOrganizacia.DIC = ria.Substring(138, 15)
				lOrganizacia.ICO = Retazce.ChrTran(ria.Substring(128, 10).Trim, " ", "")
				' SkratenyNazov keeps the raw 10-character ICO field, spaces included.
				lOrganizacia.SkratenyNazov = ria.Substring(128, 10)
				lOrganizacia.EDIFakturacneMiesto = "import TXT"
			End If
		End If
		lOasisHlavicka.Organizacia = lOrganizacia
		lOasisHlavicka.FakturacnaAdresa = lOrganizacia.FakturacnaAdresa
		lOasisHlavicka.Datum = DateTime.ParseExact(ria.Substring(205, 8), "yyyyMMdd", Nothing)
		lOasisHlavicka.DatumDanPln = DateTime.ParseExact(ria.Substring(205, 8), "yyyyMMdd", Nothing)
		lOasisHlavicka.DatumSplatnosti = DateTime.ParseExact(ria.Substring(221, 8), "yyyyMMdd", Nothing)
		lOasisHlavicka.DatumV = DateTime.ParseExact(ria.Substring(213, 8), "yyyyMMdd", Nothing)
		' An exchange rate is taken only when the document already has a currency; both rates use
		' the tax-date rate.
		If lOasisHlavicka.Mena IsNot Nothing Then
			lOasisHlavicka.Kurz = lOasisHlavicka.Mena.DajKurzPreDatum(lOasisHlavicka.DatumDanPln)
			lOasisHlavicka.KurzDph = lOasisHlavicka.Kurz
		Else

		End If

		Dim lIdDokladuTyp As Guid
		' A document type must be selected in BLookUpEditTypDokladu, as its Oid is read straight
		' from the cast value; it is then fetched again inside Uow.
		lIdDokladuTyp = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
		Dim lDokladuTyp As tDokladTyp
		lDokladuTyp = Uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.Oid)} = ?", lIdDokladuTyp))
		If lDokladuTyp Is Nothing Then
			' If the selected type is not found in this unit of work, type code "200-00" is used.
			lDokladuTyp = Uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "200-00"))
		End If
		lOasisHlavicka.Typ = lDokladuTyp

		lOasisHlavicka.FA = True
		lOasisHlavicka.DL = False
		Return lOasisHlavicka
	End Function

	''' <summary>
	''' Adds one tPolFS item to pOasisHlavicka from a fixed-width row: 8–25 catalog number, 25–55
	''' name, 55–57 warehouse, 58–60 VAT %, 60–71 quantity, 74–85 net price, 86–97 gross price.
	''' </summary>
	Private Sub VytvorPolozkuTxtFaktura(pRiadok As String, pOasisHlavicka As tDokladVE)
		Dim lPolozkaOpf As tPolFS
		Dim lUnitOfWork As UnitOfWorkEcoSun = pOasisHlavicka.Uow

		Dim lEANKat As String = ""
		' The 17-character field is used untrimmed as the catalog number; only its trimmed value
		' is compared to "Z", which also matches "z" under Option Compare Text.
		lEANKat = pRiadok.Substring(8, 17)
		If lEANKat.Trim = "Z" Then
			lEANKat = "MZ"
		End If
		Dim lSklad As tSklad
		lSklad = lUnitOfWork.FindObject(Of tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)}= ? ", pRiadok.Substring(55, 2)))
		' Without a known warehouse the row adds no item, and no message is given.
		If lSklad Is Nothing Then
			Exit Sub
		End If

		lPolozkaOpf = New tPolFS(lUnitOfWork)

		lPolozkaOpf.SetDokladFenrevel(pOasisHlavicka)

		Dim lKarta As tKarta
		lKarta = lUnitOfWork.FindObject(Of tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", lEANKat, lSklad.Cislo))
		If lKarta Is Nothing Then
			lKarta = ZalozKartu(pRiadok, lUnitOfWork, lEANKat, lSklad)
		Else

		End If

		'---------------------------
		lPolozkaOpf.Nazov = pRiadok.Substring(25, 30)
		lPolozkaOpf.SkladKarta = lKarta
		Dim lCisloHS As String
		' The HS number is the warehouse number prefixed with "00", e.g. warehouse "05" gives
		' "0005".
		lCisloHS = "00" & lSklad.Cislo
		Dim lHS As tHS
		lHS = lUnitOfWork.FindObject(Of tHS)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}= ? ", lCisloHS))

		If lHS Is Nothing = False Then
			lPolozkaOpf.HsFaPol = lHS
		End If

		' VAT rate and unit come from the card's catalog first; a rate found from the row's VAT
		' field then replaces it.
		If lKarta Is Nothing = False Then
			lPolozkaOpf.DphSadzba = lPolozkaOpf.SkladKarta.Katalog.DphSadzba
			lPolozkaOpf.MJ = lPolozkaOpf.SkladKarta.Katalog.MJ
		Else
		End If

		Dim lDphSadzba As tDphSadzba
		lDphSadzba = lUnitOfWork.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)}= ? ", Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(58, 2), ".", ","))))
		If lDphSadzba Is Nothing = False Then
			lPolozkaOpf.DphSadzba = lDphSadzba
		Else
			' The base VAT rate is used only when neither the row's rate nor a card is found.
			If lKarta Is Nothing Then
				lDphSadzba = lUnitOfWork.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)}= ? ", lUnitOfWork.AplikaciaDataEcoSun.ZakladnaSadzbaDPH()))
				lPolozkaOpf.DphSadzba = lDphSadzba
			End If
		End If

		lPolozkaOpf.Vydaj = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(60, 11), ".", ","))
		lPolozkaOpf.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(74, 11), ".", ","))
		lPolozkaOpf.CenaDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(86, 11), ".", ","))

		' A negative net price turns the quantity negative and keeps both prices positive, e.g.
		' quantity 3 at -10.00 becomes -3 at 10.00.
		If lPolozkaOpf.CenaBezDph < 0 Then
			lPolozkaOpf.Vydaj = lPolozkaOpf.Vydaj * -1
			lPolozkaOpf.CenaBezDph = Math.Abs(lPolozkaOpf.CenaBezDph)
			lPolozkaOpf.CenaDph = Math.Abs(lPolozkaOpf.CenaDph)
		End If

		pOasisHlavicka.Polozky.Add(lPolozkaOpf)


	End Sub

	''' <summary>
	''' Creates a warehouse card for catalog iCislo in contiSklad, adding the catalog when missing,
	''' from XML item data. The work is committed in a separate unit of work so the caller's pending
	''' changes stay uncommitted; the card is returned loaded in Uow.
	''' </summary>
	Private Function ZalozKartuXML(Uow As UnitOfWorkEcoSun, iCislo As String, contiSklad As tSklad, Pol_Text As String, Dph_Proc As Decimal, Tj As String) As tKarta
		Dim lkatalog As tKatalog
		Dim lKarta As tKarta
		Dim lotmp As Guid
		Using loTmp2 As New UnitOfWorkEcoSun(Uow.AplikaciaData)
			lkatalog = loTmp2.FindObject(Of tKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ? ", iCislo))
			If lkatalog Is Nothing Then
				lkatalog = New tKatalog(loTmp2)
				lkatalog.Cislo = iCislo
				lkatalog.Nazov = Pol_Text
				lkatalog.DphSadzba = loTmp2.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", Dph_Proc))
				' A missing unit code falls back to "ks".
				lkatalog.MJ = loTmp2.FindObject(Of tMJ)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", If(Tj Is Nothing = True, "ks", Tj)))
				lkatalog.Poznamka = "Lorvezo Katalog"
			Else

			End If


			' A new card is created on every call, even when the catalog already existed.
			lKarta = New tKartaSkladova(loTmp2)
			lKarta.Katalog = lkatalog
			lKarta.Typ = eTypKarty.Zaloha
			' The warehouse is fetched again in loTmp2 because objects of one unit of work are
			' assigned only within the same one.
			lKarta.Sklad = loTmp2.GetObjectByOid(Of tSklad)(contiSklad)
			' Applies to both new and existing catalogs, so after the commit the catalog note is
			' "Lorvezo Karta".
			lkatalog.Poznamka = "Lorvezo Karta"
			loTmp2.CommitChanges()

			lotmp = lKarta.Oid

		End Using

		' Only the Oid leaves the disposed unit of work; the committed card is loaded again by key
		' in the caller's Uow.
		Return Uow.GetObjectByKey(Of tKarta)(lotmp)
	End Function


	''' <summary>
	''' Same pattern as ZalozKartuXML for text rows: a new catalog takes its name from positions
	''' 86–131 of the row, the base VAT rate and unit "ks", so the row must be at least 131
	''' characters long when the catalog is missing.
	''' </summary>
	Private Function ZalozKartu(pRiadok As String, Uow As UnitOfWorkEcoSun, iEAN As String, contiSklad As tSklad) As tKarta
		Dim lkatalog As tKatalog
		Dim lKarta As tKarta
		Dim lOTmp As Guid

		Using loTmp2 As New UnitOfWorkEcoSun(Uow.AplikaciaData)


			lkatalog = loTmp2.FindObject(Of tKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ? ", iEAN))
			If lkatalog Is Nothing Then
				lkatalog = New tKatalog(loTmp2)
				lkatalog.Cislo = iEAN
				lkatalog.Nazov = pRiadok.Substring(86, 45)
				lkatalog.DphSadzba = loTmp2.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH()))
				lkatalog.MJ = loTmp2.FindObject(Of tMJ)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", "ks"))

			Else

			End If

			lKarta = New tKartaSkladova(loTmp2)
			lKarta.Katalog = lkatalog
			lKarta.Typ = eTypKarty.Zaloha
			lKarta.Sklad = loTmp2.GetObjectByOid(Of tSklad)(contiSklad)
			loTmp2.CommitChanges()

			lOTmp = lKarta.Oid


		End Using

		Return Uow.GetObjectByKey(Of tKarta)(lOTmp)
	End Function
	''' <summary>
	''' Opens a folder picker that starts at the current path and writes the chosen folder back into
	''' the edit.
	''' </summary>
	Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
		Dim ldialog As New Windows.Forms.FolderBrowserDialog
		ldialog.RootFolder = Environment.SpecialFolder.MyComputer
		ldialog.ShowNewFolderButton = True
		ldialog.Description = "Adresár pre import"
		ldialog.SelectedPath = BButtonEditAdresar.Text
		If ldialog.ShowDialog = DialogResult.OK Then
			BButtonEditAdresar.Text = ldialog.SelectedPath
		End If
	End Sub

	''' <summary>
	''' Runs the import after Validator passes; success shows the summary and closes the form,
	''' failure shows the error text and keeps the form open.
	''' </summary>
	Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
		Dim lTextNavrat As String = String.Empty
		If Validator() = False Then Exit Sub
		If ImportSpusti(BButtonEditAdresar.Text, lTextNavrat) Then
			Info.Oznam(lTextNavrat)
			Me.Close()
		Else
			Info.Zakaz(lTextNavrat)
		End If
	End Sub

	''' <summary>
	''' Closes the form without importing.
	''' </summary>
	Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
		Close()
	End Sub

End Class
End Namespace
