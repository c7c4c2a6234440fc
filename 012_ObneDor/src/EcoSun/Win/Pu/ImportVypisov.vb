' Imports a bank statement XML file (the report calls it a SEPA statement) into one bank document
' and its items, all inside a single unit of work, and writes a UTF-8 text report of the run. The
' constructor loads and prepares the XML, then opens the report under a free file name and writes
' the statement-level header. ImportujVypis then builds or reuses the header document, creates one
' item per statement entry and validates each one. Any failed item shows the report and drops
' every change. Otherwise the changes are committed and the source file is moved to an ARCHIV
' subfolder. The report writer is opened in the constructor and closed only by UkazVyslednySubor.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
	''' <summary>
	''' Use one instance per imported file. The constructor has already written the report header,
	''' so ImportujVypis is called afterwards on the same instance.
	''' </summary>
	Public Class ImportVypisov

		''' <summary>
		''' Every lookup, new object, validation, commit and drop in this class goes through this
		''' one unit of work. A failed import can therefore discard the header document and all its
		''' items together.
		''' </summary>
		Private uow As UnitOfWorkSun
		Private fileName As String
		''' <summary>
		''' Holds the parsed statement. Every path lookup below reads from it, using a zero-based
		''' occurrence index to pick among repeated elements.
		''' </summary>
		Public lXml As XMLHelper
		''' <summary>
		''' Set only when the per-user report directory cannot be created. In that case
		''' InitializeTXT returns before opening the writer or writing the header.
		''' </summary>
		Public Nepokracuj As Boolean
        Private tempUserDirectory As String
        ''' <summary>
        ''' Opened in InitializeTXT and closed only in UkazVyslednySubor.
        ''' </summary>
        Private writerTXT As IO.StreamWriter
        ''' <summary>
        ''' Passing False to UTF8Encoding writes the report without a byte order mark.
        ''' </summary>
        Private utf8WithoutBom As New Text.UTF8Encoding(False)
        ''' <summary>
        ''' Decides whether UkazVyslednySubor opens the finished report through the shell.
        ''' </summary>
        Private showAfterCreate As Boolean
		''' <summary>
		''' Starts as the bare base name and becomes a full path inside InitializeTXT. The suffix
		''' logic there relies on the 12-character length of "ImportVypisu".
		''' </summary>
		Private resultFileName As String = "ImportVypisu.txt"
		''' <summary>
		''' When True, ProcessFile skips its confirmation message. This allows several statements to
		''' be imported without a prompt after each one.
		''' </summary>
		Private lVsuboreViacVypisov As Boolean = False

		''' <summary>
		''' The XML must be loaded before InitializeTXT, because that method immediately writes the
		''' header from statement fields. The call (True, False) means the report is shown on
		''' failure and a numbered file name is chosen instead of overwriting.
		''' </summary>
		Public Sub New(ByVal lUow As UnitOfWorkSun, ByVal lFileName As String, Optional VsuboreViacVypisov As Boolean = False)
			uow = lUow
			fileName = lFileName

			Dim fi As New IO.FileInfo(fileName)
			lXml = New XMLHelper(fileName, IO.Path.Combine(fi.DirectoryName, "Sprac_" & fi.Name))
			' Done before any lookup, because all later paths are unprefixed, such as
			' //Stmt/Acct/Id/IBAN.
			lXml.RemoveNamespaces()
			lVsuboreViacVypisov = VsuboreViacVypisov

			InitializeTXT(True, False)
		End Sub
		Private Sub InitializeTXT(ByVal lShowAfterCreate As Boolean, ByVal lNeprepisuj As Boolean)

			showAfterCreate = lShowAfterCreate

			' The report directory depends on the logged-in user's login name, so each user gets
			' their own set of report files.
			tempUserDirectory = CType(uow.AplikaciaData, AplikaciaBase).Cesty.UsersDir("ImportVypisov", False, CType(uow.AplikaciaData.AktualnyUzivatel, tUzivatelBase).LoginMeno, "", False)
			If Not Subory.AdresarKontrolaVytvor(tempUserDirectory, True) Then
				Nepokracuj = True
				Exit Sub
			End If

			' Picks the first report name not yet taken. If ImportVypisu.txt exists, Substring(12)
			' is ".txt", which does not start with "_", so index becomes 1 and the name becomes
			' ImportVypisu_1.txt. If that exists too, Substring(12) is "_1.txt", the last dot is
			' at 2, cast becomes "1", and the next name is ImportVypisu_2.txt.
			If Not lNeprepisuj Then
				Dim cast As String
				Dim indextext As Integer
				Dim index As Integer = 0
				Dim vysledokVypisu As String = resultFileName
				Do While My.Computer.FileSystem.FileExists(IO.Path.Combine(tempUserDirectory, vysledokVypisu))
					cast = vysledokVypisu.Substring(12)
					If cast.Substring(0, 1) = "_" Then
						indextext = cast.LastIndexOf("."c)
						If indextext > 0 Then cast = cast.Substring(1, indextext - 1)
						If IsNumeric(cast) Then
							index = CInt(cast) + 1
						End If
					Else
						index = 1
					End If
					vysledokVypisu = "ImportVypisu" & "_" & index & ".txt"
                Loop
                ' index stays 0 only when the base name was free, and then the base name is kept.
                If index > 0 Then resultFileName = vysledokVypisu
			End If

			resultFileName = IO.Path.Combine(tempUserDirectory, resultFileName)
            ' Opened with append False, so the file is created or truncated. The header is written
            ' straight after.
            writerTXT = My.Computer.FileSystem.OpenTextFileWriter(resultFileName, False, utf8WithoutBom)

			ZapisUdajeZVypisu()

		End Sub
		''' <summary>
		''' Writes the statement header into the report from the first occurrence of each summary
		''' element. The values are copied as text, except for the computed difference.
		''' </summary>
		Private Sub ZapisUdajeZVypisu()
			Dim HlavickaCreDtTm As String = lXml.GetElementValueByPath("//Stmt/CreDtTm", 0)
			Dim HlavickaIBAN As String = lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN", 0)
			Dim banka As tBanka = DajBankuPodlaIBAN(HlavickaIBAN)

			writerTXT.Write("Import SEPA výpisu zo dňa " & HlavickaCreDtTm & "   používateľ : " & CType(uow.AplikaciaData.AktualnyUzivatel, tUzivatelBase).LoginMeno)
			writerTXT.WriteLine()
			writerTXT.Write("Importovaný súbor : " & """" & fileName & """")
			writerTXT.WriteLine()
			writerTXT.WriteLine()

			writerTXT.Write("Identifikácia účtu prijímateľa :")
			writerTXT.WriteLine()
			If banka IsNot Nothing Then
				writerTXT.Write("Banka č. : " & banka.Cislo & "     ")
				writerTXT.Write("Názov banky : " & banka.Nazov)
				writerTXT.WriteLine()
			End If

			writerTXT.Write("IBAN : " & HlavickaIBAN & "     ")
			writerTXT.Write("Názov účtu : " & lXml.GetElementValueByPath("//Stmt/Acct/Nm", 0))
			writerTXT.WriteLine()
			writerTXT.Write("Počiatočný stav účtu : " & lXml.GetElementValueByPath("//Stmt/Bal/Amt", 0) & "     ")
			' Opening and closing balances are taken as the first and second Bal/Amt in the file,
			' so their order in the XML decides which is which.
			writerTXT.Write("Konečný stav účtu : " & lXml.GetElementValueByPath("//Stmt/Bal/Amt", 1) & "     ")
			writerTXT.Write("Rozdiel : " & lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlNtries/TtlNetNtryAmt", 0))
			writerTXT.WriteLine()
			writerTXT.WriteLine()

			Dim pocetPrijatychDokladov As String = lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlNtries/NbOfNtries", 0)
			Dim pocetPrijatychPlatieb As String = lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlCdtNtries/NbOfNtries", 0)
			Dim pocetOdoslanychPlatieb As String = lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlDbtNtries/NbOfNtries", 0)

			writerTXT.Write("Informácie o platbách :")
			writerTXT.WriteLine()
			writerTXT.Write("Počet transakcií : " & pocetPrijatychDokladov & "     ")
			writerTXT.Write("Počet prijatých platieb : " & pocetPrijatychPlatieb & "     ")
			writerTXT.Write("Počet odoslaných platieb : " & pocetOdoslanychPlatieb)
			writerTXT.WriteLine()
			writerTXT.Write("Suma prijatých platieb : " & lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlCdtNtries/Sum", 0) & "     ")
			writerTXT.Write("Suma odoslaných platieb : " & lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlDbtNtries/Sum", 0) & "     ")

			Dim prijateSuma As String = lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlCdtNtries/Sum", 0)
			Dim odoslaneSuma As String = lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlDbtNtries/Sum", 0)
			' The difference is printed only when both sums are present. The dot is swapped for a
			' comma before CDec, so parsing follows a comma-decimal culture: "1250.50" becomes
			' "1250,50", which is 1250.50.
			If Not odoslaneSuma.IsEmpty() And Not prijateSuma.IsEmpty() Then
				Dim prijatas As Decimal = CDec(prijateSuma.Replace(".", ","))
				Dim odoslas As Decimal = CDec(odoslaneSuma.Replace(".", ","))
				writerTXT.Write("Rozdiel platieb : " & (prijatas - odoslas))
			End If

			writerTXT.WriteLine()
			writerTXT.WriteLine()
        End Sub
		''' <summary>
		''' Writes one report line per accepted item. poradoveCislo is the zero-based entry index,
		''' so it is printed plus one.
		''' </summary>
		Private Sub ZapisUdajePolozky(ByVal poradoveCislo As Integer, ByVal kreditDebet As String, ByVal iban As String, ByVal ciastka As Decimal, ByVal poznamka As String)
			writerTXT.Write("Pč. : " & (poradoveCislo + 1).ToString & "    ")
			writerTXT.Write("Kredit/Debet : " & kreditDebet & "    ")
			writerTXT.Write("IBAN : " & iban & "    ")
			writerTXT.Write("Čiastka : " & ciastka & "    ")
			writerTXT.Write("Poznámka : " & poznamka)
			writerTXT.WriteLine()
		End Sub

		''' <summary>
		''' Returns the bank document on success. It returns Nothing when the header is refused (an
		''' already posted document) or when any item fails, and in the item-failure case all
		''' pending changes are dropped.
		''' </summary>
		Public Function ImportujVypis() As tBankovyDoklad

			Dim bankovyDoklad As tBankovyDoklad = VytvorBankovyDoklad()
			If bankovyDoklad Is Nothing Then Return Nothing

			Dim bankovyDokladPol As tBankovyDokladPol
            Dim bankovyDokladPol_TEMP As tBankovyDokladPol
            Dim suma As Decimal
			Dim lTmp As String
			Dim pocetTransakcii As Integer = 0
			Dim poradieTransakcie As Integer = 0
            Dim poradieTransakcieNtryRef As Integer = 0
            ' Highest existing item number in the document. Items appended to a reused monthly
            ' document continue after it rather than restarting at 1.
            Dim predaneCislo As Integer = DajPosledneCisloPolozky(bankovyDoklad)
            Dim CdtDbtInd As String
			Dim iban2 As String
            Dim chybaImp As Boolean
			Dim NtryRef As String = ""
			Dim lTmpNtry As String
			Dim sumaNtry As Decimal

			' Number of entries to walk. If the total count is missing, it is the credit count
			' plus the debit count; for example, 3 credits and 2 debits give entries 0 to 4.
			lTmp = lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlNtries/NbOfNtries", 0)
			If lTmp.IsEmpty() Then
				Dim prijateDoklady As Integer = CInt(lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlCdtNtries/NbOfNtries", 0))
                Dim odoslaneDoklady As Integer = CInt(lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlDbtNtries/NbOfNtries", 0))
                pocetTransakcii = prijateDoklady + odoslaneDoklady
			Else
				pocetTransakcii = CInt(lTmp)
            End If

            For poradieTransakcie = 0 To pocetTransakcii - 1

                ' Only with this application setting, entries already imported into this document
                ' are skipped. An entry counts as imported when it matches on InstrId, document
                ' and signed amount.
                If uow.AplikaciaData.SpolocneAppData.Baz Then
                    NtryRef = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradieTransakcie, "NtryDtls/TxDtls/Refs/InstrId")

                    lTmpNtry = lXml.GetElementValueByPath("//Stmt/Ntry/Amt", poradieTransakcie)
                    If Not lTmpNtry.IsEmpty() Then
                        lTmpNtry = lTmpNtry.Replace(".", ",")
                        sumaNtry = CDec(lTmpNtry)

                        ' Any indicator other than CRDT makes the compared amount negative, so the
                        ' amount matches the sign stored on existing items.
                        If lXml.GetElementValueByPath("//Stmt/Ntry/CdtDbtInd", poradieTransakcie) <> "CRDT" Then
                            sumaNtry = sumaNtry * -1
                        End If

                    Else
                        sumaNtry = 0D
                    End If

                    If Not NtryRef.IsEmpty Then
                        'najprv skusime predana polozku vyhladat podla ciastky a kodu
                        bankovyDokladPol_TEMP = uow.FindObject(Of tBankovyDokladPol)(CriteriaOperator.Parse("NtryRef=? and BankovyDoklad=? and Ciastka=?",
                                              NtryRef, bankovyDoklad, sumaNtry))

                        If Not bankovyDokladPol_TEMP Is Nothing Then

                            ' Counts skipped entries so new item numbers stay contiguous. With 4
                            ' existing items and entries 0 and 1 skipped, entry 2 gets 4 + 2 + 1 −
                            ' 2 = 5.
                            poradieTransakcieNtryRef = poradieTransakcieNtryRef + 1
                            'polozka existuje, tak preskacem !!!!!!!!!!!!!!!!!!!!!!!!!!!!!!!!!!!!!!!!!!!
                            Continue For
                        End If
                    End If

                End If

                'ak polozka neexistuje tak pokracujeme v importe
                lTmp = lXml.GetElementValueByPath("//Stmt/Ntry/Amt", poradieTransakcie)
				' Amounts use a dot in the XML and are converted to a decimal comma before CDec.
				If Not lTmp.IsEmpty() Then
					lTmp = lTmp.Replace(".", ",")
					suma = CDec(lTmp)
				End If

                CdtDbtInd = lXml.GetElementValueByPath("//Stmt/Ntry/CdtDbtInd", poradieTransakcie)
                ' For a debit the amount is negated and the partner IBAN comes from the creditor
                ' account. For any other indicator it comes from the debtor account.
                If CdtDbtInd = "DBIT" Then
                    iban2 = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradieTransakcie, "NtryDtls/TxDtls/RltdPties/CdtrAcct/Id/IBAN")
					suma = suma * -1
				Else
					iban2 = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradieTransakcie, "NtryDtls/TxDtls/RltdPties/DbtrAcct/Id/IBAN")
                End If

                bankovyDokladPol = VytvorBankovyDokladPol(poradieTransakcie, CdtDbtInd, suma, bankovyDoklad, predaneCislo, poradieTransakcieNtryRef)

                ' Nothing comes back when a foreign-currency rate is missing. The loop continues
                ' so that every problem reaches the report before the import is abandoned.
                If bankovyDokladPol Is Nothing Then
                    chybaImp = True
                    Continue For
                End If

                ' Validation runs over the whole unit of work after each new item. A failing item
                ' is reported with its distinct messages and also causes the final drop.
                If Not uow.Validacia() Then
                    writerTXT.Write(String.Format("Pč. : {0}, položka {1} nespĺňa validačné pravidlá: {2}", poradieTransakcie + 1, bankovyDokladPol.Poznamka, String.Join(", ", uow.ZoznamValidacnychSprav?.Distinct)))
                    writerTXT.WriteLine()
                    chybaImp = True
                    Continue For
                Else
                    ZapisUdajePolozky(poradieTransakcie, CdtDbtInd, iban2, suma, bankovyDokladPol.Poznamka)
                End If

            Next

			' All-or-nothing: one failed item discards the header document and every item created
			' in this run.
			If chybaImp Then
				UkazVyslednySubor()
				uow.DropChanges()

				Return Nothing
			End If

			' The source file is archived only after a successful commit, so a failed import
			' leaves the file where it was.
			uow.CommitChanges()

			'preneseme súbor do archívu
			Dim fi As New IO.FileInfo(fileName)
			ProcessFile(fi.DirectoryName, fi.Name)

			Return bankovyDoklad
		End Function
		''' <summary>
		''' Looks up a bank account by IBAN. When the account belongs to an organisation, the amount
		''' is spread over that organisation's open balances by NajdiDokladPlatitela. An account
		''' linked only to a partner record is not matched.
		''' </summary>
		Private Function ParovaniePlatby(ByVal parovanieIBAN As String, ByVal parovanieCiastka As Decimal, ByVal lTypPlatby As eTypPlatbySaldo) As Boolean
			Dim jePrirad As Boolean = False

			Dim bankovyUcet As tBankovyUcet = uow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse("IBAN = ?", parovanieIBAN))
			Dim lOrg As tOrganizacia = Nothing

			If bankovyUcet IsNot Nothing Then
				lOrg = bankovyUcet.Organizacia
				If lOrg IsNot Nothing Then
					NajdiDokladPlatitela(lOrg, parovanieCiastka, lTypPlatby)
				Else
					Dim partner As tKmen = bankovyUcet.Kmen
					'v zálohách priraďovať na kmeň neumožňujeme
				End If
			End If

			Return jePrirad
		End Function

		''' <summary>
		''' Spreads a received amount over the organisation's balances of the given payment type
		''' that are not fully paid, newest first. For 150 against open amounts of 100 and 80, the
		''' first is paid 100 and the second 50. If only 100 were open, lTmp ends at −50 and the 50
		''' overflow is added to the last payment item, making it 150.
		''' </summary>
		Private Function NajdiDokladPlatitela(ByVal lOrganizacia As tOrganizacia, ByVal saldoCiastka As Decimal, ByVal lTypPlatby As eTypPlatbySaldo) As tSaldo
			Dim saldo As tSaldo = Nothing

			Dim xpcSal As New XPCollectionSun()
			Dim srtSal As New SortingCollection()
			Dim saldoPol As tSaldoPol = Nothing
			Dim lTmp As Decimal = 0

			srtSal.Add(New SortProperty("Organizacia", DevExpress.Xpo.DB.SortingDirection.Ascending))
			srtSal.Add(New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Descending))
			' Uhrada < Predpis keeps only balances that still have an amount to pay.
			xpcSal = New XPCollectionSun(uow, GetType(tSaldo), CriteriaOperator.Parse("Organizacia = ? AND TypPlatby = ? AND Uhrada < Predpis", lOrganizacia, lTypPlatby))

			If xpcSal.Count > 0 Then
				xpcSal.Sorting = srtSal
				For Each lSaldo As tSaldo In xpcSal
					' A balance is touched only while its already-paid amount is below the amount
					' still to distribute.
					If lSaldo.Uhrada < saldoCiastka Then
						lTmp = (lSaldo.Predpis - lSaldo.Uhrada) - saldoCiastka
						If lTmp < 0 Then
							saldoCiastka = saldoCiastka - (lSaldo.Predpis - lSaldo.Uhrada)
							saldoPol = VytvorSaldoPol(lSaldo, lSaldo.Predpis - lSaldo.Uhrada)
						Else
							saldoPol = VytvorSaldoPol(lSaldo, saldoCiastka)
							saldoCiastka = 0
							' Once the amount is used up, older balances are left unpaid.
							Exit For 'lebo + dorovname a dalsie by už nemali byť zaúčtované
						End If
					End If
				Next

				' lTmp is negative here only when the last balance visited was paid in full and
				' money remained.
				If saldoPol IsNot Nothing Then
					If lTmp < 0 Then
						saldoPol.Uhrada = saldoPol.Uhrada + (lTmp * -1)
						saldoPol.SaveAndCommit()
					End If
				End If
			End If
			Return saldo
		End Function
		''' <summary>
		''' Returns the document kind matching either the code or the name. When none exists, it
		''' creates and commits a new one with both values.
		''' </summary>
		Private Function DajDruhUctDokladuPodlaKodu(ByVal druhDokladuKod As String, ByVal druhDokladuNazov As String) As tDruhUctDokladu
			Dim druhDokladu As tDruhUctDokladu = uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh = ? Or Nazov = ?", druhDokladuKod, druhDokladuNazov))

			If druhDokladu Is Nothing Then
				druhDokladu = New tDruhUctDokladu(uow)
				druhDokladu.Druh = druhDokladuKod
				druhDokladu.Nazov = druhDokladuNazov
				druhDokladu.SaveAndCommit()
			End If

			Return druhDokladu
		End Function
		''' <summary>
		''' Finds the bank for an IBAN in three steps. First it tries the IBAN as given. Then it
		''' tries the IBAN with spaces removed and converted to upper case, such as "sk31 1200"
		''' becoming "SK311200". Finally it tries a bank account code derived from the IBAN, matched
		''' against BankaUcet.
		''' </summary>
		Public Function DajBankuPodlaIBAN(ByVal iban As String) As tBanka
			If iban.IsEmpty() Then
				Return Nothing
			End If

			Dim lIBAN, lCisloUctu As String
			lIBAN = iban.Replace(" ", String.Empty).Trim.ToUpperInvariant()
			Dim banka As tBanka
			banka = uow.FindObject(Of tBanka)(CriteriaOperator.Parse("BankaIBAN = ?", iban))
			If banka Is Nothing AndAlso lIBAN <> iban Then
				banka = uow.FindObject(Of tBanka)(CriteriaOperator.Parse("BankaIBAN = ?", lIBAN))
			End If

			If banka Is Nothing Then
				' Minimum length checked before deriving the account code: 24 by default, 20 for
				' AT, 25 for FR, 22 for DE. Shorter values return Nothing.
				Dim dlzkaIBAN As Integer = 24
				Select Case Left(lIBAN, 2)
					Case "AT"
						dlzkaIBAN = 20
					Case "FR"
						dlzkaIBAN = 25
					Case "DE"
						dlzkaIBAN = 22
				End Select
				If lIBAN.Length < dlzkaIBAN Then
					Return Nothing
				End If

				lCisloUctu = IbanUctu.VratUcetBankyPodlaIban(lIBAN)
				banka = uow.FindObject(Of tBanka)(CriteriaOperator.Parse("BankaUcet = ?", lCisloUctu))
			End If

			Return banka
		End Function
		''' <summary>
		''' Next document number for the bank, computed as the highest CisloDokladu plus one. With
		''' no documents Max yields Nothing, CLng(Nothing) is 0, and the result is 1.
		''' </summary>
		Private Function DajPosledneCisloVypisu(ByVal parBanka As tBanka) As Integer
			Dim retVal As Integer = 0
			Dim filter As CriteriaOperator = CriteriaOperator.Parse("[Banka] = ? ", parBanka)
			Dim lTmp As Object = uow.Evaluate(Of tBankovyDoklad)(CriteriaOperator.Parse("Max(CisloDokladu)"), filter)

			retVal = CLng(lTmp) + 1

			Return retVal
		End Function

		''' <summary>
		''' Highest item number already in the document. When no item matches, CShort(Nothing) gives
		''' 0, so numbering starts at 1.
		''' </summary>
		Private Function DajPosledneCisloPolozky(ByVal parVypis As tBankovyDoklad) As Integer
			Dim retVal As Integer = 0
			Dim filter As CriteriaOperator = CriteriaOperator.Parse("[BankovyDoklad] = ? ", parVypis)

			Dim lTmp As Object = uow.Evaluate(Of tBankovyDokladPol)(CriteriaOperator.Parse("Max(Polozka)"), filter)

			retVal = CShort(lTmp)

			Return retVal

        End Function

#Region "Vytvorenie Import dát"
		''' <summary>
		''' Builds the statement header document. For a bank with incremental numbering, the
		''' document of that bank whose month equals the month of ToDtTm is reused, unless it is
		''' already posted, in which case the user is warned and Nothing is returned. Any other case
		''' gets a new document.
		''' </summary>
		Private Function VytvorBankovyDoklad() As tBankovyDoklad
			Dim retVal As tBankovyDoklad
			Dim lTmp As String
			Dim NtryCreTtl As Decimal
			Dim nrCislaDokladu As String = String.Empty

			Dim lBanka As tBanka
			lBanka = DajBankuPodlaIBAN(lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN", 0))
			If (lBanka IsNot Nothing) And (lBanka.PrirastkoveCislovanie = True) Then
				retVal = uow.FindObject(Of tBankovyDoklad)(CriteriaOperator.Parse("Banka=? And GetMonth(Datum)=?", DajBankuPodlaIBAN(lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN", 0)), Convert.ToDateTime(lXml.GetElementValueByPath("//Stmt/FrToDt/ToDtTm", 0)).Month))
				If retVal Is Nothing Then
					retVal = New tBankovyDoklad(uow)
				Else
					If retVal.Zauct Then
						Info.Vystraha("Bankový výpis už bol zaúčtovaný. ", "Nemôžeme k nemu pripojiť ďalšie položky.", "Neimportujem.")
						retVal = Nothing
						Return retVal
					End If
				End If
			Else
				retVal = New tBankovyDoklad(uow)
			End If


			' A reused document keeps its number. A new one takes LglSeqNb from the file, and when
			' that is missing it gets the bank's next number.
			If retVal.CisloDokladu <> 0 Then
				'NOP - mame cislo dokladu
			Else
				'vytiahneme cislo dokladu
				nrCislaDokladu = lXml.GetElementValueByPath("//Stmt/LglSeqNb", 0)

				If nrCislaDokladu <> String.Empty Then
					retVal.CisloDokladu = Convert.ToInt64(nrCislaDokladu)
				Else
					retVal.CisloDokladu = 0
				End If

				'nepodarilo sa vytiahnút cislo dokladu, priradíme prírastkove akp.
			End If
			retVal.Banka = DajBankuPodlaIBAN(lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN", 0))
			' The document kind comes from the bank, so a bank must be found for the statement
			' IBAN.
			retVal.DruhDokladu = retVal.Banka.DruhDokladu


			If retVal.CisloDokladu = 0 Then retVal.CisloDokladu = DajPosledneCisloVypisu(retVal.Banka)

			'tu sú uz udaje výpisu
			lTmp = lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlCdtNtries/Sum", 0)
			If Not String.IsNullOrEmpty(lTmp) Then
				lTmp = lTmp.Replace(".", ",")
				NtryCreTtl = CDec(lTmp)
			End If
			' Foreign-currency banks store the totals in the KreditCM and DebetCM fields, while
			' other banks use Kredit and Debet.
			If retVal.Banka.Devizova Then
                retVal.KreditCM = NtryCreTtl
            Else
                retVal.Kredit = NtryCreTtl
            End If


            lTmp = lXml.GetElementValueByPath("//Stmt/TxsSummry/TtlDbtNtries/Sum", 0)
			If Not String.IsNullOrEmpty(lTmp) Then
				lTmp = lTmp.Replace(".", ",")
				NtryCreTtl = CDec(lTmp)
			End If
			If retVal.Banka.Devizova Then
				retVal.DebetCM = NtryCreTtl
			Else
				retVal.Debet = NtryCreTtl
			End If
			' Only the first ten characters, the date part of an ISO date-time, are converted.
			retVal.Datum = Convert.ToDateTime(lXml.GetElementValueByPath("//Stmt/FrToDt/ToDtTm", 0).Substring(0, 10))

			' Saved into the unit of work only. The commit happens in ImportujVypis after all
			' items pass.
			retVal.Save()
			Return retVal
		End Function
		''' <summary>
		''' Creates one document item from entry poradiePolozky. It fills reference symbols,
		''' currency, partner data, note, organisation and date. It returns Nothing only when a
		''' foreign-currency bank has no rate for the item date.
		''' </summary>
		Private Function VytvorBankovyDokladPol(ByVal poradiePolozky As Integer, ByVal kreditDebet As String, ByVal ciastka As Decimal, ByVal bankovyDoklad As tBankovyDoklad, ByVal pocetPoloziek As Integer, ByVal poradieTransakcieNtryRef As Integer) As tBankovyDokladPol

            Dim lBankovyDokladPol As tBankovyDokladPol

            Dim lIbanPartnera As String = String.Empty
            Dim lNazovPartnera As String = String.Empty
            Dim lSwiftPartnera As String = String.Empty
			Dim lPartnerNazov As String = String.Empty
			Dim lNazovIniciatora As String = String.Empty

			Dim lPoradoveCislo As Integer
			Dim strFind As String
			Dim AM As String
			Dim NCiastkaCM As Decimal
			Dim NCcyXchgCrgtCcy As String
			Dim NCcyXchgSrcCcy As String
            Dim KurzSep3 As String
			Dim DtTm As String
			Dim BkngDt As String
			Dim lKurz As Decimal
			Dim NCiastkaCM3 As String

			lBankovyDokladPol = New tBankovyDokladPol(uow)
			lBankovyDokladPol.BankovyDoklad = bankovyDoklad
			lBankovyDokladPol.Polozka = poradiePolozky + 1

			' Existing item count plus the one-based entry number, minus the entries skipped as
			' duplicates. This value is the one that stays.
			lBankovyDokladPol.Polozka = pocetPoloziek + poradiePolozky + 1 - poradieTransakcieNtryRef

			' Komu is the proprietary reference type followed by the reference. When both are
			' empty it is later replaced by the partner account name.
			AM = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/Refs/Prtry/Tp")
			AM = AM & lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/Refs/Prtry/Ref")
			lBankovyDokladPol.Komu = AM
			strFind = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/Refs/EndToEndId")
            lBankovyDokladPol.NtryRef = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/Refs/InstrId")

            ' EndToEndId is split on "/" and segments are read by prefix. "/VS0012345/SS77/KS0308"
            ' gives VS "0012345" (or "12345" when leading zeros are removed), SS "77" and KS
            ' "0308". VS is capped at 25 characters and KS at 4.
            Dim FNList() As String = strFind.Split("/"c)
			If FNList.Length > 0 Then
				For lPoradoveCislo = 0 To FNList.Length - 1
					If FNList(lPoradoveCislo).Length > 1 Then
						If FNList(lPoradoveCislo).Substring(0, 2) = "VS" Then
							lBankovyDokladPol.VS = Left(FNList(lPoradoveCislo).Substring(2, FNList(lPoradoveCislo).Length - 2), 25)
							If CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.Odstranit0zVS Then lBankovyDokladPol.VS = Left(lBankovyDokladPol.VS.TrimStart("0"c), 25)
						End If
                        If FNList(lPoradoveCislo).Substring(0, 2) = "KS" Then lBankovyDokladPol.KS = Left(FNList(lPoradoveCislo).Substring(2, FNList(lPoradoveCislo).Length - 2), 4)
                        If FNList(lPoradoveCislo).Substring(0, 2) = "SS" Then lBankovyDokladPol.SS = Left(FNList(lPoradoveCislo).Substring(2, FNList(lPoradoveCislo).Length - 2), FNList(lPoradoveCislo).Length - 2)
					End If
                Next

            End If

            ' Only for banks not in foreign currency, the instructed amount is read. When source
            ' and target currencies differ, the item also gets the source currency and the
            ' exchange rate from the file.
            If Not bankovyDoklad.Banka.Devizova Then
                NCiastkaCM3 = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/AmtDtls/InstdAmt/Amt")
                If Not String.IsNullOrEmpty(NCiastkaCM3) Then
                    NCiastkaCM3 = NCiastkaCM3.Replace(".", ",")
                    NCiastkaCM = CDec(NCiastkaCM3)
                End If
                NCcyXchgSrcCcy = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/AmtDtls/CntrValAmt/CcyXchg/SrcCcy")
                NCcyXchgCrgtCcy = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/AmtDtls/CntrValAmt/CcyXchg/TrgtCcy")
                If NCcyXchgSrcCcy <> NCcyXchgCrgtCcy Then
                    If Not NCcyXchgSrcCcy.IsEmpty Then
                        lBankovyDokladPol.Mena = uow.FindObject(Of tMena)(CriteriaOperator.Parse("KodMeny = ?", NCcyXchgSrcCcy))
                    End If
                    KurzSep3 = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/AmtDtls/CntrValAmt/CcyXchg/XchgRate")
                    If Not String.IsNullOrEmpty(KurzSep3) Then
                        KurzSep3 = KurzSep3.Replace(".", ",")
                        lKurz = CDec(KurzSep3)
                    End If
                    lBankovyDokladPol.Kurz = lKurz
                End If

            End If
            If kreditDebet = "DBIT" Then
				lPartnerNazov = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/Cdtr/Nm")
                lNazovPartnera = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/CdtrAcct/Nm")
                lNazovIniciatora = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/InitgPty/Nm")
                lIbanPartnera = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/CdtrAcct/Id/IBAN")

                If String.Compare(lIbanPartnera, String.Empty) = 0 Then lIbanPartnera = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/CdtrAcct/Id/Othr/Id")
                lSwiftPartnera = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdAgts/CdtrAgt/FinInstnId/BIC")
				' The foreign amount is stored only when a rate was read. It is negated for a
				' debit so it carries the same sign as the item amount.
				If Not lKurz = 0 Then
					lBankovyDokladPol.CiastkaCM = NCiastkaCM * -1
				End If
			Else
                lPartnerNazov = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/Dbtr/Nm")
                lNazovPartnera = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/DbtrAcct/Nm")
                lNazovIniciatora = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/InitgPty/Nm")
                lIbanPartnera = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/DbtrAcct/Id/IBAN")
                If String.Compare(lIbanPartnera, String.Empty) = 0 Then lIbanPartnera = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdPties/DbtrAcct/Id/Othr/Id")
                lSwiftPartnera = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RltdAgts/DbtrAgt/FinInstnId/BIC")
				If Not lKurz = 0 Then
					lBankovyDokladPol.CiastkaCM = NCiastkaCM
				End If
			End If

            Dim druhTransakcieKod1 As String = String.Empty
            druhTransakcieKod1 = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/BkTxCd/Prtry/Cd")
            ' The transaction code is looked up first under the transaction details and then at
            ' entry level. It is kept only when it is longer than six characters and starts with
            ' one of the four listed prefixes; it is then appended to the partner account name and
            ' protected in the note below.
            If druhTransakcieKod1.Length > 6 AndAlso (druhTransakcieKod1.Substring(0, 6) = "900008" Or druhTransakcieKod1.Substring(0, 6) = "400006" Or druhTransakcieKod1.Substring(0, 6) = "300001" Or druhTransakcieKod1.Substring(0, 6) = "300003") Then
                lNazovPartnera = lNazovPartnera + lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/BkTxCd/Prtry/Cd")
            Else
                Dim druhTransakcieKod2 As String = String.Empty
                druhTransakcieKod2 = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "BkTxCd/Prtry/Cd")
                If druhTransakcieKod2.Length > 6 AndAlso (druhTransakcieKod2.Substring(0, 6) = "900008" Or druhTransakcieKod2.Substring(0, 6) = "400006" Or druhTransakcieKod2.Substring(0, 6) = "300001" Or druhTransakcieKod2.Substring(0, 6) = "300003") Then
                    lNazovPartnera = lNazovPartnera + lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "BkTxCd/Prtry/Cd")
                    druhTransakcieKod1 = druhTransakcieKod2
                Else
                    druhTransakcieKod1 = String.Empty
                End If
            End If

            ' The party name is separated from the additional transaction info by " - " only when
            ' a name exists.
            If Not String.IsNullOrEmpty(lPartnerNazov) Then
				lPartnerNazov = lPartnerNazov + " - "
			End If
            lPartnerNazov = lPartnerNazov + lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/AddtlTxInf")

            Dim strFind14 As String = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "NtryDtls/TxDtls/RmtInf/Ustrd")

            Dim zac As Integer = 0
            Dim kon As Integer = 0
            Dim MsgId As String = String.Empty
            Dim ntryInf18 As String = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "AddtlNtryInf")
            ' The whole additional entry info is kept unless it contains an escaped Nrtv element.
            ' In that case the entities are unescaped, the Nrtv tags are swapped for single marker
            ' characters, and the text between the markers, in order, becomes MsgId.
            If ntryInf18.Length > 0 Then
                MsgId = ntryInf18
                ntryInf18 = ntryInf18.Replace("&lt;", "<").Replace("&gt;", ">")
                ntryInf18 = ntryInf18.Replace("<NtryInf", "aaa").Replace("</NtryInf>", "bbb")
                zac = Retazce.PoziciaZnaku(ntryInf18, "<"c, 1)
                kon = Retazce.PoziciaZnaku(ntryInf18, "/"c, 1)
                ntryInf18 = ntryInf18.Replace("<Nrtv>", "♥").Replace("</Nrtv>", "♫")
                zac = Retazce.PoziciaZnaku(ntryInf18, "♥"c, 1)
                kon = Retazce.PoziciaZnaku(ntryInf18, "♫"c, 1)
                If zac >= 0 Then
                    If kon > zac Then
                        MsgId = ntryInf18.Substring(zac + 1, kon - zac - 1)
                    End If
                End If
            End If
            Dim buf As String = $"{lPartnerNazov} {lNazovPartnera} {lNazovIniciatora} {strFind14} {MsgId}"
            ' Notes over 200 characters are cut to 199. If the kept transaction code no longer
            ' appears, the note is rebuilt as the first 200 − length − 1 characters, trimmed, plus
            ' a space and the code. A 10-character code leaves 189 characters of text.
            If buf.Length > 200 Then
                lBankovyDokladPol.Poznamka = buf.Substring(0, 199)
                If druhTransakcieKod1.IsNotEmpty Then
                    If druhTransakcieKod1.Length < 200 Then
                        If Not lBankovyDokladPol.Poznamka.Contains(druhTransakcieKod1) Then
                            lBankovyDokladPol.Poznamka = buf.Substring(0, 200 - druhTransakcieKod1.Length - 1).TrimEnd + " " + druhTransakcieKod1
                        End If
                    End If
                End If
            Else
                lBankovyDokladPol.Poznamka = buf
            End If

            ' A copy of the note as read from the statement, kept separately from Poznamka.
            lBankovyDokladPol.PoznamkaZVypisu = lBankovyDokladPol.Poznamka


			' When EndToEndId gave no VS, the unstructured remittance text is used instead, cut to
			' 25 characters.
			If lBankovyDokladPol.VS = String.Empty Or lBankovyDokladPol.VS Is Nothing Then
				If strFind14 IsNot Nothing Then
					If strFind14.Length > 25 Then
						lBankovyDokladPol.VS = strFind14.Substring(0, 25)
					Else
						lBankovyDokladPol.VS = strFind14
					End If
				End If
			End If

			lBankovyDokladPol.IBANPartnera = lIbanPartnera
			lBankovyDokladPol.SwiftPartnera = lSwiftPartnera
			' The organisation is found first by the partner IBAN among known bank accounts.
			' Otherwise it is found by an exact match of the partner account name.
			If Not lIbanPartnera.IsEmpty() Then
				Dim bankovyUcet As tBankovyUcet = uow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse("IBAN=?", lIbanPartnera))
				If bankovyUcet IsNot Nothing Then
					lBankovyDokladPol.Organizacia = bankovyUcet.Organizacia
				Else
					Dim lOrganizacia3 As tOrganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov=?", lNazovPartnera))
					If lOrganizacia3 IsNot Nothing Then
						lBankovyDokladPol.Organizacia = lOrganizacia3
					End If
				End If
			End If

			If (lBankovyDokladPol.Komu).IsEmpty Then lBankovyDokladPol.Komu = lNazovPartnera
			DtTm = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "ValDt/Dt")
			BkngDt = lXml.GetElementValueByParentPath("//Stmt/Ntry", poradiePolozky, "BookgDt/Dt")
			' Value date and booking date are compared as text, which orders correctly for the
			' same yyyy-mm-dd format. The later one wins, a single present one is used, and if
			' neither is present the date is today.
			If DtTm.IsEmpty And BkngDt.IsEmpty Then
				lBankovyDokladPol.Datum = Now.Date
			ElseIf DtTm.IsEmpty And BkngDt.IsNotEmpty Then
				lBankovyDokladPol.Datum = BkngDt
			ElseIf DtTm.IsNotEmpty And BkngDt.IsEmpty Then
				lBankovyDokladPol.Datum = DtTm
			ElseIf DtTm.IsNotEmpty And BkngDt.IsNotEmpty And DtTm > BkngDt Then
				lBankovyDokladPol.Datum = DtTm
			ElseIf DtTm.IsNotEmpty And BkngDt.IsNotEmpty And DtTm < BkngDt Then
				lBankovyDokladPol.Datum = BkngDt
			ElseIf DtTm.IsNotEmpty And BkngDt.IsNotEmpty And DtTm = BkngDt Then
				lBankovyDokladPol.Datum = BkngDt
			Else
				lBankovyDokladPol.Datum = Now.Date
			End If

			'natavenie datumu aj podla nastavenia importu
			If CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.NastavitDatumSEPA = 1 And BkngDt.IsNotEmpty Then
				lBankovyDokladPol.Datum = BkngDt
			ElseIf CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.NastavitDatumSEPA = 2 And DtTm.IsNotEmpty Then
				lBankovyDokladPol.Datum = DtTm
			End If

			' For a foreign-currency bank, the currency and the rate for the item date come from
			' the bank. The amount goes to CiastkaCM, and a missing rate blocks the import of this
			' item.
			If bankovyDoklad.Banka.Devizova Then
				lBankovyDokladPol.Mena = bankovyDoklad.Banka.Mena
				lBankovyDokladPol.Kurz = lBankovyDokladPol.Mena.DajKurzPreDatum(lBankovyDokladPol.Datum)
				If lBankovyDokladPol.Kurz = 0 Then
					Info.Zakaz($"Nie je možné importovať bankový výpis, chýba kurz {lBankovyDokladPol.Mena.KodMeny} pre {lBankovyDokladPol.Datum}")
					Return Nothing
				End If
				lBankovyDokladPol.CiastkaCM = ciastka
			Else
                lBankovyDokladPol.Ciastka = ciastka
            End If

            lBankovyDokladPol.Save()

            Return lBankovyDokladPol

        End Function
		''' <summary>
		''' Creates and commits a payment line against the balance. It copies the currency and rate
		''' fields and records the balance Oid, this class's type name and the application year as
		''' its source.
		''' </summary>
		Private Function VytvorSaldoPol(ByVal saldo As tSaldo, ByVal uhrada As Decimal) As tSaldoPol
			Dim lSaldoPol As tSaldoPol

			lSaldoPol = New tSaldoPol(uow)
			lSaldoPol.Typ = eSaldoPolTyp.Úhrada
			lSaldoPol.Uhrada = uhrada
			lSaldoPol.Mena = saldo.Mena
			lSaldoPol.Kurz = saldo.Kurz
			lSaldoPol.CudziaMena = saldo.CudziaMena
			lSaldoPol.Datum = Today
			lSaldoPol.OidZdroj = saldo.Oid
			lSaldoPol.Tabulka = Me.GetType.ToString
			lSaldoPol.RokZdroja = CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok
			lSaldoPol.Saldo = saldo
			lSaldoPol.SaveAndCommit()

			Return lSaldoPol
		End Function
#End Region

        ''' <summary>
        ''' Moves the imported file into an ARCHIV subfolder next to it. If a file with that name is
        ''' already archived, the existing copy is kept and the source is still deleted.
        ''' </summary>
        Private Sub ProcessFile(ByVal filePathName As String, ByVal targetFileName As String)

			Dim subory As String = IO.Path.Combine(filePathName, "ARCHIV")

			If Not My.Computer.FileSystem.DirectoryExists(subory) Then
				My.Computer.FileSystem.CreateDirectory(subory)
			End If

			If Not My.Computer.FileSystem.FileExists(IO.Path.Combine(subory, targetFileName)) Then
				My.Computer.FileSystem.CopyFile(IO.Path.Combine(filePathName, targetFileName), IO.Path.Combine(subory, targetFileName))
			End If
			My.Computer.FileSystem.DeleteFile(IO.Path.Combine(filePathName, targetFileName))

			If Not lVsuboreViacVypisov Then
				Info.Vystraha("Bankový výpis bol naimportovaný. ", "Súbor odložený do " & IO.Path.Combine(subory, targetFileName))
			End If

		End Sub
		''' <summary>
		''' Closes the writer first so the report is complete and released before the shell opens
		''' it. No further report lines can be written after this call.
		''' </summary>
		Public Sub UkazVyslednySubor()

			writerTXT.Close()
			If showAfterCreate Then
				Dim myProcess As New Process()

				myProcess.StartInfo.UseShellExecute = True

				myProcess.StartInfo.FileName = resultFileName
				myProcess.Start()
            End If

        End Sub
    End Class
End Namespace
