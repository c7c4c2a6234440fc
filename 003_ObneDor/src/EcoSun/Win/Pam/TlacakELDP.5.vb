' Builds output for this form in three ways: an Excel workbook with one row per employment
' relation, a period caption from the checked months, and PDF/FDF form export for one item. The
' export routine uses the shared lExportPDF exporter in a fixed order: it sets the source object,
' picks and creates a target directory, prepares parameters for the report code lAke, copies the
' PDF template, writes the FDF, then builds an attachment or merges. The fields tempUserDirectory,
' RiadokELDP and Nepokracuj are shared state that the routine reads and overwrites. The caller
' sees lAke set to 0 when the routine stops for a missing tax office.
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Creates the workbook in memory, fills a header block and one data row per collection item,
    ''' and saves it as OpenXml under a fresh temporary folder from uow. It then lets the user open
    ''' the saved file. Every item in in_mainCollection must be a tTlacakPam, because the loop casts
    ''' each one without a check.
    ''' </summary>
    Private Sub VytvorExcelZosit(ByVal uow As UnitOfWorkEcoSun, ByVal in_mainCollection As XPCollectionSunDisplay, ByVal in_Nazov As String, ByVal in_Popis As String)
        '----------------------------
        '---  Tlacova zostava 
        '----------------------------
        Dim oWBPLmzdy As New Workbook()
        Dim oSheet01 As Worksheet = oWBPLmzdy.Worksheets(0)
        oSheet01.Name = "Sheet"
        ' Inserts 35 empty rows at index 1 and GPtel columns at index 1 before any widths or
        ' values are set.
        oSheet01.Rows.Insert(1, 20 + 15)
        oSheet01.Columns.Insert(1, GPtel)
        oSheet01(0, 0).ColumnWidthInCharacters = 6.86
        oSheet01(0, 1).ColumnWidthInCharacters = 23.86
        oSheet01(0, 2).ColumnWidthInCharacters = 6.86
        oSheet01(0, 3).ColumnWidthInCharacters = 9.14
        oSheet01(0, 4).ColumnWidthInCharacters = 7.14
        oSheet01(0, 5).ColumnWidthInCharacters = 12
        oSheet01(0, 6).ColumnWidthInCharacters = 5
        oSheet01(0, 7).ColumnWidthInCharacters = 9.14
        oSheet01(0, 8).ColumnWidthInCharacters = 7.14
        oSheet01(0, 9).ColumnWidthInCharacters = 12
        oSheet01(0, UPtel).ColumnWidthInCharacters = 5
        oSheet01(0, GPtel).ColumnWidthInCharacters = 9.14
        oSheet01(0, RFtel).ColumnWidthInCharacters = 7.14
        oSheet01(0, OSPnec).ColumnWidthInCharacters = 12
        oSheet01(0, PFPtel).ColumnWidthInCharacters = 12
        oSheet01(0, 15).ColumnWidthInCharacters = 57.71
        ' The caption goes in A1 and the description in A2. Row 3 holds the column headers, which
        ' are aligned right except for A to C and N.
        oSheet01("A1").Value = in_Nazov
        oSheet01("A2").Value = in_Popis
        oSheet01.Rows("3").Style.Alignment.WrapText = False
        oSheet01("A3").Value = "Číslo PP"
        oSheet01("B3").Value = "Zamestnanec"
        oSheet01("C3").Value = "HS"
        oSheet01("D3").Alignment.WrapText = True
        oSheet01("D3").Value = "MES Počet neprítom."
        oSheet01("D3").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        ' "# ##0" shows whole numbers with a space as the group separator. The "# ##0.000" formats
        ' below add three decimals, so 1234.5 shows as "1 234.500".
        oSheet01.Columns("D").NumberFormat = "# ##0"
        ' The pixel widths set for D through N come after the character widths above, so they
        ' replace any earlier width on those columns.
        oSheet01.Columns("D").WidthInPixels = 75
        oSheet01("E3").Alignment.WrapText = True
        oSheet01("E3").Value = "MES Počet smien"
        oSheet01("E3").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        oSheet01.Columns("E").NumberFormat = "# ##0.000"
        oSheet01.Columns("E").WidthInPixels = 75
        oSheet01("F3").Alignment.WrapText = True
        oSheet01("F3").Value = "MES BRADFORD"
        oSheet01("F3").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        oSheet01.Columns("F").NumberFormat = "# ##0.000"
        oSheet01.Columns("F").WidthInPixels = 75
        oSheet01("G3").Alignment.WrapText = True
        oSheet01("G3").Value = "ROK Počet neprítom."
        oSheet01("G3").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        oSheet01.Columns("G").NumberFormat = "# ##0"
        oSheet01.Columns("G").WidthInPixels = 75
        oSheet01("H3").Alignment.WrapText = True
        oSheet01("H3").Value = "ROK Počet smien"
        oSheet01("H3").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        oSheet01.Columns("H").NumberFormat = "# ##0.000"
        oSheet01.Columns("H").WidthInPixels = 75
        oSheet01("I3").Alignment.WrapText = True
        oSheet01("I3").Value = "ROK BRADFORD"
        oSheet01("I3").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        oSheet01.Columns("I").NumberFormat = "# ##0.000"
        oSheet01.Columns("I").WidthInPixels = 75
        oSheet01("J3").Alignment.WrapText = True
        oSheet01("J3").Value = "12M Počet neprítom."
        oSheet01("J3").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        oSheet01.Columns("J").NumberFormat = "# ##0"
        oSheet01.Columns("J").WidthInPixels = 75
        oSheet01("K3").Alignment.WrapText = True
        oSheet01("K3").Value = "12M Počet smien"
        oSheet01("K3").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        oSheet01.Columns("K").NumberFormat = "# ##0.000"
        oSheet01.Columns("K").WidthInPixels = 75
        oSheet01("L3").Alignment.WrapText = True
        oSheet01("L3").Value = "12M BRADFORD"
        oSheet01("L3").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        oSheet01.Columns("L").NumberFormat = "# ##0.000"
        oSheet01.Columns("L").WidthInPixels = 75
        oSheet01("M3").Value = "PP poč. dní"
        oSheet01("M3").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Right
        oSheet01.Columns("M").NumberFormat = "# ##0"
        oSheet01.Columns("M").WidthInPixels = 75
        oSheet01("N3").Value = "Poznámka"
        ' Column N has a header and width, but the loop below writes no value into it.
        oSheet01.Columns("N").WidthInPixels = 425

        ' irow is used in A1-style references such as "A4", which count from 1. Starting at 4 puts
        ' the first data row directly under header row 3.
        Dim irow As Integer = 5 - 1
        For Each lPrislusnostTBP As tTlacakPam In in_mainCollection
            oSheet01("A" & irow).Value = lPrislusnostTBP.PracovnyPomer.Cislo
            ' Casts the employee to tOsoba to read the surname-name-title string. An employee of
            ' any other type would throw here.
            oSheet01("B" & irow).Value = DirectCast(lPrislusnostTBP.PracovnyPomer.Zamestnanec, tOsoba).PriezviskoMenoTitul
            ' A missing HS writes an empty string, which leaves cell C blank instead of throwing
            ' on .Cislo.
            If lPrislusnostTBP.PracovnyPomer.Parametre.HS Is Nothing Then
                oSheet01("C" & irow).Value = String.Empty
            Else
                oSheet01("C" & irow).Value = lPrislusnostTBP.PracovnyPomer.Parametre.HS.Cislo
            End If
            ' The field order does not follow the column order. Month columns D/E/F take
            ' PoleD2/D3/D1, year columns G/H/I take PoleD5/D6/D7, 12-month columns J/K/L take
            ' PoleD9/D10/D11, and M takes PoleD12.
            oSheet01("D" & irow).Value = lPrislusnostTBP.PoleD2
            oSheet01("E" & irow).Value = lPrislusnostTBP.PoleD3
            oSheet01("F" & irow).Value = lPrislusnostTBP.PoleD1
            oSheet01("G" & irow).Value = lPrislusnostTBP.PoleD5
            oSheet01("H" & irow).Value = lPrislusnostTBP.PoleD6
            oSheet01("I" & irow).Value = lPrislusnostTBP.PoleD7
            oSheet01("J" & irow).Value = lPrislusnostTBP.PoleD9
            oSheet01("K" & irow).Value = lPrislusnostTBP.PoleD10
            oSheet01("L" & irow).Value = lPrislusnostTBP.PoleD11
            oSheet01("M" & irow).Value = lPrislusnostTBP.PoleD12
            irow += 1
        Next

        '-----------------------------------------
        '---  Cesta pre ulozenie suboru

        Dim Cesta = uow.AplikaciaData.Cesty.TempNewGuid
        ' The file name is "BradFord_" plus the current date as a short date string in the current
        ' culture, then ".xlsx".
        Dim vystup = "BradFord_" & Now.ToShortDateString
        vystup = vystup & ".xlsx"

        Dim vystupFileName As String = Path.Combine(Cesta, vystup)
        ' Saving happens before the dialog, so the file already exists in Cesta when the dialog
        ' opens with it preselected.
        oWBPLmzdy.SaveDocument(vystupFileName, DevExpress.Spreadsheet.DocumentFormat.OpenXml)

        Dim od As New OpenFileDialog() With {
        .InitialDirectory = Cesta,
        .Filter = My.Resources.SuboryPreXLS,
        .FilterIndex = 1,
        .FileName = vystup
    }
        ' Only a confirmed dialog starts a process. UseShellExecute opens the chosen file with its
        ' associated application. Cancelling leaves the file saved but unopened.
        If od.ShowDialog() = DialogResult.OK Then
            Dim proc As New Process() With {.StartInfo = New ProcessStartInfo() With {.UseShellExecute = True}}
            proc.StartInfo.FileName = od.FileName
            proc.Start()
        End If
        od.Dispose()
    End Sub


    ''' <summary>
    ''' Builds the period caption. It adds each month item whose state is not Unchecked
    ''' (indeterminate counts as checked) with a trailing comma, removes the last character and
    ''' appends " / " and the application year.
    ''' </summary>
    Private Function DajPopisZostavy() As String
        Dim oRVal As String = "za obdobie:  "
        For Each polozka As CheckedListBoxItem In CheckedComboBoxEditMesiac.Properties.Items
            If polozka.CheckState <> CheckState.Unchecked Then
                oRVal = oRVal & polozka.Value.ToString & ","
            End If
        Next
        ' This drops the trailing comma, so items 1 and 3 give "za obdobie:  1,3". When no item is
        ' checked there is no comma, and the last space of the prefix is removed instead.
        oRVal = oRVal.Substring(0, oRVal.Length - 1)
        oRVal = oRVal & " / " & Uow.AplikaciaData.ROT.AppRok.Rok
        Return oRVal
    End Function


    ''' <summary>
    ''' Exports one form for one item and is meant to be called repeatedly. Each call starts by
    ''' clearing tempUserDirectory so the previous call's folder is not reused. lAke selects the
    ''' report. It is ByRef so an abort can reset it to 0 for the caller.
    ''' </summary>
    Public Sub TlacPolozkuZKolekciePoloziek(pracPomer As tPamPracovnyPomer, lDirectoryName As String,
                                                        lOriginalPDFName As String, lOriginalFDFName As String, lTargetPDFName As String, lTargetFDFName As String, lShowAfterCreate As Boolean, ByRef lAke As Integer, lOdkialTlacim As Integer)
        '-----------------------------------------
        '---  Zmaze cestu v ktorej sa ulozil PDF po prvom vytvoreni (sme v cykle)
        '-----------------------------------------

        tempUserDirectory = Nothing
        '--------------------
        '--- nastavenie zdrojov pre ExportToPDF
        '--------------------
        '---------------------------------------------------------------
        '---  MasterView je vlastny panel BandedGrid
        '---------------------------------------------------------------

        If oTlacakParametreEcoSun IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso
            oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel.GetType Is oTlacakTree.PovolenyGridPanel Then
            ' The grid panel becomes the export source only when the parameters panel's exact
            ' runtime type equals the permitted grid panel type. In every other case the unit of
            ' work is the source. Both cases use MainCollection as data.
            lExportPDF.SetSourceObject(oTlacakParametreEcoSun.Panel, MainCollection)
        Else
            lExportPDF.SetSourceObject(Uow, MainCollection)
        End If
        '----------------------------------
        '---  Vlozenie zdrojoveho objektu - pri DIC je vzdy prvy obiekt v MAINCollection auto nastavenia parametrov exportu
        If Not IsNothing(pracPomer) Then
            ' A passed employment relation replaces the source object chosen above. The later
            ' casts of lExportPDF.sourceObject depend on which object ends up here.
            lExportPDF.sourceObject = pracPomer
        End If
        ' Codes 304, 305 and 306 need no check. For 2281 and 2282 the first MainCollection item
        ' must be a tPamMzdyVypocet whose employer has a tax office.
        Select Case lAke
            Case 304
            Case 305, 306
                '--- tu zatial nic netreba
            Case 2281, 2282
                If IsNothing(DirectCast(MainCollection(0), tPamMzdyVypocet).PracPomer.Zamestnavatel.DanovyUrad) Then
                    Info.Vystraha("Nemáte nastavený daňový úrad!", "Tlačový súbor nemôže byť vytvorený.")
                    ' Resets the caller's lAke to 0 and returns before any directory, template or
                    ' FDF is touched.
                    lAke = 0
                    Exit Sub
                End If
        End Select


        Dim pPoistovna As tSocPoistovna
        ' Picks the base directory by report code. If a branch leaves it empty, a per-user
        ' directory is used further down.
        If lAke = 304 Or lAke = 305 Or lAke = 306 Or lAke = 301 Or lAke = 307 Then
            ' Codes 304, 305, 306, 301 and 307 use the storage path of the own organization's tax
            ' office. Without a tax office or path, the user is warned and the application temp
            ' path is used.
            If Not (CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.DanovyUrad Is Nothing) AndAlso Not String.IsNullOrEmpty(CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.DanovyUrad.CestaNaUlozenieMesPrehl) Then
                tempUserDirectory = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.DanovyUrad.CestaNaUlozenieMesPrehl
            Else
                Info.Vystraha("Nie je zadaný daňový úrad, alebo zadaná cesta na uloženie dokladov!")
                tempUserDirectory = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Cesty.Temp
            End If
        Else
            If lAke = 2281 Or lAke = 2282 Then
                If Not IsNothing(DirectCast(MainCollection(0), tPamMzdyVypocet).PracPomer.Zamestnavatel) AndAlso Not IsNothing(DirectCast(MainCollection(0), tPamMzdyVypocet).PracPomer.Zamestnavatel.DanovyUrad) AndAlso Not IsNothing(DirectCast(MainCollection(0), tPamMzdyVypocet).PracPomer.Zamestnavatel.DanovyUrad.CestaNaUlozenieMesPrehl) Then
                    ' Here the path is the greatest CestaNaUlozenieMesPrehl over all tDanovyUrad
                    ' records, evaluated in the database. The employer's own path only decides
                    ' whether this branch runs.
                    tempUserDirectory = Uow.Evaluate(GetType(tDanovyUrad), CriteriaOperator.Parse("Max(CestaNaUlozenieMesPrehl)"), Nothing).ToString
                End If
            Else
                If lAke = 1301 Or lAke = 2221 Then
                    ' Codes 1301 and 2221 look up the insurer whose Nazov is exactly "Sociálna
                    ' poisťovňa" and use its UlozenieOznameni. If no insurer matches, the
                    ' directory stays empty.
                    pPoistovna = Uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse($"{NameOf(tSocPoistovna.Nazov)}=?", "Sociálna poisťovňa"))
                    If pPoistovna IsNot Nothing Then
                        tempUserDirectory = pPoistovna.UlozenieOznameni
                    End If
                End If
            End If
        End If

        ' Both branches append lDirectoryName, either through the user-directory helper with the
        ' login name or by Path.Combine, and then strip diacritics from the whole path. The folder
        ' is created if it is missing.
        If String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = AplikaciaData.Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
            tempUserDirectory = Retazce.OdstranDiakritiku(tempUserDirectory)
        Else
            tempUserDirectory = Path.Combine(tempUserDirectory, lDirectoryName)
            tempUserDirectory = Retazce.OdstranDiakritiku(tempUserDirectory)
        End If
        Subory.AdresarKontrolaVytvor(tempUserDirectory, True)

        ' Only code 2281 avoids overwriting an existing FDF, by prefixing a counter. If "a.fdf"
        ' and "(1)a.fdf" exist, the name becomes "(2)a.fdf". The PDF target name is never changed.
        If lAke = 2281 Then
            Dim indx As Integer = 0
            Dim lNazov As String = lTargetFDFName
            Do While My.Computer.FileSystem.FileExists(Path.Combine(tempUserDirectory, lNazov))
                indx += 1
                lNazov = "(" & CStr(indx) & ")" & lTargetFDFName
            Loop
            If indx > 0 Then
                lTargetFDFName = lNazov
            End If
        End If
        ' Templates are read from tempDirectory and targets are written to tempUserDirectory. This
        ' must run after the FDF name is final, so the renamed FDF is the one registered.
        lExportPDF.InitializeFiles(Path.Combine(tempDirectory, lOriginalPDFName), Path.Combine(tempDirectory, lOriginalFDFName),
                                            Path.Combine(tempUserDirectory, lTargetPDFName), Path.Combine(tempUserDirectory, lTargetFDFName), True)

        ' Each backslash is doubled, which is the escaped form a backslash takes inside a PDF/FDF
        ' literal string, so the path survives in the FDF.
        lExportPDF.lFdf.HodnotaUF = Path.Combine(tempUserDirectory, lTargetPDFName).Replace("\", "\\")

        Select Case lAke
            Case 304
                ' Code 304 passes the year selected in CheckedComboBoxEditRok in place of
                ' RiadokELDP.
                lExportPDF.PripravParam(lAke, CType(CheckedComboBoxEditRok.EditValue, Integer), ListELDP, PokracovatELDP, Me, False)
            Case 301, 305, 306 '---vypisy z oznamenia
                lExportPDF.PripravParam(lAke, RiadokELDP, ListELDP, PokracovatELDP, Me, False)
            Case 2281, 2282, 4020
                lExportPDF.PripravParam(lAke, RiadokELDP, ListELDP, PokracovatELDP, Me, False)
            Case 2221
                ' Code 2221 ignores the shared row, list and continue state and passes fixed
                ' values 1, 1 and False.
                lExportPDF.PripravParam(lAke, 1, 1, False, Nothing, False)

            Case 3012, 4006 '---vypisy z oznamenia
                ' With the partial-amounts option unchecked, RiadokELDP is reset to 0 on the
                ' shared field, so the reset stays for later calls.
                If Not CType(BCheckEditSCiastkami.EditValue, Boolean) Then
                    RiadokELDP = 0
                End If
                Dim zoznamRokov As List(Of Integer) = DajZoznamRokov(Nothing)
                lExportPDF.PripravParam(lAke, RiadokELDP, ListELDP, PokracovatELDP, zoznamRokov, False)
            Case Else
                lExportPDF.PripravParam(lAke, RiadokELDP, ListELDP, PokracovatELDP, Nothing, False)
        End Select

        ' The template PDF is copied only when the target does not exist yet. A failed copy sets
        ' Nepokracuj and returns before the FDF is written.
        If Not My.Computer.FileSystem.FileExists(Path.Combine(tempUserDirectory, lTargetPDFName)) Then
            Try
                My.Computer.FileSystem.CopyFile(Path.Combine(tempDirectory, lOriginalPDFName), Path.Combine(tempUserDirectory, lTargetPDFName), True)
            Catch ex As Exception
                Nepokracuj = True
                Exit Sub
            End Try
        End If

        ' Replaces the template file name with the escaped target path, so the FDF links to the
        ' copied PDF and not to the template.
        lExportPDF.lFdf.NahradUF(lOriginalPDFName, Path.Combine(tempUserDirectory, lTargetPDFName).Replace("\", "\\"), False)


        '----------------------------
        '---- vytvoreni FDF y sablony
        '----------------------------
        lExportPDF.Vytvorfdf()

        ' For 305 and 306 with lShowAfterCreate, the user is told where the FDF is and may open a
        ' file. Execution blocks until the opened program exits.
        If lAke = 305 Or lAke = 306 Then
            If lShowAfterCreate Then
                Info.Oznam($"Bol vytvorený FDF súbor '{Path.Combine(tempUserDirectory, lTargetFDFName)}'")
                '---------------------------------------------------------------------------------------------------
                '---  vrati meno suboru ktory sa ma vybrat. return vrati "" ak k vyberu neslo v prehliadakovom okne
                '---------------------------------------------------------------------------------------------------
                Dim od As New OpenFileDialog() With {
                    .InitialDirectory = tempUserDirectory,
                    .Filter = "FDF súbory (*.fdf)|*.fdf",
                    .FilterIndex = 1,
                    .FileName = lTargetFDFName
                    }
                If od.ShowDialog() = DialogResult.OK Then
                    Dim proc As New Process() With {.StartInfo = New ProcessStartInfo() With {.UseShellExecute = True}}
                    ' od.FileName is already a full path, and Path.Combine returns a rooted second
                    ' argument unchanged, so the directory prefix has no effect here.
                    proc.StartInfo.FileName = Path.Combine(tempUserDirectory, od.FileName)
                    proc.Start()
                    proc.WaitForExit()
                End If
                od.Dispose()
            End If
        End If

        '----------------------
        '--- tlac a oprava PDF a FDF suboru
        If Not (Not BCheckEditUlozitPrilohu.Checked AndAlso Not lAke = 2281 AndAlso Not lAke = 2282 AndAlso Not lAke = 304 AndAlso Not lAke = 2221 AndAlso Not lAke = 301) OrElse lAke = 305 Then '----- vklads sa netlaci  '305 je aj cez empresu
            ' The condition above holds when the save-attachment box is checked, when lAke is
            ' 2281, 2282, 304, 2221 or 301, or when lAke is 305. Each code then picks the
            ' attachment builder and the owner object cast from sourceObject. That cast throws if
            ' the source has another type.
            If lAke = 4001 Or lAke = 4002 Or lAke = 4006 Or lAke = 4010 Or lAke = 4020 Then
                lExportPDF.VytvorPDFPrilohuPAMZoSuboruFDF(tempUserDirectory, lTargetPDFName, lTargetFDFName, DirectCast(lExportPDF.sourceObject, tPamPracovnyPomer), Nothing)
            ElseIf lAke = 1301 Then
                lExportPDF.VytvorPDFPrilohuPAMZoSuboruFDF(tempUserDirectory, lTargetPDFName, lTargetFDFName, DirectCast(lExportPDF.sourceObject, tPamPracovnyPomer), Nothing)
            ElseIf lAke = 304 Then
                ' For 304 the tax office is read again by Oid from the own organization's setting.
                ' "?." yields Nothing when no tax office is set.
                lExportPDF.VytvorPrilohuZoSuboruPDF(tempUserDirectory, lTargetFDFName, DirectCast(Uow.FindObject(GetType(tDanovyUrad), CriteriaOperator.Parse("Oid=? ", CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.DanovyUrad?.Oid)), tDanovyUrad))
            ElseIf lAke = 2281 Then
                lExportPDF.VytvorPrilohuZoSuboruPDF(tempUserDirectory, lTargetFDFName, DirectCast(Uow.FindObject(GetType(tDanovyUrad), CriteriaOperator.Parse("Oid=? ", DirectCast(lExportPDF.sourceObject, tPamMzdyVypocet).PracPomer.Zamestnavatel?.DanovyUrad?.Oid)), tDanovyUrad))
            ElseIf lAke = 2282 Then
                lExportPDF.VytvorPrilohuZoSuboruPDF(tempUserDirectory, lTargetFDFName, DirectCast(Uow.FindObject(GetType(tDanovyUrad), CriteriaOperator.Parse("Oid=? ", DirectCast(lExportPDF.sourceObject, tPamMzdyVypocet).PracPomer.Zamestnavatel?.DanovyUrad?.Oid)), tDanovyUrad))
            ElseIf lAke = 2221 Then
                ' Codes 2221 and 301 pass the health insurer or the employee as owner, without the
                ' PAM variant of the builder.
                lExportPDF.VytvorPDFPrilohuZoSuboruFDF(tempUserDirectory, lTargetPDFName, lTargetFDFName, CType(lExportPDF.sourceObject, tVykazZdravotnaPoistovna).ZdravPoistovna)
            ElseIf lAke = 301 Then
                lExportPDF.VytvorPDFPrilohuZoSuboruFDF(tempUserDirectory, lTargetPDFName, lTargetFDFName, DirectCast(lExportPDF.sourceObject, tPamRocneZDPrijmy).RocneZD.Zamestnanec)
            ElseIf lAke = 305 Then
                ' For 305 the attachment is built only when MainCollection holds exactly one item.
                If MainCollection.Count = 1 Then
                    lExportPDF.VytvorPDFPrilohuZoSuboruFDF(tempUserDirectory, lTargetPDFName, lTargetFDFName, DirectCast(lExportPDF.sourceObject, tPamRocneZD).Zamestnanec)
                End If
            Else
                ' Every other code expects sourceObject to be a tPamMzdyVypocet and attaches to
                ' its employment relation.
                lExportPDF.VytvorPDFPrilohuPAMZoSuboruFDF(tempUserDirectory, lTargetPDFName, lTargetFDFName, DirectCast(lExportPDF.sourceObject, tPamMzdyVypocet).PracPomer, Nothing)
            End If
        Else
            ' Without attachment saving, only 4006, 4010 and 4020 do more work: they merge the
            ' target PDF with the created FDF.
            If lAke = 4006 Or lAke = 4010 Or lAke = 4020 Then
                Dim lf As String
                '---------------------------------------
                '---  zisti cestu pre oznamenia
                lf = Path.Combine(tempUserDirectory, lTargetPDFName.Split(".")(0))
                lf = lExportPDF.MergePDF(Path.Combine(tempUserDirectory, lTargetPDFName), Path.Combine(tempUserDirectory, lTargetFDFName))
            End If


        End If

    End Sub

End Class
End Namespace
