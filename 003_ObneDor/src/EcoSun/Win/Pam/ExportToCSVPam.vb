' Writes pipe-separated export files for a health insurer and space-separated contribution
' breakdowns for DDS and SOLLATRA, and can store a written file as an attachment of the insurer
' record. The health-insurer files are the monthly premium statement (batch type 514), the
' dividend statement (590) and the registration notices (601). A caller first sets the source
' object, either a grid's focused row or a collection's first item. It then calls GenerujNazovCSV
' for the file name and InitializeCSV to open the writer and fix the period. Finally it calls
' NaplnCSV, NaplnRozpisPrispevkovDDS or NaplnRozpisPrispevkovSOLLATRA, which write the rows and
' close the writer. The writer, separator, batch character, batch number and record count sit in
' fields shared by every row builder, so values set in one step carry into the next.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports System.IO
Imports System.Text


Namespace EcoSun.Win.Pam

	Public Class ExportToCSVPam

		''' <summary>
		''' Session used for every query, settings lookup and sum in the class; it is set by
		''' SetSourceObject.
		''' </summary>
		Public uow As UnitOfWorkSun

		Public showAfterCreate as boolean

		''' <summary>
		''' Fallback source: when no grid panel is set, its first object becomes sourceObject.
		''' </summary>
		Public MainCollection as XPCollectionSun

		''' <summary>
		''' When set, the focused row of its grid view wins over MainCollection as the source
		''' object.
		''' </summary>
		Public sourcePanel As uPanelGrid

		''' <summary>
		''' The record the export is built for. The health-insurer builders continue only when its
		''' exact runtime type is tZdravPoistovna; a derived type fails the GetType comparison.
		''' </summary>
		Public sourceObject as XPObjectObneDor

		Public OdkialTlacim As Integer = 0

		''' <summary>
		''' Processing month as an unpadded string ("3", not "03"). Queries use it as is, while the
		''' output pads it to two digits where a field needs that.
		''' </summary>
		Private LAktualnyMesiac As String

		''' <summary>
		''' Processing year as a string. Substring(2) elsewhere takes its last two characters, so a
		''' four-digit year is expected.
		''' </summary>
		Private LAktualnyRok As String = String.Empty

		''' <summary>
		''' Opened by InitializeCSV and closed by the public Napln... entry points; every row
		''' builder writes to it, so it must be open before any of them runs.
		''' </summary>
		Private writerCSV As StreamWriter

		''' <summary>
		''' One-letter batch character ("N", "O" or "A") chosen in GenerujNazovCSV. It starts both
		''' the file name and the first CSV field, and RegistracnyListFOPreZP can switch it to "O".
		''' </summary>
		Private charakterDavky As String = String.Empty

		''' <summary>
		''' Field separator appended after every field, including the last one, so each row ends
		''' with it. The DDS and SOLLATRA entry points replace it with a space for the rest of the
		''' object's life.
		''' </summary>
		Private oddelovacCSV As String = "|"

		''' <summary>
		''' Batch sequence number: the count of existing statements for the insurer, month and year,
		''' worked out in GenerujNazovCSV and written in the first row.
		''' </summary>
		Private cisloDavky As Integer

		''' <summary>
		''' Number of records announced in the first row; set before PrvyRiadokCSV runs.
		''' </summary>
		Private pocetVietDavky As Integer = 0

		''' <summary>
		''' UTF-8 without a byte-order mark, so the file starts directly with the first field.
		''' </summary>
		Private ReadOnly utf8WithoutBom As New UTF8Encoding(encoderShouldEmitUTF8Identifier:= false)

		Private RokMesiac As Integer = 0

		''' <summary>
		''' Fills the session and collection, then picks the source object. The grid panel is used
		''' if one was assigned earlier; otherwise the collection's first item. When neither exists,
		''' sourceObject keeps its previous value.
		''' </summary>
		Public Sub SetSourceObject(lUow As UnitOfWorkSun, lMainCollection As XPCollectionSun)

			Uow = lUow

			MainCollection = lMainCollection

			If Not sourcePanel Is Nothing Then

				SourceObject = CType(sourcePanel.GridView.GetRow(sourcePanel.GridView.FocusedRowHandle), XPObjectObneDor)

			ElseIf Not MainCollection Is Nothing AndAlso MainCollection.Count > 0 Then

				sourceObject = MainCollection.Object(0)

			End If

		End Sub

		''' <summary>
		''' Panel-based variant: the panel supplies the session. A Nothing panel leaves both uow and
		''' any earlier sourcePanel as they were, and that earlier panel still takes priority below.
		''' </summary>
		Public Sub SetSourceObject(lSourcePanel As uPanelGrid, lMainCollection As XPCollectionSun)

			If Not lSourcePanel Is Nothing Then

				Uow = lSourcePanel.Uow

				sourcePanel = lSourcePanel

			End If

			MainCollection = lMainCollection

			If Not sourcePanel Is Nothing Then

				SourceObject = CType(sourcePanel.GridView.GetRow(sourcePanel.GridView.FocusedRowHandle), XPObjectObneDor)

			ElseIf Not MainCollection Is Nothing AndAlso MainCollection.Count > 0 Then

				SourceObject = MainCollection.Object(0)

			End If

		End Sub

		''' <summary>
		''' Builds the file name and, as side effects, sets charakterDavky, cisloDavky and (if still
		''' empty) the period fields. Example: batch "N", type "514", year 2024, month 3, two
		''' statements already stored gives "N5142403.002". For type "601" the extension is the type
		''' itself, so the same inputs give "N6012403.601".
		''' </summary>
		Public Function GenerujNazovCSV(lCharakterDavky As EnumCharakterDavky, lDruhDavky As String) As String
			
			'Generuje názov CSV súboru - vráti názov, kpoiclká len zavolať meod InitializeCSV s vráteným názvom súbor
			
			Dim nazovSuboru As String
			Dim pocetDavok = 0
			Dim zoznamDavok As XPCollectionSun = Nothing

			' An enum value outside the three handled ones leaves charakterDavky at its previous
			' value, which is an empty string on first use.
			If lCharakterDavky = enumCharakterDavky.Nová Then
				charakterDavky = "N"
			ElseIf lCharakterDavky = enumCharakterDavky.Opravná Then
				charakterDavky = "O"
			ElseIf lCharakterDavky = enumCharakterDavky.Aditívna Then
				charakterDavky = "A"
			End If

			' Only fills the period when empty, so a period set earlier on this instance is kept.
			' InitializeCSV later overwrites both fields from the application period regardless.
			If String.IsNullOrEmpty(LAktualnyRok) Then LAktualnyRok = uow.AplikaciaData.ROT.AppRok.Rok
			If String.IsNullOrEmpty(LAktualnyMesiac) Then LAktualnyMesiac = uow.AplikaciaData.ROT.Obdobie.ToString

			Dim mesiac as string = LAktualnyMesiac.PadLeft(2,"0"c)

			' Concatenates year and padded month into a number, e.g. "2024" and "03" give 202403.
			RokMesiac = CInt(LAktualnyRok & mesiac)

			' Without a health-insurer source object pocetDavok stays 0, so the batch number is 0
			' and the extension becomes "000".
			If Not sourceObject Is Nothing Then

				If sourceObject.GetType Is GetType(tZdravPoistovna) Then

					Dim zdravPoistovna = CType(sourceObject, tZdravPoistovna)

					' Counts stored statements for the insurer in the same month and year. Type
					' 590 counts dividend statements; every other type counts ordinary premium
					' statements.
					If lDruhDavky = "514" Then
						zoznamDavok = New XPCollectionSun(uow, GetType(tVykazZdravotnaPoistovna),
							CriteriaOperator.Parse($"{NameOf(tVykazZdravotnaPoistovna.ZdravPoistovna)}=? AND {NameOf(tVykazZdravotnaPoistovna.Mesiac)}=? AND {NameOf(tVykazZdravotnaPoistovna.Rok)}=?",
													zdravPoistovna, LAktualnyMesiac, LAktualnyRok))
					ElseIf lDruhDavky = "590" Then
						zoznamDavok = New XPCollectionSun(uow, GetType(tVykazZdravotnaPoistovnaDividendy),
							CriteriaOperator.Parse($"{NameOf(tVykazZdravotnaPoistovnaDividendy.ZdravPoistovna)}=? AND {NameOf(tVykazZdravotnaPoistovna.Mesiac)}=? And {NameOf(tVykazZdravotnaPoistovna.Rok)}=?",
													zdravPoistovna, LAktualnyMesiac, LAktualnyRok))
					Else
						zoznamDavok = New XPCollectionSun(uow, GetType(tVykazZdravotnaPoistovna),
							CriteriaOperator.Parse($"{NameOf(tVykazZdravotnaPoistovna.ZdravPoistovna)}=? AND {NameOf(tVykazZdravotnaPoistovna.Mesiac)}=? AND {NameOf(tVykazZdravotnaPoistovna.Rok)}=?",
													zdravPoistovna, LAktualnyMesiac, LAktualnyRok))
					End If

					If Not zoznamDavok Is Nothing Then pocetDavok = zoznamDavok.Count

				End If


			End If

			'Znamená moje poradie odosielania
			
			cisloDavky = pocetDavok  
			
			' Registration notices take the batch type as the extension instead of the zero-padded
			' sequence number.
			If lDruhDavky = "601" Then
				'Regisračné listy nepodliehajú tomuto pravidlu
				
				nazovSuboru = charakterDavky & lDruhDavky & LAktualnyRok.Substring(2) & mesiac & "." & lDruhDavky
			Else
				nazovSuboru = charakterDavky & lDruhDavky & LAktualnyRok.Substring(2) & mesiac & "." & cisloDavky.ToString.PadLeft(3,"0"c)
			End If

			Return nazovSuboru

		End Function

		''' <summary>
		''' Opens the file for overwriting (append is false) and resets the period from the
		''' application's current year and period. Call it after GenerujNazovCSV and before any
		''' Napln... method.
		''' </summary>
		Public Sub InitializeCSV(lCSVPathName As String, lShowAfterCreate As Boolean)
			
			showAfterCreate = lShowAfterCreate
			
			writerCSV = My.Computer.FileSystem.OpenTextFileWriter(lCSVPathName, false, utf8WithoutBom)
			
			LAktualnyMesiac = uow.AplikaciaData.ROT.Obdobie.ToString
			
			LAktualnyRok = uow.AplikaciaData.ROT.AppRok.Rok
			
		End Sub

		''' <summary>
		''' Dispatches on the form code: 1240 and 1241 write registration notices, 2221 the premium
		''' statement (514), 2225 the dividend statement (590). Any other code writes nothing. In
		''' every case the writer is closed, so each InitializeCSV supports a single call here.
		''' </summary>
		Public Sub NaplnCSV(Ake As Integer, Optional ByRef lColVybrate as XPCollectionSun(Of tPamOznamenieZP) = Nothing)

			Select Case Ake

				Case 1240, 1241

					' Called with in_ZobrazitInfo false, so an empty notice list produces no
					' warning here; the confirmation message below is still shown.
					RegistracnyListFOPreZP(false, lColVybrate)

					Info.Oznam("Súbor/y oznmámení do ZP su uložené v príslušných adresároch a prílohe ZP")

				Case 2221

					NaplnPoistneZamestnavatelZP("514")

				Case 2225

					NaplnPoistneZamestnavatelZP("590")

			End Select

			writerCSV.Close()

		End Sub

		''' <summary>
		''' Thin wrapper; all the work is in NaplnPoistneZamestnanciZP.
		''' </summary>
		Private Sub NaplnPoistneZamestnavatelZP(typDavky As String)

			'Naplní údajmi o platiteľovi VPPZP
			
			NaplnPoistneZamestnanciZP(typDavky)

		End Sub

		''' <summary>
		''' Writes a complete 514 or 590 statement: the record count, the first row, header part
		''' one, then header part two and body rows for the matching type. It returns before writing
		''' anything when no statement exists for the insurer and period.
		''' </summary>
		Private Sub NaplnPoistneZamestnanciZP(typDavky As String)

			If Not sourceObject Is Nothing Then

				If Not sourceObject.GetType() Is GetType(tZdravPoistovna) Then

					Info.Vystraha("Vyberte zdravotnú poisťovňu pre ktorú sa bude generovať CSV súbor !")
					Return

				End If

				Dim zdravPoistovna As tZdravPoistovna = CType(sourceObject, tZdravPoistovna)

				If zdravPoistovna Is Nothing Then Return

				Dim vykazZdravPoist As tVykazZdravotnaPoistovna
				Dim vykazZdravPoistDiv As tVykazZdravotnaPoistovnaDividendy

				If typDavky = "514" Then

					' Finds the statement for this insurer and period; the period values are the
					' unpadded strings kept in the fields.
					vykazZdravPoist = uow.FindObject(Of tVykazZdravotnaPoistovna)(
							CriteriaOperator.Parse($"{NameOf(tVykazZdravotnaPoistovna.ZdravPoistovna)}=? AND {NameOf(tVykazZdravotnaPoistovna.Mesiac)}=? AND {NameOf(tVykazZdravotnaPoistovna.Rok)}=?",
													zdravPoistovna, LAktualnyMesiac, LAktualnyRok))

					If vykazZdravPoist Is Nothing Then Return

					' Keeps attachment rows whose print-exclusion flag is False or not set, so the
					' announced record count leaves out rows excluded from the attachment.
					Dim filterRiadky = CriteriaOperator.Parse($"{NameOf(tVykazZdravotnaPoistovnaPriloha.NetlacitDoPrilohy)}=? Or IsNull({NameOf(tVykazZdravotnaPoistovnaPriloha.NetlacitDoPrilohy)})",
												False)

					If Not vykazZdravPoist.PrilohyVykazu Is Nothing Then

						' The filter is set on the statement's own collection, so it changes what
						' later readers of PrilohyVykazu see in this session.
						vykazZdravPoist.PrilohyVykazu.Criteria = filterRiadky

						pocetVietDavky = vykazZdravPoist.PrilohyVykazu.Count

					End If

				Else

					If typDavky = "590" Then

						vykazZdravPoistDiv = uow.FindObject(Of tVykazZdravotnaPoistovnaDividendy)(
								CriteriaOperator.Parse($"{NameOf(tVykazZdravotnaPoistovnaDividendy.ZdravPoistovna)}=? AND {NameOf(tVykazZdravotnaPoistovna.Mesiac)}=? AND {NameOf(tVykazZdravotnaPoistovna.Rok)}=?",
														zdravPoistovna, LAktualnyMesiac, LAktualnyRok))

						If vykazZdravPoistDiv Is Nothing Then Return

						If Not vykazZdravPoistDiv.PrilohyVykazu Is Nothing Then

							' Dividend attachments are counted without the exclusion filter.
							pocetVietDavky = vykazZdravPoistDiv.PrilohyVykazu.Count

						End If

					End If

				End If

				' The first row must come before the headers; pocetVietDavky has to be set before
				' it.
				PrvyRiadokCSV(typDavky)

				NaplnZahlavie1CSV(typDavky)

				If typDavky = "514" Then

					NaplnZahlavie2CSV()

					NaplnTeloCSV()

				Else

					If typDavky = "590" Then

						NaplnZahlavie2CSVPreDividendy()

						NaplnTeloCSVPreDividendy()

					End If

				End If

			End If

		End Sub

		''' <summary>
		''' Writes the batch identification row. Fields in order: batch character, type, own company
		''' ID, payer number (514/590) or the insurer's company ID (other types), insurer code
		''' joined with branch code, today's date as yyyyMMdd, batch number, record count, and two
		''' fixed values of 1.
		''' </summary>
		Private Sub PrvyRiadokCSV(typDavky As String)

			If Not sourceObject Is Nothing Then

				If Not sourceObject.GetType() Is GetType(tZdravPoistovna) Then

					Info.Vystraha("Vyberte zdravotnú poisťovňu pre ktorú sa bude generovať CSV súbor !")

					Return

				End If

				Dim zdravPoistovna As tZdravPoistovna = CType(sourceObject, tZdravPoistovna)

				If zdravPoistovna Is Nothing Then Return

				Dim vlastnaOrganizacia As tOrganizacia = uow.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia

				' Without the own organization in the global settings, no first row is written and
				' the file has no first row.
				If vlastnaOrganizacia Is Nothing Then Return

				Dim strRiadok As String = charakterDavky & oddelovacCSV

				strRiadok = strRiadok & typDavky & oddelovacCSV

				strRiadok = strRiadok & vlastnaOrganizacia.ICO & oddelovacCSV

				If typDavky = "514" Or typDavky = "590" Then

					strRiadok = strRiadok & zdravPoistovna.ZpCisloPlatitela & oddelovacCSV

				Else

					strRiadok = strRiadok & zdravPoistovna.ICO & oddelovacCSV

				End If

				' Insurer code and branch code go into one field with no separator between them.
				strRiadok = strRiadok & zdravPoistovna.ZpKodPoistovne & zdravPoistovna.ZpKodPobocky & oddelovacCSV

				strRiadok = strRiadok & Today.ToString("yyyyMMdd") & oddelovacCSV

				strRiadok = strRiadok & cisloDavky.ToString & oddelovacCSV

				strRiadok = strRiadok & pocetVietDavky.ToString & oddelovacCSV

				Dim typSpojeniaIP As Integer = 1
				Dim kodIP As Integer = 1

				strRiadok = strRiadok & typSpojeniaIP.ToString & oddelovacCSV

				strRiadok = strRiadok & kodIP.ToString & oddelovacCSV

				writerCSV.Write(strRiadok)
				writerCSV.WriteLine()
	
			End If
    
        End Sub

		''' <summary>
		''' Writes header part one. It starts with year plus padded month, e.g. "202403". For 514
		''' the payout day follows. The company name is cut to 80 characters, then company ID and
		''' payer number. Type 590 adds five address fields. Then come tax ID, phone, fax, e-mail
		''' and four bank fields.
		''' </summary>
		Private Sub NaplnZahlavie1CSV(typDavky As String)

			'Naplní hlavičku VPPZP údajmi

			If Not sourceObject Is Nothing Then

				If Not sourceObject.GetType() Is GetType(tZdravPoistovna) Then

					Info.Vystraha("Vyberte zdravotnú poisťovňu pre ktorú sa bude generovať CSV súbor !")
					Return

				End If

				Dim zdravPoistovna As tZdravPoistovna = CType(sourceObject, tZdravPoistovna)

				If zdravPoistovna Is Nothing Then Return

				Dim vlastnaOrganizacia As tOrganizacia = uow.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia

				If vlastnaOrganizacia Is Nothing Then Return

				Dim strRiadok As String = String.Concat(LAktualnyRok, LAktualnyMesiac.PadLeft(2, "0"c), oddelovacCSV)

				Dim pamGlobal As tNastaveniaPamGlobal
				pamGlobal = uow.AplikaciaData.Nastavenia.GlobalPam

				' When no account for statements is set but the organization has a main account,
				' that account is written into the settings and the settings object is reloaded,
				' so the bank fields below can read it.
				If pamGlobal.PamUcetNaVykazy Is Nothing AndAlso Not vlastnaOrganizacia.HlavnyUcet Is Nothing Then

					DatoveFunkciePAM.DoplnUcetDoNastaveniaPAM(vlastnaOrganizacia.HlavnyUcet.Oid, uow.AplikaciaData)

					pamGlobal.Reload()

				End If

				' Payout day: a configured day outside 1..31 becomes 31 and is then capped by the
				' day computed below. Example: day 0 with period 1 of 2024 becomes 31. The
				' computed day is 29 (1 January plus two months is 1 March, minus a day is 29
				' February), so 29 is written.
				If typDavky = "514" Then

					Dim vyplDen As Integer

					If pamGlobal.VyplatnyDen > 0 AndAlso pamGlobal.VyplatnyDen <= 31 Then

						vyplDen = pamGlobal.VyplatnyDen

					Else

						vyplDen = 31

					End If

					Dim posledDenMesiaca As Integer

					' Built from the application period itself, not from the string fields, then
					' moved two months ahead and back one day, which lands on the last day of the
					' month after the period.
					Dim cal As New System.DateTime(uow.AplikaciaData.ROT.AppRok.Rok, uow.AplikaciaData.ROT.Obdobie, 1)
					cal = cal.AddMonths(2)
					cal = cal.AddDays(-1)

					posledDenMesiaca = cal.Day

					If vyplDen > posledDenMesiaca Then

						strRiadok = String.Concat(strRiadok, posledDenMesiaca.ToString, oddelovacCSV)

					Else

						strRiadok = String.Concat(strRiadok, vyplDen.ToString, oddelovacCSV)

					End If

				End If

					'Názov v predpísanej dĺžke

					Dim nazov As String = vlastnaOrganizacia.Nazov.Trim

					' The name is trimmed first, then truncated, so 80 is the length of the
					' visible text.
					If nazov.Length > 80 Then nazov = nazov.Substring(0, 80)

					strRiadok = String.Concat(strRiadok, nazov, oddelovacCSV)

					strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.ICO, oddelovacCSV)

					strRiadok = String.Concat(strRiadok, zdravPoistovna.ZpCisloPlatitela, oddelovacCSV)

					' Type 590 adds city, house number, street, postcode and country code. With no
					' postal address, five empty fields keep the column count.
					If typDavky = "590" Then

						If Not vlastnaOrganizacia.PostovaAdresa Is Nothing Then

							strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.PostovaAdresa.Mesto, oddelovacCSV)

							strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.PostovaAdresa.Supisne, oddelovacCSV)

							strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.PostovaAdresa.Ulica, oddelovacCSV)

							strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.PostovaAdresa.PSC, oddelovacCSV)

							If Not vlastnaOrganizacia.PostovaAdresa.Stat Is Nothing Then

								strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.PostovaAdresa.Stat.Skratka2, oddelovacCSV)

							Else

								strRiadok += oddelovacCSV

							End If

						Else

							' Five separators stand in for the five address fields.
							strRiadok = String.Concat(strRiadok, oddelovacCSV, oddelovacCSV, oddelovacCSV, oddelovacCSV, oddelovacCSV)

						End If

					End If

					strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.DIC, oddelovacCSV)

					If Not vlastnaOrganizacia.Telefon Is Nothing Then

						strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.Telefon.CisloNormal, oddelovacCSV)

					Else

						strRiadok += oddelovacCSV

					End If

					If Not vlastnaOrganizacia.Fax Is Nothing Then

						strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.Fax.CisloNormal, oddelovacCSV)

					Else

						strRiadok += oddelovacCSV

					End If

					If Not vlastnaOrganizacia.Mail Is Nothing Then

						strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.Mail.Cislo, oddelovacCSV)

					Else

						strRiadok += oddelovacCSV

					End If

					' Bank code, prefix, account number and IBAN; with no account, four empty
					' fields keep the column count.
					If Not pamGlobal.PamUcetNaVykazy Is Nothing Then

						If Not pamGlobal.PamUcetNaVykazy.BankUstav Is Nothing Then

							strRiadok = String.Concat(strRiadok, pamGlobal.PamUcetNaVykazy.BankUstav.Kod, oddelovacCSV)

						Else

							strRiadok += oddelovacCSV

						End If

						strRiadok = String.Concat(strRiadok, pamGlobal.PamUcetNaVykazy.PredCisloUctu, oddelovacCSV)

						strRiadok = String.Concat(strRiadok, pamGlobal.PamUcetNaVykazy.CisloUctu, oddelovacCSV)

						strRiadok = String.Concat(strRiadok, pamGlobal.PamUcetNaVykazy.IBAN, oddelovacCSV)

					Else

						strRiadok = String.Concat(strRiadok, oddelovacCSV, oddelovacCSV, oddelovacCSV, oddelovacCSV)

					End If

					writerCSV.Write(strRiadok)
					writerCSV.WriteLine()

				End If

		End Sub

		''' <summary>
		''' Writes header part two of the 514 statement from the stored statement: counts, rates
		''' with two decimals, bases and premiums, the subject type (FO or PO) and the total number
		''' of people. It warns and writes nothing if the statement is missing.
		''' </summary>
		Private Sub NaplnZahlavie2CSV()

			'naplní spodnú časť hlavičky CSV

			If Not sourceObject Is Nothing Then

				If Not sourceObject.GetType() Is GetType(tZdravPoistovna) Then

					Info.Vystraha("Vyberte zdravotnú poisťovňu pre ktorú sa bude generovať CSV súbor !")
					Return

				End If

				Dim zdravPoistovna As tZdravPoistovna = CType(sourceObject, tZdravPoistovna)

				If zdravPoistovna Is Nothing Then Return

				Dim vykazZP As tVykazZdravotnaPoistovna = uow.FindObject(Of tVykazZdravotnaPoistovna)(
						CriteriaOperator.Parse($"{NameOf(tVykazZdravotnaPoistovna.ZdravPoistovna)}=? AND {NameOf(tVykazZdravotnaPoistovna.Mesiac)}=? AND {NameOf(tVykazZdravotnaPoistovna.Rok)} = ?",
												zdravPoistovna, LAktualnyMesiac, LAktualnyRok))

				If vykazZP Is Nothing Then

					Info.Vystraha("Nie je vygenerovaný výkaz preddavkov poistného na verejné zdravotné poistenie ! Spustite výpočet cez tlačidlo 'Prepočítať VPPZP'")
					Return

				End If

				Dim strRiadok As String = vykazZP.PocetPrihlasenych.ToString & oddelovacCSV

				' The "#0.00" format uses the current culture's decimal mark; the comma
				' replacement at the end of the row turns e.g. "13,50" into "13.50".
				strRiadok = strRiadok & vykazZP.SadzbaZamestnavatelZdr.ToString("#0.00") & oddelovacCSV

				strRiadok = strRiadok & vykazZP.SadzbaZamestnanecZdr.ToString("#0.00") & oddelovacCSV

				strRiadok = strRiadok & vykazZP.SadzbaZamestnavatelInv.ToString("#0.00") & oddelovacCSV

				strRiadok = strRiadok & vykazZP.SadzbaZamestnanecInv.ToString("#0.00") & oddelovacCSV

				strRiadok = strRiadok & vykazZP.PocetZamesZdr.ToString & oddelovacCSV

				strRiadok = strRiadok & vykazZP.PocetZamesInv.ToString & oddelovacCSV

				strRiadok = strRiadok & vykazZP.PocetDniZdr.ToString & oddelovacCSV

				strRiadok = strRiadok & vykazZP.PocetDniInv.ToString & oddelovacCSV

				' Writes the larger of assessment base and total income, e.g. base 1200.00 against
				' income 1100.00 writes 1200.00; on a tie the income value is written.
				If vykazZP.VymeriavaciZakladZdr > vykazZP.CelkovyPrijemZdr Then

					strRiadok = strRiadok & vykazZP.VymeriavaciZakladZdr.ToString("#######0.00") & oddelovacCSV

				Else

					strRiadok = strRiadok & vykazZP.CelkovyPrijemZdr.ToString("#######0.00") & oddelovacCSV

				End If

				If vykazZP.VymeriavaciZakladInv > vykazZP.CelkovyPrijemInv Then

					strRiadok = strRiadok & vykazZP.VymeriavaciZakladInv.ToString("#######0.00") & oddelovacCSV

				Else

					strRiadok = strRiadok & vykazZP.CelkovyPrijemInv.ToString("#######0.00") & oddelovacCSV

				End If

				' The assessment bases are then written again on their own, after the larger-of
				' fields.
				strRiadok = strRiadok & vykazZP.VymeriavaciZakladZdr.ToString("#######0.00") & oddelovacCSV

				strRiadok = strRiadok & vykazZP.VymeriavaciZakladInv.ToString("#######0.00") & oddelovacCSV

				strRiadok = strRiadok & vykazZP.PoistneZamestnavatelZdr.ToString("#######0.00") & oddelovacCSV

				' The employee health premium field includes the top-up to the minimum, e.g. 80.00
				' plus 5.00 writes 85.00.
				strRiadok = strRiadok & (vykazZP.PoistneZamestnanecZdr + vykazZP.DopocetDoMinPreZPZnec).ToString("#######0.00") & oddelovacCSV

				strRiadok = strRiadok & vykazZP.PoistneZamestnavatelInv.ToString("#######0.00") & oddelovacCSV

				strRiadok = strRiadok & vykazZP.PoistneZamestnanecInv.ToString("#######0.00") & oddelovacCSV

				strRiadok = strRiadok & vykazZP.PoistneCelkom.ToString("#######0.00") & oddelovacCSV

				Dim typSubjektu As String = String.Empty

				Dim vlastnaOrganizacia As tOrganizacia = uow.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia

				' With no own organization the subject type stays empty and only its separator is
				' written.
				If Not IsNothing(vlastnaOrganizacia) Then

					If vlastnaOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then

						typSubjektu = "FO"

					Else

						typSubjektu = "PO"

					End If

				End If

				strRiadok = strRiadok & typSubjektu & oddelovacCSV

				strRiadok = strRiadok & vykazZP.PocetVsetkych.ToString & oddelovacCSV

				' Replaces every comma in the whole row, not only decimal marks, before writing.
				strRiadok = strRiadok.Replace(",", ".")

				writerCSV.Write(strRiadok)
				writerCSV.WriteLine()
	
			End If
    
        End Sub

		''' <summary>
		''' Writes one body row per attachment of the 514 statement, numbered from 1. The birth
		''' number prefers the insurer-specific value and falls back to the general one. Amounts are
		''' formatted with two decimals and then normalized to a period as the decimal mark.
		''' </summary>
		Private Sub NaplnTeloCSV()

			'Naplní riadky v hlavnej časti CSV

			If Not sourceObject Is Nothing Then

				If Not sourceObject.GetType() Is GetType(tZdravPoistovna) Then

					Info.Vystraha("Vyberte zdravotnú poisťovňu pre ktorú sa bude generovať CSV súbor !")
					Return

				End If

				Dim zdravPoistovna As tZdravPoistovna = CType(sourceObject, tZdravPoistovna)

				If zdravPoistovna Is Nothing Then Return

				Dim vykazZP As tVykazZdravotnaPoistovna = uow.FindObject(Of tVykazZdravotnaPoistovna)(
						CriteriaOperator.Parse($"{NameOf(tVykazZdravotnaPoistovna.ZdravPoistovna)} = ? AND 
												{NameOf(tVykazZdravotnaPoistovna.Mesiac)} = ? AND 
												{NameOf(tVykazZdravotnaPoistovna.Rok)} = ?",
												zdravPoistovna, LAktualnyMesiac, LAktualnyRok))

				If vykazZP Is Nothing Then

					Info.Vystraha("Nie je vygenerovaný výkaz preddavkov poistného na verejné zdravotné poistenie ! Spustite výpočet cez tlačidlo 'Prepočítať VPPZP'")

					Return

				End If

				' Returns without rows when the statement has no attachments.
				If vykazZP.PrilohyVykazu Is Nothing Or vykazZP.PrilohyVykazu.Count < 1 Then Return

				Dim index As Integer = 0

				' Iterates the statement's attachment collection; in NaplnPoistneZamestnanciZP the
				' same collection had the exclusion filter applied.
				For Each lVZPPriloha As tVykazZdravotnaPoistovnaPriloha In vykazZP.PrilohyVykazu

					index += 1

					Dim strRiadok As String = index.ToString & oddelovacCSV

					strRiadok = strRiadok & IIf(String.IsNullOrEmpty(lVZPPriloha.Zamestnanec.RodneCisloZP), lVZPPriloha.Zamestnanec.RodneCislo, lVZPPriloha.Zamestnanec.RodneCisloZP).ToString & oddelovacCSV

					strRiadok = strRiadok & lVZPPriloha.PocetDni.ToString & oddelovacCSV

					strRiadok = strRiadok & lVZPPriloha.SadzbaZamestnavatel.ToString("#0.00") & oddelovacCSV

					strRiadok = strRiadok & lVZPPriloha.SadzbaZamestnanec.ToString("#0.00") & oddelovacCSV

					strRiadok = strRiadok & lVZPPriloha.PrijemCelkom.ToString("######0.00") & oddelovacCSV

					strRiadok = strRiadok & lVZPPriloha.VymeriavaciZaklad.ToString("######0.00") & oddelovacCSV

					strRiadok = strRiadok & lVZPPriloha.PoistneZamestnavatel.ToString("######0.00") & oddelovacCSV

					strRiadok = strRiadok & lVZPPriloha.PoistneZamestnanec.ToString("######0.00") & oddelovacCSV

					strRiadok = strRiadok & lVZPPriloha.PoistneSpolu.ToString("######0.00") & oddelovacCSV

					strRiadok = strRiadok & lVZPPriloha.PrijemCelkomPreOdpocitPol.ToString("######0.00") & oddelovacCSV

					strRiadok = strRiadok & lVZPPriloha.PrijemDalsi.ToString("######0.00") & oddelovacCSV

					strRiadok = strRiadok & lVZPPriloha.OdpocitatelnaPolozka.ToString("######0.00") & oddelovacCSV

					' Compares the current clock with a fixed cut-off, so the exempt-amount column
					' depends on when the file is made, not on the processing period.
					If Now > New Date(2018, 5, 31) Then

						strRiadok = strRiadok & lVZPPriloha.OslobodenaSuma.ToString("######0.00") & oddelovacCSV

					End If

					' From the first threshold period onward an empty column is added; from the
					' later threshold two more columns follow: a 1/0 flag for not applying the
					' minimum base, and the top-up amount.
					If uow.AplikaciaData.ROT.ObdobieRokMesiac >= 202201 Then

						strRiadok &= oddelovacCSV

					End If

					If uow.AplikaciaData.ROT.ObdobieRokMesiac >= 202301 Then

						strRiadok = strRiadok & If(lVZPPriloha.Zamestnanec.PamKmenParametre.NeuplatnenieMinVzNaZP, "1"c, "0"c) & oddelovacCSV

						strRiadok = strRiadok & lVZPPriloha.DopocetDoMinPreZPZnec.ToString("######0.00") & oddelovacCSV

					End If

					strRiadok = strRiadok.Replace(",", ".")

					writerCSV.Write(strRiadok)

					writerCSV.WriteLine()

				Next

			End If

		End Sub

		''' <summary>
		''' Writes the dividend statement header. Fields: number of insured, paid dividends,
		''' assessment base, rate and premium, then a due date made of year, padded month and a
		''' payout day capped as in NaplnZahlavie1CSV. Example: year 2024, period 3, payout day 15
		''' gives "20240315".
		''' </summary>
		Private Sub NaplnZahlavie2CSVPreDividendy()

			' Túto sub naplní CSV súbor údajmi z hlavičky vykázania preddavkov na poistenie z dividend

			If Not sourceObject Is Nothing Then

				If Not sourceObject.GetType() Is GetType(tZdravPoistovna) Then

					Info.Vystraha("Vyberte zdravotnú poisťovňu pre ktorú sa bude generovať CSV súbor !")
					Return

				End If

				Dim zdravPoistovna As tZdravPoistovna = CType(sourceObject, tZdravPoistovna)

				If zdravPoistovna Is Nothing Then Return

				Dim vykazZP As tVykazZdravotnaPoistovnaDividendy = uow.FindObject(Of tVykazZdravotnaPoistovnaDividendy)(
						CriteriaOperator.Parse($"{NameOf(tVykazZdravotnaPoistovnaDividendy.ZdravPoistovna)} = ? AND 
												 {NameOf(tVykazZdravotnaPoistovnaDividendy.Mesiac)} = ? AND 
												 {NameOf(tVykazZdravotnaPoistovnaDividendy.Rok)} = ?",
												 zdravPoistovna, LAktualnyMesiac, LAktualnyRok))

				If vykazZP Is Nothing Then

					Info.Vystraha("Nie je vygenerovaný výkaz preddavkov poistného platiteľa dividend !")
					Return

				End If

				Dim strRiadok As String = vykazZP.PocetPoistenych.ToString & oddelovacCSV

				strRiadok = strRiadok & vykazZP.VyplateneDividendy.ToString("#######0.00") & oddelovacCSV

				strRiadok = strRiadok & vykazZP.VymeriavaciZakladDividendy.ToString("#######0.00") & oddelovacCSV

				strRiadok = strRiadok & vykazZP.SadzbaDividendy.ToString("#0.00") & oddelovacCSV

				strRiadok = strRiadok & vykazZP.PoistneDividendy.ToString("#######0.00") & oddelovacCSV

				Dim vyplDen As Integer

				Dim pamGlobal As tNastaveniaPamGlobal
				pamGlobal = uow.AplikaciaData.Nastavenia.GlobalPam

				' A configured day outside 1..31 becomes 31.
				If pamGlobal.VyplatnyDen > 0 AndAlso pamGlobal.VyplatnyDen <= 31 Then

					vyplDen = pamGlobal.VyplatnyDen

				Else

					vyplDen = 31

				End If

				Dim posledDenMesiaca As Integer

				' Last day of the month after the period: for period 3 of 2024, 1 March plus two
				' months minus one day is 30 April, so 30.
				Dim cal As New System.DateTime(CInt(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1)
				cal = cal.AddMonths(2)
				cal = cal.AddDays(-1)

				posledDenMesiaca = cal.Day

				Dim vyplatneDlznyDen As String

				If vyplDen > posledDenMesiaca Then

					vyplatneDlznyDen = posledDenMesiaca.ToString

				Else

					vyplatneDlznyDen = vyplDen.ToString

				End If

				' The year and month come from the application period, not from the string fields,
				' and the day is padded to two digits, e.g. 5 becomes "05".
				strRiadok = strRiadok & uow.AplikaciaData.ROT.AppRok.Rok &
							CStr(uow.AplikaciaData.ROT.Obdobie).PadLeft(2, "0"c) &
							vyplatneDlznyDen.PadLeft(2, "0"c) & oddelovacCSV

				strRiadok = strRiadok.Replace(",", ".")

				writerCSV.Write(strRiadok)
				writerCSV.WriteLine()

			End If

		End Sub

		''' <summary>
		''' Writes one row per dividend attachment: sequence number from 1, birth number
		''' (insurer-specific value first), paid dividends, assessment base and premium, with commas
		''' normalized to periods.
		''' </summary>
		Private Sub NaplnTeloCSVPreDividendy()

			'Naplní telo CSV môbe obsahovať viac zamestnancov

			If Not sourceObject Is Nothing Then

				If Not sourceObject.GetType() Is GetType(tZdravPoistovna) Then

					Info.Vystraha("Vyberte zdravotnú poisťovňu pre ktorú sa bude generovať CSV súbor !")
					Return

				End If

				Dim zdravPoistovna As tZdravPoistovna = CType(sourceObject, tZdravPoistovna)

				If zdravPoistovna Is Nothing Then Return

				Dim vykazZP As tVykazZdravotnaPoistovnaDividendy = uow.FindObject(Of tVykazZdravotnaPoistovnaDividendy)(
						CriteriaOperator.Parse($"{NameOf(tVykazZdravotnaPoistovnaDividendy.ZdravPoistovna)} = ? AND 
												{NameOf(tVykazZdravotnaPoistovnaDividendy.Mesiac)} = ? AND 
												{NameOf(tVykazZdravotnaPoistovnaDividendy.Rok)} = ?",
												zdravPoistovna, LAktualnyMesiac, LAktualnyRok))

				If vykazZP Is Nothing Then

					Info.Vystraha("Nie je vygenerovaný výkaz preddavkov poistného platiteľa dividend !")

					Return

				End If

				' Returns without rows when the dividend statement has no attachments.
				If vykazZP.PrilohyVykazu Is Nothing Or vykazZP.PrilohyVykazu.Count < 1 Then Return

				Dim index As Integer = 0

				For Each lVZPPriloha As tVykazZdravotnaPoistovnaPrilohaDividendy In vykazZP.PrilohyVykazu

					index += 1

					Dim strRiadok As String = index.ToString & oddelovacCSV

					strRiadok = strRiadok & IIf(String.IsNullOrEmpty(lVZPPriloha.Zamestnanec.RodneCisloZP), lVZPPriloha.Zamestnanec.RodneCislo, lVZPPriloha.Zamestnanec.RodneCisloZP).ToString & oddelovacCSV

					strRiadok = strRiadok & lVZPPriloha.VyplateneDividendy.ToString("######0.00") & oddelovacCSV

					strRiadok = strRiadok & lVZPPriloha.VymeriavaciZaklad.ToString("######0.00") & oddelovacCSV

					strRiadok = strRiadok & lVZPPriloha.PoistneDividendy.ToString("######0.00") & oddelovacCSV

					strRiadok = strRiadok.Replace(",", ".")

					writerCSV.Write(strRiadok)

					writerCSV.WriteLine()

				Next

			End If

		End Sub

		''' <summary>
		''' Writes the registration-notice file (type 601). It uses the caller's selection or, when
		''' none is given, the period's notices for this insurer that have no creation date. It
		''' sorts them, counts them for the first row, then writes the first row, the payer row and
		''' one row per notice.
		''' </summary>
		Private Sub RegistracnyListFOPreZP(Optional in_ZobrazitInfo As Boolean = True, Optional lColVybrate As XPCollectionSun(Of tPamOznamenieZP) = Nothing)

			Dim xSort As New SortingCollection

			'Generuje regstračné listy do zdravotếkých poisťovní

			If Not sourceObject Is Nothing Then

				If Not sourceObject.GetType() Is GetType(tZdravPoistovna) Then

					Info.Vystraha("Vyberte zdravotnú poisťovňu pre ktorú sa bude generovať CSV súbor !")

					Return

				End If

				Dim zdravPoistovna As tZdravPoistovna = CType(sourceObject, tZdravPoistovna)

				If zdravPoistovna Is Nothing Then Return

				Dim kolOznamenia As XPCollectionSun(Of tPamOznamenieZP)

				If Not lColVybrate Is Nothing Then

					kolOznamenia = lColVybrate

				Else

					' Only notices with a null creation date are taken, so notices already
					' processed are left out of the default batch.
					kolOznamenia = New XPCollectionSun(Of tPamOznamenieZP)(uow, CriteriaOperator.Parse($"{NameOf(tPamOznamenieZP.ZdravotnaPoistovna)} = ? And 
																									{NameOf(tPamOznamenieZP.Mesiac)} = ? And 
																									{NameOf(tPamOznamenieZP.Rok)} = ? And IsNull(
																									{NameOf(tPamOznamenieZP.DatumVytvoreniaOznamenia)})",
																									zdravPoistovna, LAktualnyMesiac, LAktualnyRok))

				End If

				' Sort order: employee birth number ascending, then date ascending, code
				' descending and validity descending. On a caller-supplied collection these orders
				' are added to that collection itself.
				Dim prSort1 As New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}.{2}", NameOf(tPamOznamenieZP.PracovnyPomer), NameOf(tPamOznamenieZP.Zamestnanec), NameOf(tOsoba.RodneCislo)), DevExpress.Xpo.DB.SortingDirection.Ascending)

				Dim prSort2 As New DevExpress.Xpo.SortProperty(String.Format("{0}", NameOf(tPamOznamenieZP.Datum)), DevExpress.Xpo.DB.SortingDirection.Ascending)

				Dim prSort3 As New DevExpress.Xpo.SortProperty(String.Format("{0}", NameOf(tPamOznamenieZP.Kod)), DevExpress.Xpo.DB.SortingDirection.Descending)

				Dim sort4 As New DevExpress.Xpo.SortProperty(String.Format("{0}", NameOf(tPamOznamenieZP.Platnost)), DevExpress.Xpo.DB.SortingDirection.Descending)

				kolOznamenia.Sorting.Add(prSort1)

				kolOznamenia.Sorting.Add(prSort2)

				kolOznamenia.Sorting.Add(prSort3)

				kolOznamenia.Sorting.Add(sort4)

				' An empty list writes nothing at all; the warning is shown only when
				' in_ZobrazitInfo is True.
				If Not kolOznamenia Is Nothing AndAlso kolOznamenia.Count > 0 Then

					pocetVietDavky = kolOznamenia.Count

				Else

					If in_ZobrazitInfo Then Info.Vystraha("Nie sú vygenerované žiadne oznámenia na verejné zdravotné poistenie!")

					Return

				End If

				' If the first sorted notice already has a creation date, the batch character
				' becomes "O". This affects the first row written next, not the file name made
				' earlier.
				If Not kolOznamenia.Object(0).DatumVytvoreniaOznamenia = DateTime.MinValue Then charakterDavky = "O"

				PrvyRiadokCSV("601")   'Prvý riadok pre zamestnanca - každý zamestnavateľ na samostatnom riadku

				NaplnPlatitelaRLFO()

				' A caller selection is handed on so the body rows use the same, already sorted
				' collection.
				If lColVybrate IsNot nothing Then

					naplnTeloRLFO(lColVybrate)

				Else

					NaplnTeloRLFO()

				End if


			End If

		End Sub

		''' <summary>
		''' Writes the payer row of the registration file. Fields: payer number, insurer code,
		''' branch, padded month, two-digit year, name, company ID, then the owner's birth number
		''' for a natural person. An empty birth-date field follows, then tax ID, FO/PO, address,
		''' contacts, bank name, account prefix and number, bank code, the current user's name and
		''' the IBAN.
		''' </summary>
		Private Sub NaplnPlatitelaRLFO()

			'Naplní riadok platiteľa RL

			If Not sourceObject Is Nothing Then

				If Not sourceObject.GetType() Is GetType(tZdravPoistovna) Then

					Info.Vystraha("Vyberte zdravotnú poisťovňu pre ktorú sa bude generovať CSV súbor !")

					Return

				End If

				Dim zdravPoistovna As tZdravPoistovna = CType(sourceObject, tZdravPoistovna)

				If zdravPoistovna Is Nothing Then Return

				Dim vlastnaOrganizacia As tOrganizacia = uow.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia

				If vlastnaOrganizacia Is Nothing Then Return

				Dim strRiadok As String = String.Concat(zdravPoistovna.ZpCisloPlatitela, oddelovacCSV)

				strRiadok = String.Concat(strRiadok, zdravPoistovna.ZpKodPoistovne, oddelovacCSV)

				strRiadok = String.Concat(strRiadok, zdravPoistovna.ZpKodPobocky, oddelovacCSV)

				strRiadok = String.Concat(strRiadok, LAktualnyMesiac.PadLeft(2, "0"c), oddelovacCSV)

				strRiadok = String.Concat(strRiadok, LAktualnyRok.Substring(2), oddelovacCSV)

				strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.Nazov.Trim, oddelovacCSV)

				strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.ICO, oddelovacCSV)

				Dim rodneCislo As String = String.Empty

				' The birth number is filled only for a natural-person organization with a linked
				' person whose birth number is not empty; otherwise the field is empty.
				If vlastnaOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then

					If Not vlastnaOrganizacia.FyzickaOsoba Is Nothing Then

						If Not String.IsNullOrEmpty(vlastnaOrganizacia.FyzickaOsoba.RodneCislo) Then rodneCislo = vlastnaOrganizacia.FyzickaOsoba.RodneCislo

					End If

				End If

				strRiadok = String.Concat(strRiadok, rodneCislo, oddelovacCSV)

				Dim datumNarodenia As String = String.Empty

				strRiadok = String.Concat(strRiadok, datumNarodenia, oddelovacCSV)

				strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.DIC, oddelovacCSV)

				Dim typSubjektu As String

				If vlastnaOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then

					typSubjektu = "FO"

				Else

					typSubjektu = "PO"

				End If

				strRiadok = String.Concat(strRiadok, typSubjektu, oddelovacCSV)

				' Address fields are written only when a postal address exists.
				If Not vlastnaOrganizacia.PostovaAdresa Is Nothing Then

					strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.PostovaAdresa.Mesto, oddelovacCSV)

					strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.PostovaAdresa.Supisne, oddelovacCSV)

					strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.PostovaAdresa.Ulica, oddelovacCSV)

					' A missing postcode is written as a single space; otherwise its spaces are
					' removed, e.g. "811 01" becomes "81101".
					If String.IsNullOrEmpty(vlastnaOrganizacia.PostovaAdresa?.PSC) Then

						strRiadok = String.Concat(strRiadok, " ", oddelovacCSV)

					Else

						strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.PostovaAdresa?.PSC.Replace(" ", String.Empty), oddelovacCSV)

					End If

					If Not vlastnaOrganizacia.PostovaAdresa.Stat Is Nothing Then

						strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.PostovaAdresa.Stat.Skratka2, oddelovacCSV)

					Else

						strRiadok += oddelovacCSV

					End If

				End If

				If Not vlastnaOrganizacia.Telefon Is Nothing Then

					strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.Telefon.CisloNormal, oddelovacCSV)

				Else

					strRiadok += oddelovacCSV

				End If

				If Not vlastnaOrganizacia.Fax Is Nothing Then

					strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.Fax.CisloNormal, oddelovacCSV)

				Else

					strRiadok += oddelovacCSV

				End If

				If Not vlastnaOrganizacia.Mail Is Nothing Then

					strRiadok = String.Concat(strRiadok, vlastnaOrganizacia.Mail.Cislo, oddelovacCSV)

				Else

					strRiadok += oddelovacCSV

				End If

				Dim kodBanky As String = String.Empty
				Dim iban As String = String.Empty

				Dim pamGlobal As tNastaveniaPamGlobal
				pamGlobal = uow.AplikaciaData.Nastavenia.GlobalPam

				' Same account backfill and reload as in NaplnZahlavie1CSV, so the bank fields can
				' use the main account.
				If pamGlobal.PamUcetNaVykazy Is Nothing AndAlso Not vlastnaOrganizacia.HlavnyUcet Is Nothing Then

					DatoveFunkciePAM.DoplnUcetDoNastaveniaPAM(vlastnaOrganizacia.HlavnyUcet.Oid, uow.AplikaciaData)

					pamGlobal.Reload()

				End If

				If Not pamGlobal.PamUcetNaVykazy Is Nothing Then

					If Not pamGlobal.PamUcetNaVykazy.BankUstav Is Nothing Then

						' This row carries the bank name here; the bank code is kept and written
						' after the account number.
						strRiadok = String.Concat(strRiadok, pamGlobal.PamUcetNaVykazy.BankUstav.Nazov, oddelovacCSV)

						kodBanky = pamGlobal.PamUcetNaVykazy.BankUstav.Kod

					Else

						strRiadok += oddelovacCSV

					End If

					strRiadok = String.Concat(strRiadok, pamGlobal.PamUcetNaVykazy.PredCisloUctu, oddelovacCSV)

					strRiadok = String.Concat(strRiadok, pamGlobal.PamUcetNaVykazy.CisloUctu, oddelovacCSV)

					' The IBAN is held back and written as the last field, after the user's name.
					iban = pamGlobal.PamUcetNaVykazy.IBAN

					strRiadok = String.Concat(strRiadok, kodBanky, oddelovacCSV)


				Else

					' Four separators stand in for bank name, prefix, account number and bank
					' code; the IBAN field still follows at the end, empty.
					strRiadok = String.Concat(strRiadok, oddelovacCSV, oddelovacCSV, oddelovacCSV, oddelovacCSV)

				End If

				' The name of the user tied to the session is written as a single field, first
				' name and surname joined by a space.
				Dim userV = uow.AplikaciaData.AktualnyUzivatelFromUnit(uow)

				If Not userV Is Nothing Then

					strRiadok = String.Concat(strRiadok, userV.Meno & " " & userV.Priezvisko, oddelovacCSV)

				Else

					strRiadok += oddelovacCSV

				End If

				strRiadok = String.Concat(strRiadok, iban, oddelovacCSV)

				writerCSV.Write(strRiadok)
				writerCSV.WriteLine()

			End If

		End Sub

		''' <summary>
		''' Writes one row per notice, numbered from 1. Fields: birth number (insurer-specific
		''' first), title, first name, surname, notice code, validity and date as yyyyMMdd. Without
		''' a caller selection it queries and sorts the notices the same way as
		''' RegistracnyListFOPreZP.
		''' </summary>
		Private Sub NaplnTeloRLFO(Optional ByRef colVybrateOznamenia as xpCollectionSun(Of tPamOznamenieZP) = Nothing)

			'Naplní telo RL zamestnancami jedná sa o oznámenie pri nástupe odhláske do ZP

			If Not sourceObject Is Nothing Then

				If Not sourceObject.GetType() Is GetType(tZdravPoistovna) Then

					Info.Vystraha("Vyberte zdravotnú poisťovňu pre ktorú sa bude generovať CSV súbor !")

					Return

				End If

				Dim zdravPoistovna As tZdravPoistovna = CType(sourceObject, tZdravPoistovna)

				If zdravPoistovna Is Nothing Then Return

				Dim kolOznamenia As xpCollectionSun(Of tPamOznamenieZP)

				if colVybrateOznamenia is nothing then

					kolOznamenia = New XPCollectionSun(Of tPamOznamenieZP)(uow, CriteriaOperator.Parse($"{NameOf(tPamOznamenieZP.ZdravotnaPoistovna)} = ? And 
																									{NameOf(tPamOznamenieZP.Mesiac)} = ? And 
																									{NameOf(tPamOznamenieZP.Rok)} = ? And IsNull(
																									{NameOf(tPamOznamenieZP.DatumVytvoreniaOznamenia)})",
																									zdravPoistovna, LAktualnyMesiac, LAktualnyRok))

					Dim prSort1 As New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}.{2}", NameOf(tPamOznamenieZP.PracovnyPomer), NameOf(tPamOznamenieZP.Zamestnanec), NameOf(tOsoba.RodneCislo)), DevExpress.Xpo.DB.SortingDirection.Ascending)

					Dim prSort2 As New DevExpress.Xpo.SortProperty(String.Format("{0}", NameOf(tPamOznamenieZP.Datum)), DevExpress.Xpo.DB.SortingDirection.Ascending)

					Dim prSort3 As New DevExpress.Xpo.SortProperty(String.Format("{0}", NameOf(tPamOznamenieZP.Kod)), DevExpress.Xpo.DB.SortingDirection.Descending)

					Dim sort4 As New DevExpress.Xpo.SortProperty(String.Format("{0}", NameOf(tPamOznamenieZP.Platnost)), DevExpress.Xpo.DB.SortingDirection.Descending)

					kolOznamenia.Sorting.Add(prSort1)

					kolOznamenia.Sorting.Add(prSort2)

					kolOznamenia.Sorting.Add(prSort3)

					kolOznamenia.Sorting.Add(sort4)

				else

					kolOznamenia = colVybrateOznamenia

				End If

				Dim index As Integer = 0

				Dim titulPred As String = String.Empty

				Dim zamestnanec As tPamKmen

				For Each lRL As tPamOznamenieZP In kolOznamenia

					index += 1

					Dim strRiadok As String = index.ToString & oddelovacCSV

					zamestnanec = lRL.Zamestnanec

					' A notice without an employee stops the loop with a warning; rows already
					' written stay in the file.
					If zamestnanec Is Nothing Then

						Info.Vystraha("Oznámenie neobsahuje žiadny údaj o zamestnancovi !")

						Exit Sub

					End If

					Dim rodneCislo As String = zamestnanec.RodneCisloZP

					If String.IsNullOrEmpty(rodneCislo) Then rodneCislo = zamestnanec.RodneCislo

					strRiadok = strRiadok & rodneCislo & oddelovacCSV

					' The title is reset on every row so a previous employee's title is not
					' carried over.
					If Not zamestnanec.Titul Is Nothing Then

						titulPred = zamestnanec.Titul.Titul

					Else

						titulPred = String.Empty
					End If

					strRiadok = strRiadok & titulPred & oddelovacCSV

					strRiadok = strRiadok & zamestnanec.Meno & oddelovacCSV

					strRiadok = strRiadok & zamestnanec.Priezvisko & oddelovacCSV

					strRiadok = strRiadok & lRL.Kod & oddelovacCSV

					strRiadok = strRiadok & lRL.Platnost & oddelovacCSV

					strRiadok = strRiadok & lRL.Datum.ToString("yyyyMMdd") & oddelovacCSV

					writerCSV.Write(strRiadok)
					writerCSV.WriteLine()
		
				Next
    
            End If
    
        End Sub

		''' <summary>
		''' Returns the storage folder of the source insurer: notices for "RL", statements for
		''' "Výkaz", and an empty string for any other form type. A social insurer or health insurer
		''' source is used directly; any other source type falls back to the social insurer found by
		''' its name. With no source object the result is empty.
		''' </summary>
		Public Function FindOutputDirectory(formType As String) As String

			Dim directory As String = String.Empty

			Dim sPoistovna As tSocPoistovna = Nothing

			If Not sourceObject Is Nothing Then

				If sourceObject.GetType() Is GetType(tSocPoistovna) Then

					sPoistovna = CType(sourceObject, tSocPoistovna)

					If formType = "RL" Then

						directory = sPoistovna.UlozenieOznameni

					ElseIf formType = "Výkaz" Then

						directory = sPoistovna.UlozenieVykazov

					End If

					Return directory

				ElseIf sourceObject.GetType() Is GetType(tZdravPoistovna) Then

					Dim zdravPoistovna As tZdravPoistovna = CType(sourceObject, tZdravPoistovna)

					If formType = "RL" Then

						directory = zdravPoistovna.UlozenieOznameni

					ElseIf formType = "Výkaz" Then

						directory = zdravPoistovna.UlozenieVykazov

					End If

					Return directory

				ElseIf sPoistovna Is Nothing Then

					sPoistovna = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse($"{NameOf(tSocPoistovna.Nazov)}=?", "Sociálna poisťovňa"))

					If Not sPoistovna Is Nothing Then

						If formType = "RL" Then

							directory = sPoistovna.UlozenieOznameni

						ElseIf formType = "Výkaz" Then

							directory = sPoistovna.UlozenieVykazov

						End If

						Return directory

					End If

				End If

			End If

			Return directory

		End Function

		''' <summary>
		''' Reads the file at adresar plus nazovSuboru into a new attachment and adds it to the
		''' source object's attachment list. It uses a separate unit of work, committed at the end
		''' and disposed by Using. Without a source object nothing happens.
		''' </summary>
		Public Sub VytvorPrilohuZoSuboruCSV(adresar As String, nazovSuboru As String, Optional in_Sprava As String = Nothing)

			'Vytvorí prílohu zo suboru CSV

			Dim cesta As String = io.Path.Combine(adresar, nazovSuboru)

			If sourceObject Is Nothing Then Return

			' This local uow shadows the class field; the attachment, the owner and the commit all
			' belong to this new unit of work.
			Using uow As New UnitOfWorkEcoSun(sourceObject.oAplikaciaData)

				Dim priloha As New tPriloha(uow)

				If Not sourceObject.GetMemberValue(NameOf(tPoistovna.Prilohy)) Is Nothing Then

					' The attachment number is the current attachment count plus one, e.g. three
					' existing attachments give "4".
					priloha.Cislo = (CType(sourceObject.GetMemberValue(NameOf(tPoistovna.Prilohy)), XPCollectionSun).Count + 1).ToString()

				End If

				priloha.NazovSuboru = nazovSuboru

				' File content, extension, last-write time, folder, size and hash all come from
				' the file on disk, so it must exist when this runs.
				priloha.Data = Subory.FileToByte(cesta)

				Dim fileInfo As New IO.FileInfo(cesta)

				priloha.Pripona = fileInfo.Extension

				priloha.DatumPridania = Now

				priloha.DatumUlozenia = fileInfo.LastWriteTime

				priloha.PovodnaCesta = fileInfo.DirectoryName

				priloha.Velkost = fileInfo.Length

				priloha.HashCode = Subory.Hash(cesta)

				' Any non-Nothing message, even an empty one, replaces the default description.
				If Not IsNothing(in_Sprava) Then

					priloha.Popis = in_Sprava

				Else

					priloha.Popis = "CSV súbor vygenerovaný automatizovane cez 'Výstupy a tlače'"

				End If

				priloha.Agenda = 15

				priloha.Save()

				' The owner is loaded again in the new unit of work by its Oid, so the attachment
				' and its owner belong to the same session before the add and commit.
				Dim owner As XPObjectObneDor = CType(uow.FindObject(sourceObject.GetType(), CriteriaOperator.Parse("Oid=?", sourceObject.Oid)), XPObjectObneDor)

				CType(owner.GetMemberValue(NameOf(tPoistovna.Prilohy)), XPCollection).Add(priloha)

				owner.SaveAndCommit()

			End Using

		End Sub

		''' <summary>
		''' Writes the DDS breakdown (one summary row, then one row per calculation) and closes the
		''' writer. It requires a source object and an insurer, and switches the separator to a
		''' space for later writes on this instance.
		''' </summary>
		Public Sub NaplnRozpisPrispevkovDDS(lAktualnaPoistovna As tDDS, porCislo As String)

			If Not sourceObject Is Nothing Then

				If lAktualnaPoistovna Is Nothing Then Exit Sub

				oddelovacCSV = " "

				PrvyRiadokDDS(lAktualnaPoistovna, porCislo)

				NaplnTeloDDS(lAktualnaPoistovna)

				writerCSV.Close()

			End If

		End Sub

		''' <summary>
		''' SOLLATRA counterpart of NaplnRozpisPrispevkovDDS with the same order of steps and the
		''' same separator switch.
		''' </summary>
		Public Sub NaplnRozpisPrispevkovSOLLATRA(lAktualnaPoistovna As tSOLLATRA, porCislo As String)

			If Not sourceObject Is Nothing Then

				If lAktualnaPoistovna Is Nothing Then Exit Sub

				oddelovacCSV = " "

				PrvyRiadokSOLLATRA(lAktualnaPoistovna, porCislo)

				NaplnTeloSOLLATRA(lAktualnaPoistovna)

				writerCSV.Close()

			End If

		End Sub

		''' <summary>
		''' Writes the DDS summary row. Fields: quoted payer number, quoted company ID with "00"
		''' appended, quoted year plus padded month, quoted sequence number, then unquoted employer
		''' total, employee total and their sum.
		''' </summary>
		Private Sub PrvyRiadokDDS(lAktualnaPoistovna As tDDS, porCislo As String)

			If Not sourceObject Is Nothing Then

				If lAktualnaPoistovna Is Nothing Then Exit Sub

				Dim vlastnaOrganizacia As tOrganizacia = uow.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia

				If vlastnaOrganizacia Is Nothing Then Exit Sub

				Dim retazec As String = """" & lAktualnaPoistovna.DdsCisloPlatitela & """" & oddelovacCSV

				'Rozpis prispevkov k zmluve o DDS
				retazec = retazec & """" & vlastnaOrganizacia.ICO & "00" & """" & oddelovacCSV
				retazec = retazec & """" & LAktualnyRok & LAktualnyMesiac.PadLeft(2, "0"c) & """" & oddelovacCSV
				retazec = retazec & """" & porCislo & """" & oddelovacCSV

				' Sums over all calculations for this insurer and the unpadded period strings;
				' CDec turns a Nothing result into 0.
				Dim sumZam As Decimal = CDec(uow.Evaluate(GetType(tPamDDSVypocet), CriteriaOperator.Parse("Sum(CiastkaZamestnanec)"), CriteriaOperator.Parse("PamDDS.PoistovnaDDS = ? And Mesiac = ? And Rok = ?", lAktualnaPoistovna, LAktualnyMesiac, LAktualnyRok)))
				Dim sumZams As Decimal = CDec(uow.Evaluate(GetType(tPamDDSVypocet), CriteriaOperator.Parse("Sum(CiastkaZamestnavatel)"), CriteriaOperator.Parse("PamDDS.PoistovnaDDS = ? And Mesiac = ? And Rok = ?", lAktualnaPoistovna, LAktualnyMesiac, LAktualnyRok)))

				' Employer total comes before employee total, e.g. 30 and 20 give "30 20 50 ". The
				' decimals use default string conversion and are not comma-normalized like the
				' health-insurer rows.
				retazec = retazec & sumZams & oddelovacCSV
				retazec = retazec & sumZam & oddelovacCSV
				retazec = retazec & (sumZams + sumZam) & oddelovacCSV


				writerCSV.Write(retazec)
				writerCSV.WriteLine()
	
			End If
    
        End Sub

		Private Sub PrvyRiadokSOLLATRA(lAktualnaPoistovna As tSOLLATRA, porCislo As String)

			If Not sourceObject Is Nothing Then

				If lAktualnaPoistovna Is Nothing Then Exit Sub

				Dim vlastnaOrganizacia As tOrganizacia = uow.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia

				If vlastnaOrganizacia Is Nothing Then Exit Sub

				' Same layout as PrvyRiadokDDS, with the SOLLATRA payer number and SOLLATRA calculations.
				Dim retazec As String = """" & lAktualnaPoistovna.SollatraCisloPlatitela & """" & oddelovacCSV

				'Rozpis prispevkov k zmluve o SOLLATRA
				retazec = retazec & """" & vlastnaOrganizacia.ICO & "00" & """" & oddelovacCSV
				retazec = retazec & """" & LAktualnyRok & LAktualnyMesiac.PadLeft(2, "0"c) & """" & oddelovacCSV
				retazec = retazec & """" & porCislo & """" & oddelovacCSV

				Dim sumZam As Decimal = CDec(uow.Evaluate(GetType(tPamSOLLATRAVypocet), CriteriaOperator.Parse("Sum(CiastkaZamestnanec)"), CriteriaOperator.Parse("PamSOLLATRA.PoistovnaSOLLATRA = ? And Mesiac = ? And Rok = ?", lAktualnaPoistovna, LAktualnyMesiac, LAktualnyRok)))
				Dim sumZams As Decimal = CDec(uow.Evaluate(GetType(tPamSOLLATRAVypocet), CriteriaOperator.Parse("Sum(CiastkaZamestnavatel)"), CriteriaOperator.Parse("PamSOLLATRA.PoistovnaSOLLATRA = ? And Mesiac = ? And Rok = ?", lAktualnaPoistovna, LAktualnyMesiac, LAktualnyRok)))

				retazec = retazec & sumZams & oddelovacCSV
				retazec = retazec & sumZam & oddelovacCSV
				retazec = retazec & (sumZams + sumZam) & oddelovacCSV


				writerCSV.Write(retazec)
				writerCSV.WriteLine()
	
			End If
    
        End Sub

		''' <summary>
		''' Writes one row per DDS calculation for the insurer and period, sorted by employee birth
		''' number. Fields: quoted birth number without slashes, quoted surname, employer amount,
		''' employee amount and the quoted exception code.
		''' </summary>
		Private Sub NaplnTeloDDS(lAktualnaPoistovna As tDDS)

			Dim line As String
			Dim kod As String

			If Not sourceObject Is Nothing Then

				If lAktualnaPoistovna Is Nothing Then Exit Sub

				Dim vypocty As XPCollectionSun(Of tPamDDSVypocet)

				Dim sortedItemZam As New SortProperty("PamDDS.PamPracovnyPomer.Zamestnanec.RodneCislo", DevExpress.Xpo.DB.SortingDirection.Ascending)

				vypocty = New XPCollectionSun(Of tPamDDSVypocet)(uow,
																CriteriaOperator.Parse("PamDDS.PoistovnaDDS = ? And Mesiac = ? And Rok = ?", lAktualnaPoistovna, LAktualnyMesiac, LAktualnyRok),
																New SortProperty() {sortedItemZam})

				For Each ddsrozp As tPamDDSVypocet In vypocty

					' Slashes are stripped, e.g. "800101/1234" becomes "8001011234".
					line = """" & CType(ddsrozp.PamDDS.PamPracovnyPomer.Zamestnanec, tOsoba).RodneCislo.Replace("/", String.Empty) & """" & oddelovacCSV
					line = line & """" & CType(ddsrozp.PamDDS.PamPracovnyPomer.Zamestnanec, tOsoba).Priezvisko & """" & oddelovacCSV
					line = line & ddsrozp.CiastkaZamestnavatel & oddelovacCSV
					line = line & ddsrozp.CiastkaZamestnanec & oddelovacCSV
					kod = ddsrozp.VynimkaPrispevku

					' A missing or single-space exception code is written as empty quotes.
					If String.IsNullOrEmpty(kod) Or kod = " " Then kod = String.Empty

					line = line & """" & kod & """" & oddelovacCSV
					writerCSV.Write(line)
					writerCSV.WriteLine()

				Next

			End If

		End Sub

		''' <summary>
		''' Same layout as NaplnTeloDDS, for SOLLATRA calculations.
		''' </summary>
		Private Sub NaplnTeloSOLLATRA(lAktualnaPoistovna As tSOLLATRA)

			Dim line As String
			Dim kod As String

			If Not sourceObject Is Nothing Then

				If lAktualnaPoistovna Is Nothing Then Exit Sub

				Dim vypocty As XPCollectionSun(Of tPamSOLLATRAVypocet)

				' Same sort as the DDS body: by the employee's birth number through the SOLLATRA
				' record and employment.
				Dim sortedItemZam As New SortProperty("PamSOLLATRA.PamPracovnyPomer.Zamestnanec.RodneCislo", DevExpress.Xpo.DB.SortingDirection.Ascending)

				vypocty = New XPCollectionSun(Of tPamSOLLATRAVypocet)(uow,
																CriteriaOperator.Parse("PamSOLLATRA.PoistovnaSOLLATRA = ? And Mesiac = ? And Rok = ?", lAktualnaPoistovna, LAktualnyMesiac, LAktualnyRok),
																New SortProperty() {sortedItemZam})

				For Each dssrozp As tPamSOLLATRAVypocet In vypocty

					' Slashes are stripped from the birth number as in the DDS body.
					line = """" & CType(dssrozp.PamSOLLATRA.PamPracovnyPomer.Zamestnanec, tOsoba).RodneCislo.Replace("/", String.Empty) & """" & oddelovacCSV
					line = line & """" & CType(dssrozp.PamSOLLATRA.PamPracovnyPomer.Zamestnanec, tOsoba).Priezvisko & """" & oddelovacCSV
					line = line & dssrozp.CiastkaZamestnavatel & oddelovacCSV
					line = line & dssrozp.CiastkaZamestnanec & oddelovacCSV
					kod = dssrozp.VynimkaPrispevku

					' A missing or single-space exception code is written as empty quotes.
					If String.IsNullOrEmpty(kod) Or kod = " " Then kod = String.Empty

					line = line & """" & kod & """" & oddelovacCSV
					writerCSV.Write(line)
					writerCSV.WriteLine()

				Next

			End If

		End Sub

	End Class

End Namespace
