' Imports Excel sheets into EcoSun data: a hierarchy of training types, stock levels of materials
' on the line, and the start of the counter import. It also holds helpers that map saldo agenda
' codes and find or create document kinds. Each import asks for confirmation, prepares a log file
' and selects the sheet. It then reads rows into objects held by one UnitOfWorkEcoSun, and finally
' closes and shows the log. Option Compare Text makes Select Case and = compare strings
' case-insensitively, but the String.Equals calls below still compare case-sensitively.
Option Compare Text
#Disable Warning BC42105 ' Function does not return a value on all code paths
#Disable Warning BC42105 ' Function does not return a value on all code paths

Imports System.IO
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class ImportExcel
	Inherits ImportXlsDX

#Region " Saldo "

	''' <summary>
	''' Maps a document type code to an agenda and type pair. A negated enum value marks the
	''' opposite side, as DajAgenduNorritec does for received documents.
	''' </summary>
	Private Function DajTypNorritec(ByVal rowTypNorritec As String) As (ÚčtovanýSaldo As eSaldoAgenda, TypNorritec As eTypNorritec)
		' An empty code gives the same pair as an unknown code, so only DF, FD and Z give the
		' negated pair.
		If rowTypNorritec.IsEmpty() Then Return (eSaldoAgenda.FaktúryVystavené, eTypNorritec.Pohľadávky)

		' String.Equals is ordinal and ignores Option Compare Text, so "of" falls to the Else
		' branch. It still gets the issued pair, but lowercase "df" does not get the negated pair.
		If rowTypNorritec.Equals("OF") _
		Or rowTypNorritec.Equals("VF") _
		Or rowTypNorritec.Equals("FV") _
		Or rowTypNorritec.Equals("P") Then
			Return (eSaldoAgenda.FaktúryVystavené, eTypNorritec.Pohľadávky)
		ElseIf rowTypNorritec.Equals("DF") _
			Or rowTypNorritec.Equals("FD") _
			Or rowTypNorritec.Equals("Z") Then
			' Unary minus works on the underlying integers, so each value is negated and cast back
			' to its enum type.
			Return (CType(-eSaldoAgenda.FaktúryVystavené, eSaldoAgenda), CType(-eTypNorritec.Pohľadávky, eTypNorritec))
		Else
			Return (eSaldoAgenda.FaktúryVystavené, eTypNorritec.Pohľadávky)
		End If
	End Function

	''' <summary>
	''' Maps an agenda name to eSaldoAgenda. Received or liability agendas are the negated value of
	''' their issued or receivable counterpart.
	''' </summary>
	Private Function DajAgenduNorritec(ByVal rowAgendaNorritec As String) As eSaldoAgenda
		' Empty input and any unmatched name below both return 0, so a caller cannot tell them
		' apart.
		If rowAgendaNorritec.IsEmpty() Then Return 0

		' Under Option Compare Text these cases match regardless of letter case.
		Select Case rowAgendaNorritec
			Case "Nešpecifikované"
				Return eSaldoAgenda.Nešpecifikované
			Case "Faktúry vystavené"
				Return eSaldoAgenda.FaktúryVystavené
			Case "Faktúry prijaté"
				Return -eSaldoAgenda.FaktúryVystavené
			Case "Predfaktúry vystavené"
				Return eSaldoAgenda.PredfaktúryVystavené
			Case "Predfaktúry prijaté"
				Return -eSaldoAgenda.PredfaktúryVystavené
			Case "Preddavkové faktúry vystavené"
				Return eSaldoAgenda.PreddavkovéFaktúryVystavené
			Case "Preddavkové faktúry prijaté"
				Return -eSaldoAgenda.PreddavkovéFaktúryVystavené
			Case "Iné pohľadávky"
				Return eSaldoAgenda.InéPohľadávky
			Case "Iné záväzky"
				Return -eSaldoAgenda.InéPohľadávky
		End Select

		Return 0
	End Function
	''' <summary>
	''' Finds the document kind whose Druh equals the text, or creates one in uow. A created object
	''' is not committed here, so it is saved only when the caller commits the same uow.
	''' </summary>
	Private Function VratDruhDokladu(ByVal rowDruhDokladu As String, ByVal uow As UnitOfWorkEcoSun) As tDruhUctDokladu
		If rowDruhDokladu.IsEmpty() Then Return Nothing

		' The value is passed as a criteria parameter, so quotes in the cell text do not break the
		' query.
		Dim ddo = uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh=?", rowDruhDokladu))
		If ddo Is Nothing Then
			Dim newddo As New tDruhUctDokladu(uow)
			newddo.Druh = rowDruhDokladu
			ddo = newddo
		End If

		Return ddo
	End Function

#End Region

#Region " Typ Školení "
	''' <summary>
	''' Typizácia školení
	''' </summary>
	Private Sub ImportXlsTypizaciaSkoleni(ByVal openFileDialog As OpenFileDialog)
		' Otázka na potvrdenie importu *.xls
		If Not Otazocka(openFileDialog, "Typizácia školení") Then Exit Sub

		' The log must be prepared before the column check below, which may already write to it.
		PripravLogSubor()

		Dim nPocetImport As Integer = 0

		' Default Sheet, Cell Hodnoty
		Dim rootPath As String = "ImportXLS/TypizaciaSkoleni/"
		Dim importPath As String = $"{rootPath}Stlpce/"

		If Not Me.SetSheet(openFileDialog, rootPath, False) Then Exit Sub

		' CInt throws if the setting is missing or not numeric, and that happens before any row is
		' read.
		Dim iPocetRiadkov As Integer = CInt(GetNodeValue(xDoc, rootPath, "MaxPocetZaznamov"))
		
		Dim iPrvyRiadok As Integer = CInt(GetNodeValue(xDoc, rootPath, "PrvyRiadokDat"))

		' These settings hold column letters. The four text levels go from training type down to
		' certificate category.
		Dim icTypSkolenia As String = GetNodeValue(xDoc, importPath, "TypSkolenia")
		Dim icDruhSkolenia As String = GetNodeValue(xDoc, importPath, "DruhSkolenia")
		Dim icTypOsvedcenia As String = GetNodeValue(xDoc, importPath, "TypOsvedcenia")
		Dim icKategoriaOsvedcenia As String = GetNodeValue(xDoc, importPath, "KategoriaOsvedcenia")
		Dim icPlatnostVMesiacoch As String = GetNodeValue(xDoc, importPath, "PlatnostVMesiacoch")

		Dim canImport = True
		' Only the two top levels are required, because the level loop below stops at the first
		' empty cell.
		If icTypSkolenia.IsEmpty() Or icDruhSkolenia.IsEmpty() Then
			zapisLogovyRiadok($"&C Stĺpce musia byť zadané: Typ školenia, Druh školenia")
			canImport = False
		End If
		If canImport Then
			Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
			uow.WriteLog = False

			AplikaciaWin.SplashInit(iPocetRiadkov, "Import dát z Excelu", "Typizácia školení", "", True, False)

			' Rows run from the first data row up to the first data row plus MaxPocetZaznamov,
			' both ends included.
			For i As Integer = iPrvyRiadok To iPocetRiadkov + iPrvyRiadok : Dim row As Integer = i
				Dim lListPrvkyTSK As New List(Of Object)
				Dim lListStlpceTSK As New List(Of String)
				lListStlpceTSK.Add(GetCellValue(sheet, row, icTypSkolenia))
				lListStlpceTSK.Add(GetCellValue(sheet, row, icDruhSkolenia))
				lListStlpceTSK.Add(GetCellValue(sheet, row, icTypOsvedcenia))
				lListStlpceTSK.Add(GetCellValue(sheet, row, icKategoriaOsvedcenia))
				Dim nPlatnostVMesiacoch As Integer = 0

				AplikaciaWin.SplashUpdate($"Typizácia: {VratRetazecSkolenia(lListStlpceTSK)}", "", row, False)

				' The validity period applies only to objects created below level 0; root types
				' are created with 0.
				Try
					nPlatnostVMesiacoch = CInt(GetCellValue(sheet, row, icPlatnostVMesiacoch))
				Catch ex As InvalidCastException
					zapisLogovyRiadok($"&C Platnosť na riadku {row} s hodnotou {GetCellValue(sheet, row, icPlatnostVMesiacoch)} nebolo možné previesť na číslo.")
					' This Exit For leaves the row loop, not the level loop. One unconvertible
					' validity cell therefore ends the import of all remaining rows, and rows
					' already committed are kept.
					Exit For
				End Try


				' One object is added to lListPrvkyTSK per level handled, so Count equals j at the
				' start of each pass.
				For j As Integer = 0 To lListStlpceTSK.Count - 1
					Dim newTSK As Object = Nothing

					' a) optimalizácia pod NULL
					If lListStlpceTSK(j).IsEmpty() Then
						' Levels below an empty cell are ignored, even if they have values.
						Exit For
					End If

					' Level 0 is looked up with no parent and is created only when it does not
					' exist yet.
					If j = 0 AndAlso NajdiRodica(GetType(tTypSkolenie), lListStlpceTSK(0), Nothing, uow) Is Nothing Then
						newTSK = VytvorObejektSkolenia(GetType(tTypSkolenie), lListStlpceTSK(0), uow, Nothing, 0)
						lListPrvkyTSK.Add(newTSK)
					ElseIf j = 0 Then
						lListPrvkyTSK.Add(NajdiRodica(GetType(tTypSkolenie), lListStlpceTSK(0), Nothing, uow))
					Else
						Dim parent As Object = Nothing

						' Because Count equals j, the parent is element j-2 of the list, or
						' element 0 when j is 1.
						If lListPrvkyTSK.Count = 1 Then
							parent = lListPrvkyTSK(lListPrvkyTSK.Count - 1)
						Else
							parent = lListPrvkyTSK(lListPrvkyTSK.Count - 2)
						End If

						' The previous level is looked up again under that parent. If it is not
						' found, the deeper levels of this row are skipped.
						Dim addTSK As Object = NajdiRodica(DajTypZaznamu(j - 1), lListStlpceTSK(j - 1), parent, uow)
						If addTSK Is Nothing Then
							Exit For
						Else
							' The level is searched under the last list element (element j-1). A
							' new object is hung under addTSK with the row's validity period.
							If NajdiRodica(DajTypZaznamu(j), lListStlpceTSK(j), lListPrvkyTSK(lListPrvkyTSK.Count - 1), uow) Is Nothing Then
								newTSK = VytvorObejektSkolenia(DajTypZaznamu(j), lListStlpceTSK(j), uow, addTSK, nPlatnostVMesiacoch)
								lListPrvkyTSK.Add(newTSK)
							Else
								lListPrvkyTSK.Add(NajdiRodica(DajTypZaznamu(j), lListStlpceTSK(j), lListPrvkyTSK(j - 1), uow))
							End If
						End If
					End If

					' Each level is committed on its own, so a later failure in the row keeps the
					' levels above it.
					uow.CommitChanges()
					' Counts levels, found or created, so one row can add up to four.
					nPocetImport += 1
				Next
			Next

			KoniecLogSubor(nPocetImport, False)
			ukazLogovySubor()
			AplikaciaWin.SplashClose(False)
		End If
	End Sub

#End Region

	Private Property lXLSFileName As String = String.Empty

	''' <summary>
	''' Shows the progress form for the upload and clears the shared OpenFileDialog property
	''' afterwards.
	''' </summary>
	Public Sub UploadMaterialov(ByVal lOpenFileDialog As OpenFileDialog, Optional ByVal lResin As Boolean = False)
		AplikaciaWin.MainForm.ShowProgressForm = True

		UploadMaterialu(lOpenFileDialog, lResin)

		AplikaciaWin.MainForm.ShowProgressForm = False
		OpenFileDialog = Nothing
	End Sub

	''' <summary>
	''' Replaces the recorded line stock for either resin or non-resin materials with the sheet's
	''' values. Data rows start at row 3, and the first-seen stock of each material and department
	''' is kept across uploads.
	''' </summary>
	Private Sub UploadMaterialu(ByVal openFileDialog As OpenFileDialog, Optional ByVal lResin As Boolean = False)
		' Otázka na potvrdenie importu *.xls
		If Not Otazocka(openFileDialog, "materiál") Then Exit Sub

		' Default Sheet, Cell Hodnoty
		If Not Me.SetSheetPocitadla(openFileDialog, "Hárok1") Then Exit Sub

		PripravLogSubor()

		Dim lCisloKarty As String = String.Empty
		Dim lCiselnikSkladu As String = String.Empty
		' One named quantity per department. The department name must match tStupenPravo.Nazov for
		' its records to be written.
		Dim lOSTOC As (Oddelenie As String, StavNaLinke As Decimal) = ("TOC", 0D)
		Dim lVD As (Oddelenie As String, StavNaLinke As Decimal) = ("VD", 0D)
		Dim lAV As (Oddelenie As String, StavNaLinke As Decimal) = ("AV", 0D)
		Dim lBonding As (Oddelenie As String, StavNaLinke As Decimal) = ("Bonding", 0D)
		Dim lAuto As (Oddelenie As String, StavNaLinke As Decimal) = ("Auto", 0D)

		Dim lKarta As tKarta = Nothing
		Dim lMaterial As tUploadMaterialov = Nothing
		Dim lOddelenie As tStupenPravo = Nothing

		Dim r As Integer = 3 'lOffset
		Dim i As Integer = 0
		Dim j As Integer = 0

		Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
		Dim XPcollMaterial As New XPCollectionSun(Of tUploadMaterialov)(uow)

		uow.WriteLog = True

		AplikaciaWin.SplashInit(1000, "Upload materiálov z Excelu (reálnych stavov zásob na linke)", "Materiály", "", True, True)

		' Reads a cell as Decimal with the current culture. Empty or unparseable cells give 0, and
		' the department is then skipped.
		Dim ReadDbl As Func(Of Integer, String, Decimal) =
		Function(row As Integer, Stlpec As String)
			Dim tmpValue As Decimal = 0D

			If Not Decimal.TryParse(GetCellValue(sheet, row, Stlpec), tmpValue) Then
				Return 0D
			End If

			Return tmpValue
		End Function

		Dim lStavyPrveho As New Dictionary(Of (Material As Guid, Oddelenie As Guid), Decimal)
		' Tells whether earlier records of the same Resin flag exist. It decides below where the
		' first-stock value comes from.
		Dim lExistujuMaterialy As Boolean = XPcollMaterial.Where(Function(this) this.Resin = lResin).Any()

		If lExistujuMaterialy Then
			' For a non-resin upload the filter keeps every record, resin ones included; for resin
			' only resin records. The first record seen for each key wins.
			For Each mat In XPcollMaterial.Where(Function(this) Not lResin OrElse this.Resin = lResin)
				If Not lStavyPrveho.ContainsKey((mat.Material, mat.Oddelenie.Oid)) Then
					lStavyPrveho.Add((mat.Material, mat.Oddelenie.Oid), mat.StavNaLinkePrveho)
				End If
			Next
		End If

		' The first stock values must be captured before this call, because records taken back
		' from this collection get their fields overwritten.
		XPObjectObneDor.OznacKolekciuNaRecyklaciu(XPcollMaterial, CriteriaOperator.Parse("Resin=?", lResin))

		If lResin Then
			' For resin the warehouse number comes from this setting instead of column J. If it is
			' empty, the method returns before any row is read and nothing is committed.
			lCiselnikSkladu = oAplikaciaData.Nastavenia.GlobalOasis.TestovaciMail
			If lCiselnikSkladu.IsEmpty() Then
				Exit Sub
			End If
		End If

		' r starts at 3 and only grows, so this condition never ends the loop. Only the Exit Do on
		' an empty card or warehouse number does.
		Do Until r < 3
			lCisloKarty = GetCellValue(sheet, r, If(lResin, "E", "B"))

			If Not lResin Then
				lCiselnikSkladu = GetCellValue(sheet, r, "J")
			End If

			' Non-resin columns are C to G for TOC, VD, AV, Bonding and Auto. Resin uses F to H
			' for the first three only. Example: C=5, D empty, E=x gives TOC 5, VD 0 and AV 0, so
			' only a TOC record is written.
			lOSTOC.StavNaLinke = ReadDbl(r, If(lResin, "F", "C"))
			lVD.StavNaLinke = ReadDbl(r, If(lResin, "G", "D"))
			lAV.StavNaLinke = ReadDbl(r, If(lResin, "H", "E"))
			lBonding.StavNaLinke = If(lResin, 0D, ReadDbl(r, "F"))
			lAuto.StavNaLinke = If(lResin, 0D, ReadDbl(r, "G"))

			If lCisloKarty.IsEmpty() Or
				lCiselnikSkladu.IsEmpty() Then
				Exit Do
			End If

			' A card matches only when its catalogue number and its warehouse number both match.
			' Cards without a warehouse are excluded.
			lKarta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo=? and not IsNull(Sklad) and Sklad.Cislo=?", lCisloKarty, lCiselnikSkladu))

			If lKarta Is Nothing Then
				zapisLogovyRiadok($"&CNa riadku {r}, karta s číslom {lCisloKarty} nebola nájdená, materiál sa nebude importovať")
				j += 1
				r += 1
				Continue Do
			End If

			' Item1 is the department name and Item2 the quantity. Departments with zero quantity
			' create no record.
			For Each OSTOC In {lAuto, lBonding, lAV, lVD, lOSTOC}.Where(Function(o) o.Item2 <> 0)
				lOddelenie = uow.FindObject(Of tStupenPravo)(CriteriaOperator.Parse("Nazov=?", OSTOC.Item1))

				If lOddelenie Is Nothing Then
					Continue For
				End If

				lMaterial = XPcollMaterial.DajRecyklovanyAleboNovy(uow.Dictionary.GetClassInfo(GetType(tUploadMaterialov)))
				lMaterial.Material = lKarta.Oid
				lMaterial.Oddelenie = lOddelenie
				lMaterial.StavNaLinke = OSTOC.Item2

				' On the first upload for this flag, the first stock equals the current stock.
				' Later uploads copy it from the dictionary, and a new pair leaves it unset here.
				If Not lExistujuMaterialy Then
					lMaterial.StavNaLinkePrveho = OSTOC.Item2
				Else
					If lStavyPrveho.ContainsKey((lMaterial.Material, lMaterial.Oddelenie.Oid)) Then
						lMaterial.StavNaLinkePrveho = lStavyPrveho((lMaterial.Material, lMaterial.Oddelenie.Oid))
					End If
				End If
				lMaterial.Datum = DateAndTime.Now.Date
				lMaterial.Resin = lResin
			Next

			' Counts rows whose card was found, even if no department was written for them.
			i += 1
			r += 1
		Loop

		' A single commit at the end saves all rows together.
		uow.CommitChanges()

		KoniecLogSubor(i, False)
		ukazLogovySubor()

		CleanUp()
	End Sub

	''' <summary>
	''' Opens a file dialog that starts at the last imported file. It runs the counter import and
	''' remembers the chosen path in the registry.
	''' </summary>
	Public Sub ImportXLSPocitadla()
		OpenFileDialog = New OpenFileDialog()
		' Registry.GetValue returns Nothing when the key is missing and "" when the value is
		' missing; String.IsNullOrEmpty handles both.
		Dim filePath As String = Microsoft.Win32.Registry.GetValue(Fw.Data.Konstanty.GetRegKeyObneDor(oAplikaciaData), "FileImportPocitadlaRC", "")
		If Not String.IsNullOrEmpty(filePath) Then
			' A remembered path is used only if the file still exists; otherwise the dialog starts
			' in defdir.
			If My.Computer.FileSystem.FileExists(filePath) Then
				defdir = Path.GetDirectoryName(filePath)
				OpenFileDialog.FileName = filePath
			End If
		End If
		OpenFileDialog.InitialDirectory = defdir
		OpenFileDialog.Filter = "Excelové súbory (*.xls?)|*.xls?"
		OpenFileDialog.FilterIndex = 1
		OpenFileDialog.RestoreDirectory = True

		AplikaciaWin.MainForm.ShowProgressForm = True

		If OpenFileDialog.ShowDialog() = DialogResult.OK Then
			ImportXlsPocitadlo(OpenFileDialog)
			' The path is saved only after ImportXlsPocitadlo returns, so an import that throws
			' does not update it.
			filePath = OpenFileDialog.FileName
			Microsoft.Win32.Registry.SetValue(Fw.Data.Konstanty.GetRegKeyObneDor(oAplikaciaData), "FileImportPocitadlaRC", filePath)
		End If

		AplikaciaWin.MainForm.ShowProgressForm = False
		OpenFileDialog = Nothing
	End Sub

End Class
