' Imports trained persons from an Excel sheet, then provides helpers that write a group's id chain
' into a record's access-rights members. The import reads column letters and row limits from the
' ImportXLS/SkoleneOsoby config section once SetSheet has loaded the sheet. For each row it
' resolves the organization, finds or creates the person by first and last name, fills the
' contacts and certificates, and commits. Rows whose organization is not found are collected and
' written to a text log at the end. The rights helpers share the NadriadeneSkupiny string, which
' the recursive walk extends and the caller then reads.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering

Partial Public Class ImportExcelVTZ
    Inherits ImportExcel

    Private Sub ImportXlsSkoleneOsobyPRODCEN(ByVal openFileDialog As System.Windows.Forms.OpenFileDialog)

        If Not Info.Yn(New String() {"Importovať školené osoby zo súboru:", openFileDialog.FileName}) = True Then Exit Sub

        Dim iniSec As String = "ImportXLS/SkoleneOsoby/"
        Dim iniSecCol As String = String.Format("{0}Stlpce/", iniSec)
        ' Every later GetNodeValue and GetCellValue call relies on the xDoc and sheet prepared
        ' here, so the import stops if this fails.
        If Not Me.SetSheet(openFileDialog, iniSec, False) Then Exit Sub

        Dim maxPocet As Integer = CInt(GetNodeValue(xDoc, iniSec, "MaxPocetZaznamov"))
        Dim vynech As Integer = CInt(GetNodeValue(xDoc, iniSec, "PrvyRiadokDat"))
        Dim idOrganizacia As String = GetNodeValue(xDoc, iniSecCol, "IdOrganizacie")
        Dim idPobocka As String = GetNodeValue(xDoc, iniSecCol, "Pobocka")
        Dim idMeno As String = GetNodeValue(xDoc, iniSecCol, "Meno")
        Dim idPriezvisko As String = GetNodeValue(xDoc, iniSecCol, "Priezvisko")
        Dim idTelefon As String = GetNodeValue(xDoc, iniSecCol, "Telefon")
        Dim idMobil As String = GetNodeValue(xDoc, iniSecCol, "Mobil")
        Dim idFax As String = GetNodeValue(xDoc, iniSecCol, "Fax")
        Dim idMail As String = GetNodeValue(xDoc, iniSecCol, "Mail")
        Dim idPoznamka As String = GetNodeValue(xDoc, iniSecCol, "Poznamka")
        Dim idFunkcia As String = GetNodeValue(xDoc, iniSecCol, "Funkcia")
        Dim idCisloOsvedcenia As String = GetNodeValue(xDoc, iniSecCol, "CisloOsvedcenia")
        Dim idDatumSkolenia1 As String = GetNodeValue(xDoc, iniSecCol, "DatumSkolenia1")
        Dim idDatumSkolenia2 As String = GetNodeValue(xDoc, iniSecCol, "DatumSkolenia2")
        Dim idDatumSkolenia3 As String = GetNodeValue(xDoc, iniSecCol, "DatumSkolenia3")
        Dim idDatumSkolenia4 As String = GetNodeValue(xDoc, iniSecCol, "DatumSkolenia4")
        Dim idDatumSkolenia5 As String = GetNodeValue(xDoc, iniSecCol, "DatumSkolenia5")
        Dim idDatumSkolenia6 As String = GetNodeValue(xDoc, iniSecCol, "DatumSkolenia6")
        Dim idDatumSkolenia7 As String = GetNodeValue(xDoc, iniSecCol, "DatumSkolenia7")

        Dim cellIdOrganizacia As String
        Dim nazovOrg As String = String.Empty
        Dim cellMeno As String, cellPriezvisko As String, cellPoznamka As String, cellTelefon As String, cellMobil As String,
            cellFax As String, cellMail As String, cellFunkcia As String, cellOsvedcenie As String, cellPobocka As String
        Dim cellDatumSkolenia1 As Date, cellDatumSkolenia2 As Date

        Dim recordTextBox As New RichTextBox
        Dim cellOrganizacia As tOrganizacia, nazoOrg As tOrganizacia
        Dim unitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)
        unitOfWork.WriteLog = False
        Dim newOsoba As tOsoba
        Dim StringBuilder As Text.StringBuilder = New Text.StringBuilder
        ' The splash maximum is maxPocet, and SplashUpdate later reports hRow as the progress
        ' value.
        AplikaciaWin.SplashInit(maxPocet, MLString.ml_string(2308, "Import dát z Excelu"), "Školené osoby", String.Empty, True, False)

        Dim isTextOrgValue As String = String.Empty
        Dim isTextSearchString As String = String.Empty

        ' Rows run inclusively from PrvyRiadokDat; for example, vynech = 2 and maxPocet = 100
        ' reads rows 2 through 102.
        For hRow As Integer = vynech To maxPocet + vynech
            cellIdOrganizacia = Me.GetCellValue(sheet, hRow, idOrganizacia)
            ' A blank organization cell falls back to the application's own organization, searched
            ' by name rather than by id. nazovOrg keeps its previous value when no own
            ' organization is set.
            If String.IsNullOrEmpty(cellIdOrganizacia) Then
                nazoOrg = oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia
                If Not nazoOrg Is Nothing Then
                    nazovOrg = nazoOrg.Nazov
                End If
                isTextOrgValue = nazovOrg
                isTextSearchString = "Nazov=?"
            Else
                isTextOrgValue = cellIdOrganizacia
                isTextSearchString = "IdOrganizacie=?"
            End If
            cellMeno = Me.GetCellValue(sheet, hRow, idMeno)
            cellPriezvisko = Me.GetCellValue(sheet, hRow, idPriezvisko)
            cellPobocka = Me.GetCellValue(sheet, hRow, idPobocka)
            ' If the organization is not found, only its id cell and the surname are logged. A
            ' blank id cell gives a line starting with ", ".
            cellOrganizacia = unitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(isTextSearchString, isTextOrgValue))
            If cellOrganizacia Is Nothing Then
                StringBuilder.AppendLine(cellIdOrganizacia & ", " & cellPriezvisko)
                Continue For
            End If

            AplikaciaWin.SplashUpdate(String.Format(MLString.ml_string(2314, "Priezvisko: {0}"), cellPriezvisko), String.Empty, hRow, False)

            cellPoznamka = Me.GetCellValue(sheet, hRow, idPoznamka)
            cellTelefon = Me.GetCellValue(sheet, hRow, idTelefon)
            cellMail = Me.GetCellValue(sheet, hRow, idMail)
            cellMobil = Me.GetCellValue(sheet, hRow, idMobil)
            cellFax = Me.GetCellValue(sheet, hRow, idFax)
            cellFunkcia = Me.GetCellValue(sheet, hRow, idFunkcia)
            cellOsvedcenie = Me.GetCellValue(sheet, hRow, idCisloOsvedcenia)
            cellDatumSkolenia1 = Me.DajDatumZTextovejBunky(hRow, idDatumSkolenia1)
            cellDatumSkolenia2 = Me.DajDatumZTextovejBunky(hRow, idDatumSkolenia2)

            ' Names are cut to the stored column size before the lookup, so the search compares
            ' against values as they would be saved.
            cellMeno = Left(cellMeno, oAplikaciaData.GetMaxPropertySize(GetType(tOsoba), "Meno", False))
            cellPriezvisko = Left(cellPriezvisko, oAplikaciaData.GetMaxPropertySize(GetType(tOsoba), "Priezvisko", False))
            ' Matching is on first name plus surname only, so a row that repeats an existing name
            ' updates that person rather than creating a second one.
            newOsoba = unitOfWork.FindObject(Of tOsoba)(CriteriaOperator.Parse("Meno=? And Priezvisko=?", cellMeno, cellPriezvisko))
            If newOsoba Is Nothing Then
                newOsoba = New tOsoba(unitOfWork)
                newOsoba.Meno = cellMeno
                newOsoba.Priezvisko = cellPriezvisko
            End If
            newOsoba.Funkcia = Left(cellFunkcia, oAplikaciaData.GetMaxPropertySize(GetType(tOsoba), "Funkcia", False))
            ' The RichTextBox converts the plain note text into RTF, which is the format Poznamka
            ' stores.
            recordTextBox.Text = cellPoznamka
            newOsoba.Poznamka = recordTextBox.Rtf

            ' Each contact type is truncated to the Cislo column size of tKomunikacneCislo and
            ' passed to AddCislo with its number type.
            DatoveFunkcieEcosun.AddCislo(newOsoba, unitOfWork, Left(cellTelefon, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo", False)), eTypCisla.Telefón)
            DatoveFunkcieEcosun.AddCislo(newOsoba, unitOfWork, Left(cellMobil, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo", False)), eTypCisla.Mobil)
            DatoveFunkcieEcosun.AddCislo(newOsoba, unitOfWork, Left(cellFax, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo", False)), eTypCisla.Fax)
            DatoveFunkcieEcosun.AddCislo(newOsoba, unitOfWork, Left(cellMail, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo", False)), eTypCisla.Mail)
            cellOrganizacia.Osoby.Add(newOsoba)

            newOsoba.OsobaJeSkolena = True
            ' A Date compared with Nothing means its default value, so a certificate is added only
            ' when a real date was read from the cell.
            If cellDatumSkolenia1 <> Nothing Then
                ' Školenie obsluhy ZZ
                PridajOsvedcenie(unitOfWork, newOsoba, cellDatumSkolenia1, cellOsvedcenie, "Školenie obsluhy VTZ pre zdvíhacie zariadenia", "Obsluha ZZ", 24)
            End If
            If cellDatumSkolenia2 <> Nothing Then
                ' Školenie obsluhy vozíkov
                PridajOsvedcenie(unitOfWork, newOsoba, cellDatumSkolenia2, String.Empty, "Školenie obsluhy motorových vozíkov", "Obsluha MV", 12)
            End If
            ' Saving and committing per row means rows processed before a later error stay
            ' committed.
            cellOrganizacia.Save()
            unitOfWork.CommitChanges()
            newOsoba = Nothing
            cellOrganizacia = Nothing
        Next

        ' The skipped-row log is written once, after the loop, from the accumulated StringBuilder
        ' text.
        Subory.StrToFile(Retazce.StringToByteArray(StringBuilder.ToString), "LogXlsNeimportovaneOsoby.txt", False)

        Me.CleanUp()
    End Sub

    ''' <summary>
    ''' Walks upward through NadSkupina and appends each group id to NadriadeneSkupiny, separated by
    ''' semicolons. For example, starting empty with group A whose parent is B, the string becomes
    ''' "A" and then "A;B". Recursion stops at a null group, an empty id, or an id that
    ''' String.Contains already finds in the string. That last check also ends the walk if the
    ''' parent chain loops.
    ''' </summary>
    Private Sub NacitajNadriadeneSkupiny(ltUzivatelSkupina As tUzivatelBase)
        If ltUzivatelSkupina Is Nothing Then Exit Sub
        Dim idSkupiny As String = ltUzivatelSkupina.Id
        If String.IsNullOrEmpty(idSkupiny) Then Exit Sub
        If Not NadriadeneSkupiny.Contains(idSkupiny) Then
            NadriadeneSkupiny &= IIf(Not String.IsNullOrEmpty(NadriadeneSkupiny), ";", String.Empty).ToString & idSkupiny
            NacitajNadriadeneSkupiny(ltUzivatelSkupina.NadSkupina)
        End If
    End Sub

    ''' <summary>
    ''' A group without a parent contributes only its own id. Otherwise it contributes the whole
    ''' NadriadeneSkupiny string after the upward walk, which begins with the group itself.
    ''' </summary>
    Private Sub PridajSkupinyDoPristupovychPrav(ByRef newRecord As XPObjectObneDor, skupinaPP As tUzivatelSkupina)
        Dim nazovSkupiny As String
        nazovSkupiny = skupinaPP.Id
        If Not skupinaPP.NadSkupina Is Nothing Then
            NacitajNadriadeneSkupiny(skupinaPP)
            nazovSkupiny = NadriadeneSkupiny
        End If
        ' Each rights member is either set to the group text when it is null, or extended with ";"
        ' and the group text. PravaWrite and PravaDelete below follow the same rule.
        If Not newRecord.GetMemberValue("PravaRead") Is Nothing Then
            newRecord.SetMemberValue("PravaRead", newRecord.GetMemberValue("PravaRead").ToString() & ";" & nazovSkupiny)
        Else
            newRecord.SetMemberValue("PravaRead", nazovSkupiny)
        End If
        If Not newRecord.GetMemberValue("PravaWrite") Is Nothing Then
            newRecord.SetMemberValue("PravaWrite", newRecord.GetMemberValue("PravaWrite").ToString() & ";" & nazovSkupiny)
        Else
            newRecord.SetMemberValue("PravaWrite", nazovSkupiny)
        End If
        If Not newRecord.GetMemberValue("PravaDelete") Is Nothing Then
            newRecord.SetMemberValue("PravaDelete", newRecord.GetMemberValue("PravaDelete").ToString() & ";" & nazovSkupiny)
        Else
            newRecord.SetMemberValue("PravaDelete", nazovSkupiny)
        End If
    End Sub

End Class
