' Imports per-employment values from an Excel sheet and writes each one through
' ZapisZaznamDoOdchylok under its own code. XlsImportStravne reads its layout from the xDoc nodes
' under ImportXLS/PamStravne: the first data row, the number of rows to read, and one column
' reference per value. It then opens the sheet through SetSheet and stops if JeUzavierkaMesiaca
' finds the current period locked. Otherwise it walks the rows inside one UnitOfWorkSelneRix. Each
' row is matched to a tPamPracovnyPomer by its Cislo; unmatched rows go to the text log, and
' matched rows write every filled, non-zero value. On a completed run the log is closed with the
' count of matched rows and then shown.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraScheduler.Native
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data
Imports DevExpress.Pdf.Native
Imports ObneDor.SelneRix.Win.Pu
Imports DevExpress.Utils.CommonDialogs.Internal
Imports DevExpress.XtraExport.Implementation
Imports DevExpress.DataProcessing
Imports ObneDor.SelneRix.Win.Pu.ImportExcelPU
Imports DevExpress.XtraPrinting.Native
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Win.Pdm.ImportExcelPDM

''' <summary>
''' Class zoo rutin importu dat z excelu
''' </summary>
''' <remarks></remarks>


Namespace EcoSun.Win.Pam
Partial Class ImportExcelPAM
    Inherits ImportExcel
    ''' <summary>
    ''' Inverted into the aktualizuj flag that is passed to every ZapisZaznamDoOdchylok call; at its
    ''' default of False, aktualizuj is True.
    ''' </summary>
    Private IbaAktualizuj As Boolean

#Region "XlsImportStravne"

    ''' <summary>
    ''' Runs the whole import for one chosen file. Every early Return comes before the row loop, so
    ''' a refused or locked run writes no record. All writes share the single uow created below and
    ''' the same aktualizuj flag.
    ''' </summary>
    Private Sub XlsImportStravne(ByVal openFileDialog As OpenFileDialog)
        ' Otazocka receives the dialog and the key PamStravne; a False result ends the import
        ' before the log is prepared or the sheet is opened.
        If Otazocka(openFileDialog, "PamStravne") = False Then Return

        ' The log is prepared before SetSheet and the period check, so messages from the row loop
        ' have a place to go; the closing calls run only after the loop.
        PripravLogSubor()

        ' Counts rows whose employment number matched a tPamPracovnyPomer, whether or not any
        ' value on them was written. Blank rows and unmatched rows are not counted, and the total
        ' goes to KoniecLogSubor.
        Dim pocetSpracovanychRiadkov As Integer = 0

        ' vzdy sa zacina od prveho riadku, podla toho sa upravuju pozicie stlpcov
        Dim xPath As String = "ImportXLS/PamStravne/"
        ' Column references sit one level deeper, under Stlpce. Each x variable below holds the
        ' column reference that GetCellValue uses together with the row number.
        Dim xPathStlpce As String = $"{xPath}Stlpce/"
        ' SetSheet works from the same dialog and the PamStravne node. When it returns False the
        ' method leaves, so the GetNodeValue reads and GetCellValue calls below are never reached.
        If SetSheet(openFileDialog, xPath, False) = False Then Return

        ' CInt on the node text throws for text that is not a number, so the XML must carry a
        ' whole number here. MaxPocetZaznamov is how many sheet rows are read, not a limit on
        ' matched rows.
        Dim maxPocetZaznamov As Integer = CInt(GetNodeValue(xDoc, xPath, "MaxPocetZaznamov"))
        ' Sheet row of the first data row; together with MaxPocetZaznamov it fixes the range the
        ' loop visits.
        Dim prvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, xPath, "PrvyRiadokDat"))

#Region "definicia stlpcov dat importovaneho Excelu"

        ' Column holding the employment number. It is the key for finding the tPamPracovnyPomer,
        ' and it is the only column whose emptiness makes a row be skipped.
        Dim xCisloPP As String = GetNodeValue(xDoc, xPathStlpce, "CisloPP")

        ' Single-value column: its number is written alone, with 0 as the second value.
        Dim xOdch972 As String = GetNodeValue(xDoc, xPathStlpce, "Odch972")
        ' The count and price columns form a pair, and code 2972 is written only when both are
        ' filled and non-zero.
        Dim xOdch2972ks As String = GetNodeValue(xDoc, xPathStlpce, "Odch2972ks")
        Dim xOdch2972cena As String = GetNodeValue(xDoc, xPathStlpce, "Odch2972cena")

        ' 2288 has only a single-value column, while 3288 has a single column plus a count/price
        ' pair that is written under 32882.
        Dim xOdch2288 As String = GetNodeValue(xDoc, xPathStlpce, "Odch2288")
        Dim xOdch3288 As String = GetNodeValue(xDoc, xPathStlpce, "Odch3288")
        Dim xOdch32882ks As String = GetNodeValue(xDoc, xPathStlpce, "Odch32882ks")
        Dim xOdch32882cena As String = GetNodeValue(xDoc, xPathStlpce, "Odch32882cena")

        ' For 29812 the pair is days and rate instead of count and price, but it is tested and
        ' rounded the same way.
        Dim xOdch2981 As String = GetNodeValue(xDoc, xPathStlpce, "Odch2981")
        Dim xOdch29812dni As String = GetNodeValue(xDoc, xPathStlpce, "Odch29812dni")
        Dim xOdch29812sadzba As String = GetNodeValue(xDoc, xPathStlpce, "Odch29812sadzba")

        Dim xOdch3328 As String = GetNodeValue(xDoc, xPathStlpce, "Odch3328")
        Dim xOdch33282ks As String = GetNodeValue(xDoc, xPathStlpce, "Odch33282ks")
        Dim xOdch33282cena As String = GetNodeValue(xDoc, xPathStlpce, "Odch33282cena")

        Dim xOdch4328 As String = GetNodeValue(xDoc, xPathStlpce, "Odch4328")
        Dim xOdch43282ks As String = GetNodeValue(xDoc, xPathStlpce, "Odch43282ks")
        Dim xOdch43282cena As String = GetNodeValue(xDoc, xPathStlpce, "Odch43282cena")

        ' Unlike the groups around it, 3972 has a single column only, while 3981 has a single
        ' column plus a pair written under 39812.
        Dim xOdch3972 As String = GetNodeValue(xDoc, xPathStlpce, "Odch3972")
        Dim xOdch3981 As String = GetNodeValue(xDoc, xPathStlpce, "Odch3981")
        Dim xOdch39812ks As String = GetNodeValue(xDoc, xPathStlpce, "Odch39812ks")
        Dim xOdch39812cena As String = GetNodeValue(xDoc, xPathStlpce, "Odch39812cena")

        Dim xOdch3308 As String = GetNodeValue(xDoc, xPathStlpce, "Odch3308")
        Dim xOdch33082ks As String = GetNodeValue(xDoc, xPathStlpce, "Odch33082ks")
        Dim xOdch33082cena As String = GetNodeValue(xDoc, xPathStlpce, "Odch33082cena")

        Dim xOdch3318 As String = GetNodeValue(xDoc, xPathStlpce, "Odch3318")
        Dim xOdch33182ks As String = GetNodeValue(xDoc, xPathStlpce, "Odch33182ks")
        Dim xOdch33182cena As String = GetNodeValue(xDoc, xPathStlpce, "Odch33182cena")

        Dim xOdch3990 As String = GetNodeValue(xDoc, xPathStlpce, "Odch3990")
        Dim xOdch39902ks As String = GetNodeValue(xDoc, xPathStlpce, "Odch39902ks")
        Dim xOdch39902cena As String = GetNodeValue(xDoc, xPathStlpce, "Odch39902cena")

        Dim xOdch4981 As String = GetNodeValue(xDoc, xPathStlpce, "Odch4981")
        Dim xOdch49812ks As String = GetNodeValue(xDoc, xPathStlpce, "Odch49812ks")
        Dim xOdch49812cena As String = GetNodeValue(xDoc, xPathStlpce, "Odch49812cena")

        Dim xOdch4308 As String = GetNodeValue(xDoc, xPathStlpce, "Odch4308")
        Dim xOdch43082ks As String = GetNodeValue(xDoc, xPathStlpce, "Odch43082ks")
        Dim xOdch43082cena As String = GetNodeValue(xDoc, xPathStlpce, "Odch43082cena")

        Dim xOdch4318 As String = GetNodeValue(xDoc, xPathStlpce, "Odch4318")
        Dim xOdch43182ks As String = GetNodeValue(xDoc, xPathStlpce, "Odch43182ks")
        Dim xOdch43182cena As String = GetNodeValue(xDoc, xPathStlpce, "Odch43182cena")

        Dim xOdch4990 As String = GetNodeValue(xDoc, xPathStlpce, "Odch4990")
        Dim xOdch49902ks As String = GetNodeValue(xDoc, xPathStlpce, "Odch49902ks")
        Dim xOdch49902cena As String = GetNodeValue(xDoc, xPathStlpce, "Odch49902cena")

#End Region

        ' cisla odchylok pre jednotlive stlpce 
        ' xxx1 = kod odchylky programu mzdy (MsSQL)
        ' xxx2 = kod odchylky programu jednodnivka (Paradox)

        Dim uow As New UnitOfWorkSelneRix(oAplikaciaData)

        ' Set before the period check and the row loop, so WriteLog is already False for every
        ' FindObject and every write made through this uow.
        uow.WriteLog = False

        ' Runs before the splash screen opens and before any row is read, so a locked period
        ' produces only the warning and no writes.
        If JeUzavierkaMesiaca(uow) Then
            ' The message shows the same ROT.Obdobie and AppRok.Rok values that JeUzavierkaMesiaca
            ' searched with.
            Info.Vystraha($"Účotvné obdobie {uow.AplikaciaData.ROT.Obdobie.ToString} / {uow.AplikaciaData.ROT.AppRok.Rok} je uzamknuté. Nie je možné importovať údaje.")
            Return
        End If

        ' The splash maximum is maxPocetZaznamov, while the position passed to SplashUpdate below
        ' is the sheet row number, which starts at prvyRiadokDat.
        AplikaciaWin.SplashInit(maxPocetZaznamov, "Import dát z Excelu", "PamStravne")

        '     nastavil som aktualizuj na 'inserjtuj' lebo export vkladal zaznamy do tPamPracovnyPomerOdchylky ako inserty
        '     pri aktualizacii mi ev logu chodili zaznamy, ktore zostali na tcks 
        ' lebo aktualizacia nefungovala, aktualizovali sa zaznamy pre vybrany mesiac, ale obdobie od/do sa pouzijie z prveho 
        ' zaznami a aktualizovaltise aj vo vsetkych nasledujucich, aj vtedy kdyz boli do nich nastavena obdobie od/do podla pc
        Dim aktualizuj As Boolean = Not IbaAktualizuj

        ' Reads exactly maxPocetZaznamov rows starting at prvyRiadokDat; with PrvyRiadokDat 2 and
        ' MaxPocetZaznamov 50 it visits rows 2 to 51. Blank rows inside that range are skipped and
        ' do not end the loop, and a MaxPocetZaznamov of 0 reads no rows.
        For riadok = prvyRiadokDat To maxPocetZaznamov + prvyRiadokDat - 1

            ' The cell text goes through Retazce.IbaCisla before it is used as the Cislo
            ' criterion, so the lookup uses that result rather than the raw cell.
            Dim cisloPP As String = Retazce.IbaCisla(GetCellValue(sheet, riadok, xCisloPP))
            ' A row whose number comes out empty is skipped silently: it gets no log line, no
            ' count and no splash update.
            If String.IsNullOrEmpty(cisloPP) Then Continue For

            ' Every value cell is read as text on each row that has a number, even when the
            ' employee turns out to be missing; GetCDec converts the text only in the tests below.
            Dim odch972 As String = GetCellValue(sheet, riadok, xOdch972)
            Dim odch2972ks As String = GetCellValue(sheet, riadok, xOdch2972ks)
            Dim odch2972cena As String = GetCellValue(sheet, riadok, xOdch2972cena)

            Dim odch2288 As String = GetCellValue(sheet, riadok, xOdch2288)
            Dim odch3288 As String = GetCellValue(sheet, riadok, xOdch3288)
            Dim odch32882ks As String = GetCellValue(sheet, riadok, xOdch32882ks)
            Dim odch32882cena As String = GetCellValue(sheet, riadok, xOdch32882cena)

            Dim odch2981 As String = GetCellValue(sheet, riadok, xOdch2981)
            Dim odch29812dni As String = GetCellValue(sheet, riadok, xOdch29812dni)
            Dim odch29812sadzba As String = GetCellValue(sheet, riadok, xOdch29812sadzba)

            Dim odch3328 As String = GetCellValue(sheet, riadok, xOdch3328)
            Dim odch33282ks As String = GetCellValue(sheet, riadok, xOdch33282ks)
            Dim odch33282cena As String = GetCellValue(sheet, riadok, xOdch33282cena)

            Dim odch4328 As String = GetCellValue(sheet, riadok, xOdch4328)
            Dim odch43282ks As String = GetCellValue(sheet, riadok, xOdch43282ks)
            Dim odch43282cena As String = GetCellValue(sheet, riadok, xOdch43282cena)

            Dim odch3972 As String = GetCellValue(sheet, riadok, xOdch3972)
            Dim odch3981 As String = GetCellValue(sheet, riadok, xOdch3981)
            Dim odch39812ks As String = GetCellValue(sheet, riadok, xOdch39812ks)
            Dim odch39812cena As String = GetCellValue(sheet, riadok, xOdch39812cena)

            Dim odch3308 As String = GetCellValue(sheet, riadok, xOdch3308)
            Dim odch33082ks As String = GetCellValue(sheet, riadok, xOdch33082ks)
            Dim odch33082cena As String = GetCellValue(sheet, riadok, xOdch33082cena)

            Dim odch3318 As String = GetCellValue(sheet, riadok, xOdch3318)
            Dim odch33182ks As String = GetCellValue(sheet, riadok, xOdch33182ks)
            Dim odch33182cena As String = GetCellValue(sheet, riadok, xOdch33182cena)

            Dim odch3990 As String = GetCellValue(sheet, riadok, xOdch3990)
            Dim odch39902ks As String = GetCellValue(sheet, riadok, xOdch39902ks)
            Dim odch39902cena As String = GetCellValue(sheet, riadok, xOdch39902cena)

            Dim odch4981 As String = GetCellValue(sheet, riadok, xOdch4981)
            Dim odch49812ks As String = GetCellValue(sheet, riadok, xOdch49812ks)
            Dim odch49812cena As String = GetCellValue(sheet, riadok, xOdch49812cena)

            Dim odch4308 As String = GetCellValue(sheet, riadok, xOdch4308)
            Dim odch43082ks As String = GetCellValue(sheet, riadok, xOdch43082ks)
            Dim odch43082cena As String = GetCellValue(sheet, riadok, xOdch43082cena)

            Dim odch4318 As String = GetCellValue(sheet, riadok, xOdch4318)
            Dim odch43182ks As String = GetCellValue(sheet, riadok, xOdch43182ks)
            Dim odch43182cena As String = GetCellValue(sheet, riadok, xOdch43182cena)

            Dim odch4990 As String = GetCellValue(sheet, riadok, xOdch4990)
            Dim odch49902ks As String = GetCellValue(sheet, riadok, xOdch49902ks)
            Dim odch49902cena As String = GetCellValue(sheet, riadok, xOdch49902cena)

            '-----------------------------------------------------------------------------------------------------------

            AplikaciaWin.SplashUpdate($"Cislo PP: {cisloPP}", "", riadok)

            ' Looks up the employment in the same uow by its Cislo. If no record matches the
            ' number, po stays Nothing and every value on the row is ignored.
            Dim po As tPamPracovnyPomer = uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Cislo)}=?", cisloPP))

            If po Is Nothing Then
                ' Unmatched numbers are logged with the sheet row and the number, using the &C
                ' prefix passed to zapisLogovyRiadok, and the row is not counted.
                zapisLogovyRiadok($"&CNa riadku {riadok}. Zamestnanec s číslom PP {cisloPP} nie je zadaný v pracovných pomeroch.")
            Else

                ' A single-value code is written when its cell is not empty and GetCDec gives a
                ' non-zero value, so a zero, or text that GetCDec turns into 0, writes nothing.
                ' The value is rounded to two places away from zero, so 2.125 becomes 2.13 and
                ' -0.375 becomes -0.38, and 0 is passed as the second value.
                If String.IsNullOrEmpty(odch972) = False AndAlso GetCDec(odch972) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "972",
                                              Math.Round(GetCDec(odch972), 2, MidpointRounding.AwayFromZero),
                                              0,
                                              aktualizuj)
                End If

                ' A pair code needs both of its cells filled and non-zero. If only the count or
                ' only the price is given, the code is skipped without a log line. Both parts are
                ' rounded to two places before the call, so count 3 and price 4.125 are passed as
                ' 3 and 4.13.
                If String.IsNullOrEmpty(odch2972ks) = False AndAlso GetCDec(odch2972ks) <> 0 AndAlso
                        String.IsNullOrEmpty(odch2972cena) = False AndAlso GetCDec(odch2972cena) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "2972",
                                              Math.Round(GetCDec(odch2972ks), 2, MidpointRounding.AwayFromZero),
                                              Math.Round(GetCDec(odch2972cena), 2, MidpointRounding.AwayFromZero),
                                              aktualizuj)
                End If

                ' Each code is tested on its own, so one row can write any number of codes for the
                ' same employment, each in a separate ZapisZaznamDoOdchylok call.
                If String.IsNullOrEmpty(odch2288) = False AndAlso GetCDec(odch2288) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "2288",
                                              Math.Round(GetCDec(odch2288), 2, MidpointRounding.AwayFromZero),
                                              0,
                                              aktualizuj)
                End If

                ' The 3288 single value and its 32882 pair are independent, so either one can be
                ' written without the other.
                If String.IsNullOrEmpty(odch3288) = False AndAlso GetCDec(odch3288) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "3288",
                                              Math.Round(GetCDec(odch3288), 2, MidpointRounding.AwayFromZero),
                                              0,
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch32882ks) = False AndAlso GetCDec(odch32882ks) <> 0 AndAlso
                        String.IsNullOrEmpty(odch32882cena) = False AndAlso GetCDec(odch32882cena) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "32882",
                                              Math.Round(GetCDec(odch32882ks), 2, MidpointRounding.AwayFromZero),
                                              Math.Round(GetCDec(odch32882cena), 2, MidpointRounding.AwayFromZero),
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch2981) = False AndAlso GetCDec(odch2981) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "2981",
                                              Math.Round(GetCDec(odch2981), 2, MidpointRounding.AwayFromZero),
                                              0,
                                              aktualizuj)
                End If

                ' Days and rate are rounded like count and price, so a rate of 6.125 is passed as
                ' 6.13.
                If String.IsNullOrEmpty(odch29812dni) = False AndAlso GetCDec(odch29812dni) <> 0 AndAlso
                    String.IsNullOrEmpty(odch29812sadzba) = False AndAlso GetCDec(odch29812sadzba) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "29812",
                                              Math.Round(GetCDec(odch29812dni), 2, MidpointRounding.AwayFromZero),
                                              Math.Round(GetCDec(odch29812sadzba), 2, MidpointRounding.AwayFromZero),
                                              aktualizuj)
                End If

                ' Writes follow the order of the code below, not the order in which the columns
                ' were read. For example, 3981 and 4981 are written before 3328, and 3972 after
                ' 43282.
                If String.IsNullOrEmpty(odch3981) = False AndAlso GetCDec(odch3981) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "3981",
                                              Math.Round(GetCDec(odch3981), 2, MidpointRounding.AwayFromZero),
                                              0,
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch39812ks) = False AndAlso GetCDec(odch39812ks) <> 0 AndAlso
                    String.IsNullOrEmpty(odch39812cena) = False AndAlso GetCDec(odch39812cena) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "39812",
                                              Math.Round(GetCDec(odch39812ks), 2, MidpointRounding.AwayFromZero),
                                              Math.Round(GetCDec(odch39812cena), 2, MidpointRounding.AwayFromZero),
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch4981) = False AndAlso GetCDec(odch4981) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "4981",
                                              Math.Round(GetCDec(odch4981), 2, MidpointRounding.AwayFromZero),
                                              0,
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch49812ks) = False AndAlso GetCDec(odch49812ks) <> 0 AndAlso
                    String.IsNullOrEmpty(odch49812cena) = False AndAlso GetCDec(odch49812cena) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "49812",
                                              Math.Round(GetCDec(odch49812ks), 2, MidpointRounding.AwayFromZero),
                                              Math.Round(GetCDec(odch49812cena), 2, MidpointRounding.AwayFromZero),
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch3328) = False AndAlso GetCDec(odch3328) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "3328",
                                              Math.Round(GetCDec(odch3328), 2, MidpointRounding.AwayFromZero),
                                              0,
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch33282ks) = False AndAlso GetCDec(odch33282ks) <> 0 AndAlso
                    String.IsNullOrEmpty(odch33282cena) = False AndAlso GetCDec(odch33282cena) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "33282",
                                              Math.Round(GetCDec(odch33282ks), 2, MidpointRounding.AwayFromZero),
                                              Math.Round(GetCDec(odch33282cena), 2, MidpointRounding.AwayFromZero),
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch4328) = False AndAlso GetCDec(odch4328) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "4328",
                                              Math.Round(GetCDec(odch4328), 2, MidpointRounding.AwayFromZero),
                                              0,
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch43282ks) = False AndAlso GetCDec(odch43282ks) <> 0 AndAlso
                    String.IsNullOrEmpty(odch43282cena) = False AndAlso GetCDec(odch43282cena) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "43282",
                                              Math.Round(GetCDec(odch43282ks), 2, MidpointRounding.AwayFromZero),
                                              Math.Round(GetCDec(odch43282cena), 2, MidpointRounding.AwayFromZero),
                                              aktualizuj)
                End If

                ' 3972 has no pair columns, so only its single value is checked here.
                If String.IsNullOrEmpty(odch3972) = False AndAlso GetCDec(odch3972) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "3972",
                                              Math.Round(GetCDec(odch3972), 2, MidpointRounding.AwayFromZero),
                                              0,
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch3308) = False AndAlso GetCDec(odch3308) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "3308",
                                              Math.Round(GetCDec(odch3308), 2, MidpointRounding.AwayFromZero),
                                              0,
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch33082ks) = False AndAlso GetCDec(odch33082ks) <> 0 AndAlso
                    String.IsNullOrEmpty(odch33082cena) = False AndAlso GetCDec(odch33082cena) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "33082",
                                              Math.Round(GetCDec(odch33082ks), 2, MidpointRounding.AwayFromZero),
                                              Math.Round(GetCDec(odch33082cena), 2, MidpointRounding.AwayFromZero),
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch3318) = False AndAlso GetCDec(odch3318) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "3318",
                                              Math.Round(GetCDec(odch3318), 2, MidpointRounding.AwayFromZero),
                                              0,
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch33182ks) = False AndAlso GetCDec(odch33182ks) <> 0 AndAlso
                    String.IsNullOrEmpty(odch33182cena) = False AndAlso GetCDec(odch33182cena) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "33182",
                                              Math.Round(GetCDec(odch33182ks), 2, MidpointRounding.AwayFromZero),
                                              Math.Round(GetCDec(odch33182cena), 2, MidpointRounding.AwayFromZero),
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch3990) = False AndAlso GetCDec(odch3990) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "3990",
                                              Math.Round(GetCDec(odch3990), 2, MidpointRounding.AwayFromZero),
                                              0,
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch39902ks) = False AndAlso GetCDec(odch39902ks) <> 0 AndAlso
                    String.IsNullOrEmpty(odch39902cena) = False AndAlso GetCDec(odch39902cena) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "39902",
                                              Math.Round(GetCDec(odch39902ks), 2, MidpointRounding.AwayFromZero),
                                              Math.Round(GetCDec(odch39902cena), 2, MidpointRounding.AwayFromZero),
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch4308) = False AndAlso GetCDec(odch4308) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "4308",
                                              Math.Round(GetCDec(odch4308), 2, MidpointRounding.AwayFromZero),
                                              0,
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch43082ks) = False AndAlso GetCDec(odch43082ks) <> 0 AndAlso
                    String.IsNullOrEmpty(odch43082cena) = False AndAlso GetCDec(odch43082cena) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "43082",
                                              Math.Round(GetCDec(odch43082ks), 2, MidpointRounding.AwayFromZero),
                                              Math.Round(GetCDec(odch43082cena), 2, MidpointRounding.AwayFromZero),
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch4318) = False AndAlso GetCDec(odch4318) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "4318",
                                              Math.Round(GetCDec(odch4318), 2, MidpointRounding.AwayFromZero),
                                              0,
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch43182ks) = False AndAlso GetCDec(odch43182ks) <> 0 AndAlso
                    String.IsNullOrEmpty(odch43182cena) = False AndAlso GetCDec(odch43182cena) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "43182",
                                              Math.Round(GetCDec(odch43182ks), 2, MidpointRounding.AwayFromZero),
                                              Math.Round(GetCDec(odch43182cena), 2, MidpointRounding.AwayFromZero),
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch4990) = False AndAlso GetCDec(odch4990) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "4990",
                                              Math.Round(GetCDec(odch4990), 2, MidpointRounding.AwayFromZero),
                                              0,
                                              aktualizuj)
                End If

                If String.IsNullOrEmpty(odch49902ks) = False AndAlso GetCDec(odch49902ks) <> 0 AndAlso
                    String.IsNullOrEmpty(odch49902cena) = False AndAlso GetCDec(odch49902cena) <> 0 Then
                    ZapisZaznamDoOdchylok(uow,
                                              po,
                                              "49902",
                                              Math.Round(GetCDec(odch49902ks), 2, MidpointRounding.AwayFromZero),
                                              Math.Round(GetCDec(odch49902cena), 2, MidpointRounding.AwayFromZero),
                                              aktualizuj)
                End If

                ' Counted once per matched employment after all its codes are tested, so a matched
                ' row with every value empty still adds one.
                pocetSpracovanychRiadkov += 1

            End If

        Next

        ' Reached only when the loop completes; the count passed is the matched-row total, not the
        ' number of sheet rows read.
        KoniecLogSubor(pocetSpracovanychRiadkov, False)
        ' Shown after KoniecLogSubor has closed the log with its count.
        ukazLogovySubor()

    End Sub

    ''' <summary>
    ''' Tells whether a locked tPamMzdyVypocet record exists for the application's current period;
    ''' XlsImportStravne calls it with its own uow before reading any row.
    ''' </summary>
    Private Function JeUzavierkaMesiaca(ByVal uow As UnitOfWorkSelneRix) As Boolean

        Dim je As Boolean = False
        ' Looks for a record whose Mesiac equals ROT.Obdobie, whose Rok equals the application
        ' year as an integer, and whose Uzamknute is True; an unlocked record for the same month
        ' does not count.
        Dim mzdyVypocet As tPamMzdyVypocet = uow.FindObject(Of tPamMzdyVypocet)(CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.Uzamknute)}=?", uow.AplikaciaData.ROT.Obdobie, uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, True))
        ' The existence of a record alone decides the result; none of the found record's fields
        ' are read.
        If mzdyVypocet IsNot Nothing Then je = True

        Return je

    End Function

#End Region

End Class
End Namespace
