' Imports payroll values from an Excel worksheet into tPamOdchylky records for the current ROT
' month and year. The row range and the column of each item code are read from xDoc nodes under
' "ImportXLS/PamOdchylky/", after SetSheet has opened the sheet. Each data row is matched to a
' tPamPracovnyPomer by its CisloPP cell. Every configured column holding a non-zero value is then
' passed to ZapisZaznamDoOdchylok, which creates or updates one record and commits it at once. A
' log file is prepared first, receives a line for each unknown employment number, and is closed
' and shown at the end.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base.Retazce
Imports ObneDor.Fw.Base.ExtensionsString
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraSpreadsheet
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pam
Partial Friend Class ImportExcelPAM
    Inherits ImportExcel

#Region "import odchyliek"
    ''' <summary>
    ''' Runs the whole import: confirmation, log preparation, sheet and configuration load,
    ''' month-closing check, then the row loop. The early returns come before any database write, so
    ''' a refused or cancelled import leaves the data unchanged.
    ''' </summary>
    Private Sub XlsImportOchylky(openFileDialog As OpenFileDialog)
        ' Otazocka gets the dialog and the "PamOdchylky" key; a False result ends the import
        ' before the log file is prepared or the sheet is opened.
        If Not Otazocka(openFileDialog, "PamOdchylky") Then
            Return
        End If
        ' Must run before the loop, because zapisLogovyRiadok and KoniecLogSubor later write into
        ' the log prepared here.
        PripravLogSubor()

        ' Counts rows whose employment number was found, whether or not any item on the row was
        ' written; it is passed to KoniecLogSubor for the summary.
        Dim pocetImportnutych As Integer = 0
        ' Configuration path prefix; the column keys sit one level deeper under "Stlpce/", so both
        ' strings must end with a slash to join correctly with the node names.
        Dim NazovSkupiny As String = "ImportXLS/PamOdchylky/"
        Dim NazovSkupinyStlpce As String = $"{NazovSkupiny}Stlpce/"
        ' SetSheet must succeed before xDoc and sheet are read below; on failure the method
        ' returns without reading any row.
        If Not SetSheet(openFileDialog, NazovSkupiny, False) Then
            Return
        End If

        ' CInt raises an exception if the configured text is not numeric, so a bad
        ' "MaxPocetZaznamov" or "PrvyRiadokDat" node stops the import here. This value is the
        ' number of rows scanned, not the last row number.
        Dim pocetZaznamov = CInt(GetNodeValue(xDoc, NazovSkupiny, "MaxPocetZaznamov"))
        Dim prvyRiadokDat = CInt(GetNodeValue(xDoc, NazovSkupiny, "PrvyRiadokDat"))


        ' Each column identifier is read from configuration once, outside the loop, and then
        ' reused for every row through GetCellValue. Adding a new item code needs a node here, a
        ' cell read in the loop and an If block that calls ZapisZaznamDoOdchylok.
        Dim stlpecCisloPP As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "CisloPP")
        Dim stlpecOdch002 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch002")
        Dim stlpecOdch178 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch178")
        Dim stlpecOdch187 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch187")
        Dim stlpecOdch2021 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch2021")
        Dim stlpecOdch2149 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch2149")
        Dim stlpecOdch0021 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch0021")
        Dim stlpecOdch011 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch011")
        Dim stlpecOdch1033 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch1033")
        Dim stlpecOdch1034 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch1034")
        ' Columns with a Percent, Hodin, Hod or Ciastka suffix are never tested on their own; they
        ' only feed the second value of their base code when that code is written.
        Dim stlpecOdch1034Percent As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch1034Percent")
        Dim stlpecOdch1031 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch1031")
        Dim stlpecOdch1031Percent As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch1031Percent")
        Dim stlpecOdch1131 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch1131")
        Dim stlpecOdch1131Percent As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch1131Percent")
        Dim stlpecOdch1142 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch1142")
        Dim stlpecOdch1038Hodin As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch1038Hodin")
        Dim stlpecOdch1038Ciastka As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch1038Ciastka")
        Dim stlpecOdch10312Hod As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch10312Hod")
        Dim stlpecOdch10312Percent As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch10312Percent")
        Dim stlpecOdch11312Hod As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch11312Hod")
        Dim stlpecOdch11312Percent As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch11312Percent")
        Dim stlpecOdch10313Hod As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch10313Hod")
        Dim stlpecOdch10313Percent As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch10313Percent")
        Dim stlpecOdch11313Hod As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch11313Hod")
        Dim stlpecOdch11313Percent As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch11313Percent")
        Dim stlpecOdch2188 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch2188")
        Dim stlpecOdch1039Hodin As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch1039Hodin")
        Dim stlpecOdch1039Percent As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch1039Percent")
        Dim stlpecOdch1040Hodin As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch1040Hodin")
        Dim stlpecOdch1040Percent As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch1040Percent")
        Dim stlpecOdch1035 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch1035")
        Dim stlpecOdch1035Percent As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch1035Percent")
        Dim stlpecOdch007 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch007")
        Dim stlpecOdch005 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch005")
        Dim stlpecOdch20113 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch20113")
        Dim stlpecOdch20117 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch20117")
        Dim stlpecOdch21116 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch21116")
        Dim stlpecOdch20111 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch20111")
        Dim stlpecOdch20112 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch20112")
        Dim stlpecOdch062 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch062")
        Dim stlpecOdch188 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch188")
        Dim stlpecOdch5188 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch5188")
        Dim stlpecOdch5190 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch5190")
        Dim stlpecOdch10311Hodin As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch10311Hodin")
        Dim stlpecOdch10311Ciastka As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch10311Ciastka")
        Dim stlpecOdch11311Hodin As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch11311Hodin")
        Dim stlpecOdch11311Ciastka As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch11311Ciastka")
        Dim stlpecOdch2031 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch2031")
        Dim stlpecOdch2131 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch2131")
        Dim stlpecOdch1138 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch1138")
        Dim stlpecOdch5186 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch5186")
        Dim stlpecOdch2288 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch2288")
        Dim stlpecOdch186 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch186")
        Dim stlpecOdch3500 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch3500")
        Dim stlpecOdch3181 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch3181")
        Dim stlpecOdch3922 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch3922")
        Dim stlpecOdch21313 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch21313")
        Dim stlpecOdch20313 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch20313")
        Dim stlpecOdch3040 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch3040")
        Dim stlpecOdch985 As String = GetNodeValue(xDoc, NazovSkupinyStlpce, "Odch985")

        ' A single unit of work serves the whole import; every ZapisZaznamDoOdchylok call commits
        ' through it, so rows already processed stay saved if a later row fails.
        Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
        uow.WriteLog = False
        ' The closed-month check runs on the same unit of work before the splash and the loop, so
        ' a locked period gets a warning and no record is touched.
        If JeUzavierkaMesiaca(uow) Then
            Info.Vystraha($"Účotvné obdobie {uow.AplikaciaData.ROT.Obdobie.ToString()} / {uow.AplikaciaData.ROT.AppRok.Rok} je uzamknuté. Nie je možné importovať údaje.")
            Return
        End If
        ' The splash is sized by pocetZaznamov, the number of rows the loop visits.
        AplikaciaWin.SplashInit(pocetZaznamov, "Import dát z Excelu", "PamOdchylky", String.Empty, True, False)
        ' Passed to ZapisZaznamDoOdchylok as in_VzdyNova: when IbaAktualizuj is True this is False
        ' and existing imported records are looked up and overwritten; when IbaAktualizuj is False
        ' every written value creates a new record.
        Dim vyformatujNulu As Boolean = Not IbaAktualizuj
        ' The loop covers exactly pocetZaznamov rows starting at prvyRiadokDat; for example
        ' PrvyRiadokDat = 3 and MaxPocetZaznamov = 100 give rows 3 to 102. A count of 0 or less
        ' skips the loop entirely, and the log is still closed and shown.
        For i As Integer = prvyRiadokDat To pocetZaznamov + prvyRiadokDat - 1
            ' The employment number goes through IbaCisla before use, and an empty result means
            ' the row is skipped without a log line and without counting it.
            Dim cisloPP As String = IbaCisla(GetCellValue(sheet, i, stlpecCisloPP))
            'ak je pokazeny vytvoreny zaznam excelu, napr preformatovanim riadkov a potahovanim hore, tak preskakujeme zaznamy, ktore nemaju zadane cislo PP
            If String.IsNullOrEmpty(cisloPP) Then
                Continue For
            End If

            ' All cells of the row are read as text before the employment lookup, including the
            ' secondary columns, which are used only when their base code is written.
            Dim hodnotaOdch002 As String = GetCellValue(sheet, i, stlpecOdch002)
            Dim hodnotaOdch178 As String = GetCellValue(sheet, i, stlpecOdch178)
            Dim hodnotaOdch187 As String = GetCellValue(sheet, i, stlpecOdch187)
            Dim hodnotaOdch2021 As String = GetCellValue(sheet, i, stlpecOdch2021)
            Dim hodnotaOdch2149 As String = GetCellValue(sheet, i, stlpecOdch2149)
            Dim hodnotaOdch0021 As String = GetCellValue(sheet, i, stlpecOdch0021)
            Dim hodnotaOdch011 As String = GetCellValue(sheet, i, stlpecOdch011)
            Dim hodnotaOdch1033 As String = GetCellValue(sheet, i, stlpecOdch1033)
            Dim hodnotaOdch1034 As String = GetCellValue(sheet, i, stlpecOdch1034)
            Dim hodnotaOdch1034Percent As String = GetCellValue(sheet, i, stlpecOdch1034Percent)
            Dim hodnotaOdch1031 As String = GetCellValue(sheet, i, stlpecOdch1031)
            Dim hodnotaOdch1031Percent As String = GetCellValue(sheet, i, stlpecOdch1031Percent)
            Dim hodnotaOdch1131 As String = GetCellValue(sheet, i, stlpecOdch1131)
            Dim hodnotaOdch1131Percent As String = GetCellValue(sheet, i, stlpecOdch1131Percent)
            Dim hodnotaOdch1142 As String = GetCellValue(sheet, i, stlpecOdch1142)
            Dim hodnotaOdch1038Hodin As String = GetCellValue(sheet, i, stlpecOdch1038Hodin)
            Dim hodnotaOdch1038Ciastka As String = GetCellValue(sheet, i, stlpecOdch1038Ciastka)
            Dim hodnotaOdch10312Hod As String = GetCellValue(sheet, i, stlpecOdch10312Hod)
            Dim hodnotaOdch10312Percent As String = GetCellValue(sheet, i, stlpecOdch10312Percent)
            Dim hodnotaOdch11312Hod As String = GetCellValue(sheet, i, stlpecOdch11312Hod)
            Dim hodnotaOdch11312Percent As String = GetCellValue(sheet, i, stlpecOdch11312Percent)
            Dim hodnotaOdch10313Hod As String = GetCellValue(sheet, i, stlpecOdch10313Hod)
            Dim hodnotaOdch10313Percent As String = GetCellValue(sheet, i, stlpecOdch10313Percent)
            Dim hodnotaOdch11313Hod As String = GetCellValue(sheet, i, stlpecOdch11313Hod)
            Dim hodnotaOdch11313Percent As String = GetCellValue(sheet, i, stlpecOdch11313Percent)
            Dim hodnotaOdch2188 As String = GetCellValue(sheet, i, stlpecOdch2188)
            Dim hodnotaOdch1039Hodin As String = GetCellValue(sheet, i, stlpecOdch1039Hodin)
            Dim hodnotaOdch1039Percent As String = GetCellValue(sheet, i, stlpecOdch1039Percent)
            Dim hodnotaOdch1040Hodin As String = GetCellValue(sheet, i, stlpecOdch1040Hodin)
            Dim hodnotaOdch1040Percent As String = GetCellValue(sheet, i, stlpecOdch1040Percent)
            Dim hodnotaOdch1035 As String = GetCellValue(sheet, i, stlpecOdch1035)
            Dim hodnotaOdch1035Percent As String = GetCellValue(sheet, i, stlpecOdch1035Percent)
            Dim hodnotaOdch007 As String = GetCellValue(sheet, i, stlpecOdch007)
            Dim hodnotaOdch005 As String = GetCellValue(sheet, i, stlpecOdch005)
            Dim hodnotaOdch20113 As String = GetCellValue(sheet, i, stlpecOdch20113)
            Dim hodnotaOdch20117 As String = GetCellValue(sheet, i, stlpecOdch20117)
            Dim hodnotaOdch21116 As String = GetCellValue(sheet, i, stlpecOdch21116)
            Dim hodnotaOdch20111 As String = GetCellValue(sheet, i, stlpecOdch20111)
            Dim hodnotaOdch20112 As String = GetCellValue(sheet, i, stlpecOdch20112)
            Dim hodnotaOdch062 As String = GetCellValue(sheet, i, stlpecOdch062)
            Dim hodnotaOdch188 As String = GetCellValue(sheet, i, stlpecOdch188)
            Dim hodnotaOdch5188 As String = GetCellValue(sheet, i, stlpecOdch5188)
            Dim hodnotaOdch5190 As String = GetCellValue(sheet, i, stlpecOdch5190)
            Dim hodnotaOdch10311Hodin As String = GetCellValue(sheet, i, stlpecOdch10311Hodin)
            Dim hodnotaOdch10311Ciastka As String = GetCellValue(sheet, i, stlpecOdch10311Ciastka)
            Dim hodnotaOdch11311Hodin As String = GetCellValue(sheet, i, stlpecOdch11311Hodin)
            Dim hodnotaOdch11311Ciastka As String = GetCellValue(sheet, i, stlpecOdch11311Ciastka)
            Dim hodnotaOdch2031 As String = GetCellValue(sheet, i, stlpecOdch2031)
            Dim hodnotaOdch2131 As String = GetCellValue(sheet, i, stlpecOdch2131)
            Dim hodnotaOdch1138 As String = GetCellValue(sheet, i, stlpecOdch1138)
            Dim hodnotaOdch5186 As String = GetCellValue(sheet, i, stlpecOdch5186)
            Dim hodnotaOdch2288 As String = GetCellValue(sheet, i, stlpecOdch2288)
            Dim hodnotaOdch186 As String = GetCellValue(sheet, i, stlpecOdch186)
            Dim hodnotaOdch3500 As String = GetCellValue(sheet, i, stlpecOdch3500)
            Dim hodnotaOdch3181 As String = GetCellValue(sheet, i, stlpecOdch3181)
            Dim hodnotaOdch3922 As String = GetCellValue(sheet, i, stlpecOdch3922)
            Dim hodnotaOdch21313 As String = GetCellValue(sheet, i, stlpecOdch21313)
            Dim hodnotaOdch20313 As String = GetCellValue(sheet, i, stlpecOdch20313)
            Dim hodnotaOdch3040 As String = GetCellValue(sheet, i, stlpecOdch3040)
            Dim hodnotaOdch985 As String = GetCellValue(sheet, i, stlpecOdch985)

            ' Progress is reported with the row index i and the employment number being processed.
            AplikaciaWin.SplashUpdate($"Cislo PP: {cisloPP}", String.Empty, i, False)
            ' Lookup is by exact match of tPamPracovnyPomer.Cislo against the cleaned number; if
            ' several records share the number, FindObject returns just one of them.
            Dim pPomer = uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Cislo)}=?", cisloPP))
            ' An unknown employment number writes a log line with the row number and skips the
            ' whole row, so none of its values are stored and pocetImportnutych is not increased.
            If pPomer Is Nothing Then
                zapisLogovyRiadok($"&CNa riadku {CStr(i)}. Zamestnanec s číslom PP {cisloPP} nie je zadaný v pracovných pomeroch.")
                Continue For
            End If
            ' Every block follows the same rule: an empty cell or a value that GetCDec turns into
            ' 0 writes nothing, so a zero in the sheet never clears an existing record. Values are
            ' rounded to two places with AwayFromZero, so 2.345 becomes 2.35 and -2.345 becomes
            ' -2.35, where the default banker's rounding would give 2.34.
            If Not String.IsNullOrEmpty(hodnotaOdch002) AndAlso Not (GetCDec(hodnotaOdch002) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "002", Math.Round(GetCDec(hodnotaOdch002), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch178) AndAlso Not (GetCDec(hodnotaOdch178) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "178", Math.Round(GetCDec(hodnotaOdch178), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch187) AndAlso Not (GetCDec(hodnotaOdch187) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "187", Math.Round(GetCDec(hodnotaOdch187), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch2021) AndAlso Not (GetCDec(hodnotaOdch2021) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "2021", Math.Round(GetCDec(hodnotaOdch2021), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch2149) AndAlso Not (GetCDec(hodnotaOdch2149) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "2149", Math.Round(GetCDec(hodnotaOdch2149), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch011) AndAlso Not (GetCDec(hodnotaOdch011) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "011", Math.Round(GetCDec(hodnotaOdch011), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch1033) AndAlso Not (GetCDec(hodnotaOdch1033) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "1033", Math.Round(GetCDec(hodnotaOdch1033), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch1034) AndAlso Not (GetCDec(hodnotaOdch1034) = 0) Then
                ' Codes with a paired column pass it as the second value; only the base column is
                ' checked, so the paired cell is converted and rounded even if it is blank, and
                ' 12.5 hours with 25 percent are stored as 12.50 and 25.00.
                ZapisZaznamDoOdchylok(uow, pPomer, "1034", Math.Round(GetCDec(hodnotaOdch1034), 2, MidpointRounding.AwayFromZero), Math.Round(GetCDec(hodnotaOdch1034Percent), 2, MidpointRounding.AwayFromZero), vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch1031) AndAlso Not (GetCDec(hodnotaOdch1031) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "1031", Math.Round(GetCDec(hodnotaOdch1031), 2, MidpointRounding.AwayFromZero), Math.Round(GetCDec(hodnotaOdch1031Percent), 2, MidpointRounding.AwayFromZero), vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch1131) AndAlso Not (GetCDec(hodnotaOdch1131) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "1131", Math.Round(GetCDec(hodnotaOdch1131), 2, MidpointRounding.AwayFromZero), Math.Round(GetCDec(hodnotaOdch1131Percent), 2, MidpointRounding.AwayFromZero), vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch1142) AndAlso Not (GetCDec(hodnotaOdch1142) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "1142", Math.Round(GetCDec(hodnotaOdch1142), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch1038Hodin) AndAlso Not (GetCDec(hodnotaOdch1038Hodin) = 0) Then
                ' For 1038, and later for 10311 and 11311, the second value comes from the Ciastka
                ' column instead of a percent column.
                ZapisZaznamDoOdchylok(uow, pPomer, "1038", Math.Round(GetCDec(hodnotaOdch1038Hodin), 2, MidpointRounding.AwayFromZero), Math.Round(GetCDec(hodnotaOdch1038Ciastka), 2, MidpointRounding.AwayFromZero), vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch1039Hodin) AndAlso Not (GetCDec(hodnotaOdch1039Hodin) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "1039", Math.Round(GetCDec(hodnotaOdch1039Hodin), 2, MidpointRounding.AwayFromZero), Math.Round(GetCDec(hodnotaOdch1039Percent), 2, MidpointRounding.AwayFromZero), vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch1040Hodin) AndAlso Not (GetCDec(hodnotaOdch1040Hodin) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "1040", Math.Round(GetCDec(hodnotaOdch1040Hodin), 2, MidpointRounding.AwayFromZero), Math.Round(GetCDec(hodnotaOdch1040Percent), 2, MidpointRounding.AwayFromZero), vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch1035) AndAlso Not (GetCDec(hodnotaOdch1035) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "1035", Math.Round(GetCDec(hodnotaOdch1035), 2, MidpointRounding.AwayFromZero), Math.Round(GetCDec(hodnotaOdch1035Percent), 2, MidpointRounding.AwayFromZero), vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch007) AndAlso Not (GetCDec(hodnotaOdch007) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "007", Math.Round(GetCDec(hodnotaOdch007), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch005) AndAlso Not (GetCDec(hodnotaOdch005) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "005", Math.Round(GetCDec(hodnotaOdch005), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            ' Records are written in the order of these blocks, not in the order the columns were
            ' read above; each call commits separately, so a failure here leaves the earlier codes
            ' of this row already saved.
            If Not String.IsNullOrEmpty(hodnotaOdch0021) AndAlso Not (GetCDec(hodnotaOdch0021) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "0021", Math.Round(GetCDec(hodnotaOdch0021), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch10312Hod) AndAlso Not (GetCDec(hodnotaOdch10312Hod) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "10312", Math.Round(GetCDec(hodnotaOdch10312Hod), 2, MidpointRounding.AwayFromZero), Math.Round(GetCDec(hodnotaOdch10312Percent), 2, MidpointRounding.AwayFromZero), vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch11312Hod) AndAlso Not (GetCDec(hodnotaOdch11312Hod) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "11312", Math.Round(GetCDec(hodnotaOdch11312Hod), 2, MidpointRounding.AwayFromZero), Math.Round(GetCDec(hodnotaOdch11312Percent), 2, MidpointRounding.AwayFromZero), vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch10313Hod) AndAlso Not (GetCDec(hodnotaOdch10313Hod) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "10313", Math.Round(GetCDec(hodnotaOdch10313Hod), 2, MidpointRounding.AwayFromZero), Math.Round(GetCDec(hodnotaOdch10313Percent), 2, MidpointRounding.AwayFromZero), vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch11313Hod) AndAlso Not (GetCDec(hodnotaOdch11313Hod) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "11313", Math.Round(GetCDec(hodnotaOdch11313Hod), 2, MidpointRounding.AwayFromZero), Math.Round(GetCDec(hodnotaOdch11313Percent), 2, MidpointRounding.AwayFromZero), vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch2188) AndAlso Not (GetCDec(hodnotaOdch2188) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "2188", Math.Round(GetCDec(hodnotaOdch2188), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch20113) AndAlso Not (GetCDec(hodnotaOdch20113) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "20113", Math.Round(GetCDec(hodnotaOdch20113), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch20117) AndAlso Not (GetCDec(hodnotaOdch20117) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "20117", Math.Round(GetCDec(hodnotaOdch20117), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch21116) AndAlso Not (GetCDec(hodnotaOdch21116) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "21116", Math.Round(GetCDec(hodnotaOdch21116), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch20111) AndAlso Not (GetCDec(hodnotaOdch20111) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "20111", Math.Round(GetCDec(hodnotaOdch20111), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch20112) AndAlso Not (GetCDec(hodnotaOdch20112) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "20112", Math.Round(GetCDec(hodnotaOdch20112), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch062) AndAlso Not (GetCDec(hodnotaOdch062) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "062", Math.Round(GetCDec(hodnotaOdch062), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch188) AndAlso Not (GetCDec(hodnotaOdch188) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "188", Math.Round(GetCDec(hodnotaOdch188), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch5188) AndAlso Not (GetCDec(hodnotaOdch5188) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "5188", Math.Round(GetCDec(hodnotaOdch5188), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch5190) AndAlso Not (GetCDec(hodnotaOdch5190) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "5190", Math.Round(GetCDec(hodnotaOdch5190), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch10311Hodin) AndAlso Not (GetCDec(hodnotaOdch10311Hodin) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "10311", Math.Round(GetCDec(hodnotaOdch10311Hodin), 2, MidpointRounding.AwayFromZero), Math.Round(GetCDec(hodnotaOdch10311Ciastka), 2, MidpointRounding.AwayFromZero), vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch11311Hodin) AndAlso Not (GetCDec(hodnotaOdch11311Hodin) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "11311", Math.Round(GetCDec(hodnotaOdch11311Hodin), 2, MidpointRounding.AwayFromZero), Math.Round(GetCDec(hodnotaOdch11311Ciastka), 2, MidpointRounding.AwayFromZero), vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch2031) AndAlso Not (GetCDec(hodnotaOdch2031) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "2031", Math.Round(GetCDec(hodnotaOdch2031), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch2131) AndAlso Not (GetCDec(hodnotaOdch2131) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "2131", Math.Round(GetCDec(hodnotaOdch2131), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch1138) AndAlso Not (GetCDec(hodnotaOdch1138) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "1138", Math.Round(GetCDec(hodnotaOdch1138), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch5186) AndAlso Not (GetCDec(hodnotaOdch5186) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "5186", Math.Round(GetCDec(hodnotaOdch5186), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch2288) AndAlso Not (GetCDec(hodnotaOdch2288) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "2288", Math.Round(GetCDec(hodnotaOdch2288), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch186) AndAlso Not (GetCDec(hodnotaOdch186) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "186", Math.Round(GetCDec(hodnotaOdch186), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch3500) AndAlso Not (GetCDec(hodnotaOdch3500) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "3500", Math.Round(GetCDec(hodnotaOdch3500), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch3181) AndAlso Not (GetCDec(hodnotaOdch3181) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "3181", Math.Round(GetCDec(hodnotaOdch3181), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch3922) AndAlso Not (GetCDec(hodnotaOdch3922) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "3922", Math.Round(GetCDec(hodnotaOdch3922), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch21313) AndAlso Not (GetCDec(hodnotaOdch21313) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "21313", Math.Round(GetCDec(hodnotaOdch21313), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch20313) AndAlso Not (GetCDec(hodnotaOdch20313) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "20313", Math.Round(GetCDec(hodnotaOdch20313), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch3040) AndAlso Not (GetCDec(hodnotaOdch3040) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "3040", Math.Round(GetCDec(hodnotaOdch3040), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            If Not String.IsNullOrEmpty(hodnotaOdch985) AndAlso Not (GetCDec(hodnotaOdch985) = 0) Then
                ZapisZaznamDoOdchylok(uow, pPomer, "985", Math.Round(GetCDec(hodnotaOdch985), 2, MidpointRounding.AwayFromZero), 0, vyformatujNulu)
            End If
            ' Reached for every row whose employment record exists, even when every value on it
            ' was empty or zero.
            pocetImportnutych += 1
        Next i
        ' Closes the log with the row count before it is shown to the user.
        KoniecLogSubor(pocetImportnutych, False)
        ukazLogovySubor()
    End Sub

    ''' <summary>
    ''' Writes one value pair for one item code and one employment record into the period currently
    ''' set in ROT, then commits. Codes are given as text with leading zeros kept, so "002" and "2"
    ''' are different keys for the tDefiniciaMzdovaPolozka lookup.
    ''' </summary>
    Private Sub ZapisZaznamDoOdchylok(in_Uow As UnitOfWorkEcoSun, in_PracPomer As tPamPracovnyPomer,
                                    in_KodOdchylky As String, in_Hodnota As Decimal, Optional in_hodnota2 As Decimal = 0, Optional in_VzdyNova As Boolean = False)

        ' The item definition is found by its Kod on every call. When no definition exists the
        ' value is dropped silently, with no log line, and the caller still counts the row as
        ' imported.
        Dim odch = in_Uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse($"{NameOf(tDefiniciaMzdovaPolozka.Kod)}=?", in_KodOdchylky))
        If odch Is Nothing Then
            Return
        End If

        'ak je in_VzdyNova false tak sa snazime updatovat exitujuci zaznam odchylok
        Dim odchylky As tPamOdchylky = Nothing
        ' Update mode matches on employment, item definition, ROT month, ROT year and
        ' SposobZadania Import, so records entered any other way are never overwritten. Because
        ' each call commits, a record written earlier in the same run is already stored when a
        ' later row with the same employment number and code is looked up, and that later row
        ' overwrites it rather than adding to it.
        If Not in_VzdyNova Then
            odchylky = in_Uow.FindObject(Of tPamOdchylky)(CriteriaOperator.Parse(
                $"{NameOf(tPamOdchylky.PracPomer)}.{NameOf(XPObjectBase.Oid)}=? " &
                $"And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(XPObjectBase.Oid)}=? " &
                $"And {NameOf(tPamOdchylky.Mesiac)}=? " &
                $"And {NameOf(tPamOdchylky.Rok)}=? " &
                $"And {NameOf(tPamOdchylky.SposobZadania)}=?",
                in_PracPomer.Oid, odch.Oid, in_Uow.AplikaciaData.ROT.Obdobie, in_Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, enumSposobZadania.Import))
        End If
        ' No match, or always-new mode, creates a fresh record; with in_VzdyNova True the same
        ' employment number appearing twice in the sheet yields two records for the same code.
        If odchylky Is Nothing Then
            odchylky = New tPamOdchylky(in_Uow)
        End If

        ' Key fields are assigned even on a found record, where they already hold the same values,
        ' so one code path serves both new and updated records.
        odchylky.PracPomer = in_PracPomer
        odchylky.Mesiac = in_Uow.AplikaciaData.ROT.Obdobie
        odchylky.Rok = in_Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger
        odchylky.Odchylka = odch
        odchylky.SposobZadania = enumSposobZadania.Import
        ' Values replace what was stored; nothing is summed with the earlier amount. Callers
        ' without a paired column rely on the default 0 for Hodnota2, so an update also resets
        ' Hodnota2 to 0 for those codes.
        odchylky.Hodnota1 = in_Hodnota
        odchylky.Hodnota2 = in_hodnota2
        ' Both flags are cleared on every write, including when an existing record is updated.
        odchylky.ImportDochadzky = False
        odchylky.ImportWinPAM = False
        ' Committing per call persists each item immediately.
        in_Uow.CommitChanges()
    End Sub

#End Region

End Class
End Namespace
