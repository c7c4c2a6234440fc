' Imports Slovak employee data from two Excel workbooks in a folder the user picks:
' PersonalneUdaje.xlsx creates employee master records, and PracovnePomery.xlsx adds employment
' records to employees who already exist. The folder button handler checks which of the two files
' exist and enables the matching import button. Each import button loads its workbook into a
' SpreadsheetControl, opens a fresh InfoList warning window and then calls its import routine.
' Both routines walk one main sheet row by row, use Worksheet.Search to find related rows on side
' sheets, and commit once per accepted row. Employees must therefore be imported before their
' employment data, because the payroll import only attaches to existing employees.
Imports DevExpress.Spreadsheet
Imports DevExpress.Pdf.ContentGeneration.Drawing
Imports System.Runtime.InteropServices.WindowsRuntime
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Info
Imports System.IO
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet.Formulas
Imports ObneDor.EcoSun.Data
Imports DevExpress.Utils.Extensions

Namespace EcoSun.Win.Pam
''' <summary>
''' Import form built on the framework's bXtraForm. Its buttons start disabled and are enabled only
''' when the expected file is found in the chosen folder.
''' </summary>
Public Class ImportUdajovEcosun : Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Holds the values read from one row of the 'Personal' sheet before the tPamKmen record is
    ''' created. Lookup fields hold objects found through the unit of work, or Nothing when no match
    ''' exists. Address and phone values are read straight from the sheet later, not from this
    ''' structure.
    ''' </summary>
    Public Structure PamKmen
        Public OSC As Integer
        Public RodneCislo As String
        Public RodneCisloZP As String
        Public Titul As ObneDor.EcoSun.Data.tTitul
        Public Meno As String
        Public Priezvisko As String
        Public TitulZa As ObneDor.EcoSun.Data.tTitulZa
        Public RodnePriezvisko As String
        Public RodneMeno As String
        Public Pohlavie As Integer
        Public DatumNarodenia As Date
        Public Ulica As String
        Public Supisne As String
        Public Orientacne As String
        Public PSC As String
        Public Mesto As String
        Public Stat As ObneDor.EcoSun.Data.tStat
        Public Telefon As ObneDor.EcoSun.Data.tKomunikacneCislo
        Public Mobil As ObneDor.EcoSun.Data.tKomunikacneCislo
        Public Mail As ObneDor.EcoSun.Data.tKomunikacneCislo
        Public CisloOP As String
        Public ObecNarodenia As ObneDor.Fw.Data.tObce
        Public DatumDochVek As Date
        Public HesloElektronicky As String
        Public IBAN As String
        Public VelkostObuvi As String
        Public VelkostOdevu As String
        Public Narodnost As ObneDor.EcoSun.Data.tNarodnost
        Public StatneObcianstvo As ObneDor.EcoSun.Data.tStat
        Public ZdravotPoistovna As ObneDor.EcoSun.Data.tZdravPoistovna
        Public ZdravotnyStav As Integer
        Public ZdravotnyStavOd As Date
        Public RodinnyStav As ObneDor.EcoSun.Data.tRodinnyStav
        Public KodOdboruVzdelania As ObneDor.EcoSun.Data.tcisKOV
        Public KodSkoly As ObneDor.EcoSun.Data.tcisSkoly
        Public KodNajvyssieVzdelanie As ObneDor.EcoSun.Data.tNajvyssieVzdelanieTR
        Public RokUkonceniaVzdelania As String
        Public ZaciatokSporeniaSOLLATRA As Date
    End Structure

    ''' <summary>
    ''' FileInfo for the personal-data workbook, set when its import button is clicked.
    ''' </summary>
    Private fiPersonal As FileInfo = Nothing
    ''' <summary>
    ''' FileInfo for the payroll workbook, set when the file is found in the folder and again when
    ''' its import starts.
    ''' </summary>
    Private fiMzdove As FileInfo = Nothing
    ''' <summary>
    ''' Spreadsheet control used only to load the chosen workbook. It is created in code and not
    ''' placed on the form, and each import replaces it.
    ''' </summary>
    Public objExcel As SpreadsheetControl
    Private AdresarDialog As New FolderBrowserDialog
    ''' <summary>
    ''' Workbook of the most recent import; passed to the import routine that follows the load.
    ''' </summary>
    Public wb As IWorkbook
    Public list As String
    ''' <summary>
    ''' Single warnings window shared by both imports. It is closed and replaced at the start of
    ''' each import, so messages from different runs never mix.
    ''' </summary>
    Private lInfoList As InfoList
    ''' <summary>
    ''' Unit of work created in InitProperties and used by the payroll import and its lookups. The
    ''' personal-data import opens its own local one instead.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun = Nothing

    ''' <summary>
    ''' The design-mode check returns before InitProperties, so the designer never disables the
    ''' buttons or opens a unit of work.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        If Systemove.IsDesignMode Then Return
        InitProperties()
    End Sub

    ''' <summary>
    ''' Disables both import buttons until the folder handler finds their files, and opens the
    ''' form-level unit of work.
    ''' </summary>
    Private Sub InitProperties()
        Me.BSimpleButtonPersonalne.Enabled = False
        Me.BSimpleButtonMzdove.Enabled = False

        uow = New UnitOfWorkEcoSun(AplikaciaData)
    End Sub

    ''' <summary>
    ''' Runs when the folder editor's button is clicked. Shows a folder browser starting in the user
    ''' directory, and after OK enables each import for which its fixed file name exists in the
    ''' chosen folder.
    ''' </summary>
    Private Sub BButtonEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles BButtonEditPriecinokSuborov.ButtonClick

        AdresarDialog.RootFolder = Environment.SpecialFolder.MyComputer

        ' The user directory becomes the starting selection. If it does not exist, it is created
        ' first so the dialog can open on it; a failure is only reported, and the dialog still
        ' opens.
        AdresarDialog.SelectedPath = AplikaciaData.Cesty.UserDir("")
        AdresarDialog.Description = "Priečinok pre ukladanie výkazov"

        If Not My.Computer.FileSystem.DirectoryExists(AdresarDialog.SelectedPath) Then
            Try
                My.Computer.FileSystem.CreateDirectory(AdresarDialog.SelectedPath)
            Catch ex As Exception
                Info.Zakaz("Nie je možné vytvoriť priečinok: """ & AdresarDialog.SelectedPath & """!")
            End Try
        End If

        ' On cancel, nothing changes, so buttons enabled by an earlier choice stay enabled and
        ' keep pointing at that earlier folder.
        If AdresarDialog.ShowDialog() = DialogResult.OK Then
            Me.BButtonEditPriecinokSuborov.EditValue = AdresarDialog.SelectedPath

            ' Both files are looked for under fixed names; a missing file simply leaves its button
            ' disabled, with no message.
            If My.Computer.FileSystem.FileExists(System.IO.Path.Combine(AdresarDialog.SelectedPath, "PersonalneUdaje.xlsx")) Then
                Me.BTextEditXlsxPersonalne.EditValue = System.IO.Path.Combine(AdresarDialog.SelectedPath, "PersonalneUdaje.xlsx")
                Me.BSimpleButtonPersonalne.Enabled = True
            End If
            If My.Computer.FileSystem.FileExists(System.IO.Path.Combine(AdresarDialog.SelectedPath, "PracovnePomery.xlsx")) Then
                Me.BTextEditXlsxMzdove.EditValue = System.IO.Path.Combine(AdresarDialog.SelectedPath, "PracovnePomery.xlsx")
                fiMzdove = New FileInfo(System.IO.Path.Combine(AdresarDialog.SelectedPath, "PracovnePomery.xlsx"))
                Me.BSimpleButtonMzdove.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the form; data already committed by earlier imports stays saved.
    ''' </summary>
    Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starts the personal-data import: loads PersonalneUdaje.xlsx from the selected folder, opens
    ''' a new warnings window and runs ImportujPersonalneUdaje on the loaded workbook.
    ''' </summary>
    Private Sub BSimpleButtonPersonalne_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPersonalne.Click
        Dim lImportXlsDX As New ImportXlsDX(Me.AplikaciaData)
        fiPersonal = New FileInfo(System.IO.Path.Combine(AdresarDialog.SelectedPath, "PersonalneUdaje.xlsx"))
        If fiPersonal Is Nothing Then Info.Zakaz($"Chyba načítania súboru {System.IO.Path.Combine(AdresarDialog.SelectedPath, "PersonalneUdaje.xlsx")}")

        objExcel = New SpreadsheetControl()
        objExcel.LoadDocument(System.IO.Path.Combine(AdresarDialog.SelectedPath, "PersonalneUdaje.xlsx"))
        wb = objExcel.Document

        ' Any warnings window left from a previous run is closed first, so each run gets its own
        ' list.
        If Not lInfoList Is Nothing Then
            lInfoList.CloseWindow()
            lInfoList = Nothing
        End If

        lInfoList = New InfoList(uow.AplikaciaData.odkazAplikaciaWin)
        lInfoList.NastavNadpis("Upozornenia pri importe 'Personálne údaje'")
        lInfoList.ShowWindow()

        ImportujPersonalneUdaje(wb)
    End Sub

    ''' <summary>
    ''' Starts the payroll import: loads PracovnePomery.xlsx from the selected folder, opens a new
    ''' warnings window and runs ImportujMzdoveUdaje.
    ''' </summary>
    Private Sub BSimpleButtonMzdove_Click(sender As Object, e As EventArgs) Handles BSimpleButtonMzdove.Click
        Dim lImportXlsDX As New ImportXlsDX(Me.AplikaciaData)
        fiMzdove = New FileInfo(System.IO.Path.Combine(AdresarDialog.SelectedPath, "PracovnePomery.xlsx"))
        If fiMzdove Is Nothing Then Info.Zakaz($"Chyba načítania súboru {System.IO.Path.Combine(AdresarDialog.SelectedPath, "PracovnePomery.xlsx")}")

        objExcel = New SpreadsheetControl()
        objExcel.LoadDocument(System.IO.Path.Combine(AdresarDialog.SelectedPath, "PracovnePomery.xlsx"))
        wb = objExcel.Document

        If Not lInfoList Is Nothing Then
            lInfoList.CloseWindow()
            lInfoList = Nothing
        End If

        lInfoList = New InfoList(uow.AplikaciaData.odkazAplikaciaWin)
        lInfoList.NastavNadpis("Upozornenia pri importe 'Mzdové údaje'")
        lInfoList.ShowWindow()

        ImportujMzdoveUdaje(wb)
    End Sub

    ''' <summary>
    ''' Adds one new employment per row of the 'PracovnePomery' sheet to an existing employee, plus
    ''' related rows from the DDS, MzdovePolozky, ELDP and Priemery sheets. Rows are matched to
    ''' employees by the birth number in column 1 and to side-sheet rows by the import key in column
    ''' 56. Each row ends with its own commit, so rows already processed stay saved even if a later
    ''' row fails.
    ''' </summary>
    Private Sub ImportujMzdoveUdaje(in_wb As IWorkbook)
        ' Sheets are looked up by fixed names, so the workbook must contain all five tabs with
        ' exactly these names.
        Dim ws As Worksheet = in_wb.Worksheets("PracovnePomery")
        Dim wsds As Worksheet = in_wb.Worksheets("DDS")
        Dim wsmp As Worksheet = in_wb.Worksheets("MzdovePolozky")
        Dim wseldp As Worksheet = in_wb.Worksheets("ELDP")
        Dim wsprumer As Worksheet = in_wb.Worksheets("Priemery")

        ' Row count of the data block around the selected cell must exceed 1, meaning a header row
        ' plus at least one data row; otherwise the import stops with a single warning.
        If Not ws.SelectedCell.CurrentRegion.RowCount > 1 Then
            lInfoList.PridajRiadok("List 'PracovnePomery' neobsahuje žiadne údaje!", "Skontrolujte xlsx súbor", EnumObrazok.Vykricnik)
            Return
        End If

        ' First day of the application's current period. For example, period 3 of the application
        ' year gives day 1 of month 3, and any employment start before that day is moved up to it.
        Dim platnost As Date = New Date(AplikaciaData.ROT.AppRok.Rok.ToInteger(), AplikaciaData.ROT.Obdobie, 1)
        Dim lPocetRiadkov = ws.SelectedCell.CurrentRegion.RowCount
        ' Row 0 is the header. Messages report i + 1 as the sheet row number, so i = 1 is shown as
        ' row 2.
        For i = 1 To lPocetRiadkov
            If String.IsNullOrEmpty(ws.GetCellValue(1, i).TextValue) Then
                lInfoList.PridajRiadok($"Riadok {i + 1} nemá uvedené rodné číslo!", "Skontrolujte xlsx súbor", EnumObrazok.Vykricnik)
                Continue For
            End If

            ' The employee is found by the birth number in column 1. Rows for unknown employees
            ' are reported and skipped, because this import never creates employees.
            Dim pamKmen As tPamKmen = uow.FindObject(Of tPamKmen)(CriteriaOperator.Parse($"{NameOf(tPamKmen.RodneCislo)}=?", ws.GetCellValue(1, i).TextValue))

            If pamKmen Is Nothing Then
                lInfoList.PridajRiadok($"Zamestnanec s RČ {ws.GetCellValue(1, i).TextValue} nie je v tabuľke zamestnancov!", "Skontrolujte xlsx súbor", EnumObrazok.Vykricnik)
                Continue For
            End If

            ' Stays True only when none of the employee's employments is flagged active. One
            ' active employment is enough to skip the whole row, including its side-sheet data.
            Dim lKontrolaAkytvnehoPrcacNeimportovat As Boolean = True

            If pamKmen.PracovnePomery.Count > 0 Then
                For Each lPracovnyPomers As tPamPracovnyPomer In pamKmen.PracovnePomery
                    If lPracovnyPomers.AktivnyPP Then
                        lKontrolaAkytvnehoPrcacNeimportovat = False
                    End If
                Next

            End If

            If Not lKontrolaAkytvnehoPrcacNeimportovat Then
                lInfoList.PridajRiadok($"Zamestnanec {pamKmen.CeleMenoBezFunkcie} má aktívny pracovný pomer!", "Pracovný pomer neimportovaný", EnumObrazok.Upozornenie)
                Continue For
            End If

            ' Column 56 holds the import key. If an employment with that ImportOid already exists,
            ' the row is skipped, so running the same file again adds no duplicates.
            Dim pracovnyPomer As tPamPracovnyPomer = uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.ImportOid)}=?", ws.GetCellValue(56, i).TextValue))

            If Not pracovnyPomer Is Nothing Then
                lInfoList.PridajRiadok($"Zamestnancovi {pamKmen.CeleMenoBezFunkcie} už bol importovaný pracovný pomer!", "Pracovný pomer neimportovaný", EnumObrazok.Upozornenie)
                Continue For
            End If

            pracovnyPomer = New tPamPracovnyPomer(uow)

            ' The employment number from column 0 is copied only when no existing employment
            ' already uses it; otherwise the new record keeps whatever number it received on
            ' creation.
            Dim lPracovnyPomer As tPamPracovnyPomer = uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Cislo)}=?", ws.GetCellValue(0, i).NumericValue))
            If lPracovnyPomer Is Nothing Then
                pracovnyPomer.Cislo = ws.GetCellValue(0, i).NumericValue
            End If

            ' The new employment is attached to the employee before its fields are filled;
            ' everything is saved by the commit at the end of the row.
            pamKmen.PracovnePomery.Add(pracovnyPomer)

            pracovnyPomer.PracovnyPomerPodlaZakona = ws.GetCellValue(4, i).NumericValue

            If ws.GetCellValue(5, i).DateTimeValue < platnost Then
                pracovnyPomer.Zaciatok = platnost
            Else
                pracovnyPomer.Zaciatok = ws.GetCellValue(5, i).DateTimeValue
            End If

            ' Lookup columns (ISCO code, municipality, employment type and later ones) are matched
            ' by exact text or number. A value with no match leaves the reference as Nothing, and
            ' no warning is given.
            pracovnyPomer.StatisISCO08 = uow.FindObject(Of tSKISCO08)(CriteriaOperator.Parse($"{NameOf(tSKISCO08.Kod)}=?", ws.GetCellValue(7, i).TextValue))
            pracovnyPomer.StatisNazovPracPozicie = ws.GetCellValue(8, i).TextValue
            pracovnyPomer.StatisObecPracoviska = uow.FindObject(Of tObce)(CriteriaOperator.Parse($"{NameOf(tObce.NazovObce)}=?", ws.GetCellValue(9, i).TextValue))

            pracovnyPomer.DruhZamestnania = uow.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse($"{NameOf(tcisDruhZamestnania.DruhZamestnania)}=?", ws.GetCellValue(10, i).TextValue))

            pracovnyPomer.TypPracovnehoPomeru = ws.GetCellValue(11, i).NumericValue
            pracovnyPomer.NepravidelnyPrijem = ws.GetCellValue(12, i).BooleanValue
            pracovnyPomer.PracObuv = ws.GetCellValue(13, i).TextValue
            pracovnyPomer.PracOdev = ws.GetCellValue(14, i).TextValue
            pracovnyPomer.NeodhlasovatZPDohoda = ws.GetCellValue(15, i).BooleanValue
            pracovnyPomer.NepocitajSocialnyFond = ws.GetCellValue(16, i).BooleanValue

            pracovnyPomer.CisID = ws.GetCellValue(17, i).NumericValue
            pracovnyPomer.CipInterneID = ws.GetCellValue(18, i).TextValue
            pracovnyPomer.CipInterneID2 = ws.GetCellValue(19, i).TextValue

            pracovnyPomer.SadzbaZaPriechod = ws.GetCellValue(20, i).NumericValue
            pracovnyPomer.SkupinaStravnika = ws.GetCellValue(21, i).NumericValue
            pracovnyPomer.PrispevokZPtel = ws.GetCellValue(22, i).NumericValue
            pracovnyPomer.PrispevokZPtelPerc = ws.GetCellValue(23, i).NumericValue

            pracovnyPomer.Parametre.PlanovaciKalendar = uow.FindObject(Of tPlanovacieKalendare)(CriteriaOperator.Parse($"{NameOf(tPlanovacieKalendare.Zakladny)}", ws.GetCellValue(24, i).BooleanValue))
            pracovnyPomer.Parametre.UvazokHodin = ws.GetCellValue(25, i).NumericValue
            pracovnyPomer.Parametre.UvazokHodinZP = ws.GetCellValue(26, i).NumericValue

            pracovnyPomer.Parametre.DruhRLFO = uow.FindObject(Of tcisDruhRLFO)(CriteriaOperator.Parse($"{NameOf(tcisDruhRLFO.TypZamestnancaSPcislo)}=?", ws.GetCellValue(27, i).NumericValue))
            pracovnyPomer.Parametre.VykonPraceStat = ws.GetCellValue(28, i).TextValue
            pracovnyPomer.Parametre.VynimkaStudent = ws.GetCellValue(29, i).BooleanValue

            ' The fixed-funds switch in column 38 is read first, because it decides whether the
            ' eight contribution flags in columns 30 to 37 are copied at all. When it is False,
            ' those flags keep their defaults.
            pracovnyPomer.Parametre.FondyPevneNastavenie = ws.GetCellValue(38, i).BooleanValue

            If pracovnyPomer.Parametre.FondyPevneNastavenie Then
                pracovnyPomer.Parametre.Zdravotne = ws.GetCellValue(30, i).BooleanValue
                pracovnyPomer.Parametre.Nemocenske = ws.GetCellValue(31, i).BooleanValue
                pracovnyPomer.Parametre.Starobne = ws.GetCellValue(32, i).BooleanValue
                pracovnyPomer.Parametre.Invalidne = ws.GetCellValue(33, i).BooleanValue
                pracovnyPomer.Parametre.VNezamestnanosti = ws.GetCellValue(34, i).BooleanValue
                pracovnyPomer.Parametre.Urazove = ws.GetCellValue(35, i).BooleanValue
                pracovnyPomer.Parametre.RezervnyFond = ws.GetCellValue(36, i).BooleanValue
                pracovnyPomer.Parametre.Garancne = ws.GetCellValue(37, i).BooleanValue
            End If

            pracovnyPomer.Parametre.UplatnitBonus = ws.GetCellValue(39, i).BooleanValue
            pracovnyPomer.Parametre.UplatnitNezdanitelneMinimum = ws.GetCellValue(40, i).BooleanValue
            pracovnyPomer.Parametre.StupenNarocnosti = ws.GetCellValue(41, i).NumericValue

            pracovnyPomer.Parametre.DruhPracovnehoPomeru = ws.GetCellValue(42, i).NumericValue
            pracovnyPomer.Parametre.PamSOLLATRA = uow.FindObject(Of tSOLLATRA)(CriteriaOperator.Parse($"{NameOf(tSOLLATRA.Nazov)}=?", ws.GetCellValue(43, i).TextValue))
            pracovnyPomer.Parametre.PamSOLLATRACisloZmluvy = ws.GetCellValue(44, i).TextValue
            pracovnyPomer.Parametre.PamSOLLATRAVyskaPrispevku = ws.GetCellValue(45, i).NumericValue
            pracovnyPomer.Parametre.NaUcet = ws.GetCellValue(46, i).BooleanValue
            pracovnyPomer.Parametre.PripStazeneProstredieSadzba = ws.GetCellValue(47, i).NumericValue
            pracovnyPomer.Parametre.PrispevokOdbody = ws.GetCellValue(48, i).BooleanValue

            pracovnyPomer.Parametre.PracovnaFunkcia = uow.FindObject(Of tCisPracFunkciaPam)(CriteriaOperator.Parse($"{NameOf(tCisPracFunkciaPam.Nazov)}=?", ws.GetCellValue(49, i).TextValue))

            pracovnyPomer.Parametre.UplatOdpocPolozkaZP = ws.GetCellValue(50, i).BooleanValue

            pracovnyPomer.Parametre.BankovyUcet = uow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse($"{NameOf(tBankovyUcet.IBAN)}=?", ws.GetCellValue(51, i).TextValue))
            pracovnyPomer.Parametre.BankovyUcetVS = ws.GetCellValue(52, i).TextValue

            pracovnyPomer.Parametre.OdmenovanieDohody = ws.GetCellValue(53, i).NumericValue
            pracovnyPomer.Parametre.M1_090 = ws.GetCellValue(54, i).NumericValue
            pracovnyPomer.Parametre.PodlaZahrLegislativy = ws.GetCellValue(55, i).BooleanValue

            ' The import key is stored on the record. The re-run check at the top of the loop, and
            ' any later run, find it by this value.
            pracovnyPomer.ImportOid = ws.GetCellValue(56, i).TextValue

            pracovnyPomer.Parametre.MiestoVykonuPrace = ws.GetCellValue(57, i).TextValue

            ' Optional holiday carry-over, controlled by a check box on the form. A payroll
            ' calculation record is created for the month before the current period to hold the
            ' imported balances.
            If BCheckEditImportDovolenky.Checked Then

                Dim lMesiacaktualny As Integer = AplikaciaData.ROT.Obdobie
                Dim lRoaktualny As Integer = AplikaciaData.ROT.AppRok.Rok.ToInteger()
                Dim lMesiacDovolenka As Integer = AplikaciaData.ROT.Obdobie - 1
                Dim lRoDovolenka As Integer = AplikaciaData.ROT.AppRok.Rok.ToInteger()

                ' Rolls January back to the previous year. For example, period 1 gives month 12 of
                ' the previous year, and period 5 gives month 4 of the same year.
                If lMesiacaktualny = 1 Then
                    lMesiacDovolenka = 12
                    lRoDovolenka = AplikaciaData.ROT.AppRok.Rok.ToInteger() - 1
                End If

                Dim lDovolena As New tPamMzdyVypocet(uow) With {.PracPomer = pracovnyPomer, .Mesiac = lMesiacDovolenka, .Rok = lRoDovolenka}
                ' In the same year, all ten holiday columns 58 to 67 are copied. After a year
                ' rollback, only the closing balance from column 64 is kept, stored as last year's
                ' remainder.
                If lRoaktualny = lRoDovolenka Then
                    lDovolena.DovolenkaZostatokMinulyRok = ws.GetCellValue(58, i).NumericValue
                    lDovolena.DovolenkaNarok = ws.GetCellValue(59, i).NumericValue
                    lDovolena.DodatocnaDovolenka = ws.GetCellValue(60, i).NumericValue
                    lDovolena.DovolenkaCerpanie = ws.GetCellValue(61, i).NumericValue
                    lDovolena.DovolenkaPreplatene = ws.GetCellValue(62, i).NumericValue
                    lDovolena.DovolenkaKratene = ws.GetCellValue(63, i).NumericValue
                    lDovolena.DovolenkaZostatok = ws.GetCellValue(64, i).NumericValue
                    lDovolena.DovOdpracovaneDni = ws.GetCellValue(65, i).NumericValue
                    lDovolena.DovVymeskaneDni = ws.GetCellValue(66, i).NumericValue
                    lDovolena.DovVymeskaneHodiny = ws.GetCellValue(67, i).NumericValue
                Else
                    lDovolena.DovolenkaZostatokMinulyRok = ws.GetCellValue(64, i).NumericValue
                End If
            End If

            ' Every cell on the DDS sheet whose content matches the import key is found; each
            ' found cell's row is treated as one contract belonging to this employment.
            Dim dds = wsds.Search(ws.GetCellValue(56, i).TextValue)
            If dds.Count > 0 Then
                Dim pocetzaznamov As Integer = dds.Count

                Dim lDDS As tPamDDS = Nothing
                Dim lRiadokDDS As Integer = 0

                For indexDDS As Integer = 0 To pocetzaznamov - 1
                    lRiadokDDS = dds.ElementAtOrDefault(indexDDS).RowIndex

                    ' A contract whose number in column 3 already exists anywhere in the database
                    ' is skipped, not attached to this employment.
                    lDDS = uow.FindObject(Of tPamDDS)(CriteriaOperator.Parse($"{NameOf(tPamDDS.CisloZmluvy)}=?", wsds.GetCellValue(3, lRiadokDDS).TextValue))

                    If Not lDDS Is Nothing Then
                        Continue For
                    End If

                    lDDS = New tPamDDS(uow)

                    lDDS.PoistovnaDDS = uow.FindObject(Of tDDS)(CriteriaOperator.Parse($"{NameOf(tDDS.Nazov)}=?", wsds.GetCellValue(2, lRiadokDDS).TextValue))
                    lDDS.CisloZmluvy = wsds.GetCellValue(3, lRiadokDDS).TextValue
                    lDDS.SposobVypoctuZamestnanec = wsds.GetCellValue(4, lRiadokDDS).NumericValue
                    lDDS.HodnotaZamestnanec = wsds.GetCellValue(5, lRiadokDDS).NumericValue
                    lDDS.SposobVypoctuZamestnavatel = wsds.GetCellValue(6, lRiadokDDS).NumericValue
                    lDDS.HodnotaZamestnavatel = wsds.GetCellValue(7, lRiadokDDS).NumericValue
                    lDDS.MinHodnotaZamtel = wsds.GetCellValue(8, lRiadokDDS).NumericValue
                    lDDS.Kategoria = wsds.GetCellValue(9, lRiadokDDS).NumericValue

                    pracovnyPomer.PamDDS.Add(lDDS)
                Next
            End If

            ' Wage items have no existence check. Each matching row on MzdovePolozky always
            ' creates a new item, valid from the employment start (which may already have been
            ' moved up to the period start).
            Dim mp = wsmp.Search(ws.GetCellValue(56, i).TextValue)
            If mp.Count > 0 Then
                Dim pocetzaznamovMP As Integer = mp.Count

                Dim lMzdovaPolozka As tPamMzdove = Nothing
                Dim lRiadokMP As Integer = 0

                For indexMP As Integer = 0 To pocetzaznamovMP - 1
                    lRiadokMP = mp.ElementAtOrDefault(indexMP).RowIndex
                    lMzdovaPolozka = New tPamMzdove(uow)
                    lMzdovaPolozka.PlatnostOd = pracovnyPomer.Zaciatok
                    lMzdovaPolozka.MzdovaPolozka = uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse($"{NameOf(tDefiniciaMzdovaPolozka.Kod)}=?", wsmp.GetCellValue(3, lRiadokMP).TextValue))
                    lMzdovaPolozka.Ciastka = wsmp.GetCellValue(4, lRiadokMP).NumericValue

                    ' The item is linked to the employment through two separate references, and
                    ' both are set to the same employment.
                    lMzdovaPolozka.PamPracovnyPomer = pracovnyPomer
                    lMzdovaPolozka.PracovnyPomerMesiac = pracovnyPomer
                Next
            End If

            ' Each matching ELDP row becomes one record for this employment, skipped when a record
            ' marked as imported already exists for the same employment, year and insured-from
            ' date.
            Dim eldp = wseldp.Search(ws.GetCellValue(56, i).TextValue)
            If eldp.Count > 0 Then
                Dim pocetzaznamov As Integer = eldp.Count

                Dim lRiadokDP As Integer = 0

                Dim leldp As tPamELDP = Nothing

                For indexDP As Integer = 0 To pocetzaznamov - 1
                    lRiadokDP = eldp.ElementAtOrDefault(indexDP).RowIndex

                    leldp = uow.FindObject(Of tPamELDP)(CriteriaOperator.Parse($"{NameOf(tPamELDP.PamPracovnyPomer)}=? And {NameOf(tPamELDP.Rok)}=? And {NameOf(tPamELDP.PoistOd)}=? and {NameOf(tPamELDP.Importovany)}=?", pracovnyPomer.Oid, wseldp.GetCellValue(0, lRiadokDP).NumericValue, wseldp.GetCellValue(2, lRiadokDP).DateTimeValue, True))
                    If Not leldp Is Nothing Then
                        Continue For
                    End If

                    leldp = New tPamELDP(uow)

                    leldp.Rok = wseldp.GetCellValue(0, lRiadokDP).NumericValue
                    leldp.ZnakPoistenia = wseldp.GetCellValue(1, lRiadokDP).TextValue
                    leldp.PoistOd = wseldp.GetCellValue(2, lRiadokDP).DateTimeValue
                    leldp.PoistDo = wseldp.GetCellValue(3, lRiadokDP).DateTimeValue
                    leldp.VZ = wseldp.GetCellValue(4, lRiadokDP).NumericValue
                    leldp.VZvylucDoba = wseldp.GetCellValue(5, lRiadokDP).NumericValue
                    leldp.DniVylucDoba = wseldp.GetCellValue(6, lRiadokDP).NumericValue
                    leldp.DatOdoslania = wseldp.GetCellValue(7, lRiadokDP).DateTimeValue
                    leldp.Opravny = wseldp.GetCellValue(8, lRiadokDP).BooleanValue
                    leldp.Odoslany = wseldp.GetCellValue(9, lRiadokDP).BooleanValue
                    ' Marks the record as imported, which is one of the four conditions in the
                    ' duplicate check above.
                    leldp.Importovany = True

                    leldp.PamPracovnyPomer = pracovnyPomer
                Next
            End If

            ' Matching rows on the Priemery sheet become average-earnings records for this
            ' employment; an existing record for the same employment, year and quarter is skipped.
            Dim priemery = wsprumer.Search(ws.GetCellValue(56, i).TextValue)
            If priemery.Count > 0 Then
                Dim pocetzaznamov As Integer = priemery.Count

                Dim lPriemer As tPamPriemeryNaNahradu = Nothing

                Dim lRiadokDP As Integer = 0

                For indexDP As Integer = 0 To pocetzaznamov - 1
                    lRiadokDP = priemery.ElementAtOrDefault(indexDP).RowIndex

                    lPriemer = uow.FindObject(Of tPamPriemeryNaNahradu)(CriteriaOperator.Parse($"{NameOf(tPamPriemeryNaNahradu.PracPomer)}=? And {NameOf(tPamPriemeryNaNahradu.Rok)}=? And {NameOf(tPamPriemeryNaNahradu.Kvartal)}=?", pracovnyPomer.Oid, wsprumer.GetCellValue(0, lRiadokDP).NumericValue, wsprumer.GetCellValue(1, lRiadokDP).DateTimeValue))
                    If Not lPriemer Is Nothing Then
                        Continue For
                    End If

                    lPriemer = New tPamPriemeryNaNahradu(uow)

                    lPriemer.Rok = wsprumer.GetCellValue(0, lRiadokDP).NumericValue
                    lPriemer.Kvartal = wsprumer.GetCellValue(1, lRiadokDP).NumericValue
                    lPriemer.KvartalnaOdmena = wsprumer.GetCellValue(2, lRiadokDP).NumericValue
                    lPriemer.Priemer = wsprumer.GetCellValue(3, lRiadokDP).NumericValue
                    lPriemer.Importovane = wsprumer.GetCellValue(4, lRiadokDP).BooleanValue
                    lPriemer.VyplateneZaObdobie = wsprumer.GetCellValue(5, lRiadokDP).TextValue
                    lPriemer.Odchylka = wsprumer.GetCellValue(6, lRiadokDP).TextValue
                    lPriemer.KvartalnaOdmenaCela = wsprumer.GetCellValue(7, lRiadokDP).NumericValue
                    lPriemer.PocetKvartalov = wsprumer.GetCellValue(8, lRiadokDP).NumericValue

                    lPriemer.PracPomer = pracovnyPomer
                Next
            End If

            ' Commits the employment and all related records created for this row in one go,
            ' before the success message is added.
            uow.CommitChanges()

            lInfoList.PridajRiadok($"Zamestnancovi {pamKmen.CeleMenoBezFunkcie} je v doplnený pracovný pomer!", $"OK", EnumObrazok.Fajka)
        Next

    End Sub

    ''' <summary>
    ''' Creates new employee master records from the 'Personal' sheet, with one address, phone
    ''' numbers, and matching rows from the Ucty, Rodina and Zrazky sheets, which are found by the
    ''' employee's birth number. An employee whose birth number already exists is reported and
    ''' skipped. Each new employee is committed on its own.
    ''' </summary>
    Private Sub ImportujPersonalneUdaje(in_wb As IWorkbook)
        ' Uses a local unit of work, separate from the form-level one. Objects found or created
        ' here belong to this unit of work only.
        Dim uow As New Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim ws As Worksheet = in_wb.Worksheets("Personal")
        Dim wsuc As Worksheet = in_wb.Worksheets("Ucty")
        Dim wrod As Worksheet = in_wb.Worksheets("Rodina")
        Dim wsz As Worksheet = in_wb.Worksheets("Zrazky")

        If Not ws.SelectedCell.CurrentRegion.RowCount > 1 Then
            lInfoList.PridajRiadok("List 'PracovnePomery' neobsahuje žiadne údaje!", "Skontrolujte XLSX súbor", EnumObrazok.Vykricnik)
            Return
        End If

        Dim lPocetRiadkov = ws.SelectedCell.CurrentRegion.RowCount
        For i = 1 To lPocetRiadkov
            If String.IsNullOrEmpty(ws.GetCellValue(1, i).TextValue) Then
                lInfoList.PridajRiadok($"Riadok {i + 1} nemá uvedené rodné číslo!", "Skontrolujte xlsx súbor", EnumObrazok.Vykricnik)
                Continue For
            End If

            ' An existing employee with this birth number blocks the row entirely; the import
            ' never updates existing employees.
            Dim pamKmen As tPamKmen = uow.FindObject(Of tPamKmen)(CriteriaOperator.Parse($"{NameOf(tPamKmen.RodneCislo)}=?", ws.GetCellValue(1, i).TextValue))

            If Not pamKmen Is Nothing Then
                lInfoList.PridajRiadok($"Zamestnanec {pamKmen.CeleMenoBezFunkcie} je v tabuľke zamestnancov už zavedený!", "Záznam nie je importovaný", EnumObrazok.Upozornenie)
                Continue For
            End If

            ' Starts as the default structure value, so every field not read below stays empty or
            ' zero.
            Dim p_PamKmen As PamKmen = Nothing
            p_PamKmen.OSC = ws.GetCellValue(0, i).NumericValue
            p_PamKmen.RodneCislo = ws.GetCellValue(1, i).TextValue
            p_PamKmen.RodneCisloZP = ws.GetCellValue(2, i).TextValue
            p_PamKmen.Titul = uow.FindObject(Of tTitul)(CriteriaOperator.Parse($"{NameOf(tTitul.Titul)}=?", ws.GetCellValue(3, i).TextValue))
            p_PamKmen.Meno = ws.GetCellValue(4, i).TextValue
            p_PamKmen.Priezvisko = ws.GetCellValue(5, i).TextValue
            p_PamKmen.TitulZa = uow.FindObject(Of tTitulZa)(CriteriaOperator.Parse($"{NameOf(tTitulZa.TitulZa)}=?", ws.GetCellValue(6, i).TextValue))
            p_PamKmen.RodnePriezvisko = ws.GetCellValue(7, i).TextValue
            p_PamKmen.RodneMeno = ws.GetCellValue(8, i).TextValue
            p_PamKmen.Pohlavie = ws.GetCellValue(9, i).NumericValue
            p_PamKmen.DatumNarodenia = ws.GetCellValue(10, i).DateTimeValue

            p_PamKmen.CisloOP = ws.GetCellValue(20, i).TextValue
            p_PamKmen.ObecNarodenia = uow.FindObject(Of tObce)(CriteriaOperator.Parse($"{NameOf(tObce.NazovObce)}=?", ws.GetCellValue(21, i).TextValue))
            p_PamKmen.DatumDochVek = ws.GetCellValue(22, i).DateTimeValue
            p_PamKmen.HesloElektronicky = ws.GetCellValue(23, i).TextValue
            p_PamKmen.IBAN = ws.GetCellValue(24, i).TextValue
            p_PamKmen.VelkostObuvi = ws.GetCellValue(25, i).TextValue
            p_PamKmen.VelkostOdevu = ws.GetCellValue(26, i).TextValue
            p_PamKmen.Narodnost = uow.FindObject(Of tNarodnost)(CriteriaOperator.Parse($"{NameOf(tNarodnost.Narodnost)}=?", ws.GetCellValue(27, i).TextValue))
            p_PamKmen.StatneObcianstvo = uow.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.Stat)}=?", ws.GetCellValue(28, i).TextValue))
            p_PamKmen.ZdravotPoistovna = uow.FindObject(Of tZdravPoistovna)(CriteriaOperator.Parse($"{NameOf(tZdravPoistovna.Nazov)}=?", ws.GetCellValue(29, i).TextValue))
            p_PamKmen.ZdravotnyStav = ws.GetCellValue(30, i).NumericValue
            p_PamKmen.ZdravotnyStavOd = ws.GetCellValue(31, i).DateTimeValue
            p_PamKmen.RodinnyStav = uow.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse($"{NameOf(tRodinnyStav.RodinnyStav)}=?", ws.GetCellValue(32, i).TextValue))
            p_PamKmen.KodOdboruVzdelania = uow.FindObject(Of tcisKOV)(CriteriaOperator.Parse($"{NameOf(tcisKOV.Kod)}=?", ws.GetCellValue(33, i).TextValue))
            p_PamKmen.KodSkoly = uow.FindObject(Of tcisSkoly)(CriteriaOperator.Parse($"{NameOf(tcisSkoly.Kod)}=?", ws.GetCellValue(34, i).TextValue))
            p_PamKmen.KodNajvyssieVzdelanie = uow.FindObject(Of tNajvyssieVzdelanieTR)(CriteriaOperator.Parse($"{NameOf(tNajvyssieVzdelanieTR.NajvyssieVzdelanieKod)}=?", ws.GetCellValue(35, i).TextValue))
            p_PamKmen.RokUkonceniaVzdelania = ws.GetCellValue(36, i).TextValue
            p_PamKmen.ZaciatokSporeniaSOLLATRA = ws.GetCellValue(37, i).DateTimeValue

            ' Rows missing a birth number, first name or surname are skipped without a message.
            ' Everything from here to the commit runs only for complete rows.
            If Not String.IsNullOrEmpty(p_PamKmen.RodneCislo) AndAlso Not String.IsNullOrEmpty(p_PamKmen.Meno) AndAlso Not String.IsNullOrEmpty(p_PamKmen.Priezvisko) Then

                Dim lPamKmen As New tPamKmen(uow)
                ' The new employee is assigned to the unit of work's own organization.
                lPamKmen.Organizacia = uow.VlastnaOrganizacia
                lPamKmen.OSC = p_PamKmen.OSC
                lPamKmen.RodneCislo = p_PamKmen.RodneCislo
                lPamKmen.RodneCisloZP = p_PamKmen.RodneCisloZP
                lPamKmen.Titul = p_PamKmen.Titul
                lPamKmen.Meno = p_PamKmen.Meno
                lPamKmen.Priezvisko = p_PamKmen.Priezvisko
                lPamKmen.TitulZa = p_PamKmen.TitulZa
                lPamKmen.RodnePriezvisko = p_PamKmen.RodnePriezvisko
                lPamKmen.MenoZaSlobodna = p_PamKmen.RodneMeno
                lPamKmen.Pohlavie = p_PamKmen.Pohlavie
                lPamKmen.DatumNarodenia = p_PamKmen.DatumNarodenia
                lPamKmen.COP = p_PamKmen.CisloOP
                lPamKmen.MiestoNarodenia = p_PamKmen.ObecNarodenia
                lPamKmen.DochodkovyVekDatum = p_PamKmen.DatumDochVek
                lPamKmen.HesloElektronicky = p_PamKmen.HesloElektronicky
                lPamKmen.VelkostObuv = p_PamKmen.VelkostObuvi
                lPamKmen.VelkostOdev = p_PamKmen.VelkostOdevu
                lPamKmen.Narodnost = p_PamKmen.Narodnost
                lPamKmen.StatObcianstvo = p_PamKmen.StatneObcianstvo

                lPamKmen.PamKmenParametre.ZdravotnaPoist = p_PamKmen.ZdravotPoistovna
                lPamKmen.PamKmenParametre.ZdravotnyStav = p_PamKmen.ZdravotnyStav
                lPamKmen.PamKmenParametre.ZdravotnyStavOd = p_PamKmen.ZdravotnyStavOd
                lPamKmen.KmenParametre.RodinnyStav = p_PamKmen.RodinnyStav
                lPamKmen.StatisKodOdbVzdelania = p_PamKmen.KodOdboruVzdelania
                lPamKmen.StatisKodSkoly = p_PamKmen.KodSkoly
                lPamKmen.StatisNajvyssieVzdelanie = p_PamKmen.KodNajvyssieVzdelanie
                lPamKmen.StatisRokUkonceniaVzdelania = p_PamKmen.RokUkonceniaVzdelania
                lPamKmen.ZaciatokSporeniaSOLLATRA = p_PamKmen.ZaciatokSporeniaSOLLATRA
                ' The social insurer is not taken from the sheet; it is found by a fixed name, and
                ' stays Nothing if no insurer has that name.
                lPamKmen.SocPoistovna = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse($"{NameOf(tSocPoistovna.Nazov)}=?", "Sociálna poisťovňa"))

                ' One address built from columns 11 to 16 is used as both the home and the postal
                ' address.
                Dim lAdresaOsc As New ObneDor.EcoSun.Data.tAdresa(uow)
                lAdresaOsc.Osoba = lPamKmen
                lAdresaOsc.Ulica = ws.GetCellValue(11, i).TextValue
                lAdresaOsc.Supisne = ws.GetCellValue(12, i).TextValue
                lAdresaOsc.Orientacne = ws.GetCellValue(13, i).TextValue
                lAdresaOsc.PSC = ws.GetCellValue(14, i).TextValue
                lAdresaOsc.Mesto = ws.GetCellValue(15, i).TextValue
                lAdresaOsc.Stat = uow.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.Stat)}=?", ws.GetCellValue(16, i).TextValue))

                lPamKmen.Adresy.Add(lAdresaOsc)
                lPamKmen.DomacaAdresa = lAdresaOsc
                lPamKmen.PostovaAdresa = lAdresaOsc

                ' Column 17 becomes the phone number. An empty cell creates no record and leaves
                ' the phone reference unset.
                If Not String.IsNullOrEmpty(ws.GetCellValue(17, i).TextValue) Then
                    Dim likonomTel As New tKomunikacneCislo(uow)
                    likonomTel.Osoba = lPamKmen
                    likonomTel.Cislo = ws.GetCellValue(17, i).TextValue
                    lPamKmen.Telefony.Add(likonomTel)
                    lPamKmen.Telefon = likonomTel
                End If

                ' Columns 18 and 19 both go into the mobile list. When both are filled, column 19
                ' is added second and becomes the main mobile number.
                If Not String.IsNullOrEmpty(ws.GetCellValue(18, i).TextValue) Then
                    Dim likonomTel As New tKomunikacneCislo(uow)
                    likonomTel.Osoba = lPamKmen
                    likonomTel.Cislo = ws.GetCellValue(18, i).TextValue
                    lPamKmen.Mobily.Add(likonomTel)
                    lPamKmen.Mobil = likonomTel
                End If

                If Not String.IsNullOrEmpty(ws.GetCellValue(19, i).TextValue) Then
                    Dim likonomTel As New tKomunikacneCislo(uow)
                    likonomTel.Osoba = lPamKmen
                    likonomTel.Cislo = ws.GetCellValue(19, i).TextValue
                    lPamKmen.Mobily.Add(likonomTel)
                    lPamKmen.Mobil = likonomTel
                End If

                ' Rows on the Ucty sheet that contain the birth number are treated as this
                ' employee's bank accounts.
                Dim ucty = wsuc.Search(lPamKmen.RodneCislo)
                If ucty.Count > 0 Then
                    Dim pocetuctov As Integer = ucty.Count

                    Dim lIbanFormat As String = String.Empty
                    Dim lbankUcet As tBankovyUcet = Nothing
                    Dim lRiadokuctu As Integer = 0

                    For indexUcty As Integer = 0 To pocetuctov - 1
                        lRiadokuctu = ucty.ElementAtOrDefault(indexUcty).RowIndex

                        lIbanFormat = wsuc.GetCellValue(6, lRiadokuctu).TextValue

                        ' An account already found by this lookup is not attached to the new
                        ' employee and is not changed.
                        lbankUcet = uow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse($"{NameOf(tBankovyUcet.IBANformat)}=?", lIbanFormat))

                        If lbankUcet Is Nothing Then
                            lbankUcet = New tBankovyUcet(uow)
                            lbankUcet.BankUstav = uow.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse($"{NameOf(tBankovyUstav.Kod)}=?", wsuc.GetCellValue(1, lRiadokuctu).TextValue))

                            ' A new account is filled and attached only when the bank code in
                            ' column 1 matches a known bank. Otherwise the empty account object is
                            ' left in the unit of work without being linked to the employee.
                            If (Not lbankUcet.BankUstav Is Nothing) Then
                                lbankUcet.Organizacia = Nothing
                                lbankUcet.KodBanky = wsuc.GetCellValue(1, lRiadokuctu).TextValue
                                lbankUcet.IBAN = wsuc.GetCellValue(6, lRiadokuctu).TextValue
                                lbankUcet.IBANformat = wsuc.GetCellValue(7, lRiadokuctu).TextValue
                                lbankUcet.KodPobocky = wsuc.GetCellValue(2, lRiadokuctu).TextValue
                                lbankUcet.Swift = wsuc.GetCellValue(3, lRiadokuctu).TextValue
                                lbankUcet.PredCisloUctu = wsuc.GetCellValue(4, lRiadokuctu).TextValue
                                lbankUcet.CisloUctu = wsuc.GetCellValue(5, lRiadokuctu).TextValue
                                lbankUcet.Popis = wsuc.GetCellValue(8, lRiadokuctu).TextValue
                                lbankUcet.Neplatny = wsuc.GetCellValue(9, lRiadokuctu).BooleanValue

                                lPamKmen.BankoveUcty.Add(lbankUcet)

                                ' Only an exact "X" in column 11 marks the main account. If
                                ' several rows are marked, the last one processed wins.
                                If wsuc.GetCellValue(11, lRiadokuctu).TextValue = "X" Then
                                    lPamKmen.HlavnyUcet = lbankUcet
                                End If
                            End If

                        End If

                    Next

                End If

                ' Rows on the Rodina sheet that contain the employee's birth number become family
                ' members; a member whose own birth number in column 7 already exists is skipped.
                Dim dc = wrod.Search(lPamKmen.RodneCislo)
                If dc.Count > 0 Then
                    Dim pocetzaznamov As Integer = dc.Count

                    Dim lRiadokDP As Integer = 0

                    Dim lRodina As tPamRodina = Nothing

                    For indexDC As Integer = 0 To pocetzaznamov - 1
                        lRiadokDP = dc.ElementAtOrDefault(indexDC).RowIndex

                        lRodina = uow.FindObject(Of tPamRodina)(CriteriaOperator.Parse($"{NameOf(tPamRodina.RodneCislo)}=?", wrod.GetCellValue(7, lRiadokDP).TextValue))

                        If Not lRodina Is Nothing Then
                            Continue For
                        End If

                        lRodina = New tPamRodina(uow) With {.Meno = wrod.GetCellValue(1, lRiadokDP).TextValue, .Priezvisko = wrod.GetCellValue(2, lRiadokDP).TextValue, .TypOsoby = wrod.GetCellValue(3, lRiadokDP).NumericValue}

                        ' Titles are looked up only when their cells are filled, so an empty title
                        ' never triggers a lookup.
                        If Not String.IsNullOrEmpty(wrod.GetCellValue(4, lRiadokDP).TextValue) Then lRodina.TitulPred = uow.FindObject(Of tTitul)(CriteriaOperator.Parse($"{NameOf(tTitul.Titul)}=?", wrod.GetCellValue(4, lRiadokDP).TextValue))

                        lRodina.RodnePriezvisko = wrod.GetCellValue(5, lRiadokDP).TextValue

                        If Not String.IsNullOrEmpty(wrod.GetCellValue(6, lRiadokDP).TextValue) Then lRodina.TitulZa = uow.FindObject(Of tTitulZa)(CriteriaOperator.Parse($"{NameOf(tTitulZa.TitulZa)}=?", wrod.GetCellValue(6, lRiadokDP).TextValue))

                        lRodina.RodneCislo = wrod.GetCellValue(7, lRiadokDP).TextValue
                        lRodina.DatumNarodenia = wrod.GetCellValue(8, lRiadokDP).DateTimeValue
                        lRodina.DanovyBonus = wrod.GetCellValue(9, lRiadokDP).BooleanValue
                        lRodina.VyzivovanaOsoba = wrod.GetCellValue(10, lRiadokDP).BooleanValue
                        lRodina.ZdravotnePostihnutie = wrod.GetCellValue(11, lRiadokDP).BooleanValue
                        lRodina.BonusOd = wrod.GetCellValue(12, lRiadokDP).DateTimeValue
                        lRodina.BonusDo = wrod.GetCellValue(13, lRiadokDP).DateTimeValue

                        lPamKmen.Rodina.Add(lRodina)

                    Next

                End If

                ' Rows on the Zrazky sheet that contain the birth number become deductions; a
                ' deduction whose variable symbol in column 13 already exists is skipped.
                Dim z = wsz.Search(lPamKmen.RodneCislo)
                If z.Count > 0 Then
                    Dim pocetzaznamov As Integer = z.Count

                    Dim lRiadokZ As Integer = 0

                    Dim lZazrazka As tPamZrazky = Nothing

                    For indexZ As Integer = 0 To pocetzaznamov - 1
                        lRiadokZ = z.ElementAtOrDefault(indexZ).RowIndex

                        lZazrazka = uow.FindObject(Of tPamZrazky)(CriteriaOperator.Parse($"{NameOf(tPamZrazky.VariabilnySymbol)}=?", wsz.GetCellValue(13, lRiadokZ).TextValue))

                        If Not lZazrazka Is Nothing Then
                            Continue For
                        End If

                        lZazrazka = New tPamZrazky(uow)
                        ' The deduction is attached to the employee before its fields are filled;
                        ' both are saved by the commit below.
                        lPamKmen.Zrazky.Add(lZazrazka)

                        lZazrazka.TypZrazky = wsz.GetCellValue(1, lRiadokZ).NumericValue
                        lZazrazka.DruhZrazky = wsz.GetCellValue(2, lRiadokZ).NumericValue
                        lZazrazka.DatumDorucenia = wsz.GetCellValue(3, lRiadokZ).DateTimeValue
                        lZazrazka.Poradie = wsz.GetCellValue(4, lRiadokZ).NumericValue
                        lZazrazka.DlznaSuma = wsz.GetCellValue(5, lRiadokZ).NumericValue

                        lZazrazka.Mesacne = wsz.GetCellValue(6, lRiadokZ).NumericValue
                        lZazrazka.Zrazka = wsz.GetCellValue(7, lRiadokZ).NumericValue
                        lZazrazka.PoslednaZrazka = wsz.GetCellValue(8, lRiadokZ).TextValue

                        lZazrazka.Zrazene = wsz.GetCellValue(9, lRiadokZ).NumericValue
                        lZazrazka.Zostatok = wsz.GetCellValue(10, lRiadokZ).NumericValue
                        lZazrazka.ZrazatDo = wsz.GetCellValue(11, lRiadokZ).DateTimeValue
                        lZazrazka.Popis = wsz.GetCellValue(12, lRiadokZ).TextValue
                        lZazrazka.VariabilnySymbol = wsz.GetCellValue(13, lRiadokZ).TextValue
                        lZazrazka.KonstantnySymbol = wsz.GetCellValue(14, lRiadokZ).TextValue
                        lZazrazka.SpecifickySymbol = wsz.GetCellValue(15, lRiadokZ).TextValue
                        lZazrazka.SpravaPrePrijimatela = wsz.GetCellValue(16, lRiadokZ).TextValue
                        lZazrazka.MesacnaZrazka = wsz.GetCellValue(17, lRiadokZ).BooleanValue
                        lZazrazka.NazovZrazky = wsz.GetCellValue(18, lRiadokZ).TextValue
                        lZazrazka.Parametre.DocasnePozastavene = wsz.GetCellValue(19, lRiadokZ).BooleanValue


                    Next

                End If

                ' Commits the employee together with the address, phone numbers, accounts, family
                ' members and deductions created for this row.
                uow.CommitChanges()

                lInfoList.PridajRiadok($"Zamestnanec {lPamKmen.CeleMenoBezFunkcie} je v doplnený do tabuľky zamestnancov!", "OK", ObneDor.Fw.Base.EnumObrazok.Fajka)
            End If

        Next

    End Sub


End Class

End Namespace
