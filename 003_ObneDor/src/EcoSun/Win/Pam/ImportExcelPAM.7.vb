' Imports per-employee amounts from an Excel sheet into deviation records. There are two variants
' that share one pipeline but read different column sets. Each method takes its sheet settings and
' column locations from the XML configuration in xDoc, under its own node. It checks the month
' lock through JeUzavierkaMesiaca before touching any row, then walks a fixed block of sheet rows.
' For every row whose cleaned employment number matches a tPamPracovnyPomer, each configured
' column with a nonzero value becomes one ZapisZaznamDoOdchylok call carrying a code string, the
' rounded amount and a second figure taken from a companion column or a default. The log file is
' prepared first, gets a line for each unmatched employment number, and is closed and shown after
' the loop, while the splash window tracks progress.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Friend Class ImportExcelPAM
    Inherits ImportExcel

    ''' <summary>
    ''' Premie variant: reads the employment number, fifteen amount columns and one companion
    ''' column, Odch4173Q. Only code 4173 receives a second figure from that companion column; every
    ''' other code is written with 0 as its second figure.
    ''' </summary>
    Private Sub XlsImportPremie(openFileDialog As OpenFileDialog)
        ' Otazocka receives the dialog and the import name. A False result ends the import before
        ' the log is prepared or any sheet is opened.
        If Not Otazocka(openFileDialog, "PamPremie") Then Return
        ' The log is prepared before any row is read, so that zapisLogovyRiadok inside the loop
        ' has a target. KoniecLogSubor and ukazLogovySubor close and show it after the loop.
        PripravLogSubor()

        Dim pocetZaznamov As Integer = 0

        ' Every setting for this import sits under this node of xDoc, and the column locations sit
        ' one level deeper under Stlpce/. Renaming the node in the configuration therefore means
        ' changing both paths here.
        Dim nodePom As String = "ImportXLS/PamPremie/"
        Dim nodeStlpce As String = $"{nodePom}Stlpce/"

        ' SetSheet selects the worksheet using the same node. When it returns False, none of the
        ' settings, lookups or writes below run.
        If Not SetSheet(openFileDialog, nodePom, False) Then Return

        ' CInt throws on a non-numeric configuration value, so a bad MaxPocetZaznamov or
        ' PrvyRiadokDat stops the import before any row is touched. MaxPocetZaznamov is a count of
        ' rows, not the number of the last row.
        Dim maxPocetZaznamov As Integer = CInt(GetNodeValue(xDoc, nodePom, "MaxPocetZaznamov"))
        Dim prvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, nodePom, "PrvyRiadokDat"))

        ' Each of these values is a column reference passed straight to GetCellValue for every
        ' row. The Q column supplies the second figure for code 4173 rather than an amount of its
        ' own.
        Dim sCislo_PP As String = GetNodeValue(xDoc, nodeStlpce, "CisloPP")
        Dim sOdch011 As String = GetNodeValue(xDoc, nodeStlpce, "Odch011")
        Dim sOdch413 As String = GetNodeValue(xDoc, nodeStlpce, "Odch413")
        Dim sOdch4173 As String = GetNodeValue(xDoc, nodeStlpce, "Odch4173")
        Dim sOdch4173Q As String = GetNodeValue(xDoc, nodeStlpce, "Odch4173Q")
        Dim sOdch33186 As String = GetNodeValue(xDoc, nodeStlpce, "Odch33186")
        Dim sOdch33187 As String = GetNodeValue(xDoc, nodeStlpce, "Odch33187")
        Dim sOdch33196 As String = GetNodeValue(xDoc, nodeStlpce, "Odch33196")
        Dim sOdch33197 As String = GetNodeValue(xDoc, nodeStlpce, "Odch33197")
        Dim sOdch33206 As String = GetNodeValue(xDoc, nodeStlpce, "Odch33206")
        Dim sOdch33207 As String = GetNodeValue(xDoc, nodeStlpce, "Odch33207")
        Dim sOdch33216 As String = GetNodeValue(xDoc, nodeStlpce, "Odch33216")
        Dim sOdch33217 As String = GetNodeValue(xDoc, nodeStlpce, "Odch33217")
        Dim sOdch33226 As String = GetNodeValue(xDoc, nodeStlpce, "Odch33226")
        Dim sOdch33227 As String = GetNodeValue(xDoc, nodeStlpce, "Odch33227")
        Dim sOdch33236 As String = GetNodeValue(xDoc, nodeStlpce, "Odch33236")
        Dim sOdch33237 As String = GetNodeValue(xDoc, nodeStlpce, "Odch33237")
        ' WriteLog is switched off on this unit of work. The same UOW serves the lock check, every
        ' employee lookup and every ZapisZaznamDoOdchylok call, so all records of one run go
        ' through it.
        Dim UOW As New UnitOfWorkEcoSun(oAplikaciaData) With {.WriteLog = False}
        With UOW
            ' When the period is locked, the user gets a warning naming the period and the year,
            ' and the import ends before the splash is initialised or any row is read.
            If JeUzavierkaMesiaca(UOW) Then
                Info.Vystraha(New String() {$"Účotvné obdobie {.AplikaciaData.ROT.Obdobie.ToString} / {.AplikaciaData.ROT.AppRok.Rok} je uzamknuté. Nie je možné importovať údaje."})
                Return
            End If

            ' The flag handed to every ZapisZaznamDoOdchylok call is the negation of
            ' IbaAktualizuj: when IbaAktualizuj is True, each call receives False, and the
            ' reverse.
            Dim jeAktualizuj As Boolean = Not IbaAktualizuj

            Dim cisloPPRiadka As String
            Dim sOdch011Riadka As String
            Dim sOdch413Riadka As String
            Dim sOdch4173Riadka As String
            Dim sOdch4173QRiadka As String
            Dim sOdch33186Riadka As String
            Dim sOdch33187Riadka As String
            Dim sOdch33196Riadka As String
            Dim sOdch33197Riadka As String
            Dim sOdch33206Riadka As String
            Dim sOdch33207Riadka As String
            Dim sOdch33216Riadka As String
            Dim sOdch33217Riadka As String
            Dim sOdch33226Riadka As String
            Dim sOdch33227Riadka As String
            Dim sOdch33236Riadka As String
            Dim sOdch33237Riadka As String

            ' The rounded amounts are declared once outside the loop and reused. Each one is
            ' assigned just before its own write, so a value from an earlier row never reaches a
            ' later call.
            Dim d_011 As Decimal
            Dim d_413 As Decimal
            Dim d_4173 As Decimal
            Dim d_33186 As Decimal
            Dim d_33187 As Decimal
            Dim d_33196 As Decimal
            Dim d_33197 As Decimal
            Dim d_33206 As Decimal
            Dim d_33207 As Decimal
            Dim d_33216 As Decimal
            Dim d_33217 As Decimal
            Dim d_33226 As Decimal
            Dim d_33227 As Decimal
            Dim d_33236 As Decimal
            Dim d_33237 As Decimal

            ' decPUjV is recomputed for every row before the lookup and is used only as the second
            ' figure for code 4173.
            Dim decPUjV As Decimal

            ' The splash maximum is the configured row count, while SplashUpdate below passes the
            ' sheet row number as its position.
            AplikaciaWin.SplashInit(maxPocetZaznamov, "Import dát z Excelu", "PamPremie", String.Empty, True, False)
            ' The loop covers exactly maxPocetZaznamov sheet rows starting at prvyRiadokDat. For
            ' example, with PrvyRiadokDat 2 and MaxPocetZaznamov 100 it reads rows 2 to 101. Blank
            ' rows in between do not end the loop early; they are only skipped.
            For row As Integer = prvyRiadokDat To maxPocetZaznamov + prvyRiadokDat - 1
                ' Retazce.IbaCisla is applied to the employment number cell before the lookup, so
                ' the Cislo searched is the cleaned text. A cell left with nothing after cleaning
                ' counts as an empty row.
                cisloPPRiadka = Retazce.IbaCisla(GetCellValue(sheet, row, sCislo_PP))
                ' Rows without an employment number are skipped silently: they get no log line and
                ' no splash update, and they do not count in pocetZaznamov.
                If String.IsNullOrEmpty(cisloPPRiadka) Then
                    Continue For
                End If
                ' All cells are read as text first. The numeric conversion happens only in the
                ' checks below, where an empty string short-circuits before GetCDec is called.
                sOdch011Riadka = GetCellValue(sheet, row, sOdch011)
                sOdch413Riadka = GetCellValue(sheet, row, sOdch413)
                sOdch4173Riadka = GetCellValue(sheet, row, sOdch4173)
                sOdch4173QRiadka = GetCellValue(sheet, row, sOdch4173Q)
                sOdch33186Riadka = GetCellValue(sheet, row, sOdch33186)
                sOdch33187Riadka = GetCellValue(sheet, row, sOdch33187)
                sOdch33196Riadka = GetCellValue(sheet, row, sOdch33196)
                sOdch33197Riadka = GetCellValue(sheet, row, sOdch33197)
                sOdch33206Riadka = GetCellValue(sheet, row, sOdch33206)
                sOdch33207Riadka = GetCellValue(sheet, row, sOdch33207)
                sOdch33216Riadka = GetCellValue(sheet, row, sOdch33216)
                sOdch33217Riadka = GetCellValue(sheet, row, sOdch33217)
                sOdch33226Riadka = GetCellValue(sheet, row, sOdch33226)
                sOdch33227Riadka = GetCellValue(sheet, row, sOdch33227)
                sOdch33236Riadka = GetCellValue(sheet, row, sOdch33236)
                sOdch33237Riadka = GetCellValue(sheet, row, sOdch33237)

                ' The splash shows the current employment number before the lookup, so rows whose
                ' employee is missing still advance the progress display.
                AplikaciaWin.SplashUpdate($"Cislo PP: {cisloPPRiadka}", String.Empty, row, False)

                ' An empty or zero Q cell falls back to 4; otherwise the value is rounded to two
                ' decimals. For example, a cell of 2.345 becomes 2.35 with AwayFromZero rounding,
                ' and a cell of 0 gives 4. This runs even when the lookup below finds no employee.
                If Not String.IsNullOrEmpty(sOdch4173QRiadka) AndAlso GetCDec(sOdch4173QRiadka) <> 0 Then
                    decPUjV = Math.Round(GetCDec(sOdch4173QRiadka), 2, MidpointRounding.AwayFromZero)
                Else
                    decPUjV = 4
                End If
                ' The cleaned number is bound as a parameter of the criterion rather than pasted
                ' into the criteria text, so characters in the cell cannot change the expression.
                Dim p = .FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", cisloPPRiadka))
                ' An unknown employment number only produces a log line with the sheet row and the
                ' number. No deviation is written for that row, it is not counted, and the loop
                ' carries on.
                If p Is Nothing Then
                    zapisLogovyRiadok($"&CNa riadku {row}. Zamestnanec s číslom PP {cisloPPRiadka} nie je zadaný v pracovných pomeroch.")
                Else
                    ' Every column follows the same pattern. A cell is skipped when empty or when
                    ' it converts to zero; otherwise it is rounded to two decimals away from zero
                    ' and written under its code. Only zero is filtered, so negatives are written
                    ' as well: 150.005 becomes 150.01 and -150.005 becomes -150.01.
                    If Not String.IsNullOrEmpty(sOdch011Riadka) AndAlso GetCDec(sOdch011Riadka) <> 0 Then
                        d_011 = Math.Round(GetCDec(sOdch011Riadka), 2, MidpointRounding.AwayFromZero)
                        ' The code is a string literal, so leading zeros such as in 011 reach
                        ' ZapisZaznamDoOdchylok exactly as written.
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "011",
                                              d_011, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch413Riadka) AndAlso GetCDec(sOdch413Riadka) <> 0 Then
                        d_413 = Math.Round(GetCDec(sOdch413Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "413",
                                              d_413, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch4173Riadka) AndAlso GetCDec(sOdch4173Riadka) <> 0 Then
                        d_4173 = Math.Round(GetCDec(sOdch4173Riadka), 2, MidpointRounding.AwayFromZero)
                        ' 4173 is the only code in this method written with a nonzero second
                        ' figure, the decPUjV value taken from the Q column or its default of 4.
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "4173",
                                              d_4173, decPUjV, jeAktualizuj)
                    End If
                    ' The 33xxx codes are written one by one in the order of their columns, each
                    ' with 0 as its second figure and the same skip and rounding rules.
                    If Not String.IsNullOrEmpty(sOdch33186Riadka) AndAlso GetCDec(sOdch33186Riadka) <> 0 Then
                        d_33186 = Math.Round(GetCDec(sOdch33186Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "33186",
                                              d_33186, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch33187Riadka) AndAlso GetCDec(sOdch33187Riadka) <> 0 Then
                        d_33187 = Math.Round(GetCDec(sOdch33187Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "33187",
                                              d_33187, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch33196Riadka) AndAlso GetCDec(sOdch33196Riadka) <> 0 Then
                        d_33196 = Math.Round(GetCDec(sOdch33196Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "33196",
                                              d_33196, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch33197Riadka) AndAlso GetCDec(sOdch33197Riadka) <> 0 Then
                        d_33197 = Math.Round(GetCDec(sOdch33197Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "33197",
                                              d_33197, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch33206Riadka) AndAlso GetCDec(sOdch33206Riadka) <> 0 Then
                        d_33206 = Math.Round(GetCDec(sOdch33206Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "33206",
                                              d_33206, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch33207Riadka) AndAlso GetCDec(sOdch33207Riadka) <> 0 Then
                        d_33207 = Math.Round(GetCDec(sOdch33207Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "33207",
                                              d_33207, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch33216Riadka) AndAlso GetCDec(sOdch33216Riadka) <> 0 Then
                        d_33216 = Math.Round(GetCDec(sOdch33216Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "33216",
                                              d_33216, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch33217Riadka) AndAlso GetCDec(sOdch33217Riadka) <> 0 Then
                        d_33217 = Math.Round(GetCDec(sOdch33217Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "33217",
                                              d_33217, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch33226Riadka) AndAlso GetCDec(sOdch33226Riadka) <> 0 Then
                        d_33226 = Math.Round(GetCDec(sOdch33226Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "33226",
                                              d_33226, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch33227Riadka) AndAlso GetCDec(sOdch33227Riadka) <> 0 Then
                        d_33227 = Math.Round(GetCDec(sOdch33227Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "33227",
                                              d_33227, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch33236Riadka) AndAlso GetCDec(sOdch33236Riadka) <> 0 Then
                        d_33236 = Math.Round(GetCDec(sOdch33236Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "33236",
                                              d_33236, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch33237Riadka) AndAlso GetCDec(sOdch33237Riadka) <> 0 Then
                        d_33237 = Math.Round(GetCDec(sOdch33237Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "33237",
                                              d_33237, 0D, jeAktualizuj)
                    End If

                    ' The counter rises once for each row whose employee was found, even when
                    ' every amount on that row was empty or zero and nothing was written. The
                    ' total in the log is therefore a count of matched rows, not of records.
                    pocetZaznamov += 1
                End If
            Next
            ' KoniecLogSubor receives that matched-row count, and ukazLogovySubor then shows the
            ' finished log to the user.
            KoniecLogSubor(pocetZaznamov, False)
            ukazLogovySubor()
        End With
    End Sub

    ''' <summary>
    ''' Odmeny variant of the same pipeline, with a larger column set. It reads twenty-four amount
    ''' columns, seven Q columns that each pair with one amount code, and one Sadzba column for code
    ''' 20115.
    ''' </summary>
    Private Sub XlsImportOdmeny(openFileDialog As OpenFileDialog)
        ' As in the Premie import, a False answer from Otazocka stops everything before the log is
        ' prepared.
        If Not Otazocka(openFileDialog, "PamOdmeny") Then Return
        PripravLogSubor()

        Dim pocetZaznamov As Integer = 0

        ' The layout matches the Premie import but sits under its own PamOdmeny node, so the two
        ' imports can point at different sheets, row ranges and columns.
        Dim nodePom As String = "ImportXLS/PamOdmeny/"
        Dim nodeStlpce As String = $"{nodePom}Stlpce/"

        If Not SetSheet(openFileDialog, nodePom, False) Then Return

        ' CInt throws on a non-numeric setting here too, before any row is read.
        Dim maxPocetZaznamov As Integer = CInt(GetNodeValue(xDoc, nodePom, "MaxPocetZaznamov"))
        Dim prvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, nodePom, "PrvyRiadokDat"))

        Dim sCislo_PP As String = GetNodeValue(xDoc, nodeStlpce, "CisloPP")
        ' The columns come in pairs. A plain name holds an amount, and the same name with Q holds
        ' its second figure; Odch20115Sadzba plays that role for Odch20115.
        Dim sOdch186 As String = GetNodeValue(xDoc, nodeStlpce, "Odch186")
        Dim sOdch3500 As String = GetNodeValue(xDoc, nodeStlpce, "Odch3500")
        Dim sOdch3186 As String = GetNodeValue(xDoc, nodeStlpce, "Odch3186")
        Dim sOdch4186 As String = GetNodeValue(xDoc, nodeStlpce, "Odch4186")
        Dim sOdch4173 As String = GetNodeValue(xDoc, nodeStlpce, "Odch4173")
        Dim sOdch4173Q As String = GetNodeValue(xDoc, nodeStlpce, "Odch4173Q")
        Dim sOdch173 As String = GetNodeValue(xDoc, nodeStlpce, "Odch173")
        Dim sOdch173Q As String = GetNodeValue(xDoc, nodeStlpce, "Odch173Q")
        Dim sOdch3173 As String = GetNodeValue(xDoc, nodeStlpce, "Odch3173")
        Dim sOdch3173Q As String = GetNodeValue(xDoc, nodeStlpce, "Odch3173Q")
        Dim sOdch3273 As String = GetNodeValue(xDoc, nodeStlpce, "Odch3273")
        Dim sOdch3273Q As String = GetNodeValue(xDoc, nodeStlpce, "Odch3273Q")
        Dim sOdch313 As String = GetNodeValue(xDoc, nodeStlpce, "Odch313")
        Dim sOdch20115 As String = GetNodeValue(xDoc, nodeStlpce, "Odch20115")
        Dim sOdch20115Sadzba As String = GetNodeValue(xDoc, nodeStlpce, "Odch20115Sadzba")
        Dim sOdch22115 As String = GetNodeValue(xDoc, nodeStlpce, "Odch22115")
        Dim sOdch007 As String = GetNodeValue(xDoc, nodeStlpce, "Odch007")
        Dim sOdch008 As String = GetNodeValue(xDoc, nodeStlpce, "Odch008")
        Dim sOdch3311 As String = GetNodeValue(xDoc, nodeStlpce, "Odch3311")
        Dim sOdch3312 As String = GetNodeValue(xDoc, nodeStlpce, "Odch3312")
        Dim sOdch3412 As String = GetNodeValue(xDoc, nodeStlpce, "Odch3412")
        Dim sOdch3413 As String = GetNodeValue(xDoc, nodeStlpce, "Odch3413")
        Dim sOdch3414 As String = GetNodeValue(xDoc, nodeStlpce, "Odch3414")
        Dim sOdch3411 As String = GetNodeValue(xDoc, nodeStlpce, "Odch3411")
        Dim sOdch3313 As String = GetNodeValue(xDoc, nodeStlpce, "Odch3313")
        Dim sOdch34011 As String = GetNodeValue(xDoc, nodeStlpce, "Odch34011")
        Dim sOdch5173 As String = GetNodeValue(xDoc, nodeStlpce, "Odch5173")
        Dim sOdch5173Q As String = GetNodeValue(xDoc, nodeStlpce, "Odch5173Q")
        Dim sOdch6173 As String = GetNodeValue(xDoc, nodeStlpce, "Odch6173")
        Dim sOdch6173Q As String = GetNodeValue(xDoc, nodeStlpce, "Odch6173Q")
        Dim sOdch6273 As String = GetNodeValue(xDoc, nodeStlpce, "Odch6273")
        Dim sOdch6273Q As String = GetNodeValue(xDoc, nodeStlpce, "Odch6273Q")
        ' WriteLog is off, and this one unit of work carries the lock check, the lookups and every
        ' write of the run, as in the Premie import.
        Dim UOW As New UnitOfWorkEcoSun(oAplikaciaData) With {.WriteLog = False}
        With UOW
            ' A locked period ends the import with a warning before the splash starts, leaving
            ' every row untouched.
            If JeUzavierkaMesiaca(UOW) Then
                Info.Vystraha(New String() {$"Účotvné obdobie {.AplikaciaData.ROT.Obdobie.ToString} / {.AplikaciaData.ROT.AppRok.Rok} je uzamknuté. Nie je možné importovať údaje."})
                Return
            End If

            ' Here the splash starts right after the lock check and before the flag is computed.
            ' The flag is the same negation of IbaAktualizuj as in the Premie import.
            AplikaciaWin.SplashInit(maxPocetZaznamov, "Import dát z Excelu", "PamOdmeny", String.Empty, True, False)
            Dim jeAktualizuj As Boolean = Not IbaAktualizuj

            Dim cisloPPRiadka As String
            Dim sOdch186Riadka As String
            Dim sOdch3500Riadka As String
            Dim sOdch3186Riadka As String
            Dim sOdch4186Riadka As String
            Dim sOdch4173Riadka As String
            Dim sOdch4173QRiadka As String
            Dim sOdch173Riadka As String
            Dim sOdch173QRiadka As String
            Dim sOdch3173Riadka As String
            Dim sOdch3173QRiadka As String
            Dim sOdch3273Riadka As String
            Dim sOdch3273QRiadka As String
            Dim sOdch313Riadka As String
            Dim sOdch20115Riadka As String
            Dim sOdch20115SadzbaRiadka As String
            Dim sOdch22115Riadka As String
            Dim sOdch007Riadka As String
            Dim sOdch008Riadka As String
            Dim sOdch3311Riadka As String
            Dim sOdch3312Riadka As String
            Dim sOdch3412Riadka As String
            Dim sOdch3413Riadka As String
            Dim sOdch3414Riadka As String
            Dim sOdch3411Riadka As String
            Dim sOdch3313Riadka As String
            Dim sOdch34011Riadka As String
            Dim sOdch5173Riadka As String
            Dim sOdch5173QRiadka As String
            Dim sOdch6173Riadka As String
            Dim sOdch6173QRiadka As String
            Dim sOdch6273Riadka As String
            Dim sOdch6273QRiadka As String

            ' The amount variables are reused across rows, and each is assigned just before its
            ' own write.
            Dim d_186 As Decimal
            Dim d_3500 As Decimal
            Dim d_3186 As Decimal
            Dim d_4186 As Decimal
            Dim d_4173 As Decimal
            Dim d_173 As Decimal
            Dim d_3173 As Decimal
            Dim d_3273 As Decimal
            Dim d_313 As Decimal
            Dim d_20115 As Decimal
            Dim d_22115 As Decimal
            Dim d_007 As Decimal
            Dim d_008 As Decimal
            Dim d_3311 As Decimal
            Dim d_3312 As Decimal
            Dim d_3412 As Decimal
            Dim d_3413 As Decimal
            Dim d_3414 As Decimal
            Dim d_3411 As Decimal
            Dim d_3313 As Decimal
            Dim d_34011 As Decimal
            Dim d_5173 As Decimal
            Dim d_6173 As Decimal
            Dim d_6273 As Decimal

            ' These second figures are recomputed on every row, one per paired code: dSadzbaP02
            ' for 173, decPUjV for 4173, dSadzba3173 for 3173, dSadzbaP06 for 3273, decP313 for
            ' 5173, decP6173 for 6173, decP6273 for 6273 and dSadzba20115 for 20115.
            Dim dSadzbaP02 As Decimal
            Dim dSadzba3173 As Decimal
            Dim dSadzbaP06 As Decimal
            Dim dSadzba20115 As Decimal
            Dim decPUjV As Decimal
            ' The initial 0 is never read, because both values are overwritten on every row before
            ' they are used.
            Dim decP6173 As Decimal = 0
            Dim decP6273 As Decimal = 0
            ' Like the Premie loop, this one visits exactly maxPocetZaznamov rows from
            ' prvyRiadokDat on and skips rows with no employment number without logging or
            ' counting them.
            For row As Integer = prvyRiadokDat To maxPocetZaznamov + prvyRiadokDat - 1
                cisloPPRiadka = Retazce.IbaCisla(GetCellValue(sheet, row, sCislo_PP))
                If String.IsNullOrEmpty(cisloPPRiadka) Then
                    Continue For
                End If
                ' The order in which cells are read here has no effect; the order of the writes
                ' below is fixed separately.
                sOdch186Riadka = GetCellValue(sheet, row, sOdch186)
                sOdch3500Riadka = GetCellValue(sheet, row, sOdch3500)
                sOdch3186Riadka = GetCellValue(sheet, row, sOdch3186)
                sOdch4186Riadka = GetCellValue(sheet, row, sOdch4186)
                sOdch173Riadka = GetCellValue(sheet, row, sOdch173)
                sOdch173QRiadka = GetCellValue(sheet, row, sOdch173Q)
                sOdch4173Riadka = GetCellValue(sheet, row, sOdch4173)
                sOdch4173QRiadka = GetCellValue(sheet, row, sOdch4173Q)
                sOdch3173Riadka = GetCellValue(sheet, row, sOdch3173)
                sOdch3173QRiadka = GetCellValue(sheet, row, sOdch3173Q)
                sOdch3273Riadka = GetCellValue(sheet, row, sOdch3273)
                sOdch3273QRiadka = GetCellValue(sheet, row, sOdch3273Q)
                sOdch313Riadka = GetCellValue(sheet, row, sOdch313)
                sOdch20115Riadka = GetCellValue(sheet, row, sOdch20115)
                sOdch22115Riadka = GetCellValue(sheet, row, sOdch22115)
                sOdch20115SadzbaRiadka = GetCellValue(sheet, row, sOdch20115Sadzba)
                sOdch007Riadka = GetCellValue(sheet, row, sOdch007)
                sOdch008Riadka = GetCellValue(sheet, row, sOdch008)
                sOdch3311Riadka = GetCellValue(sheet, row, sOdch3311)
                sOdch3312Riadka = GetCellValue(sheet, row, sOdch3312)
                sOdch3412Riadka = GetCellValue(sheet, row, sOdch3412)
                sOdch3413Riadka = GetCellValue(sheet, row, sOdch3413)
                sOdch3414Riadka = GetCellValue(sheet, row, sOdch3414)
                sOdch3411Riadka = GetCellValue(sheet, row, sOdch3411)
                sOdch3313Riadka = GetCellValue(sheet, row, sOdch3313)
                sOdch34011Riadka = GetCellValue(sheet, row, sOdch34011)
                sOdch5173Riadka = GetCellValue(sheet, row, sOdch5173)
                sOdch5173QRiadka = GetCellValue(sheet, row, sOdch5173Q)
                sOdch6173Riadka = GetCellValue(sheet, row, sOdch6173)
                sOdch6173QRiadka = GetCellValue(sheet, row, sOdch6173Q)
                sOdch6273Riadka = GetCellValue(sheet, row, sOdch6273)
                sOdch6273QRiadka = GetCellValue(sheet, row, sOdch6273Q)

                AplikaciaWin.SplashUpdate($"Cislo PP: {cisloPPRiadka}", String.Empty, row, False)

                ' Defaults differ by code. An empty or zero Q cell gives 4 for 173, 4173, 3173,
                ' 3273 and 5173, gives 2 for 6173 and 6273, and gives 0 for the 20115 rate. For
                ' example, a 173Q cell of 3.5 gives 3.5, while a blank one gives 4.
                If Not String.IsNullOrEmpty(sOdch173QRiadka) AndAlso GetCDec(sOdch173QRiadka) <> 0 Then
                    dSadzbaP02 = Math.Round(GetCDec(sOdch173QRiadka), 2, MidpointRounding.AwayFromZero)
                Else
                    dSadzbaP02 = 4
                End If
                If Not String.IsNullOrEmpty(sOdch4173QRiadka) AndAlso GetCDec(sOdch4173QRiadka) <> 0 Then
                    decPUjV = Math.Round(GetCDec(sOdch4173QRiadka), 2, MidpointRounding.AwayFromZero)
                Else
                    decPUjV = 4
                End If
                If Not String.IsNullOrEmpty(sOdch3173QRiadka) AndAlso GetCDec(sOdch3173QRiadka) <> 0 Then
                    dSadzba3173 = Math.Round(GetCDec(sOdch3173QRiadka), 2, MidpointRounding.AwayFromZero)
                Else
                    dSadzba3173 = 4
                End If
                If Not String.IsNullOrEmpty(sOdch3273QRiadka) AndAlso GetCDec(sOdch3273QRiadka) <> 0 Then
                    dSadzbaP06 = Math.Round(GetCDec(sOdch3273QRiadka), 2, MidpointRounding.AwayFromZero)
                Else
                    dSadzbaP06 = 4
                End If
                ' decP313 is fed from the 5173Q column and is passed with code 5173, not with 313,
                ' which is written with 0.
                Dim decP313 As Decimal
                If Not String.IsNullOrEmpty(sOdch5173QRiadka) AndAlso GetCDec(sOdch5173QRiadka) <> 0 Then
                    decP313 = Math.Round(GetCDec(sOdch5173QRiadka), 2, MidpointRounding.AwayFromZero)
                Else
                    decP313 = 4
                End If
                ' Unlike the codes above, 6173 and 6273 fall back to 2 when their Q cell is empty
                ' or zero.
                If Not String.IsNullOrEmpty(sOdch6173QRiadka) AndAlso GetCDec(sOdch6173QRiadka) <> 0 Then
                    decP6173 = Math.Round(GetCDec(sOdch6173QRiadka), 2, MidpointRounding.AwayFromZero)
                Else
                    decP6173 = 2
                End If
                If Not String.IsNullOrEmpty(sOdch6273QRiadka) AndAlso GetCDec(sOdch6273QRiadka) <> 0 Then
                    decP6273 = Math.Round(GetCDec(sOdch6273QRiadka), 2, MidpointRounding.AwayFromZero)
                Else
                    decP6273 = 2
                End If
                ' The 20115 rate falls back to 0 instead of a default figure, so 20115 is written
                ' with 0 as its second value when the Sadzba cell is blank or zero.
                If Not String.IsNullOrEmpty(sOdch20115SadzbaRiadka) AndAlso GetCDec(sOdch20115SadzbaRiadka) <> 0 Then
                    dSadzba20115 = Math.Round(GetCDec(sOdch20115SadzbaRiadka), 2, MidpointRounding.AwayFromZero)
                Else
                    dSadzba20115 = 0
                End If

                ' The lookup and the log line for an unknown employment number work as in the
                ' Premie import, and all rates above are already computed before it.
                Dim p = .FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", cisloPPRiadka))
                If p Is Nothing Then
                    zapisLogovyRiadok($"&CNa riadku {row}. Zamestnanec s číslom PP {cisloPPRiadka} nie je zadaný v pracovných pomeroch.")
                Else
                    ' Writes run in a fixed order that differs from the order in which the cells
                    ' were read. First come 186, 3500, 3186 and 4186, then the paired codes 173,
                    ' 5173, 6173, 6273, 3173, 3273 and 4173, then the unpaired ones. Each uses the
                    ' empty-or-zero skip and two-decimal AwayFromZero rounding.
                    If Not String.IsNullOrEmpty(sOdch186Riadka) AndAlso GetCDec(sOdch186Riadka) <> 0 Then
                        d_186 = Math.Round(GetCDec(sOdch186Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "186",
                                              d_186, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch3500Riadka) AndAlso GetCDec(sOdch3500Riadka) <> 0 Then
                        d_3500 = Math.Round(GetCDec(sOdch3500Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "3500",
                                              d_3500, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch3186Riadka) AndAlso GetCDec(sOdch3186Riadka) <> 0 Then
                        d_3186 = Math.Round(GetCDec(sOdch3186Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "3186",
                                              d_3186, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch4186Riadka) AndAlso GetCDec(sOdch4186Riadka) <> 0 Then
                        d_4186 = Math.Round(GetCDec(sOdch4186Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "4186",
                                              d_4186, 0D, jeAktualizuj)
                    End If
                    ' 173 takes dSadzbaP02 from the 173Q column. For example, a 173 amount of 10
                    ' with a blank Q cell writes 10 with a second figure of 4.
                    If Not String.IsNullOrEmpty(sOdch173Riadka) AndAlso GetCDec(sOdch173Riadka) <> 0 Then
                        d_173 = Math.Round(GetCDec(sOdch173Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "173",
                                              d_173, dSadzbaP02, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch5173Riadka) AndAlso GetCDec(sOdch5173Riadka) <> 0 Then
                        d_5173 = Math.Round(GetCDec(sOdch5173Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "5173",
                                              d_5173, decP313, jeAktualizuj)
                    End If
                    ' A 6173 amount of 25.5 with an empty 6173Q cell is written as 25.5 with a
                    ' second figure of 2.
                    If Not String.IsNullOrEmpty(sOdch6173Riadka) AndAlso GetCDec(sOdch6173Riadka) <> 0 Then
                        d_6173 = Math.Round(GetCDec(sOdch6173Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "6173",
                                              d_6173, decP6173, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch6273Riadka) AndAlso GetCDec(sOdch6273Riadka) <> 0 Then
                        d_6273 = Math.Round(GetCDec(sOdch6273Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "6273",
                                              d_6273, decP6273, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch3173Riadka) AndAlso GetCDec(sOdch3173Riadka) <> 0 Then
                        d_3173 = Math.Round(GetCDec(sOdch3173Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "3173",
                                              d_3173, dSadzba3173, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch3273Riadka) AndAlso GetCDec(sOdch3273Riadka) <> 0 Then
                        d_3273 = Math.Round(GetCDec(sOdch3273Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "3273",
                                              d_3273, dSadzbaP06, jeAktualizuj)
                    End If
                    ' 4173 is written with decPUjV, which comes from the 4173Q column or falls
                    ' back to 4.
                    If Not String.IsNullOrEmpty(sOdch4173Riadka) AndAlso GetCDec(sOdch4173Riadka) <> 0 Then
                        d_4173 = Math.Round(GetCDec(sOdch4173Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "4173",
                                              d_4173, decPUjV, jeAktualizuj)
                    End If
                    ' From here on the codes are written with 0 as the second figure, except
                    ' 20115, which uses its Sadzba column. 007 and 008 keep their leading zeros
                    ' because they are string codes.
                    If Not String.IsNullOrEmpty(sOdch007Riadka) AndAlso GetCDec(sOdch007Riadka) <> 0 Then
                        d_007 = Math.Round(GetCDec(sOdch007Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "007",
                                              d_007, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch008Riadka) AndAlso GetCDec(sOdch008Riadka) <> 0 Then
                        d_008 = Math.Round(GetCDec(sOdch008Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "008",
                                              d_008, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch313Riadka) AndAlso GetCDec(sOdch313Riadka) <> 0 Then
                        d_313 = Math.Round(GetCDec(sOdch313Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "313",
                                              d_313, 0D, jeAktualizuj)
                    End If
                    ' 20115 is the only unpaired-looking amount whose second figure comes from its
                    ' own Sadzba column instead of a Q column.
                    If Not String.IsNullOrEmpty(sOdch20115Riadka) AndAlso GetCDec(sOdch20115Riadka) <> 0 Then
                        d_20115 = Math.Round(GetCDec(sOdch20115Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "20115",
                                              d_20115, dSadzba20115, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch22115Riadka) AndAlso GetCDec(sOdch22115Riadka) <> 0 Then
                        d_22115 = Math.Round(GetCDec(sOdch22115Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "22115",
                                              d_22115, 0D, jeAktualizuj)
                    End If
                    ' The 33xx and 34xx codes follow the same pattern with no companion column, so
                    ' each is written with 0 as its second figure.
                    If Not String.IsNullOrEmpty(sOdch3311Riadka) AndAlso GetCDec(sOdch3311Riadka) <> 0 Then
                        d_3311 = Math.Round(GetCDec(sOdch3311Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "3311",
                                              d_3311, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch3312Riadka) AndAlso GetCDec(sOdch3312Riadka) <> 0 Then
                        d_3312 = Math.Round(GetCDec(sOdch3312Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "3312",
                                              d_3312, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch3412Riadka) AndAlso GetCDec(sOdch3412Riadka) <> 0 Then
                        d_3412 = Math.Round(GetCDec(sOdch3412Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "3412",
                                              d_3412, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch3413Riadka) AndAlso GetCDec(sOdch3413Riadka) <> 0 Then
                        d_3413 = Math.Round(GetCDec(sOdch3413Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "3413",
                                              d_3413, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch3414Riadka) AndAlso GetCDec(sOdch3414Riadka) <> 0 Then
                        d_3414 = Math.Round(GetCDec(sOdch3414Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "3414",
                                              d_3414, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch3411Riadka) AndAlso GetCDec(sOdch3411Riadka) <> 0 Then
                        d_3411 = Math.Round(GetCDec(sOdch3411Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "3411",
                                              d_3411, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch3313Riadka) AndAlso GetCDec(sOdch3313Riadka) <> 0 Then
                        d_3313 = Math.Round(GetCDec(sOdch3313Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "3313",
                                              d_3313, 0D, jeAktualizuj)
                    End If
                    If Not String.IsNullOrEmpty(sOdch34011Riadka) AndAlso GetCDec(sOdch34011Riadka) <> 0 Then
                        d_34011 = Math.Round(GetCDec(sOdch34011Riadka), 2, MidpointRounding.AwayFromZero)
                        ZapisZaznamDoOdchylok(UOW, p,
                                              "34011",
                                              d_34011, 0D, jeAktualizuj)
                    End If

                    ' As in the Premie import, this counts matched employees rather than written
                    ' records, including rows where every amount was empty or zero.
                    pocetZaznamov += 1
                End If
            Next
            ' The matched-row count closes the log, which is then shown, so unmatched employment
            ' numbers appear there alongside the total.
            KoniecLogSubor(pocetZaznamov, False)
            ukazLogovySubor()
        End With
    End Sub

End Class
End Namespace
