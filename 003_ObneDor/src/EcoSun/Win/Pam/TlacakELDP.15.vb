' Builds an Excel sheet of vacation entitlements from payroll rows, saves it to a folder the user
' chooses, and can then open it with the shell. It also refills the checked list of employment
' relationships when the radio group changes, filtering on whether each relationship's end date
' falls before the first day of the current application period. The 2019 overview editors feed
' their value into PrehladNaDU, then recompute and refill the overview. The shared Neprepocitavaj
' flag blocks re-entry while that happens. The Snap routine runs a report only after its data
' source has been prepared.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Ekv.FormHelpers
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Pam.Base
Imports ObneDor.EcoSun.Win.Ekv.Snap
Imports ObneDor.EcoSun.Win.Ekv.TlacSohCntr
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win.Pam

Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Writes the title in row 0, the description in row 1 and the column headers in row 2. From
    ''' row 3 on, it writes one row per item in in_mainCollection, so with an empty collection the
    ''' sheet holds only headers.
    ''' </summary>
    Private Sub VytvorExcelZositDovolenky(ByVal uow As UnitOfWorkEcoSun, ByVal in_mainCollection As XPCollectionSunDisplay, ByVal in_Nazov As String, ByVal in_Popis As String)
        'vytvor novy excel dokument 
        Dim workbook As DevExpress.Spreadsheet.Workbook = New DevExpress.Spreadsheet.Workbook
        Dim worksheets As DevExpress.Spreadsheet.WorksheetCollection = workbook.Worksheets
        Dim worksheet As DevExpress.Spreadsheet.Worksheet = workbook.Worksheets(0)
        'premenuj skoroskopicky nazov
        worksheet.Name = "Sheet"

        ' Inserts 35 rows after row 0 and GPtel columns after column 0 into the new, still empty
        ' sheet.
        worksheet.Rows.Insert(1, 35)
        worksheet.Columns.Insert(1, GPtel)


        ' Setting the width through a cell applies to its whole column: column 1 holds the
        ' employee name and column 2 the cost-centre name.
        worksheet(0, 1).ColumnWidthInCharacters = 23.86
        worksheet(0, 2).ColumnWidthInCharacters = 20.86

        'doplnenie stlpcov
        worksheet(0, 0).Value = in_Nazov
        worksheet(1, 0).Value = in_Popis
        ' Wrapping is turned off for the whole header row, and each numeric header cell below
        ' turns it back on for itself.
        worksheet.Rows(2).Style.Alignment.WrapText = False
        worksheet(2, 0).Value = "Číslo PP"
        worksheet(2, 1).Value = "Zamestnanec"
        worksheet(2, 2).Value = "Stredisko - názov"
        worksheet(2, 3).Alignment.WrapText = True
        worksheet(2, 3).Value = "Stredisko - číslo"
        worksheet(2, 4).Alignment.WrapText = True
        worksheet(2, 4).Value = "Nárok"
        worksheet(2, 4).Alignment.Horizontal = DevExpress.Spreadsheet.SpreadsheetHorizontalAlignment.Right
        ' The number format and width are set on the whole column, so the data rows written later
        ' get two decimal places too, not only the header.
        worksheet.Columns(4).NumberFormat = "# ##0.00"
        worksheet.Columns(4).WidthInPixels = 85
        worksheet(2, 5).Alignment.WrapText = True
        worksheet(2, 5).Value = "Zostatok min.rok"
        worksheet(2, 5).Alignment.Horizontal = DevExpress.Spreadsheet.SpreadsheetHorizontalAlignment.Right
        worksheet.Columns(5).NumberFormat = "# ##0.00"
        worksheet.Columns(5).WidthInPixels = 85
        worksheet(2, 6).Alignment.WrapText = True
        worksheet(2, 6).Value = "Dodatková dovolenka"
        worksheet(2, 6).Alignment.Horizontal = DevExpress.Spreadsheet.SpreadsheetHorizontalAlignment.Right
        worksheet.Columns(6).NumberFormat = "# ##0.00"
        worksheet.Columns(6).WidthInPixels = 85
        worksheet(2, 7).Alignment.WrapText = True
        worksheet(2, 7).Value = "Nárok celkom"
        worksheet(2, 7).Alignment.Horizontal = DevExpress.Spreadsheet.SpreadsheetHorizontalAlignment.Right
        worksheet.Columns(7).NumberFormat = "# ##0.00"
        worksheet.Columns(7).WidthInPixels = 85
        worksheet(2, 8).Alignment.WrapText = True
        worksheet(2, 8).Value = "Krátenie"
        worksheet(2, 8).Alignment.Horizontal = DevExpress.Spreadsheet.SpreadsheetHorizontalAlignment.Right
        worksheet.Columns(8).NumberFormat = "# ##0.00"
        worksheet.Columns(8).WidthInPixels = 85
        worksheet(2, 9).Alignment.WrapText = True
        worksheet(2, 9).Value = "Čerpanie"
        worksheet(2, 9).Alignment.Horizontal = DevExpress.Spreadsheet.SpreadsheetHorizontalAlignment.Right
        worksheet.Columns(9).NumberFormat = "# ##0.00"
        worksheet.Columns(9).WidthInPixels = 85
        worksheet(2, UPtel).Alignment.WrapText = True
        worksheet(2, UPtel).Value = "Preplatenie"
        worksheet(2, UPtel).Alignment.Horizontal = DevExpress.Spreadsheet.SpreadsheetHorizontalAlignment.Right
        worksheet.Columns(UPtel).NumberFormat = "# ##0.00"
        worksheet.Columns(UPtel).WidthInPixels = 85
        worksheet(2, GPtel).Alignment.WrapText = True
        worksheet(2, GPtel).Value = "Zostatok"
        worksheet(2, GPtel).Alignment.Horizontal = DevExpress.Spreadsheet.SpreadsheetHorizontalAlignment.Right
        worksheet.Columns(GPtel).NumberFormat = "# ##0.00"
        worksheet.Columns(GPtel).WidthInPixels = 85
        worksheet(2, RFtel).Alignment.WrapText = True
        worksheet(2, RFtel).Value = "Čerpanie akt. mes (hod.)"
        worksheet(2, RFtel).Alignment.Horizontal = DevExpress.Spreadsheet.SpreadsheetHorizontalAlignment.Right
        worksheet.Columns(RFtel).NumberFormat = "# ##0.00"
        worksheet.Columns(RFtel).WidthInPixels = 85

        ' naplnenie do exclovskeho prehladu CHL
        Dim lIndex As Integer = 3
        ' Each element is converted to tPamMzdyVypocet as the loop runs.
        For Each rPU As tPamMzdyVypocet In in_mainCollection
            worksheet(lIndex, 0).Value = rPU.PracPomer.Cislo
            worksheet(lIndex, 1).Value = rPU.PracPomer.Zamestnanec.PriezviskoMenoTitul
            ' With no cost centre, the name cell is set to an empty string and the number cell in
            ' column 3 is not written at all.
            If rPU.PracPomer.Parametre.HS Is Nothing Then
                worksheet(lIndex, 2).Value = String.Empty
            Else
                worksheet(lIndex, 2).Value = rPU.PracPomer.Parametre.HS.Nazov
                worksheet(lIndex, 3).Value = rPU.PracPomer.Parametre.HS.Cislo
            End If
            ' Columns 4 to 9 and the UPtel, GPtel and RFtel columns take values straight from the
            ' payroll row, so they match the headers written above in the same order.
            worksheet(lIndex, 4).Value = rPU.DovolenkaNarok
            worksheet(lIndex, 5).Value = rPU.DovolenkaZostatokMinulyRok
            worksheet(lIndex, 6).Value = rPU.DodatocnaDovolenka
            worksheet(lIndex, 7).Value = rPU.NarokDovCelkom
            worksheet(lIndex, 8).Value = rPU.DovolenkaKratene
            worksheet(lIndex, 9).Value = rPU.DovolenkaCerpanie
            worksheet(lIndex, UPtel).Value = rPU.DovolenkaPreplatene
            worksheet(lIndex, GPtel).Value = rPU.DovolenkaZostatok
            worksheet(lIndex, RFtel).Value = rPU.PocetHodinDovolenka
            lIndex = lIndex + 1
        Next

        ' na vyber adresaru
        Dim dirDialog As New FolderBrowserDialog With {
            .RootFolder = Environment.SpecialFolder.MyComputer,
            .SelectedPath = AplikaciaData.Cesty.UserDir(""),
            .Description = "Priečinok pre uloženie XLS súboru"
            }

        ' test volby adresare a pripadna vytvorba
        If Not My.Computer.FileSystem.DirectoryExists(dirDialog.SelectedPath) Then
            ' The check and creation run on the preset user directory before the dialog is shown.
            ' A failure only shows a message through Info.Zakaz, and the folder dialog still
            ' opens.
            Try
                My.Computer.FileSystem.CreateDirectory(dirDialog.SelectedPath)
            Catch ex As Exception
                ' The exception is not rethrown, so the method continues to the folder dialog.
                Call Info.Zakaz("Nie je možné vytvoriť priečinok: """ & dirDialog.SelectedPath & """!")
            End Try
        End If

        ' ak sa adresar vyslektoval tak sa spusti dialog
        If dirDialog.ShowDialog() = DialogResult.OK Then
            ' 20220616 pomenovanie suboru
            Dim sPath As String = dirDialog.SelectedPath
            Dim sFN As String
            ' definovanie meno suboru
            sFN = "OpertivneCerpanieDov_" & CStr(oAplikaciaWin.ROT.AppRok.Rok) & CStr(oAplikaciaWin.ROT.Obdobie).PadLeft(2, "0"c)
            sFN = sFN & ".xlsx"
            Dim fileName As String = System.IO.Path.Combine(sPath, sFN)
            ' The workbook is written before the second dialog, so the file exists on disk whether
            ' or not the user then opens it.
            workbook.SaveDocument(fileName, DevExpress.Spreadsheet.DocumentFormat.OpenXml)
            ' The dialog starts in the save folder with the new file preselected, so confirming it
            ' simply opens that workbook.
            Dim openFileDialog As New OpenFileDialog() With {
               .InitialDirectory = sPath,
               .Filter = My.Resources.SuboryPreXLS,
               .FilterIndex = 1,
               .FileName = sFN
           }
            If openFileDialog.ShowDialog() = DialogResult.OK Then
                Dim myProcess As New Process
                ' Shell execution lets the operating system open the chosen file with its
                ' associated application.
                myProcess.StartInfo.UseShellExecute = True
                myProcess.StartInfo.FileName = openFileDialog.FileName
                myProcess.Start()
            End If
            openFileDialog.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The report is started only when PripravDataSourceSnap returns an object. If it returns
    ''' Nothing, the method ends without running the report.
    ''' </summary>
    Private Sub PripravSpustiSnapZaklParametre(ByRef lreportName As String, ByRef lreportTitle As String)
        Dim oSnap As SnapPrehladBase = PripravSnap(lreportName, lreportTitle, oSnapHelperEcosun)

        Dim oData As XPObjectObneDor = PripravDataSourceSnap(oSnap, lreportTitle)

        If oData Is Nothing Then Exit Sub

        SpustiSnap(oSnap)
    End Sub


    ''' <summary>
    ''' Rebuilds the checkable items of CheckedComboBoxEditPracovnyPomer from all employment
    ''' relationships in Uow, filtered by the selected radio index.
    ''' </summary>
    Private Sub BRadioGroup1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BRadioGroupKtoreELDP.SelectedIndexChanged
        '*** vygenerovanie coll "pomerov"
        ' definicia spojenia podla zadaneho vztahu medzi pracovnym pomerom a zudt. poukazom (spojenie 1:N)

        ' definicia triedenia v kolekcii
        Dim sorting As New SortingCollection
        ' Relationships are sorted by surname and first name, then by end date descending, so a
        ' person's most recently ended relationship comes first, then by number.
        sorting.Add(New SortProperty(String.Format("{0}.{1}", "Zamestnanec", "Priezvisko"), DevExpress.Xpo.DB.SortingDirection.Ascending))
        sorting.Add(New SortProperty(String.Format("{0}.{1}", "Zamestnanec", "Meno"), DevExpress.Xpo.DB.SortingDirection.Ascending))
        sorting.Add(New SortProperty(String.Format("{0}", "Koniec"), DevExpress.Xpo.DB.SortingDirection.Descending))
        sorting.Add(New SortProperty(String.Format("{0}", "Cislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))

        Dim colEnabledPracPomer As New XPCollectionSun(Of tPamPracovnyPomer)(Uow)
        colEnabledPracPomer.Sorting = sorting

        ' zapnutie filtra podla typu filtracie
        Dim dEnd As Date = New Date(ToInteger(Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok), Uow.AplikaciaDataEcoSun.ROT.Obdobie, 1)
        If BRadioGroupKtoreELDP.SelectedIndex = 1 Then
            ' filter na ukoncene prac vztahy (uzavreny koniec < k prvemu dnu aktual. rok, obd)
            colEnabledPracPomer.Filter = CriteriaOperator.Parse(String.Format("not isnull({0}) And {1}<?", "Koniec", "Koniec"), dEnd)
        ElseIf BRadioGroupKtoreELDP.SelectedIndex = 2 Then
            ' filter na neukoncene prac vztahy (nezadany koniec alebo koniec >= k prvemu dnu aktual. rok, obd)
            colEnabledPracPomer.Filter = CriteriaOperator.Parse(String.Format("isnull({0}) Or {1}>=?", "Koniec", "Koniec"), dEnd)
        End If

        ' Items are cleared only when the query returns something. An empty result leaves the
        ' previous items in the list.
        If colEnabledPracPomer.Count > 0 Then
            CheckedComboBoxEditPracovnyPomer.Properties.Items.Clear()
            For Each prac As tPamPracovnyPomer In colEnabledPracPomer
                ' Each item reads as name (start - end) number, with a blank in place of the end
                ' when there is no end date. It is added unchecked and enabled.
                CheckedComboBoxEditPracovnyPomer.Properties.Items.Add(prac.Zamestnanec.PriezviskoMenoTitul & " (" & prac.Zaciatok.ToShortDateString & " - " & If(prac.Koniec Is Nothing OrElse prac.Koniec = Nothing, " ", prac.Koniec.Value.ToString("dd.MM.yyyy").ToString) & ")" & " " & prac.Cislo, System.Windows.Forms.CheckState.Unchecked, True)
            Next prac
        End If
    End Sub


    ''' <summary>
    ''' Runs after any of the five 2019 editors is validated. The recompute below can update editors
    ''' and trigger Validated again, which the Neprepocitavaj flag turns away until it is cleared at
    ''' the end.
    ''' </summary>
    Private Sub B2_2019_EditValueChanged(ByVal sender As Object, e As EventArgs) Handles B2_2019.Validated, B3_2019.Validated, B5_2019.Validated, B1a_2019.Validated, B1b_2019.Validated
        If Neprepocitavaj Then Exit Sub
        Neprepocitavaj = True

        ' Payout flags and refund amounts are zeroed before every recompute, so they are derived
        ' again from the new inputs.
        PrehladNaDU.PoukazanieBonusu = False ' vratit;
        PrehladNaDU.PoukazanieDBUroky = False ' vratit;
        PrehladNaDU.PoukazaniePremie = False ' vratit;
        PrehladNaDU.VratitBonus = 0.00D   ' vratit
        PrehladNaDU.VratitBonusNaUroky = 0.00D ' vratit
        PrehladNaDU.VratitPremiu = 0.0D   ' vratit

        ' The editor's Name decides which PrehladNaDU field takes the value. Any other name copies
        ' nothing but still recomputes.
        Select Case DirectCast(sender, bCalcEdit).Name
            Case "B1a_2019"
                PrehladNaDU.I_r1a = B1a_2019.EditValue
            Case "B1b_2019"
                PrehladNaDU.I_r1b = B1b_2019.EditValue
            Case "B2_2019"
                PrehladNaDU.I_r2 = B2_2019.EditValue
            Case "B3_2019"
                PrehladNaDU.I_r3 = B3_2019.EditValue
            Case "B5_2019"
                PrehladNaDU.I_r5 = B5_2019.EditValue
        End Select

        PrepocitajHodnotyPrehladu2019(lVyp, Uow, False)
        ' The selected tab index is zero-based, so 1 is added before passing it on.
        NaplnGroupPrehlad2019(TabControlMesiace2019.SelectedIndex + 1, lVyp, 0)

        Neprepocitavaj = False
    End Sub


    ''' <summary>
    ''' If the annual value is positive, B2 is B1 + B1a + B1b plus the annual value. Otherwise, if
    ''' that total is still positive, B2 is just the annual value. For example, B1 = 100, B1a = 20,
    ''' B1b = 0 and annual 0 give 0. Only when the total is not positive does B2 become B1 + B1a +
    ''' B1b.
    ''' </summary>
    Private Sub NastavRiadok2_2019()
        If CDec(BCalcEditrocne2019.EditValue) > 0 Then
            B2_2019.EditValue = CDec(B1_2019.EditValue) + CDec(B1a_2019.EditValue) + CDec(B1b_2019.EditValue) + CDec(BCalcEditrocne2019.EditValue)
        Else
            If CDec(B1_2019.EditValue) + CDec(B1a_2019.EditValue) + CDec(B1b_2019.EditValue) + CDec(BCalcEditrocne2019.EditValue) > 0 Then
                B2_2019.EditValue = CDec(BCalcEditrocne2019.EditValue)
            Else
                B2_2019.EditValue = CDec(B1_2019.EditValue) + CDec(B1a_2019.EditValue) + CDec(B1b_2019.EditValue)
            End If
        End If
    End Sub


End Class
End Namespace
