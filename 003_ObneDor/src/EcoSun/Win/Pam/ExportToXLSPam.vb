' Fills meal-contribution spreadsheets from a collection of tPamFinPrispevokStrava records, then
' lets the user save and open the result. ExportUp_Dejeuner loads one of two existing .xlsx
' templates from the default export directory and writes rows into its first sheet.
' ExportEdenredKarta and ExportCallioKarta each build a new workbook with a header row followed by
' one row per record. Every export computes a per-day value as the sum of three per-day amounts
' and ends with the same steps: make sure the user directory exists, ask for a target folder, save
' as OpenXml, then offer an open-file dialog and launch the chosen file through the shell.
' OtvorVygenerovanySubor is a standalone helper that opens a path through the shell and catches
' any failure to start it.
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms


Imports DevExpress.Spreadsheet
Imports DevExpress.Utils

Imports DevExpress.XtraSpreadsheet

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.Office.Utils

Namespace EcoSun.Win.Pam
    Public Class ExportToXLSPam

#Region "Excel"

        Public tempDirectory As String
        Public objExcel As SpreadsheetControl
        Public wb As IWorkbook

#End Region

        ''' <summary>
        ''' Picks the template from the answer of Yn: True selects Benefia.xlsx, anything else
        ''' selects Up_Dejeuner.xlsx. The template must exist in the default export data directory,
        ''' or the method warns and returns. The in_NazovZosita argument is replaced by a generated
        ''' name before saving.
        ''' </summary>
        Public Sub ExportUp_Dejeuner(ByRef in_Uow As UnitOfWorkSun, ByVal in_NazovZosita As String, ByRef in_Zoznam As XPCollectionSun)

            ' An empty collection returns before any prompt, so the user is never asked to choose
            ' a template.
            If in_Zoznam.Count = 0 Then Exit Sub

            Dim FBD As New FolderBrowserDialog

            Dim xSetNast As tNastaveniaPamGlobal = CType(in_Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam

            Dim mena As String = ""
            If Yn("Generovať nový súbor 'BENEFIA'?") Then
                mena = "Benefia.xlsx"
            Else
                mena = "Up_Dejeuner.xlsx"
            End If
            ' The path is the directory string followed directly by the template name.
            ' Path.Combine gets a single argument here and returns it unchanged.
            Dim fgInfo As FileInfo = My.Computer.FileSystem.GetFileInfo(Path.Combine($"{AddBs(in_Uow.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.DEFAULT_EXPORT, EnumDefDir.Data))}{mena}"))

            If Not fgInfo.Exists Then
                Vystraha("Chýba súbor", $"{AddBs(in_Uow.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.DEFAULT_EXPORT, EnumDefDir.Data))}{mena}")
                Exit Sub
            End If
            ' Clears the read-only attribute of the template file on disk before it is loaded.
            fgInfo.IsReadOnly = False

            Dim sCestaSubor As String = fgInfo.FullName
            ' An off-screen SpreadsheetControl loads the template, and its Document is edited in
            ' memory. The result is saved later under a new name, so the template path is not
            ' passed to SaveDocument.
            Dim xSpreadsheetControl As New SpreadsheetControl
            xSpreadsheetControl.LoadDocument(sCestaSubor)
            Dim xWorkbook As IWorkbook = xSpreadsheetControl.Document
            Dim xWorksheet As Worksheet = xWorkbook.Worksheets.Item(0)

            Dim iCisloRiadku As Integer = 0

            ' Both branches assign zero-based row index 7, which is spreadsheet row 8, so the
            ' template rows above it are kept.
            If mena = "Benefia.xlsx" Then
                iCisloRiadku = 7
            Else
                iCisloRiadku = 7
            End If

            ' Each item is cast to tPamFinPrispevokStrava, so an item of another type throws
            ' InvalidCastException during the loop. The same applies to the Zamestnanec cast to
            ' tOsoba.
            For Each xObj As tPamFinPrispevokStrava In in_Zoznam

                If mena = "Benefia.xlsx" Then

                    ' Benefia layout, using zero-based columns: 0 employment number, 1 surname, 2
                    ' first name, 4 the literal Hlavne, 6 planned days, 7 per-day value. Columns 3
                    ' and 5 keep whatever the template holds.
                    xWorksheet(iCisloRiadku, 0).SetValue(xObj.PracPomer.Cislo)
                    xWorksheet(iCisloRiadku, 1).SetValue(CType(xObj.PracPomer.Zamestnanec, tOsoba).Priezvisko)
                    xWorksheet(iCisloRiadku, 2).SetValue(CType(xObj.PracPomer.Zamestnanec, tOsoba).Meno)
                    xWorksheet(iCisloRiadku, 4).SetValue("Hlavne")
                    xWorksheet(iCisloRiadku, 6).SetValue(xObj.PlanovanyPocetDni)
                    ' Per-day value example: 1.20 + 0.80 + 3.00 = 5.00 is written to column 7. It
                    ' is not multiplied by the number of days.
                    Dim kcDeklarovane As Decimal = xObj.DoplatokZamnecNaDen + xObj.PrispevokSocFondDen + xObj.PrispevokZamtelDen
                    xWorksheet(iCisloRiadku, 7).SetValue(kcDeklarovane)

                    iCisloRiadku += 1

                Else


                    ' Up_Dejeuner layout: 0 number, 5 surname, 6 planned days, 7 per-day value.
                    ' The first name is not written in this layout.
                    xWorksheet(iCisloRiadku, 0).SetValue(xObj.PracPomer.Cislo)
                    xWorksheet(iCisloRiadku, 5).SetValue(CType(xObj.PracPomer.Zamestnanec, tOsoba).Priezvisko)
                    xWorksheet(iCisloRiadku, 6).SetValue(xObj.PlanovanyPocetDni)
                    Dim kcDeklarovaneUp As Decimal = xObj.DoplatokZamnecNaDen + xObj.PrispevokSocFondDen + xObj.PrispevokZamtelDen
                    xWorksheet(iCisloRiadku, 7).SetValue(kcDeklarovaneUp)

                    iCisloRiadku += 1

                End If



            Next

            Dim zdpriecinok As String = String.Empty

            ' The name is built from Gastro, the text returned by NazovBezPripony for the
            ' template, an underscore, the ObdobieRokMesiac text, and .xlsx.
            in_NazovZosita = $"Gastro{fgInfo.NazovBezPripony()}_{in_Uow.AplikaciaData.ROT.ObdobieRokMesiac.ToString}.xlsx"


            ' The folder dialog starts in the user directory, browsing from the MyComputer root.
            FBD.RootFolder = Environment.SpecialFolder.MyComputer
            FBD.SelectedPath = in_Uow.AplikaciaData.Cesty.UserDir("")
            FBD.Description = "Priečinok pre uloženie zošita"

            ' A missing start folder is created so the dialog can open there. A creation failure
            ' is passed to Zakaz, no exception is rethrown here, and the dialog is still shown.
            If Not My.Computer.FileSystem.DirectoryExists(FBD.SelectedPath) Then
                Try
                    My.Computer.FileSystem.CreateDirectory(FBD.SelectedPath)
                Catch ex As Exception
                    Zakaz($"Nie je možné vytvoriť priečinok: ""{FBD.SelectedPath}""!")
                End Try
            End If

            ' On cancel, zdpriecinok stays empty. Path.Combine then returns the bare file name,
            ' and the save resolves against the process's current directory.
            If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
                zdpriecinok = FBD.SelectedPath
            End If

            Dim celaCesta As String = Path.Combine(zdpriecinok, in_NazovZosita)
            ' OpenXml produces the .xlsx format, which matches the extension in the generated
            ' name.
            xWorkbook.SaveDocument(celaCesta, DevExpress.Spreadsheet.DocumentFormat.OpenXml)

            ' Opens in the save folder with the new file preselected. Only a file confirmed in
            ' this dialog is launched.
            Dim pOpenFileDialog1 = New OpenFileDialog With {
            .InitialDirectory = zdpriecinok,
            .Filter = My.Resources.SuboryPreXLS,
            .FilterIndex = 1,
            .FileName = in_NazovZosita
        }

            If pOpenFileDialog1.ShowDialog() = DialogResult.OK Then
                Dim mpProc As New Process
                ' UseShellExecute lets the shell start the application associated with the file
                ' type, instead of treating the file as an executable.
                mpProc.StartInfo.UseShellExecute = True
                mpProc.StartInfo.FileName = pOpenFileDialog1.FileName
                mpProc.Start()
            End If

            ' Releases the folder dialog once saving and opening are done.
            FBD.Dispose()

        End Sub

        ''' <summary>
        ''' Builds a fresh workbook with a header in row 0 and data from row 1. The columns are
        ''' employment number, first name, surname, planned days and per-day value. The caller's
        ''' name gets .xlsx appended.
        ''' </summary>
        Public Sub ExportEdenredKarta(ByRef in_Uow As UnitOfWorkSun, ByVal in_NazovZosita As String, ByRef in_Zoznam As XPCollectionSun)

            Dim FBD As New FolderBrowserDialog
            If in_Zoznam.Count = 0 Then Exit Sub

            Dim xSetNast As tNastaveniaPamGlobal = CType(in_Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam

            ' A new Workbook starts with one worksheet, so index 0 exists without adding a sheet.
            Dim xbDokument As Workbook = New Workbook()
            Dim xbHarok As WorksheetCollection = xbDokument.Worksheets

            ' Get a reference to the first worksheet.
            Dim xbHarok0 As Worksheet = xbDokument.Worksheets(0)
            xbHarok0.Name = "Sheet"

            Dim iCisloRiadku As Integer = 0
            xbHarok0(iCisloRiadku, 0).SetValue("Interné číslo zamestnanca")
            xbHarok0(iCisloRiadku, 1).SetValue("Meno zamestnanca")
            xbHarok0(iCisloRiadku, 2).SetValue("Priezvisko zamestnanca")
            xbHarok0(iCisloRiadku, 3).SetValue("Počet dní zabezpečenia stravovacích služieb")
            xbHarok0(iCisloRiadku, 4).SetValue("Hodnota e-Stravovacej poukážky na deň")


            iCisloRiadku += 1

            ' One row per record, continuing from row 1. For example, three records fill
            ' zero-based rows 1 to 3, which are spreadsheet rows 2 to 4.
            For Each xObj As tPamFinPrispevokStrava In in_Zoznam
                xbHarok0(iCisloRiadku, 0).SetValue(xObj.PracPomer.Cislo)
                xbHarok0(iCisloRiadku, 1).SetValue(CType(xObj.PracPomer.Zamestnanec, tOsoba).Meno)
                xbHarok0(iCisloRiadku, 2).SetValue(CType(xObj.PracPomer.Zamestnanec, tOsoba).Priezvisko)
                xbHarok0(iCisloRiadku, 3).SetValue(xObj.PlanovanyPocetDni)
                Dim kcDeklarovane As Decimal = xObj.DoplatokZamnecNaDen + xObj.PrispevokSocFondDen + xObj.PrispevokZamtelDen
                xbHarok0(iCisloRiadku, 4).SetValue(kcDeklarovane)


                iCisloRiadku += 1

            Next

            Dim zdpriecinok As String = String.Empty
            ' The parameter is ByVal, so appending the extension changes only the local copy, not
            ' the caller's string.
            in_NazovZosita = in_NazovZosita & ".xlsx"

            FBD.RootFolder = Environment.SpecialFolder.MyComputer
            FBD.SelectedPath = in_Uow.AplikaciaData.Cesty.UserDir("")
            FBD.Description = "Priečinok pre uloženie zošita"

            If Not My.Computer.FileSystem.DirectoryExists(FBD.SelectedPath) Then
                Try
                    My.Computer.FileSystem.CreateDirectory(FBD.SelectedPath)
                Catch ex As Exception
                    Zakaz("Nie je možné vytvoriť priečinok: """ & FBD.SelectedPath & """!")
                End Try
            End If

            If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
                zdpriecinok = FBD.SelectedPath
            End If

            ' As in the other exports, a cancelled folder dialog leaves only the bare file name,
            ' which is relative to the current directory.
            Dim celaCesta As String = Path.Combine(zdpriecinok, in_NazovZosita)
            xbDokument.SaveDocument(celaCesta, DevExpress.Spreadsheet.DocumentFormat.OpenXml)

            Dim pOpenFileDialog1 = New OpenFileDialog With {
                .InitialDirectory = zdpriecinok,
                .Filter = My.Resources.SuboryPreXLS,
                .FilterIndex = 1,
                .FileName = in_NazovZosita
            }

            If pOpenFileDialog1.ShowDialog() = DialogResult.OK Then
                Dim mpProc As New Process
                mpProc.StartInfo.UseShellExecute = True
                mpProc.StartInfo.FileName = pOpenFileDialog1.FileName
                mpProc.Start()
            End If

            FBD.Dispose()

        End Sub

        ''' <summary>
        ''' Same flow as ExportEdenredKarta with eight columns. Every row repeats the own
        ''' organisation's ICO and adds the card number, and a total column is added.
        ''' </summary>
        Public Sub ExportCallioKarta(ByRef in_Uow As UnitOfWorkSun, ByVal in_NazovZosita As String, ByRef in_Zoznam As XPCollectionSun)

            Dim FBD As New FolderBrowserDialog
            If in_Zoznam.Count = 0 Then Exit Sub

            Dim xSetNast As tNastaveniaPamGlobal = CType(in_Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam

            Dim xbDokument As Workbook = New Workbook()
            Dim xbHarok As WorksheetCollection = xbDokument.Worksheets

            ' Get a reference to the first worksheet.
            Dim xbHarok0 As Worksheet = xbDokument.Worksheets(0)
            xbHarok0.Name = "Sheet"

            Dim iCisloRiadku As Integer = 0
            xbHarok0(iCisloRiadku, 0).SetValue("ICO")
            xbHarok0(iCisloRiadku, 1).SetValue("ID_ZAMESTNANEC")
            xbHarok0(iCisloRiadku, 2).SetValue("Karta")
            xbHarok0(iCisloRiadku, 3).SetValue("Meno")
            xbHarok0(iCisloRiadku, 4).SetValue("Priezvisko")
            xbHarok0(iCisloRiadku, 5).SetValue("MESIAC_DNI")
            xbHarok0(iCisloRiadku, 6).SetValue("NOMINAL")
            xbHarok0(iCisloRiadku, 7).SetValue("SUM")


            iCisloRiadku += 1

            For Each xObj As tPamFinPrispevokStrava In in_Zoznam
                ' The ?. operators yield Nothing instead of throwing when Global or
                ' VlastnaOrganizacia is Nothing. The ICO value is read again for every row.
                xbHarok0(iCisloRiadku, 0).SetValue(CType(in_Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia?.ICO)
                ' ToString stores the employment number as text, whereas the other exports write
                ' it as a raw value.
                xbHarok0(iCisloRiadku, 1).SetValue(xObj.PracPomer.Cislo.ToString)
                xbHarok0(iCisloRiadku, 2).SetValue(xObj.PracPomer.GastroKartaCislo)
                xbHarok0(iCisloRiadku, 3).SetValue(CType(xObj.PracPomer.Zamestnanec, tOsoba).Meno)
                xbHarok0(iCisloRiadku, 4).SetValue(CType(xObj.PracPomer.Zamestnanec, tOsoba).Priezvisko)
                xbHarok0(iCisloRiadku, 5).SetValue(xObj.PlanovanyPocetDni)


                Dim kcDeklarovane As Decimal = xObj.DoplatokZamnecNaDen + xObj.PrispevokSocFondDen + xObj.PrispevokZamtelDen

                ' NOMINAL is the per-day sum, built the same way as in the other exports.
                xbHarok0(iCisloRiadku, 6).SetValue(kcDeklarovane)
                ' SUM multiplies the per-day value by the planned days. For example, 5.00 per day
                ' times 20 days gives 100.00.
                xbHarok0(iCisloRiadku, 7).SetValue(kcDeklarovane * xObj.PlanovanyPocetDni)


                iCisloRiadku += 1

            Next

            Dim zdpriecinok As String = String.Empty
            in_NazovZosita = in_NazovZosita & ".xlsx"

            FBD.RootFolder = Environment.SpecialFolder.MyComputer
            FBD.SelectedPath = in_Uow.AplikaciaData.Cesty.UserDir("")
            FBD.Description = "Priečinok pre uloženie zošita"

            If Not My.Computer.FileSystem.DirectoryExists(FBD.SelectedPath) Then
                Try
                    My.Computer.FileSystem.CreateDirectory(FBD.SelectedPath)
                Catch ex As Exception
                    Zakaz("Nie je možné vytvoriť priečinok: """ & FBD.SelectedPath & """!")
                End Try
            End If

            If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
                zdpriecinok = FBD.SelectedPath
            End If

            ' The save target is the chosen folder plus the name with .xlsx appended.
            Dim celaCesta As String = Path.Combine(zdpriecinok, in_NazovZosita)
            xbDokument.SaveDocument(celaCesta, DevExpress.Spreadsheet.DocumentFormat.OpenXml)

            Dim pOpenFileDialog1 = New OpenFileDialog With {
                .InitialDirectory = zdpriecinok,
                .Filter = My.Resources.SuboryPreXLS,
                .FilterIndex = 1,
                .FileName = in_NazovZosita
            }

            If pOpenFileDialog1.ShowDialog() = DialogResult.OK Then
                Dim mpProc As New Process
                mpProc.StartInfo.UseShellExecute = True
                mpProc.StartInfo.FileName = pOpenFileDialog1.FileName
                mpProc.Start()
            End If

            FBD.Dispose()

        End Sub

        ''' <summary>
        ''' Opens any path with its associated application. An exception from creating or starting
        ''' the process is caught, and the path is shown through Vystraha before returning.
        ''' </summary>
        Public Sub OtvorVygenerovanySubor(in_CestaSubor As String)

            Try
                Dim mpProc As New Process
                mpProc.StartInfo.UseShellExecute = True
                mpProc.StartInfo.FileName = in_CestaSubor
                mpProc.Start()
            Catch ex As Exception
                Vystraha("Chyba pri vytváraní súboru", in_CestaSubor, "Zatvorte pôvodný súbor.")
                Exit Sub
            End Try

        End Sub

    End Class


End Namespace
