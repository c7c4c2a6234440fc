' Fills a SEPA direct-debit XML document for one payment order, oPrikazHB, using the ISO 20022
' tags CstmrDrctDbtInitn, PmtInf and DrctDbtTxInf. VytvorHlavickuXML writes the group header,
' meaning the message id, the transaction count, the control sum and the initiating party.
' VytvorPolozkyXML adds one PmtInf block with the creditor's data and then one DrctDbtTxInf per
' order item. Both methods choose between the accumulated and the plain item list by
' KumulovatPolozky, so the header count matches the transactions written. The two methods also
' share PouzitStrukturovanuAdresu and the masking flags (nezobrazovat…), which decide whether
' addresses and ids are structured, real or masked.
Option Compare Text

Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Public Class XMLGeneratorSEPA_Inkaso : Inherits XMLGeneratorSEPA_ver001_001_03

	''' <summary>
	''' Compares the bank institution code of the source account, or the account's own bank code
	''' when there is none, with "0200"; Option Compare Text makes this string comparison
	''' case-insensitive.
	''' </summary>
	Protected Overrides ReadOnly Property PouzitStrukturovanuAdresu As Boolean
		Get
			Dim lUcet As tBankovyUcet = Me.oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial
			Return If(lUcet?.BankUstav?.Kod, lUcet?.KodBanky) = "0200"
		End Get
	End Property

	Sub New(lPrikazHB As PrikazHB)
		MyBase.New(lPrikazHB)
	End Sub

	Public Overrides Sub VytvorHlavickuXML(lXml As Fw.Win.XMLHelper)

		Dim lpolozky As Fw.Data.XPCollectionSun
		If KumulovatPolozky Then
			lpolozky = oPrikazHB.oPrikazHlavicka.PolozkyKumulovane
		Else
			lpolozky = oPrikazHB.oPrikazHlavicka.Polozky
		End If

		' The message id is "ASDD" plus 16 timestamp digits down to ten-thousandths of a second,
		' 20 characters in all, so calls in quick succession still get different ids.
		lXml.SetNodeValue("MsgId", "ASDD" & Date.Now.ToString("yyMMddHHmmssffff"))
		lXml.SetNodeValue("CreDtTm", Date.Now.ToString("s"))
		' The count comes from the same list VytvorPolozkyXML loops over, so NbOfTxs matches the
		' number of DrctDbtTxInf blocks.
		lXml.SetNodeValue("NbOfTxs", lpolozky.Count.ToString)
		' The control sum is the order's total amount, not a sum of the items; the padded value
		' from DajCiastku is trimmed.
		lXml.SetNodeValue("CtrlSum", Me.DajCiastku(oPrikazHB.oPrikazHlavicka.CelkovaCiastka, My.Resources.Pro_GeneratoryHomeBanking_CelkovaCiastkaHlavicka, eAkyTyp.typ1, 16, " ").Trim)

		lXml.SetNodeValue("Nm", DajText(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial?.organizacia?.Nazov, 70))

		' With austrianFormat set, the initiating party carries only its name, with no address and
		' no Id.
		If Not austrianFormat Then
			If PouzitStrukturovanuAdresu Then
				PridajStrukturovanuAdresu(lXml, lXml.xmlDoc.GetElementsByTagName("InitgPty").Item(0), Me.oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial)
			Else
				' The unstructured address is Ctry plus two AdrLine elements: index 0 holds street
				' and number, index 1 holds the city.
				lXml.AddElementByParentIndex("InitgPty", "PstlAdr", 0)
				lXml.SetElementValueByParentIndex("PstlAdr", 0, "Ctry", DajAdresuStatKod(Me.oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial))
				lXml.SetElementValueByParentIndex("PstlAdr", 0, "AdrLine", DajAdresuUlicaCislo(Me.oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial))
				lXml.SetElementValueByParentIndex("PstlAdr", 1, "AdrLine", DajAdresuMesto(Me.oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial))
			End If
			lXml.AddElementByParentIndex("InitgPty", "Id", 0)

			' An organisation is identified by its ICO under scheme TXID; otherwise a person is
			' identified by birth number, and an account with neither gets an empty Id element.
			If Me.oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.Organizacia IsNot Nothing Then
				lXml.AddElementByParentIndex("Id", "OrgId", 0)
				lXml.AddElementByParentIndex("OrgId", "Othr", 0)

				lXml.SetElementValueByParentIndex("Othr", 0, "Id", Me.oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial?.organizacia?.ICO)

				lXml.AddElementByParentIndex("Othr", "SchmeNm", 0)
				lXml.SetElementValueByParentIndex("SchmeNm", 0, "Cd", "TXID")
			ElseIf Me.oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.Kmen IsNot Nothing Then
				lXml.AddElementByParentIndex("Id", "PrvtId", 0)
				lXml.AddElementByParentIndex("PrvtId", "Othr", 0)

				If nezobrazovatRodneCisla Then
					' When nezobrazovatRodneCisla is set, a fixed Id is written instead of the
					' birth number.
					lXml.SetElementValueByParentIndex("Othr", 0, "Id", "1111111111")
				Else
					lXml.SetElementValueByParentIndex("Othr", 0, "Id", Me.oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial?.Kmen?.RodneCislo)
				End If

				lXml.AddElementByParentIndex("Othr", "SchmeNm", 0)
				lXml.SetElementValueByParentIndex("SchmeNm", 0, "Cd", "TXID")
			End If
		End If

	End Sub

	Public Overrides Sub VytvorPolozkyXML(lXml As Fw.Win.XMLHelper)

		' i counts transactions and selects the i-th DrctDbtTxInf. j counts only organisation Othr
		' nodes and k only person Othr nodes, because those paths match across the whole document:
		' for items org, person, org, j takes 0 and 1 and k takes 0.
		Dim i As Integer = 0
		Dim j As Integer = 0
		Dim k As Integer = 0
		Dim VarSymbol As String
		Dim IcoPrijemcu As String

		Dim lpolozky As Fw.Data.XPCollectionSun

		If KumulovatPolozky Then
			lpolozky = oPrikazHB.oPrikazHlavicka.PolozkyKumulovane
		Else
			lpolozky = oPrikazHB.oPrikazHlavicka.Polozky
		End If

		lXml.AddElementByParentIndex("CstmrDrctDbtInitn", "PmtInf", 0)

		' Payment info id is the date in yyMMdd followed by batch number 1 padded to "00001",
		' because exactly one PmtInf is written.
		lXml.SetElementValueByParentIndex("PmtInf", 0, "PmtInfId", Date.Now.ToString("yyMMdd") & CStr(1).PadLeft(5, "0"))
		lXml.SetElementValueByParentIndex("PmtInf", 0, "PmtMtd", "DD")
		lXml.SetElementValueByParentIndex("PmtInf", 0, "NbOfTxs", lpolozky.Count)
		lXml.SetElementValueByParentIndex("PmtInf", 0, "CtrlSum", Me.DajCiastku(oPrikazHB.oPrikazHlavicka.CelkovaCiastka, My.Resources.Pro_GeneratoryHomeBanking_CiastkaVDavke, eAkyTyp.typ1, 16, " ").Trim)

		lXml.AddElementByParentIndex("PmtInf", "PmtTpInf", 0)
		lXml.AddElementByParentIndex("PmtTpInf", "SvcLvl", 0)
		lXml.SetElementValueByParentIndex("SvcLvl", 0, "Cd", "SEPA")
		lXml.AddElementByParentIndex("PmtTpInf", "LclInstrm", 0)
		lXml.SetElementValueByParentIndex("LclInstrm", 0, "Cd", "B2B")
		' Service level SEPA, local instrument B2B and sequence type RCUR are written the same for
		' every order; the collection date is the order's due date.
		lXml.SetElementValueByParentIndex("PmtTpInf", 0, "SeqTp", "RCUR")
		lXml.SetElementValueByParentIndex("PmtInf", 0, "ReqdColltnDt", Me.oPrikazHB.oPrikazHlavicka.DatumSplatnosti.ToString("yyyy-MM-dd"))
		lXml.AddElementByParentIndex("PmtInf", "Cdtr", 0)
		lXml.SetElementValueByParentIndex("Cdtr", 0, "Nm", Me.DajText(Me.oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial?.organizacia?.Nazov, 70))

		If PouzitStrukturovanuAdresu Then
			' The structured address goes under the first Cdtr found by the path, which is the
			' only PmtInf/Cdtr in the document.
			PridajStrukturovanuAdresu(lXml, lXml.xmlDoc.SelectNodes("//PmtInf/Cdtr").Item(0), Me.oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial)
		Else
			lXml.AddElementByParentIndex("Cdtr", "PstlAdr", 0)
			lXml.SetElementValueByParentPath("//PmtInf/Cdtr/PstlAdr", "PstlAdr", 0, 0, "Ctry", DajAdresuStatKod(Me.oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial))
			lXml.SetElementValueByParentPath("//PmtInf/Cdtr/PstlAdr", "PstlAdr", 0, 0, "AdrLine", DajAdresuUlicaCislo(Me.oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial))
			lXml.SetElementValueByParentPath("//PmtInf/Cdtr/PstlAdr", "PstlAdr", 0, 1, "AdrLine", DajAdresuMesto(Me.oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial))
		End If

		lXml.AddElementByParentPath("//PmtInf", "CdtrAcct", 0)
		lXml.AddElementByParentPath("//PmtInf/CdtrAcct", "Id", 0)
		' Creditor IBAN comes with width 24 padded with "0", and the BIC with width 8 padded with
		' "X"; the debtor BIC below uses width 11.
		lXml.SetElementValueByParentPath("//PmtInf/CdtrAcct/Id", "Id", 0, 0, "IBAN", Me.PlatitelaUcet(eCoDatUcet.iban, eAkyTyp.typ1, 24, "0", ""))
		lXml.AddElementByParentPath("//PmtInf", "CdtrAgt", 0)
		lXml.AddElementByParentPath("//PmtInf/CdtrAgt", "FinInstnId", 0)

		lXml.SetElementValueByParentPath("//PmtInf/CdtrAgt/FinInstnId", "FinInstnId", 0, 0, "BIC", Me.PlatitelaUcet(eCoDatUcet.BIC, eAkyTyp.typ1, 8, "X", ""))
		' The charge bearer code is taken from the ADE setting through DajSlevAleboShar.
		lXml.SetElementValueByParentPath("//PmtInf", "PmtInf", 0, 0, "ChrgBr", GeneratorHomeBankingBase.DajSlevAleboShar(Me.ADE))

		lXml.AddElementByParentPath("//PmtInf", "CdtrSchmeId", 0)
		lXml.AddElementByParentPath("//PmtInf/CdtrSchmeId", "Id", 0)
		lXml.AddElementByParentPath("//PmtInf/CdtrSchmeId/Id", "PrvtId", 0)
		lXml.AddElementByParentPath("//PmtInf/CdtrSchmeId/Id/PrvtId", "Othr", 0)
		' The creditor scheme id is the collection identifier of the order's home-banking type.
		lXml.SetElementValueByParentPath("//PmtInf/CdtrSchmeId/Id/PrvtId/Othr", "Othr", 0, 0, "Id", Me.DajCreditorSchemeId)

		For Each lPolozka As tPrikazPolozka In lpolozky
			' Assigned before anything else in the loop, because the debtor name and Id branches
			' below read oPolozka rather than lPolozka.
			oPolozka = lPolozka
			IcoPrijemcu = String.Empty
			lXml.AddElementByParentPath("//PmtInf", "DrctDbtTxInf", 0)
			lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf", "PmtId", i)
			' InstrId is "ASDD", the item date in yyMMdd, and the 1-based transaction number
			' padded to six digits, so the third item ends in "000003".
			lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/PmtId", "PmtId", i, 0, "InstrId", "ASDD" & lPolozka.Datum.ToString("yyMMdd") & CStr(i + 1).PadLeft(6, "0"))

			' EndToEndId joins variable, specific and constant symbol as "/VS…/SS…/KS…"; each
			' helper also gets a resource text formatted with the 1-based transaction number.
			VarSymbol = "/VS" & DajVarSymbl(eAkyTyp.typ1, String.Format(My.Resources.Pro_GeneratoryHomeBanking_TransakciaC0, (i + 1).ToString()))
			VarSymbol = VarSymbol & "/SS" & DajSpecSymbl(eAkyTyp.typ1, String.Format(My.Resources.Pro_GeneratoryHomeBanking_TransakciaC0, (i + 1).ToString()))
			VarSymbol = VarSymbol & "/KS" & DajKonstSymbl(eAkyTyp.typ2, String.Format(My.Resources.Pro_GeneratoryHomeBanking_TransakciaC0, (i + 1).ToString()))

			lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/PmtId", "PmtId", i, 0, "EndToEndId", VarSymbol)
			lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf", "DrctDbtTxInf", i, 0, "InstdAmt", Me.DajCiastku(lPolozka.Ciastka, String.Format(My.Resources.Pro_GeneratoryHomeBanking_CiastkaEURTransakciaC0, (i + 1).ToString()), eAkyTyp.typ1, 11, " ").Trim)
			' The Ccy attribute is added to the i-th InstdAmt from the item's currency code.
			lXml.AddAttributeByElementPath("//PmtInf/DrctDbtTxInf/InstdAmt", "Ccy", lPolozka.Mena.KodMeny, i)

			lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf", "DrctDbtTx", i)
			lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf/DrctDbtTx", "MndtRltdInf", i)
			lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/DrctDbtTx/MndtRltdInf", "MndtRltdInf", i, 0, "MndtId", DajMandatId(lPolozka))
			lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/DrctDbtTx/MndtRltdInf", "MndtRltdInf", i, 0, "DtOfSgntr", DajDatumMandatu(lPolozka).ToString("yyyy-MM-dd"))

			lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf", "DbtrAgt", i)
			lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf/DbtrAgt", "FinInstnId", i)
			lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/DbtrAgt/FinInstnId", "FinInstnId", i, 0, "BIC", Me.PrijemcaUcet(eCoDatUcet.BIC, eAkyTyp.typ1, 11, "X", ""))
			lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf", "Dbtr", i)

			' Masking wins over real data; if the debtor account has neither an organisation nor a
			' person, no Nm is written.
			If nezobrazovatNazvyUctov Then
				lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr", "Dbtr", i, 0, "Nm", "XXXXX")
			ElseIf oPolozka.BankovyUcetKam?.organizacia IsNot Nothing Then
				lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr", "Dbtr", i, 0, "Nm", Me.DajText(oPolozka.BankovyUcetKam?.organizacia?.Nazov, 70))
			ElseIf oPolozka.BankovyUcetKam?.kmen IsNot Nothing Then
				lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr", "Dbtr", i, 0, "Nm", Me.DajText(oPolozka.BankovyUcetKam?.Kmen?.CeleMeno, 70))
			End If

			' With a structured address and masking on, the address is left out entirely; the
			' unstructured form keeps the real country and replaces both lines with "XXXXX".
			If PouzitStrukturovanuAdresu Then
				If Not nezobrazovatAdresy Then
					PridajStrukturovanuAdresu(lXml, lXml.xmlDoc.SelectNodes("//PmtInf/DrctDbtTxInf/Dbtr").Item(i), oPolozka.BankovyUcetKam)
				End If
			Else
				lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf/Dbtr", "PstlAdr", i)
				If nezobrazovatAdresy Then
					lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/PstlAdr", "PstlAdr", i, 0, "Ctry", Me.DajAdresuStatKod(oPolozka.BankovyUcetKam))
					lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/PstlAdr", "PstlAdr", i, 0, "AdrLine", "XXXXX")
					lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/PstlAdr", "PstlAdr", i, 1, "AdrLine", "XXXXX")
				Else
					lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/PstlAdr", "PstlAdr", i, 0, "Ctry", Me.DajAdresuStatKod(oPolozka.BankovyUcetKam))
					lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/PstlAdr", "PstlAdr", i, 0, "AdrLine", Me.DajAdresuUlicaCislo(oPolozka.BankovyUcetKam))
					lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/PstlAdr", "PstlAdr", i, 1, "AdrLine", Me.DajAdresuMesto(oPolozka.BankovyUcetKam))
				End If
			End If

			lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf/Dbtr", "Id", i)

			' An organisation debtor is checked first; only when it is missing is the person
			' (Kmen) branch used.
			If Me.oPolozka.BankovyUcetKam.organizacia IsNot Nothing Then
				lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id", "OrgId", i)
				lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id/OrgId", "Othr", j)

				IcoPrijemcu = Me.oPolozka.BankovyUcetKam.organizacia.ICO
				' The ICO falls back to DajICOpreOrganizaciuPAM; if both are empty, the
				' organisation name is used as Id under scheme CUST, with diacritics and
				' disallowed characters removed according to the flags.
				If String.IsNullOrEmpty(IcoPrijemcu) Then
					IcoPrijemcu = DajICOpreOrganizaciuPAM(Me.oPolozka.BankovyUcetKam.Organizacia)
				End If

				If String.IsNullOrEmpty(IcoPrijemcu) Then
					Dim lnazov As String = If(nepouzivatDiakritiku = True, Retazce.RemoveDiacritics(Me.oPolozka.BankovyUcetKam.Organizacia.Nazov), Me.oPolozka.BankovyUcetKam.Organizacia.Nazov)
					If odstranitNepovoleneZnaky Then
						lnazov = Retazce.OdstranNepovoleneZnaky(lnazov)
					End If
					lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id/OrgId/Othr", "Othr", j, 0, "Id", lnazov)
					lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id/OrgId/Othr", "SchmeNm", j)
					lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id/OrgId/Othr/SchmeNm", "SchmeNm", j, 0, "Cd", "CUST")
				Else
					lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id/OrgId/Othr", "Othr", j, 0, "Id", IcoPrijemcu)
					lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id/OrgId/Othr", "SchmeNm", j)
					lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id/OrgId/Othr/SchmeNm", "SchmeNm", j, 0, "Cd", "TXID")
				End If
				' Advanced only in the organisation branch, so j stays aligned with the count of
				' OrgId/Othr nodes already written.
				j += 1
			ElseIf Me.oPolozka.BankovyUcetKam.Kmen IsNot Nothing Then
				lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id", "PrvtId", i)
				lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id/PrvtId", "Othr", k)
				If nezobrazovatRodneCisla Then

					' With masking on, a person with OSC greater than 0 gets "Zamestnanec" under
					' scheme CUST, plus the OSC when OSCvID is set, such as "Zamestnanec 57". A
					' missing OSC makes the comparison fail and falls to the fixed TXID Id.
					If oPolozka.BankovyUcetKam?.Kmen?.OSC > 0 Then
						lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id/PrvtId/Othr", "Othr", k, 0, "Id", "Zamestnanec" & If(OSCvID = False, String.Empty, " " & oPolozka.BankovyUcetKam?.Kmen?.OSC))
						lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id/PrvtId/Othr", "SchmeNm", k)
						lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id/PrvtId/Othr/SchmeNm", "SchmeNm", k, 0, "Cd", "CUST")
					Else
						lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id/PrvtId/Othr", "Othr", k, 0, "Id", "1111111111")
						lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id/PrvtId/Othr", "SchmeNm", k)
						lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id/PrvtId/Othr/SchmeNm", "SchmeNm", k, 0, "Cd", "TXID")
					End If
				Else
					lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id/PrvtId/Othr", "Othr", k, 0, "Id", oPolozka.BankovyUcetKam?.Kmen?.RodneCislo)
					lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id/PrvtId/Othr", "SchmeNm", k)
					lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/Dbtr/Id/PrvtId/Othr/SchmeNm", "SchmeNm", k, 0, "Cd", "TXID")
				End If
				' Advanced only in the person branch, matching the count of PrvtId/Othr nodes.
				k = k + 1
			End If

			lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf", "DbtrAcct", i)
			lXml.AddElementByParentPath("//PmtInf/DrctDbtTxInf/DbtrAcct", "Id", i)
			' The debtor IBAN uses width 24 padded with "0", and the helper gets a resource text
			' with the transaction number.
			lXml.SetElementValueByParentPath("//PmtInf/DrctDbtTxInf/DbtrAcct/Id", "Id", i, 0, "IBAN", Me.PrijemcaUcet(eCoDatUcet.iban, eAkyTyp.typ1, 24, "0", String.Format(My.Resources.Pro_GeneratoryHomeBanking_CisloTransakcie, (i + 1).ToString())))
			i = i + 1
		Next
	End Sub

	''' <summary>
	''' Returns the collection identifier from the order's home-banking type, as written to
	''' CdtrSchmeId.
	''' </summary>
	Private Function DajCreditorSchemeId() As String
		Return oPrikazHB.oPrikazHlavicka.XTypHB.InkasnyIdentifikator
	End Function

	''' <summary>
	''' Returns an empty string when the item has no saldo or no organisation on it.
	''' </summary>
	Private Function DajMandatId(p As tPrikazPolozka) As String
		If p?.saldo?.organizacia IsNot Nothing Then
			Return p.saldo.organizacia.CisloMandatu
		End If
		Return ""
	End Function

	''' <summary>
	''' Returns Nothing, which for Date is the minimum value, so the caller writes "0001-01-01" as
	''' DtOfSgntr when there is no mandate organisation.
	''' </summary>
	Private Function DajDatumMandatu(p As tPrikazPolozka) As Date
		If p?.saldo?.organizacia IsNot Nothing Then
			Return p.saldo.organizacia.DatumMandatu
		End If
		Return Nothing
	End Function

End Class
