' Imports Excel sheets into the accounting data: the chart of accounts, journal entries, bank
' statement items, posting templates, depreciated and other assets, and asset movements.
' RozhodniImport picks one Import… routine by the requested type and then calls the base CleanUp.
' Most routines follow the same order: optionally confirm via Otazocka, open the log with
' PripravLogSubor, select the sheet with SetSheet, read MaxPocetZaznamov, PrvyRiadokDat and column
' letters from the xDoc settings under ImportXLS/<section>/Stlpce, then walk the rows. Each walk
' finds or creates persistent objects in a fresh UnitOfWorkEcoSun, usually committing per row.
' Each routine ends with KoniecLogSubor and ukazLogovySubor.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Win.Pu
    ''' <summary>
    ''' Adds the PU-specific import types to the shared ImportExcel workflow and relies on the base
    ''' class for sheet access (sheet, xDoc), cell and setting readers, logging and progress
    ''' display.
    ''' </summary>
    Friend Class ImportExcelPu
        Inherits ImportExcel

        ''' <summary>
        ''' lobjekt is kept by the base class as objekt. The bank-statement item import needs it to
        ''' be a tBankovyDoklad and does nothing when it is Nothing.
        ''' </summary>
        Public Sub New(ByVal lAplikaciaData As AplikaciaDataEcosun, ByVal lobjekt As XPObjectObneDor)
            MyBase.New(lAplikaciaData, lobjekt)
        End Sub

        ''' <summary>
        ''' Constructor for imports that are not bound to a parent object. The bank-statement item
        ''' import returns without doing anything when built this way, because objekt stays unset.
        ''' </summary>
        Public Sub New(ByVal lAplikaciaData As AplikaciaDataEcosun)
            MyBase.New(lAplikaciaData)
        End Sub

        ''' <summary>
        ''' Records the chosen type in nTypExcelImportu before dispatching, so base code can read
        ''' it. Types not handled here go to the base implementation together with sposobImportu,
        ''' which the local branches ignore. CleanUp runs after every branch, including after an
        ''' import that exited early.
        ''' </summary>
        Public Overrides Sub RozhodniImport(ByVal lTypExcelImportu As TypExcelImportu, ByVal sposobImportu As eSposobImportu)
            nTypExcelImportu = lTypExcelImportu
            Select Case lTypExcelImportu

                Case TypExcelImportu.XlsImportPuUctovnyRozvrh
                    ImportXlsUctovnyRozvrh(OpenFileDialog)

                Case TypExcelImportu.XlsImportHS
                    ' The cost-centre (HS) import is listed here but handled entirely by the base
                    ' class.
                    MyBase.ImportXlsHospodarskeStrediska(OpenFileDialog)

                Case TypExcelImportu.XlsImportPuUctovnyDennik
                    ImportXlsUctovnyDennik(OpenFileDialog)

                Case TypExcelImportu.XlsImportBankovyDokladPol
                    ImportXlsPolozkyBankovyDoklad(OpenFileDialog)

                Case TypExcelImportu.XlsImportPuPredkontacie
                    ImportXlsPredkontaciePU(OpenFileDialog)

                Case TypExcelImportu.XlsImportPuMajetokOdpisovany
                    ImportXlsMajetokOdpisovany(OpenFileDialog)

                Case TypExcelImportu.XlsImportPuMajetokOdpisovanyPohyby
                    ImportXlsMajetokOdpisovanyPohyby(OpenFileDialog)

                Case TypExcelImportu.XlsImportPuMajetokOstatny
                    ImportXlsMajetokOstatny(OpenFileDialog)

                ' Unknown or shared types fall back to the base dispatcher, so this override only
                ' widens the set of supported imports.
                Case Else
                    MyBase.RozhodniImport(lTypExcelImportu, sposobImportu)

            End Select

            ' Runs once after whichever import ran, whether it finished, skipped rows or returned
            ' early from inside.
            MyBase.CleanUp()
        End Sub

        ''' <summary>
        ''' Appends items read from the sheet to the bank document held in objekt. It works in that
        ''' object's own unit of work and never commits, so the new items are saved only when the
        ''' caller saves the document. With no parent object the whole routine is skipped.
        ''' </summary>
        Private Sub ImportXlsPolozkyBankovyDoklad(ByVal openFileDialog As OpenFileDialog)
            If objekt IsNot Nothing Then
                ' Otazocka gets the chance to stop the import before the log file is prepared; a
                ' False answer leaves no log behind.
                If Not Otazocka(openFileDialog, "BANKOVYDOKLADPOL") Then Return
                PripravLogSubor()

                Dim Pocitadlo As Integer = 0

                ' DirectCast throws if objekt is a different persistent type, so this import may
                ' only be started from a bank document.
                Dim bd As tBankovyDoklad = DirectCast(Me.objekt, tBankovyDoklad)

                Const sNodeHlavicka As String = "ImportXLS/BANKOVYDOKLADPOL/"
                Dim sNodeStlpce As String = $"{sNodeHlavicka}Stlpce/"

                ' SetSheet takes the section path so it can find the sheet settings under
                ' BANKOVYDOKLADPOL; on False nothing has been read yet and the routine ends after
                ' the log was prepared.
                If Not MyBase.SetSheet(openFileDialog, sNodeHlavicka, False) Then Exit Sub

                ' The loop runs from PrvyRiadokDat to PrvyRiadokDat + MaxPocetZaznamov inclusive.
                ' For example, 2 and 100 visit rows 2 to 102, which is 101 rows. CInt throws if
                ' either setting is not numeric.
                Dim MaxPocetZaznamov = CInt(GetNodeValue(xDoc, sNodeHlavicka, "MaxPocetZaznamov"))
                Dim PrvyRiadokDat = CInt(GetNodeValue(xDoc, sNodeHlavicka, "PrvyRiadokDat"))

                Dim colVS As String = GetNodeValue(xDoc, sNodeStlpce, "VS")
                Dim colCiastka As String = GetNodeValue(xDoc, sNodeStlpce, "Ciastka")
                Dim colCiastkaCM As String = GetNodeValue(xDoc, sNodeStlpce, "CiastkaCM")
                Dim colDatum As String = GetNodeValue(xDoc, sNodeStlpce, "Datum")
                Dim colPoznamka As String = GetNodeValue(xDoc, sNodeStlpce, "Poznamka")

                Dim rowVS As String = String.Empty
                Dim rowCiastka As String = String.Empty
                Dim rowSumaCM As String = String.Empty
                Dim rowDatum As String = String.Empty
                Dim rowPoznamka As String = String.Empty

                ' Logging is switched off on the document's shared unit of work. That switch stays
                ' off for the caller's later work too, because the object is not reset here.
                Dim uowPoz = CType(Me.objekt.Uow, UnitOfWorkEcoSun)
                uowPoz.WriteLog = False

                AplikaciaWin.SplashInit(MaxPocetZaznamov, "Import dát z Excelu", "Položky bankového výpisu", "", True, False)

                ' This loop has no cancel check and no end-of-data stop. Blank rows are simply
                ' skipped by the amount test below until the configured maximum is reached.
                For Row = PrvyRiadokDat To MaxPocetZaznamov + PrvyRiadokDat
                    AplikaciaWin.SplashUpdate($"Riadok č.: {Row}", "", Row, False)

                    rowVS = GetCellValue(sheet, Row, colVS)
                    rowCiastka = GetCellValue(sheet, Row, colCiastka)
                    rowSumaCM = GetCellValue(sheet, Row, colCiastkaCM)
                    rowDatum = GetCellValue(sheet, Row, colDatum)
                    rowPoznamka = GetCellValue(sheet, Row, colPoznamka)

                    ' A row is skipped only when both amount cells are empty. A row with just the
                    ' CM amount still becomes an item with Ciastka left to GetCDec of an empty
                    ' string.
                    If rowCiastka.IsEmpty AndAlso rowSumaCM.IsEmpty Then
                        Continue For
                    End If

                    ' Each item is created in the parent document's unit of work and linked both
                    ' ways: through BankovyDoklad here and through the Polozky collection further
                    ' down.
                    Dim bankovyDokladPolozka = New tBankovyDokladPol(uowPoz)
                    bankovyDokladPolozka.BankovyDoklad = bd

                    If rowVS.IsNotEmpty Then bankovyDokladPolozka.VS = rowVS
                    ' A bad amount is logged with the raw cell text, but the item is still created
                    ' and counted, keeping whatever Ciastka the object had by default.
                    Try
                        bankovyDokladPolozka.Ciastka = GetCDec(rowCiastka)
                    Catch ex As Exception
                        zapisLogovyRiadok($"&C Riadok č.: {Row}; Čiastku položky s hodnotou ""{GetCellValue(sheet, Row, colCiastka)}"" nie je možné previesť na číselnú hodnotu")
                    End Try

                    ' The exchange rate is set only when all of these hold: there is a CM amount,
                    ' a date cell, a date that converts to a non-default value, and a bank with a
                    ' currency. A rate of 0 from DajKurzPreDatum is treated as "no rate" and
                    ' leaves Kurz untouched.
                    If Not String.IsNullOrEmpty(rowSumaCM) Then
                        If Not String.IsNullOrEmpty(rowDatum) Then
                            ' GetCDate is called again inside; an unparseable date here throws out
                            ' of the loop, because only the later date assignment is wrapped in
                            ' Try.
                            If GetCDate(rowDatum) <> Nothing Then
                                If bankovyDokladPolozka.BankovyDoklad?.Banka?.Mena IsNot Nothing Then
                                    Dim kurz = bankovyDokladPolozka.BankovyDoklad.Banka.Mena.DajKurzPreDatum(GetCDate(rowDatum))
                                    If kurz <> 0 Then
                                        bankovyDokladPolozka.Kurz = kurz
                                    End If
                                End If
                            End If
                        End If
                        ' CiastkaCM is assigned after Kurz, so any property logic that reacts to
                        ' the rate already sees the rate that was looked up for the row date.
                        bankovyDokladPolozka.CiastkaCM = GetCDec(rowSumaCM)
                    End If

                    ' A date that fails to convert is logged and leaves Datum unchanged. The next
                    ' step then replaces a default date with the document date.
                    Try
                        bankovyDokladPolozka.Datum = GetCDate(rowDatum)
                    Catch ex As Exception
                        zapisLogovyRiadok($"&C Riadok č.: {Row}; Hodnotu ""{rowDatum}"" nie je možné previesť na dátum")
                    End Try

                    ' Comparing a Date with Nothing tests for the default value, so an empty or
                    ' failed date cell falls back to the bank document's own Datum.
                    If bankovyDokladPolozka.Datum = Nothing Then bankovyDokladPolozka.Datum = bd.Datum
                    ' The note is copied into PoznamkaZVypisu as well, keeping the statement text
                    ' apart from Poznamka, which can be edited later.
                    If Not String.IsNullOrEmpty(rowPoznamka) Then
                        bankovyDokladPolozka.Poznamka = rowPoznamka
                        bankovyDokladPolozka.PoznamkaZVypisu = bankovyDokladPolozka.Poznamka
                    End If

                    ' Pocitadlo counts every item added, including those whose amount or date
                    ' failed to convert and were only logged.
                    bd.Polozky.Add(bankovyDokladPolozka)

                    Pocitadlo += 1
                Next Row

                KoniecLogSubor(Pocitadlo, False)
                ukazLogovySubor()
            End If
        End Sub

        ''' <summary>
        ''' Builds or updates the two-level chart of accounts: a synthetic account keyed by its
        ''' first three characters and an analytic account keyed by the full code. Unlike the other
        ''' imports it asks for no confirmation and opens the log only after the sheet is found. It
        ''' commits after every row, so later rows can find accounts created by earlier ones.
        ''' </summary>
        Private Sub ImportXlsUctovnyRozvrh(ByVal openFileDialog As OpenFileDialog)
            Const sNodeHlavicka As String = "ImportXLS/PuUctovnyRozvrh/"
            Dim sNodeStlpce As String = $"{sNodeHlavicka}Stlpce/"

            If Not MyBase.SetSheet(openFileDialog, sNodeHlavicka, False) Then Exit Sub
            PripravLogSubor()

            ' The account code can come from one Ucet column or from the separate
            ' UcetCastSyntetika and UcetCastAnalytika columns; the per-row logic below decides
            ' which to use.
            Dim MaxPocetZaznamov = CInt(GetNodeValue(xDoc, sNodeHlavicka, "MaxPocetZaznamov"))
            Dim PrvyRiadokDat = CInt(GetNodeValue(xDoc, sNodeHlavicka, "PrvyRiadokDat"))
            Dim colUcet_SYNT As String = GetNodeValue(xDoc, sNodeStlpce, "UcetCastSyntetika")
            Dim colUcet_ANAL As String = GetNodeValue(xDoc, sNodeStlpce, "UcetCastAnalytika")
            Dim colUcet As String = GetNodeValue(xDoc, sNodeStlpce, "Ucet")
            Dim colNazov As String = GetNodeValue(xDoc, sNodeStlpce, "Nazov")
            Dim colNazovEN As String = GetNodeValue(xDoc, sNodeStlpce, "NazovEN")
            Dim colNazovDE As String = GetNodeValue(xDoc, sNodeStlpce, "NazovDE")
            Dim colNazov3 As String = GetNodeValue(xDoc, sNodeStlpce, "Nazov3")
            Dim colNazov4 As String = GetNodeValue(xDoc, sNodeStlpce, "Nazov4")
            Dim colTyp As String = GetNodeValue(xDoc, sNodeStlpce, "Typ")
            Dim colSledovatHS As String = GetNodeValue(xDoc, sNodeStlpce, "SledovatHS")
            Dim colSaldo As String = GetNodeValue(xDoc, sNodeStlpce, "Saldo")
            Dim colNedanovy As String = GetNodeValue(xDoc, sNodeStlpce, "Nedanovy")

            Dim rowNazov As String
            Dim rowNazovEN As String
            Dim rowNazovDE As String
            Dim rowNazov3 As String
            Dim rowNazov4 As String

            Dim rowUcet_SYNTh As String = ""
            Dim rowUcet_ANALh As String
            Dim rowUcet As String
            Dim rowPoradie As Integer
            Dim rowTyp As eTypUctu
            Dim rowNedanovy As String
            Dim rowSledovatHS As String
            Dim rowSaldo As String
            Dim rowPocetChyb As Integer = 0
            Dim PocitadloImportu As Integer = 0

            Dim ua As tUcetAnalytika
            Dim us As tUcetSyntetika
            Dim isNovA As Boolean

            ' A private unit of work is used so each row commits independently of any open form;
            ' WriteLog is turned off for the bulk writes.
            Dim uowEco = New UnitOfWorkEcoSun(oAplikaciaData)
            uowEco.WriteLog = False

            AplikaciaWin.SplashInit(MaxPocetZaznamov, "Import dát z Excelu", "Učtovný rozvrh", "", True, True)

            ' Cancellation is checked before each row. The flag is reset right away so the next
            ' progress-driven operation does not start out cancelled.
            For Row = PrvyRiadokDat To MaxPocetZaznamov + PrvyRiadokDat
                If PomocneFunkcie.ProgressCancelled Then
                    PomocneFunkcie.ProgressCancelled = False
                    Exit For
                End If

                isNovA = False
                ' A filled Ucet column wins over the split columns. Only when it is empty are the
                ' two part columns read.
                rowUcet = GetCellValue(sheet, Row, colUcet)
                If rowUcet.IsEmpty Then
                    rowUcet_ANALh = GetCellValue(sheet, Row, colUcet_ANAL)
                    rowUcet_SYNTh = GetCellValue(sheet, Row, colUcet_SYNT)
                Else
                    'krkáme to
                    rowUcet_SYNTh = Left(rowUcet, 3)
                    ' The full code is split after three characters. For example "321001" gives
                    ' synthetic "321" and analytic part "001", while "32" gives synthetic "32" and
                    ' an empty analytic part, because Left does not pad.
                    If rowUcet.Length > 3 Then
                        rowUcet_ANALh = rowUcet.Substring(3)
                    Else
                        rowUcet_ANALh = ""
                    End If
                End If

                ' A row with no synthetic part is counted in rowPocetChyb and skipped without a
                ' log line or a commit.
                If String.IsNullOrEmpty(rowUcet_SYNTh) Then
                    rowPocetChyb += 1
                    Continue For
                Else
                    ' An analytic part of "000" is treated as no analytic part, so "321000"
                    ' produces the analytic account "321", the same key as the synthetic code.
                    If rowUcet_ANALh.IsEmpty Then
                        rowUcet_ANALh = ""
                    Else
                        If rowUcet_ANALh.Equals("000") Then rowUcet_ANALh = ""
                    End If

                    rowNazov = GetCellValue(sheet, Row, colNazov)
                    rowNazovEN = GetCellValue(sheet, Row, colNazovEN)
                    rowNazovDE = GetCellValue(sheet, Row, colNazovDE)
                    rowNazov3 = GetCellValue(sheet, Row, colNazov3)
                    rowNazov4 = GetCellValue(sheet, Row, colNazov4)

                    ' rowTyp 0 means "not given": either the column is not configured or the cell
                    ' holds something other than A, P, N or V after upper-casing. The analytic
                    ' account then inherits the synthetic type below.
                    If colTyp.IsEmpty Then
                        rowTyp = 0
                    Else
                        Dim rowTypLiteral As String = GetCellValue(sheet, Row, colTyp).ToUpper

                        Select Case rowTypLiteral
                            Case "A"
                                rowTyp = eTypUctu.Aktívny
                            Case "P"
                                rowTyp = eTypUctu.Pasívny
                            Case "N"
                                rowTyp = eTypUctu.Nákladový
                            Case "V"
                                rowTyp = eTypUctu.Výnosový
                            Case Else : rowTyp = 0
                        End Select
                    End If

                    rowNedanovy = GetCellValue(sheet, Row, colNedanovy)
                    rowSledovatHS = GetCellValue(sheet, Row, colSledovatHS)
                    rowSaldo = GetCellValue(sheet, Row, colSaldo)

                    'Syntetika (doplnenie alebo vytvorenie novej
                    us = uowEco.FindObject(Of tUcetSyntetika)(CriteriaOperator.Parse("Ucet=?", rowUcet_SYNTh))
                    ' A new synthetic account takes its names and type from the first row that
                    ' mentions its code. Later rows for the same code find it and never change
                    ' those values.
                    If us Is Nothing Then

                        us = New tUcetSyntetika(uowEco)
                        us.Oid = Guid.NewGuid
                        us.Nazov = rowNazov
                        us.NazovJazyk1 = rowNazovEN
                        us.NazovJazyk2 = rowNazovDE
                        us.Ucet = rowUcet_SYNTh
                        us.Typ = rowTyp

                        isNovA = True
                    End If

                    'Analytika (doplnenie alebo vytvorenie novej
                    ua = uowEco.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", rowUcet_SYNTh & rowUcet_ANALh))
                    ' The analytic account is looked up by the joined code. Existing ones are
                    ' updated in place, so re-importing the same sheet overwrites names and flags
                    ' without creating duplicates.
                    If ua Is Nothing Then
                        ua = New tUcetAnalytika(uowEco)
                        ua.Oid = Guid.NewGuid
                    End If

                    'naviazanie analytiky na Syntetiku
                    If us IsNot Nothing Then ua.Syntetika = us

                    'doplnenie údajov analytiky
                    ua.Ucet = rowUcet_SYNTh & rowUcet_ANALh
                    ' These values are assigned unconditionally, so an empty cell clears a name
                    ' that was filled before.
                    ua.Nazov = rowNazov
                    ua.NazovJazyk1 = rowNazovEN
                    ua.NazovJazyk2 = rowNazovDE
                    ua.NazovJazyk3 = rowNazov3
                    ua.NazovJazyk4 = rowNazov4

                    ' Example: with no type letter on a row, an analytic account under an existing
                    ' synthetic of type Pasívny becomes Pasívny as well.
                    If rowTyp = 0 Then
                        ua.Typ = us.Typ
                    Else
                        ua.Typ = rowTyp
                    End If

                    ' A flag is true when the text contains a "t" in any case, or is exactly "1".
                    ' So "True" and "1" set it, while "0", "False" with no t… in fact "False"
                    ' contains no t and is false, and any empty cell gives False.
                    If rowNedanovy IsNot Nothing AndAlso (rowNedanovy.ToLower.Contains("t") Or rowNedanovy.Equals("1")) Then
                        ua.NedanoveNV = True
                    Else
                        ua.NedanoveNV = False
                    End If

                    If rowSaldo IsNot Nothing AndAlso (rowSaldo.ToLower.Contains("t") Or rowSaldo.Equals("1")) Then
                        ua.Saldo = True
                    Else
                        ua.Saldo = False
                    End If

                    If rowSledovatHS IsNot Nothing AndAlso (rowSledovatHS.ToLower.Contains("t") Or rowSledovatHS.Equals("1")) Then
                        ua.SledovatHS = True
                    Else
                        ua.SledovatHS = False
                    End If

                    ' Only a synthetic account created on this row gets its type back from the
                    ' analytic one. That fills in the type when the synthetic was created with
                    ' rowTyp 0 but never changes an existing synthetic.
                    If isNovA Then
                        us.Typ = ua.Typ
                    End If

                    ' rowPoradie counts processed accounts for the progress bar. It is separate
                    ' from Row, so the bar advances one step per imported account rather than per
                    ' sheet row.
                    rowPoradie += 1
                    AplikaciaWin.SplashUpdate($"Účet: {rowUcet_SYNTh}{rowUcet_ANALh} {rowNazov}", "", rowPoradie, False)

                    ' Committing per row makes this row's synthetic account visible to the
                    ' FindObject lookups of later rows with the same three-character prefix.
                    uowEco.CommitChanges()
                    PocitadloImportu += 1
                End If
            Next Row

            ' The count passed to the log is the number of committed accounts; rows skipped for a
            ' missing synthetic part are not included.
            KoniecLogSubor(PocitadloImportu, False)
            ukazLogovySubor()
        End Sub

        ''' <summary>
        ''' Imports journal lines into journal documents. It accepts three column layouts, checked
        ''' in this order: simple entries with separate MD and DL account columns, simple entries
        ''' with one account side per row, and compound entries with one account and two amount
        ''' columns. Documents are found or created by number, type and month, and each sheet row is
        ''' committed on its own.
        ''' </summary>
        Private Sub ImportXlsUctovnyDennik(ByVal openFileDialog As OpenFileDialog)
            If Not Otazocka(openFileDialog, "Účtovný denník") Then Return
            PripravLogSubor()

            Const sNodeHlavicka As String = "ImportXLS/PuUctovnyDennik/"
            Dim sNodeStlpce As String = $"{sNodeHlavicka}Stlpce/"

            ' Otazocka and the log come before SetSheet here, so a missing sheet still leaves an
            ' opened log that is never closed by KoniecLogSubor.
            If Not MyBase.SetSheet(openFileDialog, sNodeHlavicka, False) Then Exit Sub

            Dim MaxPocetZaznamov As Integer = CInt(GetNodeValue(xDoc, sNodeHlavicka, "MaxPocetZaznamov"))
            Dim PrvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, sNodeHlavicka, "PrvyRiadokDat"))

            Dim colPocStav As String = GetNodeValue(xDoc, sNodeStlpce, "PocStav")
            Dim colDatum As String = GetNodeValue(xDoc, sNodeStlpce, "Datum")
            Dim colDruhDokladu As String = GetNodeValue(xDoc, sNodeStlpce, "DruhDokladu")
            Dim colCisloDokladu As String = GetNodeValue(xDoc, sNodeStlpce, "CisloDokladu")
            Dim colSumaMD As String = GetNodeValue(xDoc, sNodeStlpce, "SumaMD")
            Dim colSumaDL As String = GetNodeValue(xDoc, sNodeStlpce, "SumaDL")
            Dim colUcetAnalytika As String = GetNodeValue(xDoc, sNodeStlpce, "UcetAnalytika")
            Dim colHS As String = GetNodeValue(xDoc, sNodeStlpce, "HS")
            Dim colZakazka As String = GetNodeValue(xDoc, sNodeStlpce, "Zakazka")
            Dim colOrganizaciaICO As String = GetNodeValue(xDoc, sNodeStlpce, "OrganizaciaICO")
            Dim colOrganizaciaNazov As String = GetNodeValue(xDoc, sNodeStlpce, "OrganizaciaNazov")
            Dim colPoznamka As String = GetNodeValue(xDoc, sNodeStlpce, "Poznamka")

            ' These three flags carry the layout decision from the column check into the row loop;
            ' ImportovatDennik False skips the loop but still writes the summary log.
            Dim ImportovatDennik As Boolean = True
            Dim JeImportJednoduchy As Boolean = False
            Dim ImportovatSoSamostatnymiRiadkami As Boolean = False

            Dim colEanPolozky As String = GetNodeValue(xDoc, sNodeStlpce, "EanPolozky")
            Dim colSuma As String = GetNodeValue(xDoc, sNodeStlpce, "Suma")
            Dim colUcetMD As String = GetNodeValue(xDoc, sNodeStlpce, "UcetAnalytikaMD")
            Dim colUcetDL As String = GetNodeValue(xDoc, sNodeStlpce, "UcetAnalytikaDL")

            ' JeImportJZ tests only which columns are configured. The split-row variant is then
            ' detected from the first data row, so a sheet whose first row has both account cells
            ' filled is imported as paired MD/DL lines.
            If JeImportJZ(colDatum, colDruhDokladu, colCisloDokladu, colSumaMD, colSumaDL, colUcetAnalytika, colSuma, colUcetMD, colUcetDL) Then

                ' Importuje sa jednoduchý zápis
                JeImportJednoduchy = True
                ' When the first data row has exactly one of the two account cells filled, every
                ' row must follow that pattern. The check appears later in the loop.
                ImportovatSoSamostatnymiRiadkami = JeImportJZSoSamostatnymiRiadkami(PrvyRiadokDat, colUcetMD, colUcetDL)
                If ImportovatSoSamostatnymiRiadkami Then zapisLogovyRiadok("Importujeme jednoduché zápisy so samostatnými riadkami MD a DAL.")
                ImportovatDennik = True

            ElseIf JeImportZZ(colDatum, colDruhDokladu, colCisloDokladu, colSumaMD, colSumaDL, colUcetAnalytika, colSuma, colUcetMD, colUcetDL) Then

                ' Importuje sa zložený zápis, kde každá položka môže mať buď MD alebo DAL.
                JeImportJednoduchy = False
                ImportovatDennik = True

            Else

                ' When neither layout matches, the log explains why. Missing key columns get their
                ' own message; otherwise the message lists the three allowed layouts.
                If ExtensionsString.IsEmpty(colDruhDokladu) Or ExtensionsString.IsEmpty(colCisloDokladu) Or ExtensionsString.IsEmpty(colDatum) Then
                    zapisLogovyRiadok("&CStĺpce musia byť zadané: Číslo dokladu, Druh dokladu, Dátum riadku denníka. Koniec bez importu. ")
                Else
                    zapisLogovyRiadok("&CImport môže byť zadefinovaný tromi spôsobmi 1.: zadaný účet a suma, alebo 2.: zadané účty MD, DL a suma, alebo 3.: zadané účty MD, DL a sumy MD, DL. Spôsoby sa nesmú kombinovať. Koniec bez importu. ")
                End If
                ' BolaChybaNejaka is set for the base class to read; the row loop is skipped and
                ' the log still reports zero imported rows.
                BolaChybaNejaka = 1
                JeImportJednoduchy = False
                ImportovatDennik = False

            End If

            Dim PocitadloImportu As Integer = 0
            Dim PocitadloChyb As Integer = 0
            Dim PoslednyRiadok As Integer = 0
            If ImportovatDennik Then

                Dim rowDruhDokladu As String = ""
                Dim rowCisloDokladu As Long
                Dim rowCisloDokladu_RAW As String
                Dim rowDatum As Date
                Dim rowUcetAnalytika As String = ""
                Dim rowSuma As Decimal
                Dim rowMDsuma As Decimal
                Dim rowDALsuma As Decimal

                Dim rowOrganizaciaICO As String = ""
                Dim rowOrganizaciaNazov As String = ""

                ' Doklady v stave zariadenom sú dané začiatkom obdobia
                Dim rowPocStav As Boolean
                Dim rowObdobieMesiac As Integer

                ' A fresh unit of work is shared by every row. Each row is committed before the
                ' next one, so a document created by one row is found by the next row that carries
                ' the same number, type and month.
                Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
                uow.WriteLog = False

                AplikaciaWin.SplashInit(MaxPocetZaznamov, "Import dát z Excelu", "Učtovný denník", "", True, True)

                ' The loop can be cancelled from the progress window; the flag is cleared so it
                ' does not affect the next run.
                For Row = PrvyRiadokDat To MaxPocetZaznamov + PrvyRiadokDat
                    If PomocneFunkcie.ProgressCancelled Then
                        PomocneFunkcie.ProgressCancelled = False
                        Exit For
                    End If

                    PoslednyRiadok = Row
                    AplikaciaWin.SplashUpdate($"Riadok č.: {Row}", "", Row, False)

                    ' A row where both the document number and the type are blank is taken as the
                    ' end of the data: it is counted as one error and the loop stops.
                    rowCisloDokladu_RAW = GetCellValue(sheet, Row, colCisloDokladu)
                    rowDruhDokladu = GetCellValue(sheet, Row, colDruhDokladu)
                    If rowCisloDokladu_RAW.IsEmpty And rowDruhDokladu.IsEmpty Then
                        PocitadloChyb += 1
                        Exit For

                    Else
                        'Číslo dokladu
                        Try
                            ' Values are parsed in a fixed order (number, date, MD sum, DAL sum,
                            ' Suma), and the first failure logs the raw cell and skips the row
                            ' before anything is created, so the unit of work holds no partial
                            ' row.
                            rowCisloDokladu = CLng(rowCisloDokladu_RAW)
                        Catch ex As Exception
                            zapisLogovyRiadok($"&C Číslo dokladu {GetCellValue(sheet, Row, colCisloDokladu)} je v nesprávnom formáte")
                            PocitadloChyb += 1
                            Continue For
                        End Try

                        'Dátum dokladu
                        Try
                            rowDatum = GetCDate(GetCellValue(sheet, Row, colDatum))
                        Catch ex As Exception
                            zapisLogovyRiadok($"&C Dátum {GetCellValue(sheet, Row, colDatum)} je v nesprávnom formáte")
                            PocitadloChyb += 1
                            Continue For
                        End Try

                        ' Suma MD
                        Try
                            ' Both side amounts are parsed even in the single-amount layout. A
                            ' non-empty cell that fails GetCDec therefore skips the row even when
                            ' that column is not used.
                            rowMDsuma = GetCDec(GetCellValue(sheet, Row, colSumaMD))
                        Catch ex As Exception
                            zapisLogovyRiadok($"&C Suma {GetCellValue(sheet, Row, colSumaMD)} je v nesprávnom formáte")
                            PocitadloChyb += 1
                            Continue For
                        End Try

                        ' Suma DAL
                        Try
                            rowDALsuma = GetCDec(GetCellValue(sheet, Row, colSumaDL))
                        Catch ex As Exception
                            zapisLogovyRiadok($"&C Suma {GetCellValue(sheet, Row, colSumaDL)} je v nesprávnom formáte")
                            PocitadloChyb += 1
                            Continue For
                        End Try

                        ' Suma
                        Try
                            rowSuma = GetCDec(GetCellValue(sheet, Row, colSuma))
                        Catch ex As Exception
                            zapisLogovyRiadok($"&C Suma {GetCellValue(sheet, Row, colSuma)} je v nesprávnom formáte")
                            PocitadloChyb += 1
                            Continue For
                        End Try

                        rowUcetAnalytika = GetCellValue(sheet, Row, colUcetAnalytika)
                        rowOrganizaciaICO = GetCellValue(sheet, Row, colOrganizaciaICO)
                        rowOrganizaciaNazov = GetCellValue(sheet, Row, colOrganizaciaNazov)
                        ' The PocStav cell is converted with ToBoolean. True marks opening-balance
                        ' lines, which use period 0 instead of the date's month.
                        rowPocStav = GetCellValue(sheet, Row, colPocStav).ToBoolean

                        Dim rowUcetMDanalytika As String = GetCellValue(sheet, Row, colUcetMD)
                        Dim rowUcetDLanalytika As String = GetCellValue(sheet, Row, colUcetDL)

                        ' Account, ICO and name cells are trimmed before lookups, because the
                        ' lookups compare for exact equality.
                        If Not String.IsNullOrEmpty(rowUcetAnalytika) Then rowUcetAnalytika = rowUcetAnalytika.Trim
                        If Not String.IsNullOrEmpty(rowUcetMDanalytika) Then rowUcetMDanalytika = rowUcetMDanalytika.Trim
                        If Not String.IsNullOrEmpty(rowUcetDLanalytika) Then rowUcetDLanalytika = rowUcetDLanalytika.Trim
                        If Not String.IsNullOrEmpty(rowOrganizaciaICO) Then rowOrganizaciaICO = rowOrganizaciaICO.Trim
                        If Not String.IsNullOrEmpty(rowOrganizaciaNazov) Then rowOrganizaciaNazov = rowOrganizaciaNazov.Trim

                        'Správna nastavenie obdobia podľa účtovného dátumu zápisu do denníka s výnimkou dokladu začiatočných stavov
                        rowObdobieMesiac = rowDatum.Month
                        ' Example: a line dated in March gets rowObdobieMesiac 3, and the same
                        ' line with PocStav true gets 0. The document search below uses this
                        ' month, so the two end up in different documents.
                        If rowPocStav Then rowObdobieMesiac = 0

                        If rowOrganizaciaICO IsNot Nothing Then
                            ' ICO and name are cut to the maximum length of the matching
                            ' tOrganizacia property, so the equality lookups compare values that
                            ' could actually be stored.
                            Dim maxSize As Integer = oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "ICO", False)
                            If rowOrganizaciaICO.Length > maxSize Then rowOrganizaciaICO = Left(rowOrganizaciaICO, maxSize)
                        End If

                        If rowOrganizaciaNazov IsNot Nothing Then
                            Dim maxSize As Integer = oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "Nazov", False)
                            If rowOrganizaciaNazov.Length > maxSize Then rowOrganizaciaNazov = Left(rowOrganizaciaNazov, maxSize)
                        End If

                        ' In the split-row layout a row with both account cells filled, or with
                        ' neither, is rejected. Comparing the two IsNotEmpty results catches both
                        ' cases at once.
                        If ImportovatSoSamostatnymiRiadkami AndAlso (rowUcetMDanalytika.IsNotEmpty = rowUcetDLanalytika.IsNotEmpty) Then
                            zapisLogovyRiadok($"&C Riadok č.: {Row}; musí obsahovať práve jeden účet MD alebo DAL.")
                            PocitadloChyb += 1
                            Continue For

                        Else
                            'Denníkový doklad
                            Dim dd = NajdiAleboVytvorDoklad(uow, rowCisloDokladu, rowDruhDokladu.Trim, rowObdobieMesiac)

                            ' Compound layout: one journal line per sheet row, carrying both MaDat
                            ' and Dal from the two amount columns and posted to the single
                            ' UcetAnalytika account.
                            If Not JeImportJednoduchy Then

                                Dim dr As tDennik = Nothing
                                If dr Is Nothing Then
                                    dr = New tDennik(uow) With {.DennikDoklad = dd}
                                    dr.Datum = rowDatum
                                    dr.MaDat = rowMDsuma
                                    dr.Dal = rowDALsuma
                                    ' A missing account is created as an analytic account without
                                    ' a synthetic parent, because NajdiAleboVytvorUcet only sets
                                    ' Ucet.
                                    dr.Ucet = NajdiAleboVytvorUcet(uow, rowUcetAnalytika)
                                    dr.Agenda = 1
                                    If rowPocStav Then
                                        dr.DennikDoklad.AutoObdobie = False
                                        dr.DennikDoklad.ObdobieMesiac = 0
                                        dr.ObdobieMesiac = 0
                                    End If
                                End If
                                ' HS and Zakazka are created when not found, but the organization
                                ' is only looked up: an unknown ICO or name leaves Organizacia as
                                ' Nothing. ICO takes precedence over the name whenever it is
                                ' filled.
                                dr.HS = NajdiAleboVytvorHS(uow, GetCellValue(sheet, Row, colHS))
                                dr.Zakazka = NajdiAleboVytvorZakazku(uow, GetCellValue(sheet, Row, colZakazka))
                                If Not String.IsNullOrEmpty(rowOrganizaciaICO) Then
                                    dr.Organizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICO = ?", rowOrganizaciaICO))
                                ElseIf Not String.IsNullOrEmpty(rowOrganizaciaNazov) Then
                                    dr.Organizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ?", rowOrganizaciaNazov))
                                End If
                                dr.Poznamka = GetCellValue(sheet, Row, colPoznamka)
                            Else

                                ' Split-row layout: a single journal line per sheet row on
                                ' whichever side has an account. The amount comes from Suma when
                                ' that column is configured, otherwise from the side's own amount
                                ' column.
                                If ImportovatSoSamostatnymiRiadkami Then
                                    Dim jeMD As Boolean = rowUcetMDanalytika.IsNotEmpty
                                    Dim drMD As New tDennik(uow) With {.DennikDoklad = dd}
                                    If jeMD Then

                                        ' Example: with a Suma column, a row with MD account 311
                                        ' and Suma 120 becomes one line with MaDat 120 and Dal 0
                                        ' on account 311.
                                        Dim suma As Decimal = If(colSuma.IsEmpty, rowMDsuma, rowSuma)
                                        drMD = DajRiadokDennika(drMD, rowDatum, suma, 0, rowUcetMDanalytika, uow, rowPocStav, colHS, Row, colZakazka, rowOrganizaciaICO, rowOrganizaciaNazov, colPoznamka)

                                    Else

                                        Dim suma As Decimal = If(colSuma.IsEmpty, rowDALsuma, rowSuma)
                                        drMD = DajRiadokDennika(drMD, rowDatum, 0, suma, rowUcetDLanalytika, uow, rowPocStav, colHS, Row, colZakazka, rowOrganizaciaICO, rowOrganizaciaNazov, colPoznamka)

                                    End If
                                Else

                                    ' Paired layout: each sheet row yields two lines in the same
                                    ' document. For example, Suma 100 with MD 311 and DL 604 gives
                                    ' MaDat 100 on 311 and Dal 100 on 604, so the document stays
                                    ' balanced for that row.
                                    Dim drMD As tDennik = Nothing
                                    If drMD Is Nothing Then
                                        drMD = New tDennik(uow)
                                        drMD.DennikDoklad = dd
                                        Dim suma As Decimal = If(colSuma.IsEmpty, rowMDsuma, rowSuma)
                                        drMD = DajRiadokDennika(drMD, rowDatum, suma, 0, rowUcetMDanalytika, uow, rowPocStav, colHS, Row, colZakazka, rowOrganizaciaICO, rowOrganizaciaNazov, colPoznamka)
                                    End If

                                    Dim drDL As tDennik = Nothing
                                    If drDL Is Nothing Then
                                        drDL = New tDennik(uow)
                                        drDL.DennikDoklad = dd
                                        Dim suma As Decimal = If(colSuma.IsEmpty, rowDALsuma, rowSuma)
                                        drDL = DajRiadokDennika(drDL, rowDatum, 0, suma, rowUcetDLanalytika, uow, rowPocStav, colHS, Row, colZakazka, rowOrganizaciaICO, rowOrganizaciaNazov, colPoznamka)
                                    End If

                                End If

                            End If
                        End If

                        ' The commit happens for each accepted row. Rows rejected for format or
                        ' account reasons never get this far and are not counted in
                        ' PocitadloImportu.
                        uow.CommitChanges()
                        PocitadloImportu += 1
                    End If
                Next

                AplikaciaWin.SplashClose(False)
            End If

            KoniecLogSubor(PocitadloImportu, False)
            ukazLogovySubor()
        End Sub

        ''' <summary>
        ''' True for the simple layout: document type, number and date columns are set; either only
        ''' Suma or both SumaMD and SumaDL are set; and the MD and DL account columns replace the
        ''' single UcetAnalytika column. The non-short-circuit And/Or operators make every check
        ''' run, which is harmless here because they only test strings.
        ''' </summary>
        Private Shared Function JeImportJZ(ByVal colDatum As String, colDruhDokladu As String, colCisloDokladu As String, colSumaMD As String, colSumaDL As String, colUcetAnalytika As String, colSuma As String, colUcetAnalytikaMD As String, colUcetAnalytikaDL As String) As Boolean
            JeImportJZ = ((ExtensionsString.IsNotEmpty(colDruhDokladu) And ExtensionsString.IsNotEmpty(colCisloDokladu) And ExtensionsString.IsNotEmpty(colDatum) And ((ExtensionsString.IsNotEmpty(colSuma) And ExtensionsString.IsEmpty(colSumaMD) And ExtensionsString.IsEmpty(colSumaDL)) Or (ExtensionsString.IsEmpty(colSuma) And ExtensionsString.IsNotEmpty(colSumaMD) And ExtensionsString.IsNotEmpty(colSumaDL)))) And (ExtensionsString.IsEmpty(colUcetAnalytika) And ExtensionsString.IsNotEmpty(colUcetAnalytikaMD) And ExtensionsString.IsNotEmpty(colUcetAnalytikaDL)))
        End Function

        ''' <summary>
        ''' Looks only at prvyRiadok. It returns True when exactly one of the two account cells is
        ''' filled there, which is what turns on the one-side-per-row mode.
        ''' </summary>
        Private Function JeImportJZSoSamostatnymiRiadkami(ByVal prvyRiadok As Integer, ByVal colUcetAnalytikaMD As String, ByVal colUcetAnalytikaDL As String) As Boolean
            Dim jeMDUcet As Boolean = ExtensionsString.IsNotEmpty(GetCellValue(sheet, prvyRiadok, colUcetAnalytikaMD))
            Dim jeDLUcet As Boolean = ExtensionsString.IsNotEmpty(GetCellValue(sheet, prvyRiadok, colUcetAnalytikaDL))
            Return ((jeMDUcet Or jeDLUcet) AndAlso ((jeMDUcet AndAlso Not jeDLUcet) OrElse (jeDLUcet AndAlso Not jeMDUcet)))
        End Function

        ''' <summary>
        ''' True for the compound layout: type, number and date columns are set; SumaMD and SumaDL
        ''' are set without Suma; and a single UcetAnalytika column is used with no MD/DL account
        ''' columns. Because JeImportJZ is tested first and requires empty UcetAnalytika, the two
        ''' layouts cannot both match.
        ''' </summary>
        Private Shared Function JeImportZZ(ByVal colDatum As String, ByVal colDruhDokladu As String, ByVal colCisloDokladu As String, ByVal colSumaMD As String, ByVal colSumaDL As String, ByVal colUcetAnalytika As String, colSuma As String, colUcetAnalytikaMD As String, colUcetAnalytikaDL As String) As Boolean
            JeImportZZ = (((ExtensionsString.IsNotEmpty(colDruhDokladu) And ExtensionsString.IsNotEmpty(colCisloDokladu) And ExtensionsString.IsNotEmpty(colDatum) _
                        ) And (ExtensionsString.IsEmpty(colSuma) And ExtensionsString.IsNotEmpty(colSumaMD) And ExtensionsString.IsNotEmpty(colSumaDL)) _
                        ) And (ExtensionsString.IsNotEmpty(colUcetAnalytika) And ExtensionsString.IsEmpty(colUcetAnalytikaMD) And ExtensionsString.IsEmpty(colUcetAnalytikaDL)))
        End Function

        ''' <summary>
        ''' Fills the given new line and returns the same instance. Callers assign the result back
        ''' only for readability. The HS, Zakazka and Poznamka cells are read again from the sheet
        ''' using the column letters and the row number pi.
        ''' </summary>
        Private Function DajRiadokDennika(ByVal priadokDennika As tDennik, ByVal pDatum As Date, ByVal pSumaMD As Decimal, ByVal pSumaDL As Decimal, ByVal pUcet As String, ByVal puow As UnitOfWorkEcoSun, ByVal ppocstav As Boolean, ByVal pcolHS As String, pi As Integer, ByVal pcolZakazka As String, ByVal prowOrganizaciaICO As String, ByVal prowOrganizaciaNazov As String, ByVal pcolPoznamka As String) As tDennik
            Dim dr = priadokDennika
            dr.Datum = pDatum
            dr.MaDat = pSumaMD
            dr.Dal = pSumaDL
            dr.Ucet = NajdiAleboVytvorUcet(puow, pUcet)
            dr.Agenda = 1

            ' The colon-joined statements all sit on the single-line If, so all three assignments
            ' happen only for opening-balance rows and turn off automatic period assignment on the
            ' document.
            If ppocstav Then dr.DennikDoklad.AutoObdobie = False : dr.DennikDoklad.ObdobieMesiac = 0 : dr.ObdobieMesiac = 0

            dr.HS = NajdiAleboVytvorHS(puow, GetCellValue(sheet, pi, pcolHS))
            dr.Zakazka = NajdiAleboVytvorZakazku(puow, GetCellValue(sheet, pi, pcolZakazka))
            If Not String.IsNullOrEmpty(prowOrganizaciaICO) Then
                dr.Organizacia = puow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICO = ?", prowOrganizaciaICO))
            ElseIf Not String.IsNullOrEmpty(prowOrganizaciaNazov) Then
                dr.Organizacia = puow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ?", prowOrganizaciaNazov))
            End If
            dr.Poznamka = GetCellValue(sheet, pi, pcolPoznamka)

            Return dr
        End Function

        ''' <summary>
        ''' Imports posting templates keyed by Kod: existing ones are updated and new ones created.
        ''' Accounts and cost centres are only linked when they already exist; neither is ever
        ''' created here.
        ''' </summary>
        Private Sub ImportXlsPredkontaciePU(ByVal openFileDialog As OpenFileDialog)
            If Not Otazocka(openFileDialog, "Predkontácie PU") Then Exit Sub
            PripravLogSubor()

            Dim PocitadloImportu As Integer = 0
            Const sNodeHlavicka As String = "ImportXLS/PuPredkontacie/"
            Dim sNodeStlpce As String = $"{sNodeHlavicka}Stlpce/"

            If Not MyBase.SetSheet(openFileDialog, sNodeHlavicka, False) Then Exit Sub

            Dim MaxPocetZaznamov = CInt(GetNodeValue(xDoc, sNodeHlavicka, "MaxPocetZaznamov"))
            Dim PrvyRiadokDat = CInt(GetNodeValue(xDoc, sNodeHlavicka, "PrvyRiadokDat"))
            Dim colKod As String = GetNodeValue(xDoc, sNodeStlpce, "Kod")
            Dim colNazov As String = GetNodeValue(xDoc, sNodeStlpce, "Nazov")
            Dim colUcet As String = GetNodeValue(xDoc, sNodeStlpce, "Ucet")
            Dim colHS As String = GetNodeValue(xDoc, sNodeStlpce, "CisloHS")
            Dim colModul As String = GetNodeValue(xDoc, sNodeStlpce, "Modul")
            Dim colSaldo As String = GetNodeValue(xDoc, sNodeStlpce, "ZapisDoNorritec")

            Dim ImportovatPredkontaciu As Boolean = True

            ' Kod and Nazov must both be configured as columns, otherwise the import ends before
            ' any row is read, after logging the reason.
            If ExtensionsString.IsEmpty(colKod) Or ExtensionsString.IsEmpty(colNazov) Then
                zapisLogovyRiadok("&C Stĺpce musia byť zadané: Kód, Názov")
                ImportovatPredkontaciu = False
            End If

            If Not ImportovatPredkontaciu Then Exit Sub

            Dim rowKod As String
            Dim rowNazov As String
            Dim rowUcet As String
            Dim rowHS As String
            Dim rowModul As String
            Dim rowSaldo As String

            Dim pp As tPredkontaciaPU = Nothing
            Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)

            uow.WriteLog = False

            AplikaciaWin.SplashInit(MaxPocetZaznamov, "Import dát z Excelu", "Predkontácie PU", "", True, False)

            ' There is no blank-row stop. Rows with an empty Kod or Nazov are skipped until the
            ' configured maximum, and are neither committed nor counted.
            For Row = PrvyRiadokDat To MaxPocetZaznamov + PrvyRiadokDat
                AplikaciaWin.SplashUpdate($"Riadok č.: {Row}", "", Row, False)

                rowKod = GetCellValue(sheet, Row, colKod)
                rowNazov = GetCellValue(sheet, Row, colNazov)

                ' Kod is the identity. Two sheet rows with the same Kod update the same template,
                ' and the later row's values win.
                If String.IsNullOrEmpty(rowKod) Or String.IsNullOrEmpty(rowNazov) Then
                    Continue For
                Else
                    rowUcet = GetCellValue(sheet, Row, colUcet)
                    rowHS = GetCellValue(sheet, Row, colHS)
                    rowModul = GetCellValue(sheet, Row, colModul)
                    rowSaldo = GetCellValue(sheet, Row, colSaldo)

                    If rowUcet IsNot Nothing Then rowUcet = rowUcet.Trim
                    If rowHS IsNot Nothing Then rowHS = rowHS.Trim

                    ' The filter is built with NameOf, so renaming the Kod property keeps the
                    ' query valid at compile time.
                    pp = uow.FindObject(Of tPredkontaciaPU)(CriteriaOperator.Parse($"{NameOf(tPredkontaciaPU.Kod)} = ?", rowKod))
                    If pp Is Nothing Then
                        pp = New tPredkontaciaPU(uow) With {.Kod = rowKod}
                    End If

                    If Not String.IsNullOrEmpty(rowNazov) Then pp.Nazov = rowNazov

                    ' The account text is cut to the stored length of tUcetAnalytika.Ucet before
                    ' the lookup. When no account matches, any account already on the template is
                    ' kept.
                    If Not String.IsNullOrEmpty(rowUcet) Then
                        Dim maxSizeUcet As Integer = oAplikaciaData.GetMaxPropertySize(GetType(tUcetAnalytika), NameOf(tUcetAnalytika.Ucet), False)
                        If rowUcet.Length > maxSizeUcet Then rowUcet = Left(rowUcet, maxSizeUcet)
                    End If
                    ' An empty account cell still runs this lookup. A failed lookup changes
                    ' nothing because of the IsNot Nothing guard below.
                    Dim u = uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)} = ?", rowUcet))
                    If u IsNot Nothing Then pp.Ucet = u

                    If Not String.IsNullOrEmpty(rowHS) Then
                        Dim maxSizeHS As Integer = oAplikaciaData.GetMaxPropertySize(GetType(tHS), NameOf(tHS.Cislo), False)
                        If rowHS.Length > maxSizeHS Then rowHS = Left(rowHS, maxSizeHS)
                    End If
                    Dim hs = uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)} = ?", rowHS))
                    If hs IsNot Nothing Then pp.HS = hs

                    ' Module matching accepts a one-letter code or the full upper-cased word. Any
                    ' other non-empty text falls back to Všetky, and an empty cell leaves the
                    ' current value unchanged.
                    If Not String.IsNullOrEmpty(rowModul) Then
                        Select Case rowModul.ToUpper
                            Case "V", "VŠETKY" : pp.Modul = eModulPredkontPu.Všetky
                            Case "P", "POKLADŇA" : pp.Modul = eModulPredkontPu.Pokladňa
                            Case "B", "BANKA" : pp.Modul = eModulPredkontPu.banka
                            Case Else : pp.Modul = eModulPredkontPu.Všetky
                        End Select
                    End If

                    ' Same pattern for ZapisDoNorritec: Z/U/P or the full words, with Žiadny for
                    ' unrecognised text. An empty cell keeps the existing setting.
                    If Not String.IsNullOrEmpty(rowSaldo) Then
                        Select Case rowSaldo.ToUpper
                            Case "Z", "ŽIADNY" : pp.ZapisDoNorritec = eSaldoPolTyp.Žiadny
                            Case "U", "ÚHRADA" : pp.ZapisDoNorritec = eSaldoPolTyp.Úhrada
                            Case "P", "PREDPIS" : pp.ZapisDoNorritec = eSaldoPolTyp.predpis
                            Case Else : pp.ZapisDoNorritec = eSaldoPolTyp.Žiadny
                        End Select
                    End If
                End If

                ' Only rows that passed the Kod/Nazov check reach this commit, so the count equals
                ' the number of templates touched.
                uow.CommitChanges()
                PocitadloImportu += 1
            Next Row

            KoniecLogSubor(PocitadloImportu, False)
            ukazLogovySubor()
        End Sub

        ''' <summary>
        ''' Imports depreciated-asset cards keyed by the numeric EvidCislo, creating missing cards
        ''' and updating existing ones. A property is written only when its column is configured, so
        ''' configured but empty cells overwrite stored values, while unconfigured columns leave
        ''' them alone.
        ''' </summary>
        Private Sub ImportXlsMajetokOdpisovany(ByVal openFileDialog As OpenFileDialog)
            If Not Otazocka(openFileDialog, "Odpisovaný majetok") Then Exit Sub
            PripravLogSubor()

            Dim PocitadloImportu As Integer = 0
            Const sNodeHlavicka As String = "ImportXLS/PuMajetokOdpisovany/"
            Dim sNodeStlpce As String = $"{sNodeHlavicka}Stlpce/"
            If Not MyBase.SetSheet(openFileDialog, sNodeHlavicka, False) Then Exit Sub
            Dim MaxPocetZaznamov = CInt(GetNodeValue(xDoc, sNodeHlavicka, "MaxPocetZaznamov"))
            Dim PrvyRiadokDat = CInt(GetNodeValue(xDoc, sNodeHlavicka, "PrvyRiadokDat"))

            Dim colEvidencneCislo As String = GetNodeValue(xDoc, sNodeStlpce, "EvidencneCislo")
            Dim colTyp As String = GetNodeValue(xDoc, sNodeStlpce, "Typ")
            Dim colDruh As String = GetNodeValue(xDoc, sNodeStlpce, "Druh")
            Dim colNazov As String = GetNodeValue(xDoc, sNodeStlpce, "Nazov")
            Dim colPopis As String = GetNodeValue(xDoc, sNodeStlpce, "Popis")
            Dim colZodpovedny As String = GetNodeValue(xDoc, sNodeStlpce, "Zodpovedny")
            Dim colUcetMajetku As String = GetNodeValue(xDoc, sNodeStlpce, "UcetMajetku")
            Dim colUcetOpravok As String = GetNodeValue(xDoc, sNodeStlpce, "UcetOpravok")
            Dim colUcetOdpisov As String = GetNodeValue(xDoc, sNodeStlpce, "UcetOdpisov")
            Dim colDatumNadobudnutia As String = GetNodeValue(xDoc, sNodeStlpce, "DatumNadobudnutia")
            Dim colNeodpisovany As String = GetNodeValue(xDoc, sNodeStlpce, "Neodpisovany")
            Dim colVyrobca As String = GetNodeValue(xDoc, sNodeStlpce, "Vyrobca")
            Dim colRokVyroby As String = GetNodeValue(xDoc, sNodeStlpce, "RokVyroby")
            Dim colSklad As String = GetNodeValue(xDoc, sNodeStlpce, "SkladCislo")
            Dim colSkladovaKarta As String = GetNodeValue(xDoc, sNodeStlpce, "SkladovaKartaCislo")
            Dim colHS As String = GetNodeValue(xDoc, sNodeStlpce, "CisloHS")

            Dim rowEvidencneCislo As Long
            Dim rowTyp As String
            Dim rowDruh As String
            Dim rowNazov As String
            Dim rowPopis As String
            Dim rowZodpovedny As String
            Dim rowUcetMajetku As String
            Dim rowUcetOpravok As String
            Dim rowUcetOdpisov As String
            Dim rowDatumNadobudnutia As Date
            Dim rowNeodpisovany As Boolean
            Dim rowVyrobca As String
            Dim rowRokVyroby As Integer
            Dim rowSklad As String
            Dim rowSkladovaKarta As String
            Dim rowHS As String

            Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
            uow.WriteLog = False

            AplikaciaWin.SplashInit(MaxPocetZaznamov, "Import dát z Excelu", "Odpisovaný majetok", "", True, False)

            ' The loop stops at the first row whose EvidencneCislo cell is empty, so data must be
            ' contiguous from PrvyRiadokDat.
            For Row = PrvyRiadokDat To MaxPocetZaznamov + PrvyRiadokDat
                AplikaciaWin.SplashUpdate($"Riadok č.: {Row}", "", Row, False)
                ' All cells are read and converted before the card is looked up. A non-numeric
                ' number or date raises from CLng or GetCDate and is not caught inside this
                ' routine.
                If GetCellValue(sheet, Row, colEvidencneCislo).Equals("") Then Exit For

                rowEvidencneCislo = CLng(GetCellValue(sheet, Row, colEvidencneCislo))
                rowTyp = GetCellValue(sheet, Row, colTyp)
                rowDruh = GetCellValue(sheet, Row, colDruh)
                rowNazov = GetCellValue(sheet, Row, colNazov)
                rowPopis = GetCellValue(sheet, Row, colPopis)
                rowZodpovedny = GetCellValue(sheet, Row, colZodpovedny)
                rowUcetMajetku = GetCellValue(sheet, Row, colUcetMajetku)
                rowUcetOpravok = GetCellValue(sheet, Row, colUcetOpravok)
                rowUcetOdpisov = GetCellValue(sheet, Row, colUcetOdpisov)
                rowDatumNadobudnutia = GetCDate(GetCellValue(sheet, Row, colDatumNadobudnutia))
                rowNeodpisovany = GetCellValue(sheet, Row, colNeodpisovany).ToBoolean
                rowVyrobca = GetCellValue(sheet, Row, colVyrobca)
                rowRokVyroby = GetCellValue(sheet, Row, colRokVyroby).ToInteger
                rowSklad = GetCellValue(sheet, Row, colSklad)
                rowSkladovaKarta = GetCellValue(sheet, Row, colSkladovaKarta)
                rowHS = GetCellValue(sheet, Row, colHS)

                ' The lookup uses the Long value, so "0012" and "12" in the sheet refer to the
                ' same card.
                Dim evid As tOdpisovanyMajetok = uow.FindObject(Of tOdpisovanyMajetok)(CriteriaOperator.Parse($"{NameOf(tOdpisovanyMajetok.EvidCislo)} = ?", rowEvidencneCislo))
                If evid Is Nothing Then
                    evid = New tOdpisovanyMajetok(uow)
                    evid.EvidCislo = rowEvidencneCislo
                End If

                ' "nehmotny" is tested first because it contains "hmotny". For example, "Nehmotný
                ' majetok" matches the first branch and never reaches the Hmotný branch. Text that
                ' matches neither leaves Typ unchanged.
                If ExtensionsString.IsNotEmpty(colTyp) Then
                    If rowTyp.ToLower.Contains("nehmotny") OrElse rowTyp.ToLower.Contains("nehmotný") Then
                        evid.Typ = eMajetokTyp.Nehmotný
                    ElseIf rowTyp.ToLower.Contains("hmotny") OrElse rowTyp.ToLower.Contains("hmotný") Then
                        evid.Typ = eMajetokTyp.Hmotný
                    End If
                End If
                ' Druh needs both a configured column and a non-empty cell. It is matched on
                ' KodProdukcie, and an unknown code sets Druh to Nothing.
                If ExtensionsString.IsNotEmpty(rowDruh) AndAlso ExtensionsString.IsNotEmpty(colDruh) Then evid.Druh = uow.FindObject(Of tDruhMajetok)(CriteriaOperator.Parse($"{NameOf(tDruhMajetok.KodProdukcie)} = ?", rowDruh))
                If ExtensionsString.IsNotEmpty(colNazov) Then evid.Nazov = rowNazov
                If ExtensionsString.IsNotEmpty(colPopis) Then evid.TypPopis = rowPopis
                ' DajUcet creates missing analytic accounts and their three-character synthetic
                ' parents, so asset import can extend the chart of accounts.
                If ExtensionsString.IsNotEmpty(colUcetMajetku) Then evid.UcetMajetku = DajUcet(rowUcetMajetku, uow)
                If ExtensionsString.IsNotEmpty(colUcetOpravok) Then evid.UcetOpravok = DajUcet(rowUcetOpravok, uow)
                If ExtensionsString.IsNotEmpty(colUcetOdpisov) Then evid.UcetOdpisov = DajUcet(rowUcetOdpisov, uow)
                ' The responsible person is filled only while the card has none. A later import
                ' never replaces an existing person, and matching is by surname only.
                If evid.Zodpovedny Is Nothing AndAlso Not String.IsNullOrEmpty(colZodpovedny) Then evid.Zodpovedny = uow.FindObject(Of tOsoba)(CriteriaOperator.Parse($"{NameOf(tOsoba.Priezvisko)} = ?", rowZodpovedny))
                If ExtensionsString.IsNotEmpty(colDatumNadobudnutia) Then evid.DatumNadobudnutia = rowDatumNadobudnutia
                If ExtensionsString.IsNotEmpty(colNeodpisovany) Then evid.Neodpisovany = rowNeodpisovany
                If ExtensionsString.IsNotEmpty(colVyrobca) Then evid.Vyrobca = rowVyrobca
                If ExtensionsString.IsNotEmpty(colRokVyroby) Then evid.RokVyroby = rowRokVyroby
                If ExtensionsString.IsNotEmpty(colSklad) Then evid.Sklad = rowSklad
                If ExtensionsString.IsNotEmpty(colSkladovaKarta) Then evid.CisloSkladovejKarty = rowSkladovaKarta

                'prepájanie HS podľa rowHS na tHS.Cislo
                If ExtensionsString.IsNotEmpty(rowHS) Then
                    ' The cost centre is linked only when the cell is filled and an HS with
                    ' exactly that number exists. Unknown numbers leave the current HS in place.
                    Dim dbHS = New XPQuery(Of tHS)(uow).FirstOrDefault(Function(s) s.Cislo = rowHS)
                    If dbHS IsNot Nothing Then
                        evid.HS = dbHS
                    End If
                End If

                ' One commit per card, so a later row for the same EvidCislo finds and updates the
                ' card created by an earlier row.
                uow.CommitChanges()
                PocitadloImportu += 1
            Next Row

            KoniecLogSubor(PocitadloImportu, False)
            ukazLogovySubor()
        End Sub

        ''' <summary>
        ''' Returns the analytic account whose Ucet equals rowUcet, creating it when missing. A new
        ''' account is attached to the synthetic account named by its first three characters, which
        ''' is also created when absent.
        ''' </summary>
        Private Function DajUcet(ByVal rowUcet As String, ByVal uow As UnitOfWorkEcoSun) As tUcetAnalytika
            Dim u = uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)} = ?", rowUcet))
            If u Is Nothing Then
                u = New tUcetAnalytika(uow)
                u.Ucet = rowUcet
                ' Example: "022100" looks for synthetic "022". A code shorter than three
                ' characters uses the whole code, because Left returns the full string.
                Dim syntetika = uow.FindObject(Of tUcetSyntetika)(CriteriaOperator.Parse($"{NameOf(tUcetSyntetika.Ucet)} = ?", Left(rowUcet, 3)))
                If syntetika Is Nothing Then
                    u.Syntetika = New tUcetSyntetika(uow)
                    u.Syntetika.Ucet = Left(rowUcet, 3)
                Else
                    u.Syntetika = syntetika
                End If
            End If
            Return u
        End Function

        ''' <summary>
        ''' Imports movements on depreciated-asset cards. Each row is matched to an existing
        ''' movement on card, date, movement type and tax amount, so re-running the import updates
        ''' those movements instead of adding copies. The row's tax amount may later be replaced by
        ''' the tax acquisition cost. Rows missing the first-year accounting depreciation mode are
        ''' rolled back and skipped.
        ''' </summary>
        Private Sub ImportXlsMajetokOdpisovanyPohyby(ByVal openFileDialog As OpenFileDialog)
            If Not Otazocka(openFileDialog, "Odpisovaný majetok - pohyby") Then Exit Sub
            PripravLogSubor()

            Dim PocitadloImportu As Integer = 0
            Const sNodeHlavicka As String = "ImportXLS/PuMajetokOdpisovanyPohyby/"
            Dim sNodeStlpce As String = $"{sNodeHlavicka}Stlpce/"
            If Not MyBase.SetSheet(openFileDialog, sNodeHlavicka, False) Then Exit Sub
            Dim MaxPocetZaznamov = CInt(GetNodeValue(xDoc, sNodeHlavicka, "MaxPocetZaznamov"))
            Dim PrvyRiadokDat = CInt(GetNodeValue(xDoc, sNodeHlavicka, "PrvyRiadokDat"))

            Dim colEvidencneCislo As String = GetNodeValue(xDoc, sNodeStlpce, "EvidencneCisloKarty")
            Dim colDatumPohybu As String = GetNodeValue(xDoc, sNodeStlpce, "DatumPohybu")
            Dim colKodPohybu As String = GetNodeValue(xDoc, sNodeStlpce, "DruhPohybuKod")
            Dim colCiastkaDanova As String = GetNodeValue(xDoc, sNodeStlpce, "CiastkaDanova")
            Dim colCiastkaUctovna As String = GetNodeValue(xDoc, sNodeStlpce, "CiastkaUctovna")
            Dim colZCDanova As String = GetNodeValue(xDoc, sNodeStlpce, "ZostatkovaCenaDanova")
            Dim colZCUctovna As String = GetNodeValue(xDoc, sNodeStlpce, "ZostatkovaCenaUctovna")
            Dim colDatumZaradenia As String = GetNodeValue(xDoc, sNodeStlpce, "DatumZaradenia")
            Dim colNCdanova As String = GetNodeValue(xDoc, sNodeStlpce, "NadobudaciaCenaDanova")
            Dim colNCuctovna As String = GetNodeValue(xDoc, sNodeStlpce, "NadobudaciaCenaUctovna")
            Dim colDruhDokladu As String = GetNodeValue(xDoc, sNodeStlpce, "DruhDokladu")
            Dim colUcet As String = GetNodeValue(xDoc, sNodeStlpce, "UcetPohybu")
            Dim colCisloDokladu As String = GetNodeValue(xDoc, sNodeStlpce, "CisloDokladu")
            Dim colPoznamka As String = GetNodeValue(xDoc, sNodeStlpce, "Poznamka")
            Dim colDanovaOdpisovaSkupina As String = GetNodeValue(xDoc, sNodeStlpce, "DanovaOdpisovaSkupina")
            Dim colUctovnaOdpisovaSkupina As String = GetNodeValue(xDoc, sNodeStlpce, "UctovnaOdpisovaSkupina")
            Dim colDanovyOdpis As String = GetNodeValue(xDoc, sNodeStlpce, "DanovyOdpis")
            Dim colUctovnyOdpis As String = GetNodeValue(xDoc, sNodeStlpce, "UctovnyOdpis")
            Dim colUctOdpisPrvyRok As String = GetNodeValue(xDoc, sNodeStlpce, "UctovnyOdpisPrvyRok")

            Dim rowEvidencneCislo As Long
            Dim rowDatumPohybu As Date
            Dim rowTypPohybu As String
            Dim rowCiastkaDanova As String
            Dim rowCiastkaUctovna As String
            Dim rowZCdanova As String
            Dim rowZCuctovna As String
            Dim rowDatumZaradenia As String
            Dim rowNCdanova As String
            Dim rowNCuctovna As String
            Dim rowDruhDokladu As String
            Dim rowKodUctu As String
            Dim rowCisloDokladu As String
            Dim rowPoznamka As String
            Dim rowDanovaOdpisovaSkupina As String
            Dim rowUctovnaOdpisovaSkupina As String
            Dim rowDanovyOdpis As String
            Dim rowUctovnyOdpis As String
            Dim rowUctovnyOdpisPrvyRok As String

            Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
            uow.WriteLog = False

            AplikaciaWin.SplashInit(MaxPocetZaznamov, "Import dát z Excelu", "Odpisovaný majetok - pohyby", "", True, False)

            For Row = PrvyRiadokDat To MaxPocetZaznamov + PrvyRiadokDat
                AplikaciaWin.SplashUpdate($"Riadok č.: {Row}", "", Row, False)
                ' As with the cards, the first empty card-number cell ends the import.
                If GetCellValue(sheet, Row, colEvidencneCislo).Equals("") Then Exit For

                rowEvidencneCislo = CLng(GetCellValue(sheet, Row, colEvidencneCislo))
                rowDatumPohybu = GetCDate(GetCellValue(sheet, Row, colDatumPohybu))
                rowTypPohybu = GetCellValue(sheet, Row, colKodPohybu)
                rowCiastkaDanova = GetCellValue(sheet, Row, colCiastkaDanova)
                rowCiastkaUctovna = GetCellValue(sheet, Row, colCiastkaUctovna)
                rowZCdanova = GetCellValue(sheet, Row, colZCDanova)
                rowZCuctovna = GetCellValue(sheet, Row, colZCUctovna)
                rowDatumZaradenia = GetCellValue(sheet, Row, colDatumZaradenia)
                rowNCdanova = GetCellValue(sheet, Row, colNCdanova)
                rowNCuctovna = GetCellValue(sheet, Row, colNCuctovna)
                rowDruhDokladu = GetCellValue(sheet, Row, colDruhDokladu)
                rowKodUctu = GetCellValue(sheet, Row, colUcet)
                rowCisloDokladu = GetCellValue(sheet, Row, colCisloDokladu)
                rowPoznamka = GetCellValue(sheet, Row, colPoznamka)
                rowDanovaOdpisovaSkupina = GetCellValue(sheet, Row, colDanovaOdpisovaSkupina)
                rowUctovnaOdpisovaSkupina = GetCellValue(sheet, Row, colUctovnaOdpisovaSkupina)
                rowDanovyOdpis = GetCellValue(sheet, Row, colDanovyOdpis)
                rowUctovnyOdpis = GetCellValue(sheet, Row, colUctovnyOdpis)
                rowUctovnyOdpisPrvyRok = GetCellValue(sheet, Row, colUctOdpisPrvyRok)

                ' evid may be Nothing. The criteria below then compare Karta with null, and a new
                ' card is created further down when no movement matches.
                Dim evid As tOdpisovanyMajetok = uow.FindObject(Of tOdpisovanyMajetok)(CriteriaOperator.Parse($"{NameOf(tOdpisovanyMajetok.EvidCislo)} = ?", rowEvidencneCislo))

                ' ZoberKodDruhuMajetku keeps only the leading digits, so a cell like "12
                ' Zaradenie" is looked up as Kod "12". An empty cell throws before the lookup.
                Dim druh As tDruhPohybuMajetok = uow.FindObject(Of tDruhPohybuMajetok)(CriteriaOperator.Parse($"{NameOf(tDruhPohybuMajetok.Kod)} = ?", ZoberKodDruhuMajetku(rowTypPohybu)))

                'Porovnanie cez túto FILTER mi slúži k tomu, aby pri opakovánom importe nevkladal rovnaké záznamy, kde v každom by sa zmenila len ZOSTATKOVÁ CENA a nič iné
                Dim criteria = New GroupOperator(GroupOperatorType.And, {
                 CriteriaOperator.Parse($"{NameOf(tPohybMajetok.Karta)} = ?", evid),
                 CriteriaOperator.Parse($"{NameOf(tPohybMajetok.Datum)} = ?", rowDatumPohybu),
                 CriteriaOperator.Parse($"{NameOf(tPohybMajetok.DruhPohybu)} = ?", druh),
                 CriteriaOperator.Parse($"{NameOf(tPohybMajetok.Ciastka)} = ?", rowCiastkaDanova)})

                ' Matching uses the raw tax amount text from the sheet as the Ciastka parameter. A
                ' repeated import with the same card, date, type and amount finds the earlier
                ' movement and updates it.
                Dim ie = uow.FindObject(Of tPohybMajetok)(criteria)

                If ie Is Nothing Then
                    ie = New tPohybMajetok(uow)
                    ' A missing card is created here with just its EvidCislo. Setting EvidCislo
                    ' again on an existing card writes the same value and has no effect.
                    If evid Is Nothing Then
                        ie.Karta = New tOdpisovanyMajetok(uow)
                    Else
                        ie.Karta = evid
                    End If
                    ie.Karta.EvidCislo = rowEvidencneCislo
                End If

                ie.Datum = rowDatumPohybu
                If druh Is Nothing Then
                    'NAPR pre vstupny doklad na začiatku obdobia
                Else
                    ie.DruhPohybu = druh
                End If
                ' The movement amounts are first set from the Ciastka columns and then replaced by
                ' the acquisition-cost columns when those cells are filled. The acquisition cost
                ' therefore wins; for example, a tax amount of 500 and a tax acquisition cost of
                ' 800 store 800.
                ie.Ciastka = GetCDec(rowCiastkaDanova)
                ie.CiastkaUctovna = GetCDec(rowCiastkaUctovna)
                If Not String.IsNullOrEmpty(rowNCdanova) Then
                    ie.Ciastka = GetCDec(rowNCdanova)
                End If
                If Not String.IsNullOrEmpty(rowNCuctovna) Then
                    ie.CiastkaUctovna = GetCDec(rowNCuctovna)
                End If
                ie.ZostatkovaCena = GetCDec(rowZCdanova)
                ie.ZostatkovaCenaUctovna = GetCDec(rowZCuctovna)
                ie.ZaciatokOdpisovania = GetCDate(rowDatumZaradenia)
                ' The reference lookups (document type, account, tax and accounting groups) are
                ' plain finds: an unknown value sets the property to Nothing and creates nothing.
                ie.DruhDokladu = uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse($"Druh = ?", rowDruhDokladu))
                ie.Ucet = uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"Ucet = ?", rowKodUctu))
                ie.CisloDokladu = GetCLong(rowCisloDokladu)
                ie.Poznamka = rowPoznamka
                ie.DanovaSkupina = uow.FindObject(Of tDanovaOdpisSkupinaMajetok)(CriteriaOperator.Parse($"{NameOf(tDanovaOdpisSkupinaMajetok.OdpisovaSkupina)} = ?", rowDanovaOdpisovaSkupina))
                ie.UctovnaSkupina = uow.FindObject(Of tUctovnaOdpisSkupinaMajetok)(CriteriaOperator.Parse($"{NameOf(tUctovnaOdpisSkupinaMajetok.OdpisovaSkupina)} = ?", rowUctovnaOdpisovaSkupina))
                ie.DanovyOdpis = DajEnumMajetokOdpis(rowDanovyOdpis)
                ie.UctovnyOdpis = DajEnumMajetokOdpis(rowUctovnyOdpis)

                ' This value is required. When it is empty the row is logged and everything
                ' created or changed for it since the last commit, including a new card, is
                ' discarded with RollbackTransaction before moving on.
                If String.IsNullOrEmpty(rowUctovnyOdpisPrvyRok) Then
                    zapisLogovyRiadok($"&C Riadok č.: {Row} a č. karty: {rowEvidencneCislo} - povinný údaj ""Účtovný odpis v 1. roku"" nemá hodnotu")
                    uow.RollbackTransaction()
                    Continue For
                Else
                    ' Only "alikvotne", in any case, selects Alikvotne. Every other non-empty text
                    ' means Plnou_čiastkou.
                    If rowUctovnyOdpisPrvyRok.ToLower.Equals("alikvotne") Then
                        ie.UctovnyOdpis1rok = eMajetokOdpis1rok.Alikvotne
                    Else
                        ie.UctovnyOdpis1rok = eMajetokOdpis1rok.Plnou_čiastkou
                    End If
                End If

                ' Committing per row keeps the rollback above limited to the current row.
                uow.CommitChanges()
                PocitadloImportu += 1
            Next Row

            KoniecLogSubor(PocitadloImportu, False)
            ukazLogovySubor()
        End Sub

        ''' <summary>
        ''' Maps free text to a depreciation method by substrings in lower case. For example,
        ''' "Rovnomerný mesačný" contains both "rovnomern" and "mesa" and gives Rovnomerný, while
        ''' "Rovnomerný" alone falls through to Nezvolene. Empty input also gives Nezvolene.
        ''' </summary>
        Private Function DajEnumMajetokOdpis(ByVal rowDanovyOdpis As String) As eMajetokOdpis
            If String.IsNullOrEmpty(rowDanovyOdpis) Then Return eMajetokOdpis.Nezvolene
            ' The checks run in order, so text containing both the Rovnomerný markers and "chlen"
            ' resolves to Rovnomerný.
            If rowDanovyOdpis.ToLower.Contains("rovnomern") AndAlso rowDanovyOdpis.ToLower.Contains("mesa") Then
                Return eMajetokOdpis.Rovnomerný
            ElseIf rowDanovyOdpis.ToLower.Contains("chlen") Then
                Return eMajetokOdpis.Clenenym
            ElseIf rowDanovyOdpis.ToLower.Contains("nezmenen") Then
                Return eMajetokOdpis.Nezmenený
            End If
            Return eMajetokOdpis.Nezvolene
        End Function

        ''' <summary>
        ''' Returns the run of digits at the start of kod: "12abc" gives "12", "045" gives "045"
        ''' with its zero kept, and "A12" gives an empty string. An empty kod throws, and the
        ''' message carries the GlobalDataError prefix that selects how the error is shown.
        ''' </summary>
        Private Function ZoberKodDruhuMajetku(ByVal kod As String) As String
            If kod.IsEmpty Then
                Throw New Exception($"{GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace}Chýba kód druhu pohybu majetku")
            End If
            Dim cislo As String = String.Empty
            ' The loop returns at the first non-digit. The final Return covers codes made only of
            ' digits.
            For Each ch As Char In kod.ToString.ToCharArray
                If Char.IsDigit(ch) Then
                    cislo += ch.ToString
                Else
                    Return cislo
                End If
            Next
            Return cislo
        End Function

        ''' <summary>
        ''' Imports other (non-depreciated) asset records keyed by EvidCislo. Unlike the
        ''' depreciated-asset import, each field is written only when its cell is non-empty, so
        ''' blank cells keep stored values. Lookups of related records never create them.
        ''' </summary>
        Private Sub ImportXlsMajetokOstatny(ByVal openFileDialog As OpenFileDialog)
            If Not Otazocka(openFileDialog, "Ostatný majetok") Then Exit Sub
            PripravLogSubor()

            Dim PocitadloImportu As Integer = 0
            Const sNodeHlavicka As String = "ImportXLS/PuMajetokOstatny/"
            Dim sNodeStlpce As String = $"{sNodeHlavicka}Stlpce/"
            If Not MyBase.SetSheet(openFileDialog, sNodeHlavicka, False) Then Exit Sub
            Dim MaxPocetZaznamov = CInt(GetNodeValue(xDoc, sNodeHlavicka, "MaxPocetZaznamov"))
            Dim PrvyRiadokDat = CInt(GetNodeValue(xDoc, sNodeHlavicka, "PrvyRiadokDat"))

            Dim colEvidencneCislo As String = GetNodeValue(xDoc, sNodeStlpce, "EvidencneCislo")
            Dim colTyp As String = GetNodeValue(xDoc, sNodeStlpce, "Typ")
            Dim colNazov As String = GetNodeValue(xDoc, sNodeStlpce, "Nazov")
            Dim colNadobudaciaCena As String = GetNodeValue(xDoc, sNodeStlpce, "NadobudaciaCena")
            Dim colDatumZaradenia As String = GetNodeValue(xDoc, sNodeStlpce, "DatumZaradenia")
            Dim colDatumVyradenia As String = GetNodeValue(xDoc, sNodeStlpce, "DatumVyradenia")
            Dim colKusy As String = GetNodeValue(xDoc, sNodeStlpce, "Kusy")
            Dim colKodZaradenia As String = GetNodeValue(xDoc, sNodeStlpce, "KodZaradenia")
            Dim colKodVyradenia As String = GetNodeValue(xDoc, sNodeStlpce, "KodVyradenia")
            Dim colTypPopis As String = GetNodeValue(xDoc, sNodeStlpce, "TypPopis")
            Dim colHS As String = GetNodeValue(xDoc, sNodeStlpce, "HS")
            Dim colZodpovedny As String = GetNodeValue(xDoc, sNodeStlpce, "Zodpovedny")
            Dim colUmiestnenie As String = GetNodeValue(xDoc, sNodeStlpce, "Umiestnenie")
            Dim colDruhDokladu As String = GetNodeValue(xDoc, sNodeStlpce, "DruhDokladu")
            Dim colCisloDokladu As String = GetNodeValue(xDoc, sNodeStlpce, "CisloDokladu")
            Dim colPoznamka As String = GetNodeValue(xDoc, sNodeStlpce, "Poznamka")

            Dim rowEvidencneCislo As String
            Dim rowTyp As String
            Dim rowNazov As String
            Dim rowNadobudaciaCena As String
            Dim rowDatumZaradenia As String
            Dim rowDatumVyradenia As String
            Dim rowKusy As String
            Dim rowKodZaradenia As String
            Dim rowKodVyradenia As String
            Dim rowTypPopis As String
            Dim rowHS As String
            Dim rowZodpovedny As String
            Dim rowUmiestnenie As String
            Dim rowDruhDokladu As String
            Dim rowCisloDokladu As String
            Dim rowPoznamka As String

            Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
            uow.WriteLog = False

            AplikaciaWin.SplashInit(MaxPocetZaznamov, "Import dát z Excelu", "Ostatný majetok", "", True, False)

            ' This loop has no end-of-data stop and no cancel check. It processes every row up to
            ' PrvyRiadokDat + MaxPocetZaznamov, including empty rows.
            For Row = PrvyRiadokDat To MaxPocetZaznamov + PrvyRiadokDat
                AplikaciaWin.SplashUpdate($"Riadok č.: {Row}", "", Row, False)
                rowEvidencneCislo = GetCellValue(sheet, Row, colEvidencneCislo)
                rowTyp = GetCellValue(sheet, Row, colTyp)
                rowNazov = GetCellValue(sheet, Row, colNazov)
                rowNadobudaciaCena = GetCellValue(sheet, Row, colNadobudaciaCena)
                rowDatumZaradenia = GetCellValue(sheet, Row, colDatumZaradenia)
                rowDatumVyradenia = GetCellValue(sheet, Row, colDatumVyradenia)
                rowKusy = GetCellValue(sheet, Row, colKusy)
                rowKodZaradenia = GetCellValue(sheet, Row, colKodZaradenia)
                rowKodVyradenia = GetCellValue(sheet, Row, colKodVyradenia)
                rowTypPopis = GetCellValue(sheet, Row, colTypPopis)
                rowHS = GetCellValue(sheet, Row, colHS)
                rowZodpovedny = GetCellValue(sheet, Row, colZodpovedny)
                rowUmiestnenie = GetCellValue(sheet, Row, colUmiestnenie)
                rowDruhDokladu = GetCellValue(sheet, Row, colDruhDokladu)
                rowCisloDokladu = GetCellValue(sheet, Row, colCisloDokladu)
                rowPoznamka = GetCellValue(sheet, Row, colPoznamka)

                ' The lookup passes the cell text while new records store GetCLong of it, so
                ' matching depends on the criteria comparing that text with the stored number.
                Dim evid As tOstatnyMajetok = uow.FindObject(Of tOstatnyMajetok)(CriteriaOperator.Parse($"{NameOf(tOstatnyMajetok.EvidCislo)} = ?", rowEvidencneCislo))
                If evid Is Nothing Then
                    evid = New tOstatnyMajetok(uow)
                    evid.EvidCislo = GetCLong(rowEvidencneCislo)
                End If
                ' DajTypMajetku treats anything it does not recognise as Hmotný, so a typo
                ' silently becomes a tangible asset.
                If Not String.IsNullOrEmpty(rowTyp) Then evid.Typ = DajTypMajetku(rowTyp)
                If Not String.IsNullOrEmpty(rowNazov) Then evid.Nazov = rowNazov
                If Not String.IsNullOrEmpty(rowNadobudaciaCena) Then evid.NadobudaciaHodnota = GetCDec(rowNadobudaciaCena)
                If Not String.IsNullOrEmpty(rowDatumZaradenia) Then evid.DatumZaradenia = GetCDate(rowDatumZaradenia)
                If Not String.IsNullOrEmpty(rowDatumVyradenia) Then evid.DatumVyradenia = GetCDate(rowDatumVyradenia)
                If Not String.IsNullOrEmpty(rowKusy) Then evid.Kusy = GetCDec(rowKusy)
                If Not String.IsNullOrEmpty(rowKodZaradenia) Then evid.KodZaradenia = uow.FindObject(Of tDruhPohybuMajetok)(CriteriaOperator.Parse($"{NameOf(tDruhPohybuMajetok.Kod)} = ?", rowKodZaradenia))
                If Not String.IsNullOrEmpty(rowKodVyradenia) Then evid.KodVyradenia = uow.FindObject(Of tDruhPohybuMajetok)(CriteriaOperator.Parse($"{NameOf(tDruhPohybuMajetok.Kod)} = ?", rowKodVyradenia))
                If Not String.IsNullOrEmpty(rowTypPopis) Then evid.TypPopis = rowTypPopis
                If Not String.IsNullOrEmpty(rowHS) Then evid.HS = uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)} = ?", rowHS))
                If Not String.IsNullOrEmpty(rowZodpovedny) Then evid.Zodpovedny = uow.FindObject(Of tOsoba)(CriteriaOperator.Parse($"{NameOf(tOsoba.Priezvisko)} = ?", rowZodpovedny))
                If Not String.IsNullOrEmpty(rowUmiestnenie) Then evid.Umiestnenie = uow.FindObject(Of tUmiestnenie)(CriteriaOperator.Parse($"{NameOf(tUmiestnenie.Popis)} = ?", rowUmiestnenie))
                ' The document-type cell is matched against tDruhMajetok.Polozka and assigned to
                ' Druh, unlike the depreciated-asset import, which matches on KodProdukcie.
                If Not String.IsNullOrEmpty(rowDruhDokladu) Then evid.Druh = uow.FindObject(Of tDruhMajetok)(CriteriaOperator.Parse($"Polozka = ?", rowDruhDokladu))
                If Not String.IsNullOrEmpty(rowCisloDokladu) Then evid.CisloDokladuText = rowCisloDokladu
                If Not String.IsNullOrEmpty(rowPoznamka) Then evid.Poznamka = rowPoznamka

                ' Every processed row is committed and counted, whether or not it carried any
                ' data.
                uow.CommitChanges()
                PocitadloImportu += 1
            Next Row

            KoniecLogSubor(PocitadloImportu, False)
            ukazLogovySubor()
        End Sub

        ''' <summary>
        ''' Accepts full words with or without diacritics, or a single letter, after lower-casing
        ''' and trimming. Nothing and unknown text default to Hmotný, so only an explicit "n" or
        ''' "nehmotny"/"nehmotný" yields Nehmotný.
        ''' </summary>
        Private Function DajTypMajetku(ByVal hodnota As String) As eMajetokTyp
            If hodnota Is Nothing Then Return eMajetokTyp.Hmotný
            hodnota = hodnota.ToLower.Trim
            Select Case hodnota
                Case "hmotny", "hmotný", "h" : Return eMajetokTyp.Hmotný
                Case "nehmotny", "nehmotný", "n" : Return eMajetokTyp.Nehmotný
                Case Else : Return eMajetokTyp.Hmotný
            End Select
        End Function

        ''' <summary>
        ''' Find-or-create for a Zakazka (tPripad) by Cislo. Empty input returns Nothing so the
        ''' caller clears the field. The value is trimmed and cut to the stored length first, so an
        ''' over-long number matches the record created from it earlier.
        ''' </summary>
        Private Function NajdiAleboVytvorZakazku(ByVal uow As UnitOfWorkEcoSun, ByVal cislo As String) As tPripad
            If ExtensionsString.IsEmpty(cislo) Then Return Nothing
            cislo = cislo.Trim

            ' Example: with a maximum size of 10, "ZAK-2024-000123" is stored and looked up as
            ' "ZAK-2024-0".
            Dim maxSize As Integer = oAplikaciaData.GetMaxPropertySize(GetType(tPripad), "Cislo", False)
            If cislo.Length > maxSize Then cislo = Left(cislo, maxSize)

            Dim zakazka = uow.FindObject(Of tPripad)(CriteriaOperator.Parse("Cislo = ?", cislo))
            If zakazka Is Nothing Then
                zakazka = New tPripad(uow)
                zakazka.Cislo = cislo
            End If

            Return zakazka
        End Function

        ''' <summary>
        ''' Same find-or-create pattern for cost centres (tHS) by Cislo: trim, cut to the property
        ''' size, then look up. A new tHS receives only its number.
        ''' </summary>
        Private Function NajdiAleboVytvorHS(ByVal uow As UnitOfWorkEcoSun, ByVal cislo As String) As tHS
            If ExtensionsString.IsEmpty(cislo) Then Return Nothing
            cislo = cislo.Trim

            Dim maxSize As Integer = oAplikaciaData.GetMaxPropertySize(GetType(tHS), "Cislo", False)
            If cislo.Length > maxSize Then cislo = Left(cislo, maxSize)

            Dim hs = uow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo = ?", cislo))
            If hs Is Nothing Then
                hs = New tHS(uow)
                hs.Cislo = cislo
            End If

            Return hs
        End Function

        ''' <summary>
        ''' Find-or-create for an analytic account by Ucet, cut to the stored length. Unlike DajUcet
        ''' it does not trim and sets no synthetic parent on new accounts; the journal import trims
        ''' the value before calling.
        ''' </summary>
        Private Function NajdiAleboVytvorUcet(ByVal uow As UnitOfWorkEcoSun, ByVal ucet As String) As tUcetAnalytika
            If ExtensionsString.IsEmpty(ucet) Then Return Nothing

            Dim maxSize As Integer = oAplikaciaData.GetMaxPropertySize(GetType(tUcetAnalytika), "Ucet", False)
            If ucet.Length > maxSize Then ucet = Left(ucet, maxSize)

            Dim acUcet = uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet = ?", ucet))
            If acUcet Is Nothing Then
                acUcet = New tUcetAnalytika(uow)
                acUcet.Ucet = ucet
            End If

            Return acUcet
        End Function

        ''' <summary>
        ''' Journal documents are identified by number, the Druh of their document type and the
        ''' month period. The same number with another type or month therefore creates a separate
        ''' document.
        ''' </summary>
        Private Function NajdiAleboVytvorDoklad(ByVal uow As UnitOfWorkEcoSun, ByVal cisloDokladu As Long, ByVal druhDokladu As String, ByVal obdobie As Integer) As tDennikDoklad
            ' The Druh text is matched through the DruhDokladu reference, so documents whose type
            ' is missing never match and a new one is created each time.
            Dim doklad = uow.FindObject(Of tDennikDoklad)(CriteriaOperator.Parse("CisloDokladu = ? And DruhDokladu.Druh = ? And ObdobieMesiac = ?", cisloDokladu, druhDokladu, obdobie))
            If doklad Is Nothing Then
                doklad = New tDennikDoklad(uow)
                ' New documents keep the number from the sheet, are marked as posted, and have
                ' immediate recalculation turned off. The period is not set here; the journal
                ' lines and the PocStav branch handle it.
                doklad.CislovatPodlaDruhuDokladu = False
                doklad.DruhDokladu = NajdiAleboVytvorDruhUctu(uow, druhDokladu)
                doklad.CisloDokladu = cisloDokladu
                doklad.Zauctovane = True
                doklad.OkamzityPrepocet = False
            End If
            Return doklad
        End Function

        ''' <summary>
        ''' Find-or-create for a document type by its Druh text. Empty input returns Nothing,
        ''' leaving the new document without a type.
        ''' </summary>
        Private Function NajdiAleboVytvorDruhUctu(ByVal uow As UnitOfWorkEcoSun, ByVal druhDokladu As String) As tDruhUctDokladu
            If ExtensionsString.IsEmpty(druhDokladu) Then Return Nothing
            Dim typ = uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh = ?", druhDokladu))
            If typ Is Nothing Then
                typ = New tDruhUctDokladu(uow)
                typ.Druh = druhDokladu
            End If

            Return typ
        End Function

    End Class

End Namespace
