' Imports a SEPA XML bank statement into the cash journal as one bank document with one item per
' statement entry, and writes a text log of the import. The constructor loads the XML, then opens
' the log and writes the statement header. ImportujVypis then builds or reuses the document
' through VytvorBankovyDoklad and adds each entry through VytvorBankovyDokladPol, checking
' validation as it goes. It commits and archives the source file only if every entry succeeded.
' Otherwise it drops all pending changes and opens the log. The session, the XML helper and the
' open log writer are shared by all methods.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports System.Linq
Imports ObneDor.EcoSun.Data.Pu
Imports System.Xml

Namespace EcoSun.Win.Pu
	''' <summary>
	''' Intended use is construct, then call ImportujVypis once. The log writer is opened in the
	''' constructor and closed only by UkazVyslednySubor, so nothing can be written after that call.
	''' </summary>
	Public Class ImportVypisovJU

		''' <summary>
		''' Session shared by every lookup and new object. ImportujVypis either commits it as a
		''' whole or drops its changes.
		''' </summary>
		Dim uow As ObneDor.Fw.Data.UnitOfWorkSun

		Dim fileName As String

		''' <summary>
		''' Reader over the statement XML. Its element paths are indexed by occurrence, so the entry
		''' index selects the matching Ntry node.
		''' </summary>
		Public lXml As ObneDor.Fw.Win.XMLHelper
		''' <summary>
		''' Set to True when the per-user log directory cannot be created. In that case
		''' InitializeTXT returns before opening the log or writing the header.
		''' </summary>
		Public Nepokracuj As Boolean

		Dim tempUserDirectory As String
		Dim writerTXT As System.IO.StreamWriter
		''' <summary>
		''' Passing False means the log is written as UTF-8 without a byte-order mark.
		''' </summary>
		Dim utf8WithoutBom As System.Text.UTF8Encoding = New System.Text.UTF8Encoding(False)

		Dim showAfterCreate As Boolean
		''' <summary>
		''' Holds only the bare name until InitializeTXT runs. After that it holds the full path of
		''' the opened log, which UkazVyslednySubor uses to show the file.
		''' </summary>
		Dim resultFileName As String = "ImportVypisu.txt"

		''' <summary>
		''' When True, ProcessFile skips its final message box. This lets a caller importing several
		''' statements in a row avoid one popup per statement.
		''' </summary>
		Dim lVsuboreViacVypisov As Boolean = False

		''' <summary>
		''' Number of the document built by VytvorBankovyDoklad, kept so ProcessFile can report it
		''' after the commit.
		''' </summary>
		Dim ppcisloDokladu As Long
		''' <summary>
		''' Pass VsuboreViacVypisov as True to suppress the completion message when importing
		''' several statements in a row.
		''' </summary>
		Public Sub New(lUow As ObneDor.Fw.Data.UnitOfWorkSun, lFileName As String, Optional VsuboreViacVypisov As Boolean = False)
			MyBase.New()
			uow = lUow
			fileName = lFileName

			Dim fInfo As IO.FileInfo = New IO.FileInfo(fileName)
			' The second argument is a sibling path with the prefix "Sprac_" in the same directory
			' as the source file.
			lXml = New ObneDor.Fw.Win.XMLHelper(fileName, IO.Path.Combine(fInfo.DirectoryName, "Sprac_" & fInfo.Name))

			' Namespaces are stripped so the plain paths used throughout, such as
			' "//Stmt/Acct/Id/IBAN", match the statement elements.
			lXml.RemoveNamespaces()

			lVsuboreViacVypisov = VsuboreViacVypisov

			' Opens the log immediately, so the header is written before any entries are imported.
			Me.InitializeTXT(True, False)

		End Sub

		Private Sub InitializeTXT(lShowAfterCreate As Boolean, lNeprepisuj As Boolean)

			showAfterCreate = lShowAfterCreate

			'zmena resultFileName
			tempUserDirectory = uow.AplikaciaData.Cesty.UsersDir("ImportVypisov", False, CType(uow.AplikaciaData, AplikaciaData).AktualnyUzivatel.LoginMeno, "", False)
			' If the per-user ImportVypisov directory cannot be ensured, Nepokracuj is raised and
			' no writer is opened.
			If Subory.AdresarKontrolaVytvor(tempUserDirectory, True) = False Then
				Nepokracuj = True
				Exit Sub
			End If

			' Finds a free log name by appending an increasing suffix. Substring(12) skips the 12
			' letters of "ImportVypisu". If ImportVypisu.txt exists, the remainder ".txt" does not
			' start with "_", so the next try is ImportVypisu_1.txt. If that exists too, the
			' remainder "_1.txt" yields "1" and the next try is ImportVypisu_2.txt.
			If lNeprepisuj = False Then
				Dim pRet As String
				Dim pIndex As Integer
				Dim lInd As Integer = 0
				Dim lFName As String = resultFileName
				Do While My.Computer.FileSystem.FileExists(IO.Path.Combine(tempUserDirectory, lFName))
					pRet = lFName.Substring(12)
					If pRet.Substring(0, 1) = "_" Then
						pIndex = pRet.LastIndexOf("."c)
						If pIndex > 0 Then pRet = pRet.Substring(1, pIndex - 1)
						If IsNumeric(pRet) Then
							lInd = CInt(pRet) + 1
						End If
					Else
						lInd = 1
					End If
					lFName = "ImportVypisu" & "_" & lInd & ".txt"
				Loop
				' lInd stays 0 when the base name was free, so the default name is kept.
				If lInd > 0 Then resultFileName = lFName
			End If

			resultFileName = IO.Path.Combine(tempUserDirectory, resultFileName)
			' The second argument False truncates any existing file instead of appending to it.
			writerTXT = My.Computer.FileSystem.OpenTextFileWriter(resultFileName, False, utf8WithoutBom)

			ZapisUdajeZVypisu()
		End Sub

		'zapis udajov o vypise
		Private Sub ZapisUdajeZVypisu()
			' Writes the statement header: account, bank, balances and entry totals, all read from
			' the first matching elements.
			Dim LBanka As ObneDor.EcoSun.Data.tAgendaPenaznyDennik

			writerTXT.Write("Import SEPA výpisu zo dňa " & lXml.GetElementValueByPath("//Stmt/CreDtTm", 0) & "   používateľ : " & uow.AplikaciaData.AktualnyUzivatel.LoginMeno)
			writerTXT.WriteLine()
			writerTXT.Write("Importovaný súbor : " & """" & fileName & """")
			writerTXT.WriteLine()
			writerTXT.WriteLine()
			writerTXT.Write("Identifikácia účtu prijímateľa :")
			writerTXT.WriteLine()
			Dim ibanUctuPrijimatela As String = lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN", 0)
			' The bank is shown only when an agenda matches the statement IBAN. The raw IBAN line
			' is written either way.
			LBanka = DajBankuPodlaIBAN(ibanUctuPrijimatela)
			If LBanka IsNot Nothing Then
				writerTXT.Write("Banka č. : " & LBanka.Cislo & "     ")
				writerTXT.Write("Názov banky : " & LBanka.Nazov)
				writerTXT.WriteLine()
			End If
			writerTXT.Write("IBAN : " & ibanUctuPrijimatela & "     ")
			writerTXT.Write("Názov účtu : " & lXml.GetElementValueByPath("//Stmt/Acct/Nm", 0))
			writerTXT.WriteLine()
			writerTXT.Write("Počiatočný stav účtu : " & lXml.GetElementValueByPath("//Stmt/Bal/Amt", 0) & "     ")
			' Index 0 of Stmt/Bal/Amt is taken as the opening balance and index 1 as the closing
			' balance, relying on their order in the file.
			writerTXT.Write("Konečný stav účtu : " & lXml.GetElementValueByPath("//Stmt/Bal/Amt", 1) & "     ")
			writerTXT.Write("Rozdiel : " & lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlNtries/TtlNetNtryAmt", 0))
			writerTXT.WriteLine()
			writerTXT.WriteLine()
			writerTXT.Write("Informácie o platbách :")
			writerTXT.WriteLine()
			writerTXT.Write("Počet transakcií : " & lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlNtries/NbOfNtries", 0) & "     ")
			writerTXT.Write("Počet prijatých platieb : " & lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlCdtNtries/NbOfNtries", 0) & "     ")
			writerTXT.Write("Počet odoslaných platieb : " & lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlDbtNtries/NbOfNtries", 0))
			writerTXT.WriteLine()
			writerTXT.Write("Suma prijatých platieb : " & lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlCdtNtries/Sum", 0) & "     ")
			writerTXT.Write("Suma odoslaných platieb : " & lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlDbtNtries/Sum", 0) & "     ")

			Dim celkovaSumaPrijmy As String = lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlCdtNtries/Sum", 0)
			Dim celkovaSumaVydaje As String = lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlDbtNtries/Sum", 0)
			' The difference line is written only when both credit and debit totals are present.
			' The ISO decimal point is turned into a comma before CDec, which parses using the
			' current culture.
			If Not celkovaSumaVydaje.IsEmpty() And Not celkovaSumaPrijmy.IsEmpty Then
				Dim celkovaSumaPrijmyVal As Decimal = CDec((celkovaSumaPrijmy.Replace(".", ",")))
				Dim celkovaSumaVydajeVal As Decimal = CDec((celkovaSumaVydaje.Replace(".", ",")))
				writerTXT.Write("Rozdiel platieb : " & (celkovaSumaPrijmyVal - celkovaSumaVydajeVal))
			End If

			writerTXT.WriteLine()
			writerTXT.WriteLine()
		End Sub

		Private Sub ZapisUdajePolozky(poradoveCislo As Integer, kreditDebet As String,
							iban As String, ciastka As Decimal,
							poznamka As String, datumpol As Date)

			' The log numbers entries from 1, while the entry index passed in starts at 0.
			writerTXT.Write("Pč. : " & (poradoveCislo + 1) & "    ")
			writerTXT.Write("Dátum : " & datumpol.ToString() & "    ")
			writerTXT.Write("Kredit/Debet : " & kreditDebet & "    ")
			writerTXT.Write("IBAN : " & iban & "    ")
			writerTXT.Write("Čiastka : " & ciastka & "    ")
			writerTXT.Write("Poznámka : " & poznamka)
			writerTXT.WriteLine()

		End Sub
		''' <summary>
		''' Returns the saved document, or Nothing when any entry failed. The method first creates
		''' or reuses the document, then takes the current highest item number of that document. New
		''' items are numbered after that maximum, so a reused document keeps its existing items.
		''' </summary>
		Public Function ImportujVypis() As ObneDor.EcoSun.Data.tPenaznyDennikDoklad
			'import transakcie
			Dim txt As String
			Dim ciastka As Decimal
			Dim poradoveCislo As Integer = 0
			Dim bVyskytlaSaSkriptovaChyba As Boolean            'ci sa vyskytla chyba v transakcii a nema byt vygenerovana dalej

			Dim bankovyDoklad As ObneDor.EcoSun.Data.tPenaznyDennikDoklad
			Dim producentTransakcie As ObneDor.EcoSun.Data.tPenaznyDennik

			'nacitavanie transakcii v cykle s tym, ze
			'1. vytvori tPenaznyDennikDoklad      
			'2. vytvori tPenaznyDennik
			'3. ak ide o cudzu menu tak namapuje vsetky prvky pri devizovej platbe

			Dim kreditDebet As String
			Dim pocetTransakcii As Integer
			Dim cisloSekvencie As Integer   'mozno pouzit pri akceptovani, ze cislo dokladu sa vypocita automaticky

			'vytvor doklad do cudzej meny
			bankovyDoklad = VytvorBankovyDoklad()
			poradoveCislo = 0
			cisloSekvencie = DajPosledneCisloPolozky(bankovyDoklad)

			txt = lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlNtries/NbOfNtries", 0)

			' When the overall entry count is absent, it is taken as the credit count plus the
			' debit count.
			If txt.IsEmpty() Then
				'prepocitat podla SEPA
				Dim PocetTCredit As Integer = CInt(lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlCdtNtries/NbOfNtries", 0))
				Dim PocetTDebit As Integer = CInt(lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlDbtNtries/NbOfNtries", 0))
				pocetTransakcii = PocetTCredit + PocetTDebit
			Else
				pocetTransakcii = CInt(txt)
			End If

			Dim ibanPartnera As String

			For poradoveCislo = 0 To pocetTransakcii - 1
				' Each loop index selects the n-th Ntry element, so all reads for one entry use
				' the same index.
				txt = lXml.GetElementValueByPath("//Stmt/Ntry/Amt", poradoveCislo)
				If Not txt.IsEmpty Then
					txt = txt.Replace(".", ",")
					ciastka = CDec(txt)
				End If
				kreditDebet = lXml.GetElementValueByPath("//Stmt/Ntry/CdtDbtInd", poradoveCislo)
				' Debit entries carry a negative amount from here on. VytvorBankovyDokladPol uses
				' that sign to choose between income and expense.
				If kreditDebet = "DBIT" Then
					ibanPartnera = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradoveCislo, "NtryDtls/TxDtls/RltdPties/CdtrAcct/Id/IBAN")
					'ak je to v minuse
					ciastka = ciastka * (-1)
				Else
					ibanPartnera = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradoveCislo, "NtryDtls/TxDtls/RltdPties/DbtrAcct/Id/IBAN")
				End If

				producentTransakcie = VytvorBankovyDokladPol(poradoveCislo, kreditDebet, ciastka, bankovyDoklad, cisloSekvencie)

				' Nothing from VytvorBankovyDokladPol means the entry was refused, for example
				' because an exchange rate is missing. The loop continues so that the log lists
				' every problem.
				If producentTransakcie Is Nothing Then
					bVyskytlaSaSkriptovaChyba = True
				Else
					' Validation runs after each new item. A failing item is logged with the
					' distinct validation messages and marks the whole import as failed.
					If uow.Validacia() = False Then
						Dim spravaValid As String = String.Join(", ", uow.ZoznamValidacnychSprav?.Distinct())
						writerTXT.Write($"Pč. : {poradoveCislo + 1}, položka {producentTransakcie.Poznamka} nespĺňa validačné pravidlá: {spravaValid}")
						writerTXT.WriteLine()
						bVyskytlaSaSkriptovaChyba = True
					Else
						ZapisUdajePolozky(poradoveCislo, kreditDebet, ibanPartnera, ciastka, producentTransakcie.Poznamka, producentTransakcie.Datum)
					End If
				End If
			Next

			' On any failure, the log is shown and all changes of the session are dropped, so
			' nothing from this statement remains pending.
			If bVyskytlaSaSkriptovaChyba Then
				Me.UkazVyslednySubor()
				CType(uow, DevExpress.Xpo.Session).DropChanges()
				Return Nothing
			Else
				' Only a fully successful import is committed. After that, the source file is
				' moved to the archive.
				uow.CommitChanges()

				Dim pFInfo As IO.FileInfo = New IO.FileInfo(fileName)
				ProcessFile(pFInfo.DirectoryName, pFInfo.Name)
				Return bankovyDoklad
			End If
		End Function

		''' <summary>
		''' Looks up a stored bank account by the partner IBAN. If that account belongs to an
		''' organization, the payment is allocated against that organization's open balances through
		''' NajdiDokladPlatitela.
		''' </summary>
		Private Function ParovaniePlatby(parovanieIBAN As String, parovanieCiastka As Decimal, lTypPlatby As EcoSun.Data.eTypPlatbySaldo) As Boolean
			Dim ressult As Boolean = False
			Dim bankovyUcet As tBankovyUcet
			Dim lOrganizacia As tOrganizacia = Nothing
			Dim lKmen As ObneDor.EcoSun.Data.tKmen

			bankovyUcet = (CType(uow, DevExpress.Xpo.Session).FindObject(Of EcoSun.Data.tBankovyUcet)(CriteriaOperator.Parse("IBAN = ?", parovanieIBAN)))
			If bankovyUcet IsNot Nothing Then
				lOrganizacia = bankovyUcet.Organizacia
				If lOrganizacia IsNot Nothing Then
					'skus ju parovat
					NajdiDokladPlatitela(lOrganizacia, parovanieCiastka, lTypPlatby)
				Else
					lKmen = bankovyUcet.Kmen
				End If
			End If

			Return ressult
		End Function

		''' <summary>
		''' Allocates a payment across the organization's balances of the given payment type where
		''' paid is below prescribed. Balances are sorted newest first. With a payment of 500, a
		''' first balance of 100 (paid 0) gets 100 and 400 remains. A next balance of 300 gets 300
		''' and 100 remains. That last 100 is then added to the latest payment item, making it 400.
		''' </summary>
		Private Function NajdiDokladPlatitela(lOrganizacia As tOrganizacia, saldoCiastka As Decimal, lTypPlatby As EcoSun.Data.eTypPlatbySaldo) As tSaldo
			'ziskat vsetky doklady organizacie a zladit ich s uhradami

			Dim retVal As tSaldo = Nothing

			Dim listObjects As New XPCollectionSun
			Dim listSorting As New DevExpress.Xpo.SortingCollection

			Dim saldoPol As ObneDor.EcoSun.Data.tSaldoPol = Nothing
			Dim zostatokNedoplatok As Decimal = 0

			listSorting.Add(New DevExpress.Xpo.SortProperty("Organizacia", DevExpress.Xpo.DB.SortingDirection.Ascending))
			listSorting.Add(New DevExpress.Xpo.SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Descending))
			listObjects = New XPCollectionSun(uow, GetType(ObneDor.EcoSun.Data.tSaldo), CriteriaOperator.Parse("Organizacia = ? AND TypPlatby = ? AND Uhrada < Predpis", lOrganizacia, lTypPlatby))

			If listObjects.Count > 0 Then
				listObjects.Sorting = listSorting
				For Each saldo As ObneDor.EcoSun.Data.tSaldo In listObjects
					' Only balances whose already paid part is below the remaining payment are
					' considered.
					If saldo.Uhrada < saldoCiastka Then
						zostatokNedoplatok = CDec(saldo.Predpis - saldo.Uhrada - saldoCiastka)
						If zostatokNedoplatok < 0 Then
							'REM prva platba 
							'REM Predpis      100
							'REM Uhrada         0
							'REM SaldoCiastka 500
							'REM Rozdiel			 -400
							saldoCiastka = saldoCiastka - (saldo.Predpis - saldo.Uhrada)
							saldoPol = VytvorSaldoPol(saldo, saldo.Predpis - saldo.Uhrada)
						Else
							'REM prva platba       100
							'REM Uhrada                0
							'REM SaldoCiastka          50
							'REM Rozdiel			      50
							saldoPol = VytvorSaldoPol(saldo, saldoCiastka)

							saldoCiastka = 0
							Exit For
						End If
					End If
				Next
				If saldoPol IsNot Nothing Then
					' A negative remainder means money was left after the last balance. It is
					' added to the most recent payment item, so the full amount is booked.
					If zostatokNedoplatok < 0 Then
						'REM pridaj spat to co uz donaslo aj na dalsie neuhradene faktury aj ked caka reklamaciu
						saldoPol.Uhrada = saldoPol.Uhrada + (zostatokNedoplatok * (-1))
						saldoPol.SaveAndCommit()
					End If
				End If
			End If

			Return retVal
		End Function

		''' <summary>
		''' Finds a document kind by code or by name. If none exists, it creates one and commits it
		''' right away, outside the final commit of the import.
		''' </summary>
		Private Function DajDruhUctDokladuPodlaKodu(druhDokladuKod As String, druhDokladuNazov As String) As ObneDor.EcoSun.Data.tDruhUctDokladu
			'kedze neposiela kod dokladu vytvorime si vlastne 
			Dim druhUctDokl As ObneDor.EcoSun.Data.tDruhUctDokladu

			druhUctDokl = CType(uow, DevExpress.Xpo.Session).FindObject(Of ObneDor.EcoSun.Data.tDruhUctDokladu)(CriteriaOperator.Parse("Druh = ? Or Nazov = ?", druhDokladuKod, druhDokladuNazov))
			If druhUctDokl Is Nothing Then
				druhUctDokl = New ObneDor.EcoSun.Data.tDruhUctDokladu(uow)
				druhUctDokl.Druh = druhDokladuKod
				druhUctDokl.Nazov = druhDokladuNazov
				druhUctDokl.SaveAndCommit()
			End If

			Return druhUctDokl
		End Function
		''' <summary>
		''' Resolves a cash-journal agenda from an IBAN in three steps: exact match, then the same
		''' IBAN with spaces removed and in upper case, then the bank account part derived from the
		''' IBAN. Returns Nothing for an empty IBAN.
		''' </summary>
		Public Function DajBankuPodlaIBAN(iban As String) As ObneDor.EcoSun.Data.tAgendaPenaznyDennik
			Dim lResult As ObneDor.EcoSun.Data.tAgendaPenaznyDennik

			If iban.IsEmpty Then Return Nothing

			Dim id As String

			Dim cleanIban As String = iban.Replace(" ", String.Empty).Trim.ToUpperInvariant
			lResult = CType(uow, DevExpress.Xpo.Session).FindObject(Of ObneDor.EcoSun.Data.tAgendaPenaznyDennik)(DevExpress.Data.Filtering.CriteriaOperator.Parse("BankaIBAN = ?", iban))
			If lResult Is Nothing Then
				If cleanIban <> iban Then
					lResult = CType(uow, DevExpress.Xpo.Session).FindObject(Of ObneDor.EcoSun.Data.tAgendaPenaznyDennik)(DevExpress.Data.Filtering.CriteriaOperator.Parse("BankaIBAN = ?", cleanIban))
				End If
			End If

			If lResult Is Nothing Then
				' Minimum length before deriving the account: 24 by default, 20 for AT, 25 for FR
				' and 22 for DE. A cleaned AT IBAN of 19 characters therefore returns Nothing
				' without the derived lookup.
				Dim ibanLenght As Integer = 24
				Dim prvych2Znakov As String = Left(cleanIban, 2)
				Select Case prvych2Znakov
					Case "AT"
						ibanLenght = 20
					Case "FR"
						ibanLenght = 25
					Case "DE"
						ibanLenght = 22
				End Select
				If cleanIban.Length < ibanLenght Then Return Nothing
				id = ObneDor.Fw.Base.IbanUctu.VratUcetBankyPodlaIban(cleanIban)
				lResult = CType(uow, DevExpress.Xpo.Session).FindObject(Of ObneDor.EcoSun.Data.tAgendaPenaznyDennik)(CriteriaOperator.Parse("BankaUcet = ?", id))
			End If

			Return lResult
		End Function

		''' <summary>
		''' True when any journal document of the given agenda already uses this number.
		''' </summary>
		Private Function CisloDokladuExistuje(parBanka As ObneDor.EcoSun.Data.tAgendaPenaznyDennik, cislo As Long) As Boolean
			Return uow.Query(Of EcoSun.Data.tPenaznyDennikDoklad).
				Any(Function(d) d.AgendaDennik Is parBanka AndAlso d.CisloDokladu = cislo)
		End Function

		''' <summary>
		''' Returns the highest document number of the agenda plus one. If the aggregate comes back
		''' as Nothing, CLng turns it into 0 and the result is 1.
		''' </summary>
		Private Function DajPosledneCisloVypisu(parBanka As ObneDor.EcoSun.Data.tAgendaPenaznyDennik) As Long
			Dim result As Long = 0
			Dim lCriteria As CriteriaOperator = CriteriaOperator.Parse("[AgendaDennik] = ? ", parBanka)


			Dim vysledok As Object = CType(uow, DevExpress.Xpo.Session).Evaluate(Of ObneDor.EcoSun.Data.tPenaznyDennikDoklad)(CriteriaOperator.Parse("Max(CisloDokladu)"), lCriteria)

			result = CLng(vysledok) + 1

			Return result
		End Function

		''' <summary>
		''' Returns the highest item number in the document. This is used as the offset for new
		''' items. CShort limits the value to the Short range.
		''' </summary>
		Private Function DajPosledneCisloPolozky(parVypis As ObneDor.EcoSun.Data.tPenaznyDennikDoklad) As Integer
			Dim result As Integer = 0
			Dim lCriteria As CriteriaOperator = CriteriaOperator.Parse("[DennikDoklad] = ? ", parVypis)

			Dim vysledok As Object = CType(uow, DevExpress.Xpo.Session).Evaluate(Of ObneDor.EcoSun.Data.tPenaznyDennik)(CriteriaOperator.Parse("Max(Polozka)"), lCriteria)
			result = CShort(vysledok)
			Return result
		End Function

		Private Function VytvorBankovyDoklad() As ObneDor.EcoSun.Data.tPenaznyDennikDoklad
			Dim LBankovyDoklad As ObneDor.EcoSun.Data.tPenaznyDennikDoklad
			Dim txt As String
			Dim ciastka As Decimal
			Dim cisloVypisu As String = String.Empty
			Dim LAgendaDennik As tAgendaPenaznyDennik
			LAgendaDennik = DajBankuPodlaIBAN(lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN", 0))

			' With incremental numbering, the document of the same agenda whose date month equals
			' the statement start month is reused. Otherwise a new document is created.
			If LAgendaDennik IsNot Nothing And LAgendaDennik.PrirastkoveCislovanie Then
				LBankovyDoklad = CType(uow, DevExpress.Xpo.Session).FindObject(Of EcoSun.Data.tPenaznyDennikDoklad)(CriteriaOperator.Parse("AgendaDennik=? And GetMonth(Datum)=?",
																																DajBankuPodlaIBAN(lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN", 0)),
																																Convert.ToDateTime(lXml.GetElementValueByPath("//Stmt/FrToDt/FrDtTm", 0)).Month))
				If LBankovyDoklad Is Nothing Then
					LBankovyDoklad = New ObneDor.EcoSun.Data.tPenaznyDennikDoklad(uow)
				End If
			Else
				LBankovyDoklad = New ObneDor.EcoSun.Data.tPenaznyDennikDoklad(uow)
			End If
			LBankovyDoklad.Datum = Convert.ToDateTime(lXml.GetElementValueByPath("//Stmt/FrToDt/FrDtTm", 0))
			Dim lPosObdobie As Integer
			' In a calendar fiscal year, the period is the month of the date. Otherwise it is
			' looked up from the date, and set to 0 when no period matches.
			If uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
				LBankovyDoklad.ObdobieMesiac = LBankovyDoklad.Datum.Month
			Else
				If uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(LBankovyDoklad.Datum, lPosObdobie) Then
					LBankovyDoklad.ObdobieMesiac = lPosObdobie
				Else
					LBankovyDoklad.ObdobieMesiac = 0
				End If
			End If

			' A reused document keeps its number. A new one takes the statement's legal sequence
			' number when present.
			If LBankovyDoklad.CisloDokladu = 0 Then
				cisloVypisu = lXml.GetElementValueByPath("//Stmt/LglSeqNb", 0)

				If cisloVypisu <> String.Empty Then
					LBankovyDoklad.CisloDokladu = Convert.ToInt64(cisloVypisu)
				Else
					LBankovyDoklad.CisloDokladu = 0
				End If
			End If

			LBankovyDoklad.AgendaDennik = DajBankuPodlaIBAN(lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN", 0))
			LBankovyDoklad.DruhDokladu = LBankovyDoklad.AgendaDennik.PrijemDruhDokladu

			' A missing or already used number is replaced by the next free one. For example, if
			' number 15 exists and the agenda's highest number is 20, the document gets 21.
			If LBankovyDoklad.CisloDokladu = 0 Or CisloDokladuExistuje(LBankovyDoklad.AgendaDennik, LBankovyDoklad.CisloDokladu) Then
				LBankovyDoklad.CisloDokladu = DajPosledneCisloVypisu(LBankovyDoklad.AgendaDennik)
			End If

			txt = lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlCdtNtries/Sum", 0)
			If Not String.IsNullOrEmpty(txt) Then
				txt = txt.Replace(".", ",")
				ciastka = CDec(txt)
				' Totals go into the foreign-currency fields for a foreign-currency agenda, and
				' into the domestic fields otherwise.
				If LBankovyDoklad.AgendaDennik.Devizova Then
					LBankovyDoklad.PrijemCM = ciastka
				Else
					LBankovyDoklad.Prijem = ciastka
				End If
			End If

			txt = lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlDbtNtries/Sum", 0)
			If Not String.IsNullOrEmpty(txt) Then
				txt = txt.Replace(".", ",")
				ciastka = CDec(txt)
				If LBankovyDoklad.AgendaDennik.Devizova Then
					LBankovyDoklad.VydajCM = ciastka
				Else
					LBankovyDoklad.Vydaj = ciastka
				End If
			End If
			' Saved without committing, so ImportujVypis can still drop it.
			LBankovyDoklad.Save()
			ppcisloDokladu = LBankovyDoklad.CisloDokladu
			Return LBankovyDoklad
		End Function

		''' <summary>
		''' Creates one journal item from the Ntry at index poradiePolozky. pocetPoloziek is the
		''' existing highest item number, so item numbers continue after it. For example, if 5 items
		''' exist, index 2 becomes item 8. Returns Nothing when a foreign-currency agenda has no
		''' rate.
		''' </summary>
		Private Function VytvorBankovyDokladPol(poradiePolozky As Integer, kreditDebet As String, ciastka As Decimal,
										  bankovyDoklad As ObneDor.EcoSun.Data.tPenaznyDennikDoklad,
										  pocetPoloziek As Integer) As ObneDor.EcoSun.Data.tPenaznyDennik

			Dim polozkaVypisu As ObneDor.EcoSun.Data.tPenaznyDennik
			Dim iban As String = String.Empty
			Dim bicssi As String = String.Empty
			Dim nazovUctu As String = String.Empty
			Dim SSI As String = String.Empty

			Dim platitel As String = String.Empty
			Dim prijemca As String
			Dim i As Integer = 0
			Dim zostatokPlatitela As String = String.Empty
			Dim valueDate As String = String.Empty
			Dim createDate As String = String.Empty
			Dim delimiters() As Char = {CType("/", Char)}
			Dim splt() As String
			Dim inputCurrency As String
			Dim outputCurrency As String
			Dim exchangeRate As String
			Dim courseVal As Decimal
			Dim OriginAmount As String
			Dim OriginVal As Decimal

			polozkaVypisu = New ObneDor.EcoSun.Data.tPenaznyDennik(uow)
			polozkaVypisu.DennikDoklad = bankovyDoklad
			polozkaVypisu.UplatnenieDPH = eJuUplatnenieDPH.NEurceny
			polozkaVypisu.Polozka = poradiePolozky + 1
			polozkaVypisu.Polozka = pocetPoloziek + poradiePolozky + 1

			' The recipient text is the proprietary reference type followed by the reference
			' itself.
			prijemca = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/Refs/Prtry/Tp")
			prijemca = prijemca & lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/Refs/Prtry/Ref")

			polozkaVypisu.Komu = prijemca

			SSI = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/Refs/EndToEndId")
			' The variable symbol is taken from the "/"-separated EndToEndId segment starting with
			' "VS", cut to 25 characters. For "/VS0012345/SS1", the value is "0012345". If the
			' global setting is on, leading zeros are removed, giving "12345".
			splt = SSI.Split(delimiters)
			If splt.Length > 0 Then
				For i = 0 To splt.Length - 1
					If splt(i).Length > 1 Then
						If splt(i).Substring(0, 2) = "VS" Then
							polozkaVypisu.VS = Left(splt(i).Substring(2, splt(i).Length - 2), 25)
							If CType(uow.AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalPu.Odstranit0zVS Then
								polozkaVypisu.VS = Left(polozkaVypisu.VS.TrimStart("0"c), 25)
							End If
						End If
					End If
				Next
			End If

			' For a domestic agenda, the instructed original amount is read, and the exchange rate
			' is read only when the source and target currencies differ.
			If Not bankovyDoklad.AgendaDennik.Devizova Then
				OriginAmount = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/AmtDtls/InstdAmt/Amt")
				If Not String.IsNullOrEmpty(OriginAmount) Then
					OriginAmount = OriginAmount.Replace(".", ",")
					OriginVal = CDec(OriginAmount)
				End If
				inputCurrency = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/AmtDtls/CntrValAmt/CcyXchg/SrcCcy")
				outputCurrency = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/AmtDtls/CntrValAmt/CcyXchg/TrgtCcy")
				If inputCurrency <> outputCurrency Then
					exchangeRate = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/AmtDtls/CntrValAmt/CcyXchg/XchgRate")
					If Not String.IsNullOrEmpty(exchangeRate) Then
						exchangeRate = exchangeRate.Replace(".", ",")
						courseVal = CDec(exchangeRate)
					End If
				End If
			End If

			' For debits the partner is the creditor, so the name, account, IBAN and BIC come from
			' the creditor elements. When no IBAN is present, the other account id is used.
			If kreditDebet = "DBIT" Then
				platitel = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/Cdtr/Nm")
				nazovUctu = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/CdtrAcct/Nm")
				zostatokPlatitela = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/InitgPty/Nm")
				iban = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/CdtrAcct/Id/IBAN")
				If iban = String.Empty Then iban = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/CdtrAcct/Id/Othr/Id")
				bicssi = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdAgts/CdtrAgt/FinInstnId/BIC")

				If courseVal <> 0 And OriginVal <> 0 Then
					polozkaVypisu.VydajCM = OriginVal
				End If

			End If

			' For credits the partner is the debtor. The foreign original amount is stored
			' whenever a rate was read.
			If kreditDebet = "CRDT" Then
				platitel = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/Dbtr/Nm")
				nazovUctu = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/DbtrAcct/Nm")
				zostatokPlatitela = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/InitgPty/Nm")
				iban = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/DbtrAcct/Id/IBAN")
				If iban = String.Empty Then iban = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/DbtrAcct/Id/Othr/Id")
				bicssi = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdAgts/DbtrAgt/FinInstnId/BIC")

				If courseVal <> 0 Then
					polozkaVypisu.PrijemCM = OriginVal
				End If
			End If

			' ak to bola poplatkova transakcia nazov tejto transakcie sa zalepi do nazvu uctu
			SSI = "90000801101"
			SSI = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/BkTxCd/Prtry/Cd")
			' For the three listed proprietary transaction codes, the code is appended to the
			' account name, and so it also appears in the note.
			If SSI = "90000801101" Or SSI = "90000801103" Or SSI = "90000801104" Then
				nazovUctu = nazovUctu & lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/BkTxCd/Prtry/Cd")
			End If
			'k jednotlivym transakciam sa len pripocitava dalsie data
			If Not String.IsNullOrEmpty(platitel) Then platitel = platitel & " - "
			platitel = platitel & lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/AddtlTxInf")
			Dim poznamka As String

			Dim paymentDetails As String = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RmtInf/Ustrd")

			poznamka = platitel & " " & nazovUctu & " " & zostatokPlatitela & " " & paymentDetails

			' Notes longer than 100 characters are cut to their first 99.
			If poznamka.Length > 100 Then
				polozkaVypisu.Poznamka = poznamka.Substring(0, 99)
			Else
				polozkaVypisu.Poznamka = platitel & " " & nazovUctu & " " & zostatokPlatitela & " " & paymentDetails
			End If

			'vysledkom bude, ze VS bude z tejto casti
			'VS sa vypocita prvy a ak bude empty tak sa vypocita druha polozka
			If polozkaVypisu.VS = String.Empty Or polozkaVypisu.VS Is Nothing Then
				If paymentDetails IsNot Nothing Then
					If paymentDetails.Length > 25 Then
						polozkaVypisu.VS = paymentDetails.Substring(0, 25)
					Else
						polozkaVypisu.VS = paymentDetails
					End If
				End If
			End If
			polozkaVypisu.IBANPartnera = iban
			polozkaVypisu.SwiftPartnera = bicssi
			' The partner organization is taken from a stored bank account with the same IBAN. If
			' there is none, it falls back to an organization whose name equals the account name.
			If Not ObneDor.Fw.Base.ExtensionsString.IsEmpty(iban) Then
				Dim lBankovyUcet As ObneDor.EcoSun.Data.tBankovyUcet
				lBankovyUcet = CType(uow, DevExpress.Xpo.Session).FindObject(Of EcoSun.Data.tBankovyUcet)(CriteriaOperator.Parse("IBAN=?", iban))
				If lBankovyUcet IsNot Nothing Then
					polozkaVypisu.Organizacia = lBankovyUcet.Organizacia
				Else
					Dim lOrgWithName As ObneDor.EcoSun.Data.tOrganizacia = CType(uow, DevExpress.Xpo.Session).FindObject(Of EcoSun.Data.tOrganizacia)(CriteriaOperator.Parse("Nazov=?", nazovUctu))
					If lOrgWithName IsNot Nothing Then
						polozkaVypisu.Organizacia = lOrgWithName
					End If
				End If
			End If
			If ObneDor.Fw.Base.ExtensionsString.IsEmpty(polozkaVypisu.Komu) Then
				polozkaVypisu.Komu = nazovUctu
			End If

			' The item date is the value date, otherwise the booking date, otherwise today.
			valueDate = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "ValDt/Dt")

			If valueDate.IsEmpty Then
				valueDate = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "BookgDt/Dt")
				If valueDate.IsEmpty Then
					polozkaVypisu.Datum = Now.Date
				Else
					polozkaVypisu.Datum = CType(lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "BookgDt/Dt"), Date)
				End If
			Else
				polozkaVypisu.Datum = CType(lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "ValDt/Dt"), Date)
			End If

			valueDate = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "ValDt/Dt")
			createDate = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "BookgDt/Dt")

			' Setting value 1 forces the booking date and value 2 forces the value date, each only
			' when that date is present.
			If CType(uow.AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalJu.NastavitDatumSEPA = 1 And createDate.IsNotEmpty Then
				polozkaVypisu.Datum = CDate(createDate)
			ElseIf CType(uow.AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalJu.NastavitDatumSEPA = 2 And valueDate.IsNotEmpty Then
				polozkaVypisu.Datum = CDate(valueDate)
			End If

			If bankovyDoklad.AgendaDennik.Devizova Then
				' Without a rate, the import of a foreign-currency item is blocked with a message.
				' Nothing is returned, so the caller marks the whole import as failed.
				If polozkaVypisu.Kurz = 0I Then
					Info.Zakaz($"Nie je možné importovať bankový výpis, chýba kurz {polozkaVypisu.Mena.KodMeny} pre {polozkaVypisu.Datum}")

					Return Nothing
				End If
				' The sign set in ImportujVypis decides the field: positive goes to income,
				' negative goes to expense as a positive number.
				If ciastka > 0 Then
					polozkaVypisu.PrijemCM = ciastka
				Else
					polozkaVypisu.VydajCM = ciastka * (-1)
				End If
			Else
				If ciastka > 0 Then
					polozkaVypisu.Prijem = ciastka
				Else
					polozkaVypisu.Vydaj = ciastka * (-1)
				End If
			End If

			polozkaVypisu.Save()
			Return polozkaVypisu

		End Function

		''' <summary>
		''' Creates a payment item for the balance with the given amount. It copies the currency and
		''' rate, records this class's type name and the balance Oid as the source, and commits at
		''' once.
		''' </summary>
		Private Function VytvorSaldoPol(saldo As ObneDor.EcoSun.Data.tSaldo, uhrada As Decimal) As ObneDor.EcoSun.Data.tSaldoPol
			Dim saldoPol As ObneDor.EcoSun.Data.tSaldoPol

			saldoPol = New ObneDor.EcoSun.Data.tSaldoPol(uow)
			saldoPol.Typ = eSaldoPolTyp.Úhrada
			saldoPol.Uhrada = uhrada
			saldoPol.Mena = saldo.Mena
			saldoPol.Kurz = saldo.Kurz
			saldoPol.CudziaMena = saldo.CudziaMena
			saldoPol.Datum = Today
			saldoPol.OidZdroj = saldo.Oid
			saldoPol.Tabulka = Me.GetType.ToString()
			saldoPol.RokZdroja = CType(uow.AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).ROT.AppRok.Rok
			saldoPol.Saldo = saldo
			saldoPol.SaveAndCommit()

			Return saldoPol
		End Function

		''' <summary>
		''' Uklada pôvodný xml file do archívnej zložky za účelom uchovania
		''' </summary>
		''' <remarks>Kontroluje či existuje adresár ARCHIV. Ak neex tak ho vytvorí. Overí či súbor archívnej zložke. Ak neex tak ho nakopíruje. Ak je na zozname aj pri nakopírovali tak odstráni súbor zo zložky</remarks>
		Private Sub ProcessFile(filePathName As String, targetFileName As String)
			' Copies the source file into an ARCHIV subfolder unless a file of that name is
			' already there, then always deletes the original.
			Dim LDir As String
			LDir = System.IO.Path.Combine(filePathName, "ARCHIV")
			If Not My.Computer.FileSystem.DirectoryExists(LDir) Then My.Computer.FileSystem.CreateDirectory(LDir)
			If Not My.Computer.FileSystem.FileExists(System.IO.Path.Combine(LDir, targetFileName)) Then My.Computer.FileSystem.CopyFile(System.IO.Path.Combine(filePathName, targetFileName), System.IO.Path.Combine(LDir, targetFileName))
			My.Computer.FileSystem.DeleteFile(System.IO.Path.Combine(filePathName, targetFileName))

			If lVsuboreViacVypisov Then
				Return
			Else
				Info.Vystraha("Bankový výpis bol naimportovaný pod číslom " & ppcisloDokladu.ToString() & ".", "Súbor odložený do " & System.IO.Path.Combine(LDir, targetFileName))
			End If

		End Sub

		''' <summary>
		''' Closing the writer flushes the log before it is opened with the shell's associated
		''' program.
		''' </summary>
		Public Sub UkazVyslednySubor()
			writerTXT.Close()
			If showAfterCreate Then
				Dim lProcess As New System.Diagnostics.Process
				lProcess.StartInfo.UseShellExecute = True
				lProcess.StartInfo.FileName = resultFileName
				lProcess.Start()
			End If
		End Sub

	End Class
End Namespace
