' Loads payroll (PAM) data from Excel sheets into the database. RozhodniImport picks a routine by
' import type and hands any type it does not handle to the base class. Each routine shown follows
' the same steps. It confirms with Otazocka, opens the log, and loads the sheet with SetSheet. It
' then reads the row range and column letters from xDoc under its own node path and walks the
' rows, finding or creating objects in a UnitOfWorkEcoSun. Finally it commits and writes the count
' of accepted rows to the log, which is then shown.
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Friend Class ImportExcelPAM
    Inherits ImportExcel

    Private dc_DefiniciaMzdovaPolozka As XPQuery(Of Data.tDefiniciaMzdovaPolozka) = Nothing

    ''' <summary>
    ''' Only forwards the application data to the base importer, which holds it as oAplikaciaData
    ''' for the units of work created below.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As Data.AplikaciaDataEcosun)
        MyBase.New(lAplikaciaData)
    End Sub

    ''' <summary>
    ''' IbaAktualizuj is set from the import mode before dispatch, so it is already in place when
    ''' the chosen routine runs.
    ''' </summary>
    Public Overrides Sub RozhodniImport(ByVal lTypExcelImportu As Data.TypExcelImportu, ByVal sposobImportu As Data.eSposobImportu)
        ' 72 - Nazov uctu zamestnanca
        ' 71 - Priemery na nahradu v PRACOVNOM POMERI / PAM
        ' 61 - Definicie zauctovania w PAM

        IbaAktualizuj = (sposobImportu = Data.eSposobImportu.AktualizujPripoj)
        Me.nTypExcelImportu = lTypExcelImportu
        Select Case lTypExcelImportu
            Case Data.TypExcelImportu.NazovUctuZamestnanca : XlsImporNazvovUctovZamestnancov(Me.OpenFileDialog)
            Case Data.TypExcelImportu.PamPriemerNaNahradu : XlsImporPriemerovNaNahrady(Me.OpenFileDialog)
            Case Data.TypExcelImportu.OchylkyPAM : XlsImportOchylky(Me.OpenFileDialog)
            Case Data.TypExcelImportu.OdmenyPAM : XlsImportOdmeny(Me.OpenFileDialog)
            Case Data.TypExcelImportu.PremiePAM : XlsImportPremie(Me.OpenFileDialog)
            Case Data.TypExcelImportu.StravnePAM : XlsImportStravne(Me.OpenFileDialog)
            Case Data.TypExcelImportu.HodinyDni : XlsImportHodinyDni(Me.OpenFileDialog)
            Case Data.TypExcelImportu.OdchylkyKod : XlsImportOdchylkyKod(Me.OpenFileDialog)
            Case Data.TypExcelImportu.PAMOdvody : XlsImportPamOdvody(Me.OpenFileDialog)
            Case Data.TypExcelImportu.PAMZamestnanci : XlsImportZamestnanci(Me.OpenFileDialog)
            Case Data.TypExcelImportu.PAMPracovnyPomer : XlsImportPracovnePomery(Me.OpenFileDialog)
            Case Data.TypExcelImportu.PAMRodina : XlsImportRodina(Me.OpenFileDialog)
            Case Data.TypExcelImportu.ZakladneMzdovePol : XlsImportZakladneMzdovePol(Me.OpenFileDialog)
            Case Data.TypExcelImportu.PamDefiniciaZauctovania : XlsImportDefiniciaZauctovaniaPAM(Me.OpenFileDialog)
            ' Types without a case here are imported by the base class implementation with the
            ' same arguments.
            Case Else : MyBase.RozhodniImport(lTypExcelImportu, sposobImportu)
        End Select

        ' CleanUp runs after every branch, including when a routine returned early because the
        ' user declined the question or SetSheet failed.
        CleanUp()
    End Sub

    ''' <summary>
    ''' Sets the account name on existing bank accounts, matched by IBAN; no account is created.
    ''' Every account sharing the IBAN is updated, but only if it is linked to an employee whose
    ''' name is filled.
    ''' </summary>
    Private Sub XlsImporNazvovUctovZamestnancov(ByVal openFileDialog As OpenFileDialog)
        ' Import nazvov uctov zamestnancov z DoProgramu
        '
        If Not Me.Otazocka(openFileDialog, Data.TypExcelImportu.NazovUctuZamestnanca.ToString) Then Exit Sub

        PripravLogSubor()
        Dim PoPocetSpravnych As Integer = 0
        Dim Nadpis As String = "ImportXLS/NazovUctuZamestnanca/"
        Dim NadpisStlpce As String = String.Format("{0}Stlpce/", Nadpis)

        ' When the sheet cannot be set the routine returns before any unit of work or splash
        ' exists.
        If Not SetSheet(openFileDialog, Nadpis, False) Then Exit Sub
        Dim MaxPocetZaznamov As Integer = CInt(GetNodeValue(xDoc, Nadpis, "MaxPocetZaznamov"))
        Dim PrvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, Nadpis, "PrvyRiadokDat"))

        Dim xIBAN As String = GetNodeValue(xDoc, NadpisStlpce, "IBAN")
        Dim xNazovUctu As String = GetNodeValue(xDoc, NadpisStlpce, "NazovUctu")

        PoPocetSpravnych = 0
        Dim uow As New Data.UnitOfWorkEcoSun(oAplikaciaData)
        uow.WriteLog = False

        ' The splash progress length is MaxPocetZaznamov, matching the number of rows the loop
        ' below visits.
        AplikaciaWin.SplashInit(CInt(MaxPocetZaznamov), "Import dát z Excelu", "Názvy účtov", String.Empty, True, False)

        Dim tBankUcetZam As Data.tBankovyUcet = Nothing

        Dim IBAN, NAZOV As String
        ' The range is inclusive. With PrvyRiadokDat 2 and MaxPocetZaznamov 100 the loop reads
        ' rows 2 through 101.
        For i As Integer = PrvyRiadokDat To MaxPocetZaznamov + PrvyRiadokDat - 1
            ' Spaces are removed before the lookup, so "SK12 3456" is searched as "SK123456".
            IBAN = GetCellValue(sheet, i, xIBAN).Replace(" ", "")
            NAZOV = GetCellValue(sheet, i, xNazovUctu)
            ' A row without an IBAN is skipped silently. A row with an IBAN but no name is
            ' reported in the splash and skipped, and neither is counted.
            If String.IsNullOrEmpty(IBAN) Then Continue For
            If String.IsNullOrEmpty(NAZOV) Then
                AplikaciaWin.SplashUpdate(String.Format("IBAN: {0} - nevyplnený názov!", IBAN), String.Empty, i, False)
                Continue For
            End If

            ' Every account with this IBAN is fetched, not just the first, so duplicates all
            ' receive the new name.
            Dim lTBankovyUcet As New XPCollectionSun(Of Data.tBankovyUcet)(uow, CriteriaOperator.Parse(String.Format("{0}=?", Data.tBankovyUcet.ColumnNames.IBAN), IBAN))
            If lTBankovyUcet.Count > 0 Then
                For Each lTBankucetZam In lTBankovyUcet
                    ' Accounts with no Kmen, or whose Kmen has an empty name, are left unchanged.
                    If lTBankucetZam.Kmen Is Nothing OrElse String.IsNullOrEmpty(lTBankucetZam.Kmen.PriezviskoMenoTitul) Then Continue For
                    AplikaciaWin.SplashUpdate(String.Format("{0} IBAN: {1}", lTBankucetZam.Kmen.PriezviskoMenoTitul, IBAN), String.Empty, i, False)
                    lTBankucetZam.NazovBankovehoUctu = NAZOV
                Next
            End If
            ' The row is counted once it has both IBAN and name, even when no account matched or
            ' none was updated.
            PoPocetSpravnych = PoPocetSpravnych + 1
        Next

        ' A single commit saves every row at once, so nothing is written if the loop throws
        ' partway through.
        uow.CommitChanges()
        KoniecLogSubor(PoPocetSpravnych, False)
        ukazLogovySubor()
    End Sub

    ''' <summary>
    ''' Creates or updates the average-for-compensation records of a work relationship (PracPomer)
    ''' per year and quarter. Blank cells leave the stored values as they are.
    ''' </summary>
    Private Sub XlsImporPriemerovNaNahrady(ByVal openFileDialog As OpenFileDialog)
        ' 71 - Prijemer na nahraDY v PRACOVNOM POMERI (PAM)
        '
        If Not Me.Otazocka(openFileDialog, Data.TypExcelImportu.PamPriemerNaNahradu.ToString) Then Exit Sub

        PripravLogSubor()
        Dim PoPocetSpravnych As Integer = 0
        Const Nadpis As String = "ImportXLS/PamPriemerNaNahradu/"
        Dim NadpisStlpce As String = String.Format("{0}Stlpce/", Nadpis)


        If Not SetSheet(openFileDialog, Nadpis, False) Then Exit Sub
        Dim MaxPocetZaznamov As Integer = CInt(GetNodeValue(xDoc, Nadpis, "MaxPocetZaznamov"))
        Dim PrvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, Nadpis, "PrvyRiadokDat"))

        Dim xCisloPP As String = GetNodeValue(xDoc, NadpisStlpce, "CisloPP")
        Dim xRok As String = GetNodeValue(xDoc, NadpisStlpce, "Rok")
        Dim xKvartal As String = GetNodeValue(xDoc, NadpisStlpce, "Kvartal")
        Dim xKvartalnaOdmena As String = GetNodeValue(xDoc, NadpisStlpce, "KvartalnaOdmena")
        Dim xPriemer As String = GetNodeValue(xDoc, NadpisStlpce, "Priemer")
        Dim xImportovane As String = GetNodeValue(xDoc, NadpisStlpce, "Importovane")
        Dim xZaObdobie As String = GetNodeValue(xDoc, NadpisStlpce, "VyplateneZaObdobie")
        Dim xOdchylka As String = GetNodeValue(xDoc, NadpisStlpce, "Odchylka")
        Dim xKvartalnaOdmenaCela As String = GetNodeValue(xDoc, NadpisStlpce, "KvartalnaOdmenaCela")
        Dim xPocetKvartalov As String = GetNodeValue(xDoc, NadpisStlpce, "PocetKvartalov")
        Dim xPlatnostOd As String = GetNodeValue(xDoc, NadpisStlpce, "PlatnostOd")

        Dim uow As New Data.UnitOfWorkEcoSun(oAplikaciaData)
        uow.WriteLog = False

        AplikaciaWin.SplashInit(CInt(MaxPocetZaznamov), "Import dát z Excelu", "Priemery na náhradu", String.Empty, True, False)

        Dim xCisloPp0, xRok0, xKvartal0, xKvartalnaOdmena0, xPriemer0, xImportovane0, xZaObdobie0, xOdchylka0, xKvartalnaOdmenaCela0, xPocetKvartalov0 As String
        Dim xPlatnostOd0 As String
        Dim tPriemery As Data.tPamPriemeryNaNahradu
        Dim tPracPomer As Data.tPamPracovnyPomer = Nothing, PremiaCela As Decimal = 0
        For i As Integer = PrvyRiadokDat To MaxPocetZaznamov + PrvyRiadokDat - 1
            ' The cell is passed through Retazce.IbaCisla before the lookup by Cislo. An empty
            ' result skips the row without logging.
            xCisloPp0 = Retazce.IbaCisla(GetCellValue(sheet, i, xCisloPP))
            If String.IsNullOrEmpty(xCisloPp0) Then Continue For
            AplikaciaWin.SplashUpdate(String.Format("Cislo PP: {0}", xCisloPp0), String.Empty, i, False)
            tPracPomer = uow.FindObject(Of Data.tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}=?", Data.tPamPracovnyPomer.ColumnNames.Cislo), xCisloPp0))
            ' An unknown work-relationship number is written to the log with its row and the row
            ' is not counted.
            If tPracPomer Is Nothing Then
                zapisLogovyRiadok(String.Format("&CNa riadku {1}. Zamestnanec s číslom PP {0} nie je zadaný v pracovných pomeroch.", xCisloPp0, i))
                Continue For
            End If

            xRok0 = GetCellValue(sheet, i, xRok)
            ' A blank or zero year falls back to the application's current year, ROT.AppRok.Rok.
            If String.IsNullOrEmpty(xRok0) OrElse (GetCDec(xRok0) = 0) Then
                xRok0 = uow.AplikaciaDataEcoSun.ROT.AppRok.Rok
            End If
            xKvartal0 = GetCellValue(sheet, i, xKvartal)
            ' A blank or zero quarter falls back to the quarter that DajKvartal derives from the
            ' current period ROT.Obdobie.
            If String.IsNullOrEmpty(xKvartal0) OrElse (GetCDec(xKvartal0) = 0) Then
                xKvartal0 = Data.DatoveFunkciePAM.DajKvartal(uow.AplikaciaDataEcoSun.ROT.Obdobie).ToString
            End If

            xKvartalnaOdmena0 = GetCellValue(sheet, i, xKvartalnaOdmena)
            xPriemer0 = GetCellValue(sheet, i, xPriemer)
            xImportovane0 = GetCellValue(sheet, i, xImportovane)
            xZaObdobie0 = GetCellValue(sheet, i, xZaObdobie)
            xOdchylka0 = GetCellValue(sheet, i, xOdchylka)
            xKvartalnaOdmenaCela0 = GetCellValue(sheet, i, xKvartalnaOdmenaCela)
            xPocetKvartalov0 = GetCellValue(sheet, i, xPocetKvartalov)
            xPlatnostOd0 = GetCellValue(sheet, i, xPlatnostOd)

            ' A nonzero KvartalnaOdmenaCela becomes part of the lookup key. For the same PP, year
            ' and quarter 2, values 500 and 800 therefore match or create separate records. With 0
            ' the key is only PP, year and quarter, so any record of that quarter can match.
            If Not String.IsNullOrEmpty(xKvartalnaOdmenaCela0) AndAlso (GetCDec(xKvartalnaOdmenaCela0) <> 0) Then
                PremiaCela = GetCDec(xKvartalnaOdmenaCela0)
            Else
                PremiaCela = 0
            End If
            If PremiaCela = 0 Then
                tPriemery = uow.FindObject(Of Data.tPamPriemeryNaNahradu)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?",
                                                                                                             Data.tPamPriemeryNaNahradu.ColumnNames.PracPomer, Data.tPamPriemeryNaNahradu.ColumnNames.Rok, Data.tPamPriemeryNaNahradu.ColumnNames.Kvartal), tPracPomer.Oid, GetCDec(xRok0), GetCDec(xKvartal0)))
            Else
                tPriemery = uow.FindObject(Of Data.tPamPriemeryNaNahradu)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=?",
                                                                                                             Data.tPamPriemeryNaNahradu.ColumnNames.PracPomer, Data.tPamPriemeryNaNahradu.ColumnNames.Rok, Data.tPamPriemeryNaNahradu.ColumnNames.Kvartal, Data.tPamPriemeryNaNahradu.ColumnNames.KvartalnaOdmenaCela), tPracPomer.Oid, GetCDec(xRok0), GetCDec(xKvartal0), PremiaCela))
            End If
            If tPriemery Is Nothing Then
                ' A new record gets only its key fields here; KvartalnaOdmenaCela is filled in
                ' further down.
                tPriemery = New Data.tPamPriemeryNaNahradu(uow) With {.PracPomer = tPracPomer, .Rok = CInt(GetCDec(xRok0)), .Kvartal = CInt(GetCDec(xKvartal0))}
            End If

            ' Numeric fields are overwritten only by a nonzero value, so a 0 in the sheet keeps
            ' what is stored.
            If Not String.IsNullOrEmpty(xKvartalnaOdmena0) AndAlso (GetCDec(xKvartalnaOdmena0) <> 0) Then
                tPriemery.KvartalnaOdmena = GetCDec(xKvartalnaOdmena0)
            End If
            If Not String.IsNullOrEmpty(xPriemer0) AndAlso (GetCDec(xPriemer0) <> 0) Then
                tPriemery.Priemer = GetCDec(xPriemer0)
            End If
            ' These text, boolean and date fields are overwritten whenever their cell is not
            ' empty.
            If Not String.IsNullOrEmpty(xImportovane0) Then tPriemery.Importovane = GetCBool(xImportovane0)
            If Not String.IsNullOrEmpty(xPlatnostOd0) Then tPriemery.PlatnostOd = GetCDate(xPlatnostOd0)
            If Not String.IsNullOrEmpty(xZaObdobie0) Then tPriemery.VyplateneZaObdobie = xZaObdobie0
            If Not String.IsNullOrEmpty(xOdchylka0) AndAlso (GetCDec(xOdchylka0) <> 0) Then
                ' The value must parse as a nonzero number, but it is stored as the original cell
                ' text.
                tPriemery.Odchylka = xOdchylka0
            End If
            ' Assigned for every row, so a blank or zero cell resets a matched record's
            ' full-quarter bonus to 0.
            tPriemery.KvartalnaOdmenaCela = PremiaCela
            If Not String.IsNullOrEmpty(xPocetKvartalov0) AndAlso (GetCDec(xPocetKvartalov0) <> 0) Then
                tPriemery.PocetKvartalov = CInt(GetCDec(xPocetKvartalov0))
            End If

            PoPocetSpravnych = PoPocetSpravnych + 1
        Next

        ' One commit for the whole sheet; a failure before this point saves none of the rows.
        uow.CommitChanges()
        KoniecLogSubor(PoPocetSpravnych, False)
        ukazLogovySubor()
    End Sub

    ''' <summary>
    ''' Creates or updates posting-definition records, keyed by their ordinal number PoradCislo.
    ''' Accounts, cost centre (HS) and health insurer are resolved from the sheet, and every field
    ''' is rewritten on each row.
    ''' </summary>
    Private Sub XlsImportDefiniciaZauctovaniaPAM(ByVal openFileDialog As OpenFileDialog)
        If Not Me.Otazocka(openFileDialog, Data.TypExcelImportu.PamDefiniciaZauctovania.ToString) Then Exit Sub

        PripravLogSubor()
        Dim PoPocetSpravnych As Integer = 0
        Dim Nadpis As String = "ImportXLS/PamDefiniciaZauctovania/"
        Dim NadpisStlpce As String = String.Format("{0}Stlpce/", Nadpis)

        If Not SetSheet(openFileDialog, Nadpis, False) Then Exit Sub
        Dim MaxPocetZaznamov As Integer = CInt(GetNodeValue(xDoc, Nadpis, "MaxPocetZaznamov"))
        Dim PrvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, Nadpis, "PrvyRiadokDat"))

        Dim xPoradoveCislo As String = GetNodeValue(xDoc, NadpisStlpce, "PoradoveCislo")
        Dim xDruhPracovnehoPomeru As String = GetNodeValue(xDoc, NadpisStlpce, "DruhPracovnehoPomeru")
        Dim xPracovnaFunkcie As String = GetNodeValue(xDoc, NadpisStlpce, "PracovnaFunkcie")
        Dim xUcetMaDat As String = GetNodeValue(xDoc, NadpisStlpce, "UcetMaDat")
        Dim xUcetDal As String = GetNodeValue(xDoc, NadpisStlpce, "UcetDal")
        Dim xMzdovePolozky As String = GetNodeValue(xDoc, NadpisStlpce, "MzdovePolozky")
        Dim xPoznamka As String = GetNodeValue(xDoc, NadpisStlpce, "Poznamka")
        Dim xHS As String = GetNodeValue(xDoc, NadpisStlpce, "HS")
        Dim xZPkod As String = GetNodeValue(xDoc, NadpisStlpce, "ZdravotnaPoistovnaKod")
        Dim xZPnazov As String = GetNodeValue(xDoc, NadpisStlpce, "ZdravotnaPoistovnaNazov")

        Dim xPoradoveCislo0, xDruhPracovnehoPomeru0, xPracovnaFunkcie0, xUcetMaDat0, xUcetDal0, xMzdovePolozky0, xPoznamka0, xHS0, xZPkod0, xZPnazov0 As String
        Dim uow As New Data.UnitOfWorkEcoSun(oAplikaciaData)
        uow.WriteLog = False
        AplikaciaWin.SplashInit(CInt(MaxPocetZaznamov), "Import dát z Excelu", "Definícia zaúčtovania", String.Empty, True, False)

        Dim PoradoveCislo As Decimal = 0
        Dim DruhPracPomeru As String = String.Empty
        Dim PracovneFunkcie As String = String.Empty
        Dim UcetMD As Data.tUcetAnalytika = Nothing, UcetDAL As Data.tUcetAnalytika = Nothing
        Dim MzdovePolozky As String = String.Empty, Poznamka As String = String.Empty
        Dim HS As Data.tHS = Nothing, ZdravPoistovna As Data.tZdravPoistovna = Nothing

        Dim PamDefinicaZ As Data.tPamDefinicieZauctovania = Nothing

        For i As Integer = PrvyRiadokDat To MaxPocetZaznamov + PrvyRiadokDat - 1
            xMzdovePolozky0 = GetCellValue(sheet, i, xMzdovePolozky)
            xUcetMaDat0 = GetCellValue(sheet, i, xUcetMaDat)
            xUcetDal0 = GetCellValue(sheet, i, xUcetDal)
            ' A row is skipped only when wage items, debit account and credit account are all
            ' empty; any one of them is enough to import it.
            If String.IsNullOrEmpty(xMzdovePolozky0) AndAlso String.IsNullOrEmpty(xUcetDal0) AndAlso String.IsNullOrEmpty(xUcetMaDat0) Then Continue For

            MzdovePolozky = xMzdovePolozky0.Trim

            If Not String.IsNullOrEmpty(xUcetMaDat0) Then
                xUcetMaDat0 = xUcetMaDat0.Trim
                ' The exact account number is tried first. If that fails, the first three
                ' characters are used, so "521100" falls back to account "521". If neither exists
                ' the account is set to Nothing.
                UcetMD = uow.FindObject(Of Data.tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0}=?", Data.tUcetAnalytika.ColumnNames.Ucet), xUcetMaDat0))
                If UcetMD Is Nothing Then
                    UcetMD = uow.FindObject(Of Data.tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0}=?", Data.tUcetAnalytika.ColumnNames.Ucet), xUcetMaDat0.Substring(0, 3)))
                End If
            Else
                UcetMD = Nothing
            End If

            If Not String.IsNullOrEmpty(xUcetDal0) Then
                xUcetDal0 = xUcetDal0.Trim
                ' Same two-step lookup as the debit account: exact number first, then its first
                ' three characters.
                UcetDAL = uow.FindObject(Of Data.tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0}=?", Data.tUcetAnalytika.ColumnNames.Ucet), xUcetDal0))
                If UcetDAL Is Nothing Then
                    UcetDAL = uow.FindObject(Of Data.tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0}=?", Data.tUcetAnalytika.ColumnNames.Ucet), xUcetDal0.Substring(0, 3)))
                End If
            Else
                UcetDAL = Nothing
            End If

            xPoradoveCislo0 = GetCellValue(sheet, i, xPoradoveCislo)
            ' A blank or zero cell takes the row index as the number, so blank row 7 becomes
            ' definition 7. A nonzero cell is converted with CDec instead of GetCDec.
            If Not String.IsNullOrEmpty(xPoradoveCislo0) AndAlso (GetCDec(xPoradoveCislo0) <> 0) Then
                PoradoveCislo = CDec(xPoradoveCislo0)
            Else
                PoradoveCislo = i
            End If
            ' The splash shows the raw cell text, which is empty when the row index was used as
            ' the number.
            AplikaciaWin.SplashUpdate(String.Format("Poradové číslo: {0}", xPoradoveCislo0), String.Empty, i, False)

            xDruhPracovnehoPomeru0 = GetCellValue(sheet, i, xDruhPracovnehoPomeru)
            If Not String.IsNullOrEmpty(xDruhPracovnehoPomeru0) Then
                xDruhPracovnehoPomeru0 = xDruhPracovnehoPomeru0.Trim
                DruhPracPomeru = xDruhPracovnehoPomeru0
            Else
                ' A blank cell stores this default comma-separated list of work-relationship
                ' kinds.
                DruhPracPomeru = "10,20,30,40,50,60,70"
            End If

            xPracovnaFunkcie0 = GetCellValue(sheet, i, xPracovnaFunkcie)
            If Not String.IsNullOrEmpty(xPracovnaFunkcie0) Then
                xPracovnaFunkcie0 = xPracovnaFunkcie0.Trim
                PracovneFunkcie = xPracovnaFunkcie0
            Else
                ' A blank cell stores this default comma-separated list of work functions.
                PracovneFunkcie = "1,2,3,4,5,6,7,8"
            End If

            xPoznamka0 = GetCellValue(sheet, i, xPoznamka)
            If Not String.IsNullOrEmpty(xPoznamka0) Then
                Poznamka = xPoznamka0.Trim
            Else
                Poznamka = String.Empty
            End If

            xHS0 = GetCellValue(sheet, i, xHS)
            If Not String.IsNullOrEmpty(xHS0) Then
                ' The trimmed text is matched on Cislo; an unknown value leaves HS as Nothing
                ' without logging.
                HS = uow.FindObject(Of Data.tHS)(CriteriaOperator.Parse(String.Format("{0}=?", Data.tHS.ColumnNames.Cislo), xHS0.Trim))
            Else
                HS = Nothing
            End If

            xZPkod0 = GetCellValue(sheet, i, xZPkod)
            xZPnazov0 = GetCellValue(sheet, i, xZPnazov)
            If Not String.IsNullOrEmpty(xZPkod0) Then
                ' A code longer than two characters is trimmed and cut to two, so "25 Dôvera"
                ' looks up "25". The name is tried only when the code cell is empty, not when a
                ' given code is not found.
                If xZPkod0.Length > 2 Then xZPkod0 = xZPkod0.Trim.Substring(0, 2)
                ZdravPoistovna = uow.FindObject(Of Data.tZdravPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", Data.tZdravPoistovna.ColumnNames.ZpKodPoistovne), xZPkod0))
            Else
                If Not String.IsNullOrEmpty(xZPnazov0) Then
                    ZdravPoistovna = uow.FindObject(Of Data.tZdravPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", Data.tZdravPoistovna.ColumnNames.Nazov), xZPnazov0.Trim))
                Else
                    ZdravPoistovna = Nothing
                End If
            End If

            ' PoradCislo is the key. A later row with the same number, given or derived from the
            ' row index, overwrites the values of the earlier one.
            PamDefinicaZ = uow.FindObject(Of Data.tPamDefinicieZauctovania)(CriteriaOperator.Parse(String.Format("{0}=?", Data.tPamDefinicieZauctovania.ColumnNames.PoradCislo), PoradoveCislo))
            If PamDefinicaZ Is Nothing Then
                PamDefinicaZ = New Data.tPamDefinicieZauctovania(uow) With {.PoradCislo = PoradoveCislo}
            End If
            ' All fields are assigned even when Nothing or empty, so blank cells clear existing
            ' links and text rather than keeping them.
            PamDefinicaZ.DruhyPracPomeru = DruhPracPomeru
            PamDefinicaZ.PracovneFunkcie = PracovneFunkcie
            PamDefinicaZ.UcetMD = UcetMD
            PamDefinicaZ.UcetDAL = UcetDAL
            PamDefinicaZ.MzdyPolozky = MzdovePolozky
            PamDefinicaZ.Poznamka = Poznamka
            PamDefinicaZ.HS = HS
            PamDefinicaZ.ZdravPoistovna = ZdravPoistovna

            ' Committing after each row keeps earlier rows saved if a later row fails. It also
            ' lets a later FindObject on the same PoradCislo reach the record created earlier,
            ' since XPO's FindObject searches the stored data by default.
            uow.CommitChanges()

            PoPocetSpravnych = PoPocetSpravnych + 1
        Next

        KoniecLogSubor(PoPocetSpravnych, False)
        ukazLogovySubor()

        ' This routine closes the splash itself after showing the log.
        AplikaciaWin.SplashClose(False)
    End Sub

End Class
End Namespace
