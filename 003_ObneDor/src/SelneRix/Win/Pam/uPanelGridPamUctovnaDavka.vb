' Grid panel for payroll accounting batches, with actions to generate a batch's journal lines and
' to export them to a file. The export button looks up the global payroll settings for the
' application's current period and year, then picks one of several writers based on the export
' type stored there. When no settings exist, or the type matches no other case, it falls back to
' the DBF writer. Most writers read the batch's DennikPolozky, ask for a target folder first, and
' stop if the dialog is cancelled; the text writers use the windows-1250 encoding. On refresh, the
' panel copies the focused batch's month and year into the shared parameter object.
Option Explicit On
Option Strict On


Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Office.Utils
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace SelneRix.Win.Pam
''' <summary>
''' Every action works on the grid's FocusedObject, cast to tPamUctovnaDavka; with nothing focused,
''' each handler returns at once.
''' </summary>
Public Class uPanelGridPamUctovnaDavka
    Inherits uPanelGrid

    Public Sub New()
        InitializeComponent()
    End Sub


#Region "Properties"


    ''' <summary>
    ''' The chyba string starts empty and is handed to the chosen writer, which may fill it with an
    ''' error message.
    ''' </summary>
    Private Sub BarButtonExportDavWinPU_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonExportDavWinPU.ItemClick
        If Me.FocusedObject Is Nothing Then Return
        Dim lPamDavka As tPamUctovnaDavka = DirectCast(Me.FocusedObject, tPamUctovnaDavka)
        Dim chyba As String = String.Empty
        ' The settings row is matched on the current application period (ROT.Obdobie) and year,
        ' not on the batch's own Mesiac and Rok, so a batch from another month is exported with
        ' the current month's settings.
        Dim lPamNastajeniaGlobal As tNastaveniaPamGlobal = DirectCast(Me.Uow.FindObject(GetType(tNastaveniaPamGlobal), CriteriaOperator.Parse($"{tNastaveniaPamGlobal.EN_Mesiac}=? And {tNastaveniaPamGlobal.EN_Rok}=?", Me.Uow.AplikaciaData.ROT.Obdobie, Me.Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger)), tNastaveniaPamGlobal)
        If lPamNastajeniaGlobal Is Nothing Then
            UlozDavkuDOVFP(lPamDavka, chyba)
        Else
            Select Case lPamNastajeniaGlobal.TypExportUctPAM
                Case enumExpUctDavkyPAM.SAP_AGC
                    Me.ExportUctDavkaSAP_AGC(lPamDavka, chyba, lPamNastajeniaGlobal)
                Case enumExpUctDavkyPAM.POHODA_CSV
                    ExportUctovnejDavkyPohodaXML(lPamDavka, chyba, lPamNastajeniaGlobal)
                Case enumExpUctDavkyPAM.EIB
                    ExportUctDavkaEIB(lPamDavka, chyba, lPamNastajeniaGlobal)
                Case enumExpUctDavkyPAM.Omega
                    Me.ExportUctDavkaOmega(lPamDavka, chyba, lPamNastajeniaGlobal)
                Case enumExpUctDavkyPAM.ODOO
                    Me.ExportUctDavkaODOO(lPamDavka, chyba, lPamNastajeniaGlobal)
                ' Any export type not listed above ends up in the same DBF export used when no
                ' settings row is found.
                Case Else 'enumExpUctDavkyPAM.DBF_WinPU
                    UlozDavkuDOVFP(lPamDavka, chyba)
            End Select
        End If
    End Sub


#End Region


#Region "Metody"
    ''' <summary>
    ''' The journal lines are queried afresh as tDennik rows whose DennikDoklad equals the batch's
    ''' UctDoklad. The rows are sorted by Poznamka and then Polozka and written to an xlsx workbook:
    ''' a header in row 0, then one data row per journal line.
    ''' </summary>
    Private Sub ExportUctDavkaODOO(in_PamDavka As tPamUctovnaDavka, in_Chyba As String, in_PamNastaveniaGlobal As tNastaveniaPamGlobal)
        Dim FolderBrowser1 As New FolderBrowserDialog
        If in_PamDavka Is Nothing OrElse FolderBrowser1 Is Nothing Then Return
        Dim col As New XPCollectionSun(in_PamDavka.Session, GetType(tDennik), CriteriaOperator.Parse(String.Format("{0}=?", tDennik.EN_DennikDoklad), in_PamDavka.UctDoklad.Oid))
        ' With no journal lines, the method returns before creating the workbook or showing any
        ' dialog.
        If col Is Nothing OrElse col.Count = 0 Then Return
        Dim sMesiac As String = in_PamDavka.Mesiac.ToString.PadLeft(2, "0"c)
        Dim sRok As String = in_PamDavka.Rok.ToString
        Dim colsort As New SortingCollection
        ' Sorting on Poznamka first keeps lines with the same note next to each other, which the
        ' grouping in the loop below needs.
        colsort.Add(New SortProperty($"{tDennikBase.EN_Poznamka}", DevExpress.Xpo.DB.SortingDirection.Ascending))
        colsort.Add(New SortProperty($"{tDennikBase.EN_Polozka}", DevExpress.Xpo.DB.SortingDirection.Ascending))
        col.Sorting = colsort

        Dim wb As New Workbook
        Dim worksheets As WorksheetCollection = wb.Worksheets
        Dim ws As Worksheet = wb.Worksheets(0)
        ws.Name = "Sheet1"
        ' Row and column indexes on the worksheet are zero-based, so row 0 holds the headers and
        ' data starts in row 1.
        Dim rowy As Integer = 0 'pocius indexu je od 0..
        ws(rowy, 0).SetValue("Number")
        ws(rowy, 1).SetValue("Partner")
        ws(rowy, 2).SetValue("Referencia")
        ws(rowy, 3).SetValue("Položky účtovnej knihy/Účet" & ControlChars.Tab)
        ws(rowy, 4).SetValue("Položky účtovnej knihy/Popisok")
        ws(rowy, 5).SetValue("Položky účtovnej knihy/Analytic unit")

        ws(rowy, 6).SetValue("Položky účtovnej knihy/Má dať")
        ws(rowy, 7).SetValue("Položky účtovnej knihy/Dal")
        ws(rowy, 8).SetValue("Položky účtovnej knihy/Mena" & ControlChars.Tab)
        ws(rowy, 9).SetValue("Položky účtovnej knihy/Suma v mene")
        rowy += 1
        Dim lDennikPol As tDennik = DirectCast(col(0), tDennik)
        Dim druh As String = lDennikPol.Poznamka
        For i As Integer = 0 To col.Count - 1
            lDennikPol = DirectCast(col(i), tDennik)
            ' The reference column is filled only on the first row of each run of equal notes. For
            ' example, notes A, A, B put a reference on rows 1 and 3 and leave row 2 blank.
            If i = 0 Or druh <> lDennikPol.Poznamka Then
                ws(rowy, 2).SetValue($"{lDennikPol.Poznamka} {sMesiac}/{sRok}")
                druh = lDennikPol.Poznamka
            End If

            ' The null-conditional on Ucet leaves an empty account part when the line has no
            ' account, so the cell may hold just a space.
            ws(rowy, 3).SetValue($"{lDennikPol.Ucet?.Ucet} {lDennikPol.Ucet?.Nazov}")
            ws(rowy, 4).SetValue($"{lDennikPol.Poznamka} {sMesiac}/{sRok}")
            If lDennikPol.HS IsNot Nothing Then ws(rowy, 5).SetValue(lDennikPol.HS.CisloNazov)
            ' Amounts are stored as text with two decimals, for example 1234.5 becomes "1234.50";
            ' a zero amount leaves its cell empty, so each row normally has only one side filled.
            If lDennikPol.MaDat <> 0 Then ws(rowy, 6).SetValue(lDennikPol.MaDat.ToString("############0.00"))
            If lDennikPol.Dal <> 0 Then ws(rowy, 7).SetValue(lDennikPol.Dal.ToString("############0.00"))
            ' The currency is fixed to EUR for every row, and the amount-in-currency column (J)
            ' gets a header but no values.
            ws(rowy, 8).SetValue("EUR")

            rowy += 1
        Next
        ws.Columns("C").AutoFit()
        ws.Columns("D").AutoFit()
        ws.Columns("E").AutoFit()
        ws.Columns("F").AutoFit()
        ws.Columns("G").AutoFit()
        ws.Columns("H").AutoFit()
        ws.Columns("I").AutoFit()
        ws.Columns("J").AutoFit()

        Dim folder As String = String.Empty
        Dim nazov As String = $"Lanrorex_Import mzdy_{sMesiac}_{sRok}.xlsx"
        Dim filename As String
        ' The dialog starts at the user's directory. If that directory is missing it is created
        ' first, and a failure only shows a message without stopping the export.
        FolderBrowser1.RootFolder = System.Environment.SpecialFolder.MyComputer
        FolderBrowser1.SelectedPath = in_PamDavka.Uow.AplikaciaData.Cesty.UserDir("")
        FolderBrowser1.Description = "Priečinok pre uloženie zošita"
        If Not My.Computer.FileSystem.DirectoryExists(FolderBrowser1.SelectedPath) Then
            Try
                My.Computer.FileSystem.CreateDirectory(FolderBrowser1.SelectedPath)
            Catch ex As Exception
                Info.Zakaz($"Nie je možné vytvoriť priečinok: ""{FolderBrowser1.SelectedPath}""!")
            End Try
        End If
        If FolderBrowser1.ShowDialog() = DialogResult.OK Then
            folder = FolderBrowser1.SelectedPath
        End If
        filename = System.IO.Path.Combine(folder, nazov)
        ' The workbook is saved in OpenXml format, matching the .xlsx extension in nazov.
        wb.SaveDocument(filename, DevExpress.Spreadsheet.DocumentFormat.OpenXml)
        ' The second dialog is preselected with the saved file. If the user confirms, the chosen
        ' file is opened through the shell with its associated program.
        Dim openFileDialog1 As New OpenFileDialog
        openFileDialog1.InitialDirectory = folder
        openFileDialog1.Filter = My.Resources.SuboryPreXLS
        openFileDialog1.FilterIndex = 1
        openFileDialog1.FileName = nazov
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim proc As New Process()
            proc.StartInfo.UseShellExecute = True
            proc.StartInfo.FileName = openFileDialog1.FileName
            proc.Start()
        End If
        FolderBrowser1.Dispose()
    End Sub

    ''' <summary>
    ''' Writes a tab-separated text file with a [Firma] section (own organization name and year
    ''' followed by period) and a [Predkontacie] section with a column header and one line per
    ''' journal item.
    ''' </summary>
    Private Sub ExportUctDavkaOmega(lPamDavka As tPamUctovnaDavka, chyba As String, lPamNastaveniaGlobal As tNastaveniaPamGlobal)
        Dim eextcsv As New ExportToCSVPam With {.sourceObject = lPamDavka}
        Dim FileDefaultName As String = String.Empty
        Dim sfolder = New FolderBrowserDialog
        If sfolder.ShowDialog() = DialogResult.OK Then
            ' The name joins a fixed prefix, the year and the unpadded period, so period 7 gives a
            ' name ending in 7 rather than 07 before ".txt".
            FileDefaultName = System.IO.Path.Combine(sfolder.SelectedPath, $"{"Omega"}_{Me.Uow.AplikaciaData.ROT.AppRok.Rok}{Me.Uow.AplikaciaData.ROT.Obdobie.ToString}.{"txt"}")
        End If
        If String.IsNullOrEmpty(FileDefaultName) Then Return
        Dim text As String = String.Empty
        ' The False argument makes the writer overwrite an existing file instead of appending to
        ' it.
        Dim ufile As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(FileDefaultName, False, System.Text.Encoding.GetEncoding("windows-1250"))
        text = "[Firma]"
        ufile.Write(text)
        ufile.WriteLine()
        text = CType(Me.Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.VlastnaOrganizacia.Nazov
        ufile.Write(text)
        ufile.WriteLine()
        text = $"{Me.Uow.AplikaciaData.ROT.AppRok.Rok}{Me.Uow.AplikaciaData.ROT.Obdobie.ToString}"
        ufile.Write(text)
        ufile.WriteLine()
        'preskakem riadok
        ufile.WriteLine()
        text = "[Predkontacie]"
        ufile.Write(text)
        ufile.WriteLine()
        text = $"{"[MaDs]"}{vbTab}{"[MaDa]"}{vbTab}{"[DALs]"}{vbTab}{"[DALa]"}{vbTab}{"[ciastka]"}" &
                                  $"{vbTab}{"[kodStred]"}{vbTab}{"[kodZak]"}{vbTab}" &
                                  $"{"[kodCin]"}{vbTab}{"[kodPrac]"}{vbTab}{"[popis]"}"
        ufile.Write(text)
        ufile.WriteLine()
        Dim MaUcet, MaZakazka, DalUcet, DalZakazka As String
        MaUcet = String.Empty
        MaZakazka = String.Empty
        DalUcet = String.Empty
        DalZakazka = String.Empty

        For Each lDennikItem As tDennik In lPamDavka.DennikPolozky
            'validacia
            If lDennikItem.Ucet Is Nothing And String.IsNullOrEmpty(lDennikItem.Zaznam.Trim) Then
                Continue For
            Else
                If lDennikItem.Ucet Is Nothing Then
                    MaUcet = ""
                    MaZakazka = ""
                Else
                    ' The account number is split after its third character into account and order
                    ' parts, for example "521001" gives "521" and "001". Zaznam is split the same
                    ' way for the credit side.
                    MaUcet = lDennikItem.Ucet.Ucet.Substring(0, 3)
                    MaZakazka = lDennikItem.Ucet.Ucet.Substring(3)
                End If
                DalUcet = lDennikItem.Zaznam.Substring(0, 3)
                DalZakazka = lDennikItem.Zaznam.Substring(3)
                text = $"{MaUcet}{vbTab}"
                text &= $"{MaZakazka}{vbTab}"
                text &= $"{DalUcet}{vbTab}"
                text &= $"{DalZakazka}{vbTab}"
                ' Only the debit amount MaDat is written; the Dal value of the item is not used in
                ' this format.
                text &= $"{lDennikItem.MaDat.ToString("###########0.00")}{vbTab}"
                If lDennikItem.HS Is Nothing Then
                    text &= $"{vbTab}"
                Else
                    ' The cost-centre field takes the trimmed HS number. The three empty tab
                    ' fields that follow keep the note in the last column of the header.
                    text &= $"{lDennikItem.HS.Cislo.Trim}{vbTab}"
                End If
                text &= $"{vbTab}"
                text &= $"{vbTab}"
                text &= $"{vbTab}"
                text &= $"{lDennikItem.Poznamka.Trim}"
                ufile.Write(text)
                ufile.WriteLine()
            End If
        Next
        ufile.Close()
        Info.Oznam("Export účtovnej dávky ukončený.", "Súbor uložený v: " & sfolder.SelectedPath)
    End Sub

    ''' <summary>
    ''' Writes a semicolon-separated file named EIB.csv with a header row and one row per journal
    ''' item that has an account; items without one are skipped.
    ''' </summary>
    Private Sub ExportUctDavkaEIB(ByRef lPamDavka As tPamUctovnaDavka, ByRef chyba As String, ByRef lPamNastGloval As tNastaveniaPamGlobal)
        Dim FileDefaultName As String = String.Empty
        Dim eextcsv As New ExportToCSVPam With {.sourceObject = lPamDavka}
        Dim sfolder = New FolderBrowserDialog
        If sfolder.ShowDialog() = DialogResult.OK Then
            FileDefaultName = System.IO.Path.Combine(sfolder.SelectedPath, $"{"EIB"}.{"csv"}")
        End If
        If String.IsNullOrEmpty(FileDefaultName) Then Return
        Dim text As String = String.Empty
        Dim ufile As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(FileDefaultName, False, System.Text.Encoding.GetEncoding("windows-1250"))
        text = $"uctovne_obdobie;ucet;ma_dat_suma;dal_suma;text;stredisko;datum_realizacie"
        ufile.Write(text)
        ufile.WriteLine()
        For Each lDennikItem As tDennik In lPamDavka.DennikPolozky
            'validacia
            If lDennikItem.Ucet Is Nothing Then
                Continue For
            Else
                ' The first field is the current period padded to two digits followed by the year,
                ' for example period 3 gives "03" and then the year.
                text = $"{Me.Uow.AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"c)}" & $"{Me.Uow.AplikaciaData.ROT.AppRok.Rok}" & ";"
                text &= $"{lDennikItem.Ucet.Ucet}" & ";"
                text &= $"{lDennikItem.MaDat.ToString("###########0.00")}" & ";"
                ' Both sides are written with two decimals, so a zero side appears as "0.00"
                ' rather than being left empty.
                text &= $"{lDennikItem.Dal.ToString("###########0.00")}" & ";"
                text &= $"{lDennikItem.Poznamka.Trim}" & ";"
                If lDennikItem.HS Is Nothing Then
                    text &= $"{String.Empty}" & ";"
                Else
                    text &= $"{lDennikItem.HS.Cislo.Trim}" & ";"
                End If
                ' Every row carries the batch's Datum in dd.MM.yyyy form as the realization date.
                text &= $"{lPamDavka.Datum.ToString("dd.MM.yyyy")}"
                ufile.Write(text)
                ufile.WriteLine()
            End If
        Next
        ufile.Close()
        Info.Oznam("Export účtovnej dávky ukončený.", "Súbor uložený v: " & sfolder.SelectedPath)
    End Sub

    ''' <summary>
    ''' Builds the XML document from the batch and the organization ID (ICO) of the own organization
    ''' in the settings, then saves it in the chosen folder. Cancelling the dialog returns before
    ''' anything is built.
    ''' </summary>
    Private Sub ExportUctovnejDavkyPohodaXML(lPamDavka As tPamUctovnaDavka, chyba As String, lPamNastaveniaGlobal As tNastaveniaPamGlobal)
        Dim sfolder = New FolderBrowserDialog
        If sfolder.ShowDialog() <> DialogResult.OK Then Return
        Dim doc = ExportPohodaPamUctovnaDavka.VytvorXml(lPamDavka, lPamNastaveniaGlobal.VlastnaOrganizacia.ICO, Nothing, Nothing)
        ' The month is formatted with :00, so month 7 becomes "07" in the file name.
        Dim nazov = $"UctDavkaMzdy_{lPamDavka.Rok}_{lPamDavka.Mesiac:00}.xml"
        Dim fname = IO.Path.Combine(sfolder.SelectedPath, nazov)
        doc.Save(fname)
        Info.Oznam("Účtovná dávka bola exportovaná:", fname)
    End Sub

    Private Sub ExportUctDavkaPohoda(ByRef lPamDavka As tPamUctovnaDavka, ByRef chyba As String, ByRef lPamNastGloval As tNastaveniaPamGlobal)
        Dim FileDefaultName As String = String.Empty

        Dim eextcsv As New ExportToXMLPam(Me.Uow.AplikaciaData)
        Dim sfolder = New FolderBrowserDialog
        If sfolder.ShowDialog() = DialogResult.OK Then
            FileDefaultName = System.IO.Path.Combine(sfolder.SelectedPath, $"UctDavkaMzdy_{Me.Uow.AplikaciaData.ROT.AppRok.Rok}_{Me.Uow.AplikaciaData.ROT.Obdobie.ToString}.{"xml"}")
        End If
        If String.IsNullOrEmpty(FileDefaultName) Then Return
        'set source doc to xml export
        eextcsv.SetSourceObject(Me.Uow, lPamDavka)
        If eextcsv.sourceObject Is Nothing Then eextcsv.sourceObject = lPamDavka
        Dim defstrediskodir As String = Me.Uow.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.AGC_IMPORT_EXPORT, EnumDefDir.UserSup)

        Dim strediskodir As String = ""
        strediskodir = sfolder.SelectedPath
        Subory.AdresarKontrolaVytvor(strediskodir, True)
        Dim fieldindex As Integer = 0

        Dim FileName As String = FileDefaultName
        eextcsv.InitializeFilesText(FileDefaultName, System.Text.Encoding.GetEncoding("windows-1250"), 99991, False)
        'pre riadky zmen stlp 2,3 a doplnam 01 na 02 (napr. AML -> BML)
        eextcsv.ReplaceAllNodes(99991, 1, Nothing, Nothing)
        Info.Oznam("Export účtovnej dávky ukončený.", "Súbor uložený v: " & sfolder.SelectedPath)
    End Sub

    ''' <summary>
    ''' Writes a fixed-width text file with one line per journal item that has an account, followed
    ''' by a closing line. Column positions depend only on the padding and fixed-length spaces in
    ''' each step.
    ''' </summary>
    Private Sub ExportUctDavkaSAP_AGC(ByRef lPamDavka As tPamUctovnaDavka, ByRef chyba As String, ByRef lPamNastGloval As tNastaveniaPamGlobal)

        Dim FileDefaultName As String = String.Empty
        Dim eextcsv As New ExportToCSVPam With {.sourceObject = lPamDavka}
        Dim sfolder = New FolderBrowserDialog
        If sfolder.ShowDialog() = DialogResult.OK Then
            ' The name is a fixed prefix, the document number padded to two digits, the year and
            ' the extension P1; document 5 gives "05" in that position.
            FileDefaultName = System.IO.Path.Combine(sfolder.SelectedPath, $"{"mzgs"}{lPamDavka.CisloDokladu.ToString.PadLeft(2, "0"c)}{lPamDavka.Rok}" & "." & "P1")
        End If
        If String.IsNullOrEmpty(FileDefaultName) Then Return
        Dim text As String = String.Empty
        ' A Decimal set to Nothing starts at 0. It adds up the MaDat of the written lines for the
        ' closing line.
        Dim mzdpol As Decimal = Nothing

        Dim ufile As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(FileDefaultName, False, System.Text.Encoding.GetEncoding("windows-1250"))
        Dim iCounter As Integer = 0
        For Each lDennikItem As tDennik In lPamDavka.DennikPolozky
            'validacia
            If lDennikItem.Ucet Is Nothing Then
                Continue For
            Else
                iCounter += 1
                ' Lines are numbered only among written items, in six digits with leading zeros,
                ' for example the third written line starts with "000003".
                text = iCounter.ToString.PadLeft(6, "0"c)
                text &= lPamNastGloval.SapUctovnyOkruh.ToString.Trim '1001
                text &= Uow.AplikaciaData.ROT.Obdobie.ToString.Trim.PadLeft(2, "0"c) ' 07
                text &= lPamDavka.Datum.ToString("ddMMyyyy")
                text &= lPamDavka.Datum.ToString("ddMMyyyy")
                text &= lPamNastGloval.SapTypDokumentu
                ' The note is padded with 16 spaces and then cut to 16 characters, so "Mzda" gets
                ' 12 trailing spaces and longer notes are cut off.
                text &= $"{lDennikItem.Poznamka}{Space(16)}".Substring(0, 16)
                text &= Space(2) 'bola velka medzera uz v origi
                ' Accounts below 60000000, or lines without HS, get the work-section code followed
                ' by P1. Otherwise the suffix is the third and fourth characters of the trimmed
                ' CisloExtUcto, for example "AB12CD" gives "12".
                If lDennikItem.Ucet.Ucet.ToInteger < 60000000 Or lDennikItem.HS Is Nothing Then
                    text &= $"{lPamNastGloval.SapPracovnyUsek}P1"
                Else
                    text &= $"{lPamNastGloval.SapPracovnyUsek}{lDennikItem.HS.CisloExtUcto.Trim.Substring(2, 2)}"
                End If
                text &= $"{lDennikItem.Ucet.Ucet}"
                ' With no HS, the null-conditional leaves an empty value, so the field becomes
                ' eight spaces.
                text &= $"{lDennikItem.HS?.CisloExtUcto}{Space(8)}".Substring(0, 8)

                text &= Space(36)
                ' The credit side repeats the same suffix rule, this time tested on the Zaznam
                ' value instead of the debit account.
                If lDennikItem.Zaznam.ToInteger < 60000000 Or lDennikItem.HS Is Nothing Then
                    text &= $"{lPamNastGloval.SapPracovnyUsek}P1"
                Else
                    text &= $"{lPamNastGloval.SapPracovnyUsek}{lDennikItem.HS.CisloExtUcto.Trim.Substring(2, 2)}"
                End If
                text &= $"{lDennikItem.Zaznam}{Space(8)}".Substring(0, 8)
                text &= $"{lDennikItem.HS?.CisloExtUcto}{Space(8)}".Substring(0, 8)
                text &= Space(36)
                ' The debit amount is written with two decimals and right-aligned in 15
                ' characters, for example 1234.5 becomes eight spaces followed by "1234.50".
                text &= $"{lDennikItem.MaDat.ToString("###########0.00").PadLeft(15, " "c)}"
                mzdpol += lDennikItem.MaDat
                text &= Space(10)
                ufile.Write(text)
                ufile.WriteLine()
            End If
        Next
        'zapisem protiucet 
        text = "9999999999"
        text &= Space(2)
        text &= lPamDavka.Datum.ToString("ddMMyyyy")
        text &= Space(10)
        ' The closing line holds the batch date, the number of written item lines right-aligned in
        ' 16 characters, and the total of their debit amounts in the same 15-character form as the
        ' item lines.
        text &= $"{iCounter.ToString.Trim.PadLeft(16, " "c)}"
        text &= Space(114)
        text &= $"{mzdpol.ToString("###########0.00").PadLeft(15, " "c)}"
        text &= Space(10)
        ufile.Write(text)
        ufile.WriteLine()
        ufile.Close()
    End Sub

    ''' <summary>
    ''' Writes the batch to a DBF file through ExportVfpPamUctovnaDavka, asking before it overwrites
    ''' an existing target batch.
    ''' </summary>
    Private Sub UlozDavkuDOVFP(ByRef lpamdavka As tPamUctovnaDavka, ByRef chyba As String)
        Dim _ExpVfp As New ExportVfpPamUctovnaDavka(CType(Me.oAplikaciaData, AplikaciaDataSelnerix))
        If _ExpVfp.ExistujeCielDavka Then
            If Not Info.Yn("Účtovná dávka pre WinPU už existuje.", "Prepísať?") Then
                Exit Sub
            End If
        End If
        ' A failed preparation or a failed item write shows a warning with the message returned in
        ' chyba, and the loop goes on to the next item.
        If Not _ExpVfp.PripravDavku(chyba) Then
            Info.Vystraha("Vyskytla sa chyba pri príprave dávky:", chyba)
        End If
        For Each lDennikItem As tDennik In lpamdavka.DennikPolozky
            If Not _ExpVfp.ZapisDoDavky(lDennikItem, chyba) Then
                Info.Vystraha("Vyskytla sa chyba pri exporte dávky:", chyba)
            End If
        Next
        ' Once the loop ends, the batch gets the current time in Exportovane, and committing the
        ' batch's unit of work saves that time.
        lpamdavka.Exportovane = Now
        lpamdavka.Uow.CommitChanges()
        Info.Oznam("Účtovná dávka PAM bola vyexportovaná do DBF formátu pre WinPU:", _ExpVfp.CielDavka.FullName)
    End Sub

    ''' <summary>
    ''' Regenerates the focused batch's journal lines. If the batch already has lines, it first asks
    ''' for confirmation; both paths then refresh the grid and show a notice.
    ''' </summary>
    Private Sub BarButtonGenDav_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonGenDav.ItemClick
        If Me.FocusedObject Is Nothing Then Return
        Dim lDavka As tPamUctovnaDavka = DirectCast(Me.FocusedObject, tPamUctovnaDavka)
        If lDavka.DennikPolozky.Count > 0 Then
            If Info.Yn("Účtovná dávka už existuje.", "Prepísať?") Then
                lDavka.VygenerujUctovnuDavku()
                Me.RefreshGrid()
                Info.Oznam("Účtovná dávka PAM bola vygenerovaná.")
            End If
        Else
            lDavka.VygenerujUctovnuDavku()
            Me.RefreshGrid()
            Info.Oznam("Účtovná dávka PAM bola vygenerovaná.")
        End If
    End Sub
#End Region

#Region "Interface"
    ''' <summary>
    ''' Returns the focused row as a payroll batch, or Nothing when no row is focused; the refresh
    ''' handler below relies on this.
    ''' </summary>
    Public ReadOnly Property EditPamUctovnaDavka As tPamUctovnaDavka
        Get
            If Me.FocusedObject Is Nothing Then Return Nothing
            Return CType(Me.FocusedObject, tPamUctovnaDavka)
        End Get
    End Property

#End Region

#Region "Udalosti"
    ''' <summary>
    ''' Setting both ObdobieOd and ObdobieDo to the batch month limits the shared parameter object
    ''' to that single month. The year is stored as a string.
    ''' </summary>
    Private Sub uGridkontrol_RefreshChildData() Handles Me.RefreshChildData
        If Me.EditPamUctovnaDavka IsNot Nothing Then
            Me.Uow.ParamObjekt.ObdobieOd = Me.EditPamUctovnaDavka.Mesiac
            Me.Uow.ParamObjekt.ObdobieDo = Me.EditPamUctovnaDavka.Mesiac
            Me.Uow.ParamObjekt.Rok = Me.EditPamUctovnaDavka.Rok.ToString
        End If
    End Sub
#End Region
End Class
End Namespace
