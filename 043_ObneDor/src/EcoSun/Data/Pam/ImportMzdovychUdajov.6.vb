' Imports three kinds of payroll data from Visual FoxPro DBF tables under the given PAM folder
' into XPO objects: family members, creditors and employee deductions. Each public method returns
' quietly if its DBF file is missing. Otherwise it opens an OLE DB connection with the VFP
' provider and fills the shared ObneDorDSKmen DataSet through the shared adapter field. It then
' walks the rows inside one UnitOfWorkEcoSun, committing after each row, and reports progress
' through the Informuj event from eStart to eZaver. Family and deduction rows are matched to
' tPamKmen by birth number, and deduction rows find creditors by PamKodV1, so employees and
' creditors must be imported first.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Globalization
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Data.Pam
Partial Public Class ImportMzdovychUdajov
	Implements IDisposable

#Region " Definice"

#End Region ' Definice

	''' <summary>
	''' Metoda spusti import rodinnych prislusnikov zamestnancov
	''' </summary>
	''' <param name="lAdresaPam">Adresa adresara, kde sa nachadza program PAM</param>
	Public Sub importRodinnyPrislusnik(ByVal lAdresaPam As String)
		' The source file is lAdresaPam\pamw\subor\rodina.dbf. If it is missing, no Informuj event
		' is raised and nothing is deleted.
		Dim lAdresar As String = lAdresaPam & "\pamw"
		If My.Computer.FileSystem.FileExists(lAdresar & "\subor\rodina.dbf") = False Then
			Exit Sub
		End If
		'definovanie pripojoveho retazca na provider Visual FoxPro
		Dim lConnectionString As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresar
		'definovanie SQL prikazu
		Dim lSQLString As String = String.Empty

		Using lConnection As New OleDb.OleDbConnection(lConnectionString)
			lConnection.Open()
			' With SET DELETED OFF the VFP provider also returns rows marked as deleted. The query
			' exposes deleted() as del_zaznam so the loop can skip those rows itself.
			Dim lCmdDelOn As New OleDb.OleDbCommand("Set Deleted Off", lConnection) 'vypnutie priznaku DELETED v DBF
			lCmdDelOn.ExecuteNonQuery()
			' The left join on osc gives each family row its employee's birth number and notice
			' date. ukoncenypp is 0 when vypoved is empty and 1 otherwise.
			lSQLString = String.Format("SELECT deleted() as del_zaznam," & _
																				 "kmen.osc as osc, " & _
																				 "kmen.rodcislo as rodcislo, " & _
																				 "kmen.vypoved as vypoved, " & _
																				 "iif(empty(kmen.vypoved),0,1) as ukoncenypp, " & _
																					"rmeno, rpriez, rrodpriez, rtitul, rdatnar, rrodcis, rpomer, rnadan " & _
																				"FROM subor\rodina left join subor\kmen on kmen.osc = rodina.osc")
			' adapter and ObneDorDSKmen are class fields that all three imports overwrite, so two
			' imports must not run at the same time on one instance.
			adapter = New OleDb.OleDbDataAdapter(lSQLString, lConnection)
			ObneDorDSKmen = New DataSet()
			adapter.Fill(ObneDorDSKmen, "rodina")
			Dim lRodinaTable As DataTable = ObneDorDSKmen.Tables("rodina")
			' The eStart count includes deleted and skipped rows, so the eImportDat counter may
			' end lower.
			RaiseEvent Informuj("Import rodinných príslušníkov", String.Empty, String.Empty, CInt(eInfoCode.eStart), lRodinaTable.Rows.Count)
			Dim lRodinaRowCount As Integer = lRodinaTable.Rows.Count
			Using lUOW As New UnitOfWorkEcoSun(AplikaciaData)
				'najprv vymazem rodinnych prislusnikov
				Dim lRodinaList As New System.Collections.Generic.List(Of tPamRodina)
				Dim lRodinaXPColl As New XPCollectionSun(lUOW, GetType(tPamRodina))

				' The objects are copied into a list first, so the deletes do not run while the
				' XPCollection itself is being enumerated. One eVymazaneData event is raised per
				' deleted record.
				If lRodinaXPColl IsNot Nothing Then
					For Each lRodinaItem As tPamRodina In lRodinaXPColl
						lRodinaList.Add(lRodinaItem)
					Next
					For Each lRodinaListItem In lRodinaList
						lRodinaListItem.Delete()
						RaiseEvent Informuj("Mazanie rodinných príslušníkov", String.Empty, String.Empty, CInt(eInfoCode.eVymazaneData), 0)
					Next
					' All old family members are removed in one commit before any new row is
					' written. A failure later in the loop therefore leaves the table with only
					' the rows imported so far.
					lUOW.CommitChanges()
				End If

				Dim lRodinaCount As Integer = 0
				Dim lPocetImportovanych As Integer = 0
				For Each lRodinaRow As System.Data.DataRow In lRodinaTable.Rows
					Dim lRodVymazany As Boolean = lRodinaRow("del_zaznam")
					If lRodVymazany Then
						Continue For
					Else
						' An empty VFP date reads as 30.12.1899 and is turned into Nothing (year
						' 1). The check below then skips only employees whose notice date falls
						' before day 1 of period Obdobie of AppRok. For example, with Obdobie 5, a
						' notice in month 4 skips the row and a notice in month 5 keeps it.
						Dim lRodVypoved As Date = IIf(CDate(lRodinaRow("vypoved")) = #12/30/1899#, Nothing, lRodinaRow("vypoved"))
						Dim lRodUkonceny As String = lRodinaRow("ukoncenypp").ToString.Trim
						If lRodVypoved.Year > 1899 And lRodVypoved < New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1) Then
							Continue For
						End If
						Dim lKmenRC As String = String.Empty
						Dim lOsobCislo As Integer = lRodinaRow("osc").ToString.Trim
						' The employee birth number is stored with a slash and is joined without
						' it to match tPamKmen.RodneCislo, e.g. "123456/7890" becomes
						' "1234567890".
						lKmenRC = Split(lRodinaRow("rodcislo").ToString.Trim, "/")(0) + Split(lRodinaRow("rodcislo").ToString.Trim, "/")(1)
						Dim lTitul As String = lRodinaRow("rtitul").ToString.Trim
						Dim lMeno As String = lRodinaRow("rmeno").ToString.Trim
						Dim lPriezvisko As String = lRodinaRow("rpriez").ToString.Trim
						Dim lRodPriezv As String = lRodinaRow("rrodpriez").ToString.Trim
						Dim lSpravneRC As String = lRodinaRow("rrodcis").ToString.Trim 'rodinne cislo osoby, ktora je v rodine
						' The slash is removed only when present, so a value without a slash is
						' used unchanged.
						Dim lRCTemp() As String = lSpravneRC.Split("/")
						If lRCTemp.Count > 1 Then
							lSpravneRC = lRCTemp(0) + lRCTemp(1)
						End If
						Dim lPomer As String = lRodinaRow("rpomer").ToString.Trim '(budem hladat ci zadene manzelstvo, dieta...)
						Dim lDatumNarodenia As String = lRodinaRow("rdatnar").ToString.Trim
						Dim lBonusZadane As Boolean = False
						If lRodinaRow("rnadan").ToString.Trim = "A" Then lBonusZadane = True

						' The counter rises before the employee lookup, so rows without a matching
						' employee are counted too.
						lPocetImportovanych += 1
						RaiseEvent Informuj(lPriezvisko & " " & lMeno, String.Empty, String.Empty, CInt(eInfoCode.eImportDat), lPocetImportovanych)

						'Najskor vyhladam kmen+osobu (kazdý rodinný príslušník má v pddbase záznam aj v tabuľke kmen)
						Dim lRodina As tPamRodina = Nothing
						Dim lKmen As tPamKmen = Nothing
						' A family row whose employee birth number has no tPamKmen is skipped
						' without creating anything.
						lKmen = lUOW.FindObject(Of tPamKmen)(CriteriaOperator.Parse("RodneCislo=?", lKmenRC))
						If lKmen Is Nothing Then
						Else
							' All earlier records were deleted above, so a match here can only be
							' an object created earlier in this run. A repeated birth number
							' updates that object, and PamKmen moves to the later row's employee.
							lRodina = lUOW.FindObject(Of tPamRodina)(CriteriaOperator.Parse("RodneCislo=?", lSpravneRC))
							Dim lVerzitelPPRodina As tPamRodina
							If lRodina Is Nothing Then
								lVerzitelPPRodina = New tPamRodina(lUOW)
							Else
								lVerzitelPPRodina = lRodina
							End If
							lVerzitelPPRodina.RodneCislo = lSpravneRC
							If Not String.IsNullOrEmpty(lTitul) Then
								' Titles are looked up by text and created on first use, so rows
								' with the same title share one tTitul.
								Dim lTitulPP As tTitul = lUOW.FindObject(Of tTitul)(CriteriaOperator.Parse("Titul=?", lTitul))
								If lTitulPP Is Nothing Then
									lTitulPP = New tTitul(lUOW)
									lTitulPP.Titul = lTitul
									lTitulPP.Save()
								End If
								lVerzitelPPRodina.TitulPred = lTitulPP
							End If
							lVerzitelPPRodina.Meno = lMeno
							lVerzitelPPRodina.Priezvisko = lPriezvisko
							lVerzitelPPRodina.PamKmen = lKmen
							' The birth date text is parsed with Slovak culture rules (day before
							' month).
							lVerzitelPPRodina.DatumNarodenia = Date.Parse(lDatumNarodenia, CultureInfo.CreateSpecificCulture("sk-SK"))
							lVerzitelPPRodina.DanovyBonus = lBonusZadane
							If lBonusZadane Then
								' When the tax bonus flag rnadan is "A", the bonus start is set to
								' the birth date.
								lVerzitelPPRodina.BonusOd = lVerzitelPPRodina.DatumNarodenia
							End If

							'zadam pomer rodinneho prislusnika
							Select Case lPomer
								' "dcéra" and "syn" map to Dieťa, "manžel(ka)" to Manžel_Manželka,
								' and "druh" and "družka" to Druh_Družka. Any other text,
								' including empty, also becomes Dieťa.
								Case "dcéra"
									lVerzitelPPRodina.TypOsoby = enumTypOsoby.Dieťa
								Case "syn"
									lVerzitelPPRodina.TypOsoby = enumTypOsoby.Dieťa
								Case "manžel(ka)"
									lVerzitelPPRodina.TypOsoby = enumTypOsoby.Manžel_Manželka
								Case "druh"
									lVerzitelPPRodina.TypOsoby = enumTypOsoby.Druh_Družka
								Case "družka"
									lVerzitelPPRodina.TypOsoby = enumTypOsoby.Druh_Družka
								Case Else
									lVerzitelPPRodina.TypOsoby = enumTypOsoby.Dieťa
							End Select

							lVerzitelPPRodina.Save()
						End If
						' The commit runs for each non-deleted row, including rows skipped for a
						' missing employee.
						lUOW.CommitChanges()
					End If
				Next
				RaiseEvent Informuj("Import rodinných príslušníkov - OK", String.Empty, String.Empty, CInt(eInfoCode.eZaver), 0)
			End Using
		End Using
		' The DataSet is disposed after both Using blocks have closed the unit of work and the
		' connection.
		ObneDorDSKmen.Dispose()
	End Sub

	''' <summary>
	''' Metoda spusti import veriteľov
	''' </summary>
	''' <param name="lAdresaPam">Adresa adresara, kde sa nachadza program PAM</param>
	Public Sub importVeritelov(ByVal lAdresaPam As String)
		Dim lAdresar As String = lAdresaPam & "\pamw"
		' This folder holds the instal table, whose path is put into the query's FROM clause.
		Dim lAdresarObneDor As String = lAdresaPam & "\obnedor\"
		If My.Computer.FileSystem.FileExists(lAdresar & "\cisel\cverit.dbf") = False Then
			Exit Sub
		End If
		'definovanie pripojoveho retazca na provider Visual FoxPro
		Dim lConnectionString As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresar
		'definovanie SQL prikazu
		Dim lSQLString As String = String.Empty

		Using lConnection As New OleDb.OleDbConnection(lConnectionString)
			lConnection.Open()
			Dim lCmdDelOn As New OleDb.OleDbCommand("Set Deleted Off", lConnection) 'vypnutie priznaku DELETED v DBF
			lCmdDelOn.ExecuteNonQuery()
			' The join condition .t. is always true, so each creditor row is paired with every
			' instal row, and danurad comes from instal. If instal has several rows, each creditor
			' appears once per instal row.
			lSQLString = String.Format("SELECT deleted() as del_zaznam, " & _
																					"kod as kod, " & _
																					"nazov as nazov, " & _
																					"numkod as numkod, " & _
																					"cisuctu as cisuctu, " & _
																					"vars as vars, " & _
																					"kons as kons, " & _
																					"spes as spes, " & _
																					"vulica as vulica, " & _
																					"vmesto as vmesto, " & _
																					"vpsc as vpsc, " & _
																					"swift as swift, " & _
																					"bankanaz as bankanaz, " & _
																					"bankaadr1 as bankaadr1, " & _
																					"bankaadr2 as bankaadr2, " & _
																					"bankaadr3 as bankaadr3, " & _
																					"typpoplat as typpoplat, " & _
																					"cielkraj as cielkraj, " & _
																					"priorplat as priorplat, " & _
																					"instal.danurad as danurad " & _
																				"FROM cisel\cverit left join {0}instal on .t.", lAdresarObneDor)
			adapter = New OleDb.OleDbDataAdapter(lSQLString, lConnection)
			ObneDorDSKmen = New DataSet()
			adapter.Fill(ObneDorDSKmen, "zrazky")
			Dim lZrazkyTable As DataTable = ObneDorDSKmen.Tables("zrazky")

			Dim lPocetZrazok As Integer = lZrazkyTable.Rows.Count
			RaiseEvent Informuj("Import veriteľov", String.Empty, String.Empty, CInt(eInfoCode.eStart), lZrazkyTable.Rows.Count)
			Using lUOW As New UnitOfWorkEcoSun(AplikaciaData)
				Dim lPocetImportovanych As Integer = 0
				Dim lPocetVymazanych As Integer = 0
				For Each lVeritelRow As System.Data.DataRow In lZrazkyTable.Rows
					Dim lKod As String = lVeritelRow("kod").ToString.Trim
					Dim lNazov As String = lVeritelRow("nazov").ToString.Trim

					Dim lUcetBanky As String
					Dim lKOD_BANKY As String
					Dim lBANKA As String
					Dim lDATUM As Date

					lUcetBanky = lVeritelRow("cisuctu").ToString.Trim
					lPocetImportovanych += 1
					RaiseEvent Informuj(lNazov, String.Empty, String.Empty, CInt(eInfoCode.eImportDat), lPocetImportovanych)
					' Accounts longer than 10 characters that start with "500259" become
					' tDanovyUrad records; every other row becomes a tOrganizacia. The length
					' check guarantees Substring(0, 6) has enough characters.
					If Len(lUcetBanky) > 10 AndAlso lUcetBanky.Substring(0, 6) = "500259" Then
						'vytvorenie veriteľa FÚ
						Dim lUrad As tDanovyUrad = Nothing
						' An existing tax office with the same PamKodV1 is left unchanged; only
						' missing ones are created.
						lUrad = lUOW.FindObject(Of tDanovyUrad)(CriteriaOperator.Parse("PamKodV1=?", lKod))
						If lUrad Is Nothing Then
							lUrad = New tDanovyUrad(lUOW)
							lUrad.IdOrganizacie = lKod
							lUrad.PamKodV1 = lKod
							lUrad.Nazov = lVeritelRow("danurad").ToString.Trim
							lUrad.VariabilnyZavisla = lVeritelRow("vars").ToString.Trim
							lUrad.KonstantnyZavisla = lVeritelRow("kons").ToString.Trim
							lUrad.SpecifickyZavisla = lVeritelRow("spes").ToString.Trim
							Dim lFUCisuct As String = lVeritelRow("cisuctu").ToString.Trim
							' OUD starts at index 7 and takes 10 characters when the account is
							' longer than 15, otherwise the rest. A 20-character value gives
							' indices 7 to 16; a 12-character value gives indices 7 to 11.
							lUrad.OUD = lVeritelRow("cisuctu").ToString.Trim.Substring(7, IIf(lFUCisuct.Length > 15, 10, lFUCisuct.Length - 7))
							' The new office is passed on with its raw account text, the numkod
							' bank code and True.
							importDDS_SOLLATRAExtracted(lUOW, lUrad, lVeritelRow("cisuctu").ToString.Trim, lVeritelRow("numkod").ToString.Trim, True)
						End If
					Else
						Dim lVeritel As tOrganizacia = Nothing
						lVeritel = lUOW.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("PamKodV1=?", lKod))
						If lVeritel Is Nothing Then
							' Creditors are only created, never updated, and keyed by kod in both
							' IdOrganizacie and PamKodV1.
							Dim lVeritelOrg As New tOrganizacia(lUOW)
							lVeritelOrg.IdOrganizacie = lKod
							lVeritelOrg.PamKodV1 = lKod
							lVeritelOrg.Nazov = lNazov
							lVeritelOrg.Save()
						End If
					End If
					' Each row is committed separately, so a failure keeps the creditors already
					' imported.
					lUOW.CommitChanges()
				Next
				RaiseEvent Informuj("Import veriteľov - OK", String.Empty, String.Empty, CInt(eInfoCode.eZaver), 0)
			End Using

		End Using
		ObneDorDSKmen.Dispose()
	End Sub

	''' <summary>
	''' Metoda importuje videlene zrazky zamestnancov
	''' </summary>
	''' <param name="lAdresaPam">Adresa adresara, kde sa nachadza program PAM</param>
	Public Sub importZrazokZamestnancov(ByVal lAdresaPam As String)
		Dim lAdresar As String = lAdresaPam + "\pamw"
		' The source file is lAdresaPam\pamw\subor\zrazky.dbf, joined below to kmen by osc for the
		' employee's birth number.
		If My.Computer.FileSystem.FileExists(lAdresar + "\subor\zrazky.dbf") = False Then
			Exit Sub
		End If
		'definovanie pripojoveho retazca na provider Visual FoxPro
		Dim lConnectionString As String = "Provider=VFPOLEDB.1;Data Source=" + lAdresar
		'definovanie SQL prikazu
		Dim lSQLString As String = String.Empty

		Using lConnection As New OleDb.OleDbConnection(lConnectionString)
			lConnection.Open()
			Dim lCmdDelOn As New OleDb.OleDbCommand("Set Deleted Off", lConnection) 'vypnutie priznaku DELETED v DBF
			lCmdDelOn.ExecuteNonQuery()
			lSQLString = String.Format("SELECT deleted() as del_zaznam, " & _
																					"kmen.rodcislo as rodcislo, " & _
																					"zrazky.osc, " & _
																					"kmen.stred, " & _
																					"druh, " & _
																					"ciastka, " & _
																					"veritel, " & _
																					"ucet, " & _
																					"celkom, " & _
																					"vyradit, " & _
																					"zrazka, " & _
																					"kmen.priez, " & _
																					"numkod, " & _
																					"ss, " & _
																					"vs, " & _
																					"ks, " & _
																					"sprava, " & _
																					"prednost " & _
																			"FROM subor\zrazky left join subor\kmen on kmen.osc = zrazky.osc")
			adapter = New OleDb.OleDbDataAdapter(lSQLString, lConnection)
			ObneDorDSKmen = New DataSet()
			adapter.Fill(ObneDorDSKmen, "zrazky")
			Dim lZrazkyTable As DataTable = ObneDorDSKmen.Tables("zrazky")

			Dim lPocetZrazok = lZrazkyTable.Rows.Count
			RaiseEvent Informuj("Import zrážok zamestnancov", String.Empty, String.Empty, CInt(eInfoCode.eStart), lZrazkyTable.Rows.Count)

			Using lUOW As New UnitOfWorkEcoSun(AplikaciaData)
				' When neimportovatZrazky is True, existing deductions are kept and no new
				' tPamZrazky are created. Code "100" rows still update bank accounts.
				If neimportovatZrazky = False Then
					'najprv vymazem zrazky zamestnancov
					Dim lZrazkaList As New System.Collections.Generic.List(Of tPamZrazky)
					Dim lZrazkaXPColl As New XPCollectionSun(lUOW, GetType(tPamZrazky))

					If lZrazkaXPColl IsNot Nothing Then
						For Each lZrazkaItem As tPamZrazky In lZrazkaXPColl
							lZrazkaList.Add(lZrazkaItem)
						Next
						For Each lZrazkaListItem In lZrazkaList
							lZrazkaListItem.Delete()
							RaiseEvent Informuj("Mazanie zrážok zamestnancov", String.Empty, String.Empty, CInt(eInfoCode.eVymazaneData), 0)
						Next
						lUOW.CommitChanges()
					End If
				End If

				Dim lVerzitelCount As Integer = 0
				Dim lPocetImportovanych As Integer = 0

				For Each lVerzitelRow As System.Data.DataRow In lZrazkyTable.Rows
					Dim lRCKmen As String = lVerzitelRow("rodcislo").ToString.Trim
					' An empty rodcislo means the left join found no employee, so the row is
					' dropped before any numeric conversion.
					If String.IsNullOrEmpty(lRCKmen) Then
						Continue For
					End If
					Dim lZrakDruh As String = lVerzitelRow("druh").ToString.Trim
					' ciastka, celkom and zrazka are converted with CDec, which throws on text
					' that is not numeric.
					Dim lZrazka As Decimal = CDec(lVerzitelRow("ciastka"))
					Dim lZrazVeritel As String = lVerzitelRow("veritel").ToString.Trim
					Dim lUcet As String = lVerzitelRow("ucet").ToString.Trim
					lUcet = lUcet.Replace(" ", String.Empty)
					Dim lCelkajSum As Decimal = CDec(lVerzitelRow("celkom").ToString.Trim)
					Dim lZraka25 As Decimal = CDec(lVerzitelRow("zrazka").ToString.Trim)
					Dim lZrazVyradit As String = lVerzitelRow("vyradit").ToString.Trim
					Dim lKodBanky As String = lVerzitelRow("numkod").ToString.Trim
					Dim lSpecSumbol As String = lVerzitelRow("ss").ToString.Trim
					Dim lVarSymbol As String = lVerzitelRow("vs").ToString.Trim
					Dim lKonstSymbol As String = lVerzitelRow("ks").ToString.Trim
					Dim lSprava As String = lVerzitelRow("sprava").ToString.Trim
					Dim lMesto As String = String.Empty
					Dim lOsoCisl As Integer = lVerzitelRow("osc").ToString.Trim


					' lMesto receives the employee birth number with the slash removed, as in the
					' family import, and is used only for the tPamKmen lookup.
					lMesto = Split(lVerzitelRow("rodcislo").ToString.Trim, "/")(0) + Split(lVerzitelRow("rodcislo").ToString.Trim, "/")(1)
					Dim lUcetCislo As String = "000000"

					Dim lBankovyUcet As tBankovyUcet = Nothing
					Dim lKmen As tPamKmen = Nothing
					lKmen = lUOW.FindObject(Of tPamKmen)(CriteriaOperator.Parse("RodneCislo=?", lMesto))

					' Rows without an employee, deduction type or creditor code are skipped before
					' the progress counter. These checks also apply to code "100" rows.
					If lKmen Is Nothing Then
						Continue For
					End If
					If String.IsNullOrEmpty(lZrakDruh) Then
						Continue For
					End If
					If String.IsNullOrEmpty(lZrazVeritel) Then
						Continue For
					End If

					'Osetrenie naplnenia UCTU
					If String.IsNullOrEmpty(lUcet) Then lUcet = "0000000000"
					' Spaces were removed above and an empty account became ten zeros. A value
					' longer than 10 that starts with a letter is read as a Slovak IBAN: bank code
					' at index 4 to 7, a prefix of up to 6 characters from index 8, and the
					' account as the last 10 characters. A longer digit value is split at "-" into
					' prefix and number.
					If lUcet.Length > 10 Then
						If IsNumeric(Strings.Left(lUcet, 1)) = False Then
							lKodBanky = lUcet.Substring(4, 4)
							lUcetCislo = lUcet.Substring(8, IIf(lUcet.Length > 13, 6, lUcet.Length - 8))
							lUcet = Strings.Right(lUcet, 10)
						Else
							Dim lUcetPohladnica As String() = lUcet.Split("-")
							If lUcetPohladnica.Count > 1 Then
								lUcetCislo = lUcetPohladnica(0)
								lUcet = lUcetPohladnica(1)
							ElseIf lUcetPohladnica.Count = 1 Then
								lUcetCislo = "000000"
								lUcet = lUcetPohladnica(0)
							Else
								lUcetCislo = "000000"
								lUcet = "0000000000"
							End If
						End If
					Else
						lUcetCislo = "000000"
						' Short numbers are left-padded to 10 digits with prefix 000000, e.g.
						' "12345" becomes "0000012345".
						lUcet = lUcet.PadLeft(10, "0")
					End If
					' The account is cut to 10 characters, the bank code to 4 and the prefix to 6.
					' For example, "123456789012" without a dash keeps "1234567890".
					If lUcet.Length > 10 Then
						lUcet = lUcet.Substring(0, 10)
					End If
					If lKodBanky.Length > 4 Then
						lKodBanky = lKodBanky.Substring(0, 4)
					End If
					'Osetrenie naplnenia UCTU (predcislo 6 znakov)
					If lUcetCislo.Length > 6 Then
						lUcetCislo = lUcetCislo.Substring(0, 6)
					End If

					lPocetImportovanych += 1
					' Each imported row sends 1 instead of the running counter.
					RaiseEvent Informuj("Import zrážok zamestnancov", String.Empty, String.Empty, CInt(eInfoCode.eImportDat), 1)

					' Platnost is set on the type, not on an instance. It is reassigned on every
					' row and reset to Nothing after the loop.
					tPamZrazky.Platnost = ImpDatumMin.AddYears(-10)
					' Type "100" sets up the employee's own payout account rather than a
					' deduction. It also marks the employment, found by osc as Cislo, to pay to
					' that account.
					If lZrakDruh = "100" Then
						Dim lPracPomer As tPamPracovnyPomer = lUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", lOsoCisl))

						lBankovyUcet = Nothing
						' An existing account is matched only by employee and the 10-digit number;
						' the prefix is not part of the match.
						lBankovyUcet = lUOW.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse("Kmen=? And CisloUctu=?", lKmen.Oid, Strings.Left(lUcet, 10)))
						If lBankovyUcet Is Nothing Then
							Dim lBankaUstav As tBankovyUstav = Nothing
							' An unknown bank code gets a new tBankovyUstav named "Banka " plus
							' the code. Later rows in the unit of work find it by Kod.
							lBankaUstav = lUOW.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse("Kod=?", lKodBanky))
							If lBankaUstav Is Nothing Then
								lBankaUstav = New tBankovyUstav(lUOW)
								lBankaUstav.Kod = lKodBanky
								lBankaUstav.Nazov = "Banka " & lKodBanky
								lBankaUstav.Save()
							End If
							'založenie bankového účtu pre zamestnanca
							lBankovyUcet = New tBankovyUcet(lUOW)
							lBankovyUcet.PredCisloUctu = lUcetCislo
							lBankovyUcet.CisloUctu = Strings.Left(lUcet, 10)
							lBankovyUcet.KodBanky = lKodBanky
							' The IBAN is built from prefix, number and bank code. SWIFT is copied
							' from the bank institution, which a newly created institution has not
							' had set.
							lBankovyUcet.IBAN = IbanUctu.VratIbanUctuSK(lUcetCislo, lBankovyUcet.CisloUctu, lBankaUstav.Kod, False, String.Empty)
							If lBankaUstav IsNot Nothing Then lBankovyUcet.Swift = lBankaUstav.SWIFT
							lBankovyUcet.BankUstav = lBankaUstav
							lBankovyUcet.Kmen = lKmen
							lKmen.BankoveUcty.Add(lBankovyUcet)
							If lKmen.HlavnyUcet Is Nothing Then
								lKmen.HlavnyUcet = lBankovyUcet
							End If
						Else
							' For an existing account, the bank code and IBAN are refreshed from
							' the current row, and the account becomes the main one only if none
							' is set.
							If lKmen.HlavnyUcet Is Nothing Then
								lKmen.HlavnyUcet = lBankovyUcet
							End If
							lBankovyUcet.KodBanky = lKodBanky
							lBankovyUcet.IBAN = IbanUctu.VratIbanUctuSK(lUcetCislo, lBankovyUcet.CisloUctu, lKodBanky, False, String.Empty)
							If lBankovyUcet.BankUstav IsNot Nothing Then lBankovyUcet.Swift = lBankovyUcet.BankUstav.SWIFT
						End If

						' When no employment has Cislo equal to osc, only the account and the
						' employee link are stored.
						If lPracPomer IsNot Nothing Then
							lPracPomer.Parametre.NaUcet = True
							lPracPomer.Parametre.BankovyUcet = lBankovyUcet
						End If

						'zobrazenie bankových údajov v členovi
						If lKmen.HlavnyUcet Is Nothing Then
							lKmen.HlavnyUcet = lBankovyUcet
						End If
					Else
						'Default výstup zrazky
						If Not neimportovatZrazky = True Then
							' Other deduction types are imported only when the creditor already
							' exists under PamKodV1. Otherwise the row adds nothing, but it is
							' still committed.
							Dim lVerziatel As tOrganizacia = Nothing
							lVerziatel = lUOW.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("PamKodV1=?", lZrazVeritel))
							If lVerziatel IsNot Nothing Then

								' Code "001" maps to mandatory type with DruhZrazky 0 and "002" to
								' mandatory 5. "003", "004" and "005" map to optional 6, 4 and 5,
								' and any other code to optional 7.
								Dim lZrazkaEr As New tPamZrazky(lUOW)

								Select Case lZrakDruh
									'prve zadanie (Obsah kodu rôzny=> Ak nieje  jeden z týchto kodov tak pozri nepovinne...)
									Case "001"
										lZrazkaEr.TypZrazky = enumTypZrazky.Povinné_zrážky
										lZrazkaEr.DruhZrazky = 0
									Case "002"
										lZrazkaEr.TypZrazky = enumTypZrazky.Povinné_zrážky
										lZrazkaEr.DruhZrazky = 5
									Case Else
										lZrazkaEr.TypZrazky = enumTypZrazky.Nepovinné_zrážky
										Select Case lZrakDruh
											'Nepovinne zrazky
											Case "003"
												lZrazkaEr.DruhZrazky = 6
											Case "004"
												lZrazkaEr.DruhZrazky = 4
											Case "005"
												lZrazkaEr.DruhZrazky = 5
											Case Else
												lZrazkaEr.DruhZrazky = 7
										End Select
								End Select

								lZrazkaEr.Zrazka = lZrazka
								' The amount owed is celkom when it is nonzero, otherwise zrazka;
								' e.g. celkom 0 and zrazka 250 give 250.
								If lCelkajSum = 0 Then
									lZrazkaEr.DlznaSuma = lZraka25
								Else
									lZrazkaEr.DlznaSuma = lCelkajSum
								End If
								lZrazkaEr.Veritel = lVerziatel
								lZrazkaEr.Popis = "Zrážka zamestnanca - " & lZrakDruh
								lZrazkaEr.VariabilnySymbol = lVarSymbol
								lZrazkaEr.KonstantnySymbol = Strings.Left(lKonstSymbol, 4)
								lZrazkaEr.SpecifickySymbol = lSpecSumbol
								'vyhladavanie bankoveho uctu
								Dim lFilter = CriteriaOperator.Parse("PredCisloUctu=? And CisloUctu=?", lUcetCislo, lUcet)
								lVerziatel.BankoveUcty.Filter = lFilter
								Dim lBankUcet As tBankovyUcet = Nothing
								If lVerziatel.BankoveUcty.Count = 0 Then
									lBankUcet = New tBankovyUcet(lUOW)
									lBankUcet.Organizacia = lVerziatel
									lBankUcet.PredCisloUctu = lUcetCislo
									lBankUcet.CisloUctu = lUcet
									Dim lBankaUstav As tBankovyUstav = Nothing
									lBankaUstav = lUOW.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse("Kod=?", lKodBanky))
									If lBankaUstav Is Nothing Then
										lBankaUstav = New tBankovyUstav(lUOW)
										lBankaUstav.Kod = lKodBanky
										lBankaUstav.Nazov = "Banka " & lKodBanky
									End If
									lBankUcet.BankUstav = lBankaUstav
									lBankUcet.Popis = "Účet zrážky zamestnanca " & lKmen.CeleMenoBezFunkcie.Trim
								Else
									lBankUcet = CType(lVerziatel.BankoveUcty(0), tBankovyUcet)
								End If
								' lUcet is already at most 10 characters, so this only shortens a
								' reused account stored with a longer number, and then recomputes
								' its IBAN.
								If lBankUcet.CisloUctu.Length > 10 Then
									lBankUcet.CisloUctu = lBankUcet.CisloUctu.Substring(0, 10)
									lBankUcet.KodBanky = lKodBanky
									lBankUcet.IBAN = IbanUctu.VratIbanUctuSK(lUcetCislo, lBankUcet.CisloUctu, lKodBanky, False, String.Empty)
								End If
								If lBankUcet.BankUstav IsNot Nothing Then lBankUcet.Swift = lBankUcet.BankUstav.SWIFT
								lZrazkaEr.UcetZrazky = lBankUcet

								' The deduction is attached through Kmen.Zrazky and saved by the
								' commit that closes each row.
								lKmen.Zrazky.Add(lZrazkaEr)
							End If
						End If
					End If

					lUOW.CommitChanges()
				Next

				tPamZrazky.Platnost = Nothing
				RaiseEvent Informuj("Import zrážok zamestnancov - OK", String.Empty, String.Empty, CInt(eInfoCode.eZaver), 0)
			End Using
		End Using
		ObneDorDSKmen.Dispose()
	End Sub

End Class
End Namespace
