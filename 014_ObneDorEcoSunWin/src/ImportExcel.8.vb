' Imports device counter readings, counter definitions and cost centres from Excel sheets into
' EcoSun XPO units of work, and writes each problem to a log file that is shown at the end. Every
' import runs in the same order: choose or confirm the sheet, prepare the log, walk the rows
' reading cells by column letter, look objects up by criteria, then close the log, show it and
' clean up. The reading import commits per counter, the counter import commits once at the end,
' and the cost-centre import commits per row. DajExcelHodnotu turns a configured column,
' optionally prefixed with a minus, into a signed decimal for the reading import and for
' PridajPocitadlo. Option Compare Text makes the = comparisons done in VB code case-insensitive,
' such as the counter type-name match and the minus-prefix check.
Option Compare Text

Imports System.Data.SqlClient

Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet.Algorithms
Imports DevExpress.Utils.Serializing
Imports DevExpress.Xpo

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class ImportExcel
    Inherits ImportXlsDX


#Region "Počítadlá evidovať podľa stĺpca v Exceli"

    ''' <summary>
    ''' Reads current counter readings for devices flagged for Xerox import from the sheet with the
    ''' given name, one device per row. For each counter it uses the Excel column stored on the
    ''' counter's type.
    ''' </summary>
    Private Sub ImportXlsPocitadlo(ByVal openFileDialog As OpenFileDialog)
        If Otazocka(openFileDialog, "počítadlá") = False Then Exit Sub
        PripravLogSubor()

        ' Stops when the workbook has no sheet with the expected name.
        If SetSheetPocitadla(openFileDialog, "Podrobná zpráva počítadel") = False Then Exit Sub

        Dim eviCislo As String = String.Empty
        Dim EvidencneCislo As String = String.Empty
        Dim DatumMerania As String = String.Empty

        Dim lZariadenie As tZariadenie = Nothing
        Dim stlpecExcel As String = Nothing
        Dim stlpecDatumStav As String = Nothing

        Dim pocetImportovanych As Integer
        Dim pocetChyb As Integer

        Dim uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaData)
        uow.WriteLog = True

        AplikaciaWin.SplashInit(1000, "Import dát z Excelu", "Počítadlá", "", True, True)

        Dim dld = New List(Of Guid)()
        ' Data starts at row 5, and the loop runs through the last row the sheet reports.
        For i = 5 To SheetPocetRiadkov()
            lZariadenie = Nothing
            ' With SOLLEREN set, the serial number and date columns sit one column to the left.
            If oAplikaciaData.SpolocneAppData.SOLLEREN = True Then
                stlpecExcel = "E"
                stlpecDatumStav = "G"
            Else
                stlpecExcel = "F"
                stlpecDatumStav = "H"
            End If
            EvidencneCislo = GetCellValue(sheet, i, stlpecExcel)
            DatumMerania = GetCellValue(sheet, i, stlpecDatumStav)
            ' A blank serial number ends the whole import, so no row below the first blank one is
            ' read.
            If EvidencneCislo.IsEmpty Then
                zapisLogovyRiadok($"&CNa riadku {i}, v stĺpci {stlpecExcel} nie je vyplnené číslo zariadenia, počítadlá sa nebudú importovať")
                pocetChyb += 1
                Exit For
            End If
            ' Devices are matched on their serial number here, not on their registration number as
            ' in ImportXLSPocitadla.
            lZariadenie = uow.FindObject(Of tZariadenie)(CriteriaOperator.Parse("SerioveCislo=?", EvidencneCislo))
            If lZariadenie Is Nothing Then
                zapisLogovyRiadok($"&CNa riadku {i}, zariadenie VČ {EvidencneCislo} nebolo nájdené, počítadlá sa nebudú importovať")
                pocetChyb += 1
                i += 1
                uow.RollbackTransaction()
                Continue For
            End If
            If lZariadenie.XeroxImport = False Then
                zapisLogovyRiadok($"&CNa riadku {i}, zariadenie VČ {EvidencneCislo} má vypnutý Xerox import, počítadlá sa nebudú importovať")
                pocetChyb += 1
                i += 1
                Continue For
            End If
            If oAplikaciaData.SpolocneAppData.ObneDorDat Then
            End If
            Dim pocitadla As List(Of tZariadeniePocitadlo) = (From p As tZariadeniePocitadlo In lZariadenie.Pocitadla Select p).ToList
            For Each pocitadlo As tZariadeniePocitadlo In pocitadla
                ' A counter with no type or no column is logged and skipped, but the device's
                ' other counters are still processed.
                If pocitadlo.Typ Is Nothing OrElse pocitadlo.Typ.ExcelStlpec.IsEmpty Then
                    zapisLogovyRiadok($"&CZariadenie {lZariadenie.Nazov} VČ: {lZariadenie.SerioveCislo}, počítadlo {If(pocitadlo.Typ Is Nothing, "Nezadaný typ", pocitadlo.Typ.Nazov)} nemá zadaný Excel stĺpec")
                    pocetChyb += 1
                    Continue For

                End If
                AplikaciaWin.SplashUpdate($"Výrobné číslo: {EvidencneCislo} ", "", i, False)

                ' The two columns are summed, and either one may subtract. With ExcelStlpec "K"
                ' holding 1000 and ExcelStlpec2 "-L" holding 200, the stored state becomes 1000 -
                ' 200 = 800.
                Dim hodnota As Decimal = DajExcelHodnotu(i, pocitadlo.Typ.ExcelStlpec)
                Dim hodnota2 As Decimal = DajExcelHodnotu(i, pocitadlo.Typ.ExcelStlpec2)
                Dim celkovyStav As Decimal = hodnota + hodnota2

                ' The date text is read with Slovak culture rules, so day-first text such as the
                ' d.M.yyyy format used in the log is understood.
                Dim NacitanyDatumStav As Date = Date.Parse(DatumMerania, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))

                ' A reading older than the stored one is rejected. A reading with the same date
                ' passes and overwrites the stored value.
                If NacitanyDatumStav < pocitadlo.DatumStav Then
                    zapisLogovyRiadok($"&CNa riadku {i}, počítadlo {pocitadlo.Typ.Nazov} má v Exceli časovú pečiatku {NacitanyDatumStav.ToString("d.M.yyyy")} menšiu ako dátum stavu na počítadle {pocitadlo.DatumStav.ToString("d.M.yyyy")}.")
                    pocetChyb += 1
                    Continue For
                End If


                ' A zero total leaves the stored state and date unchanged, yet the counter still
                ' goes through validation and is counted as imported.
                If celkovyStav <> 0 Then
                    pocitadlo.AktualnyStav = celkovyStav
                    pocitadlo.DatumStav = NacitanyDatumStav

                    ' A reading more than 15 days old is only logged; its value and date have
                    ' already been stored.
                    If Today.Subtract(pocitadlo.DatumStav).Days > 15 Then
                        zapisLogovyRiadok($"&CNa riadku {i}, počítadlo {pocitadlo.Typ.Nazov} má v Exceli časovú pečiatku {pocitadlo.DatumStav.ToString("d.M.yyyy")}")

                    End If
                End If

                ' Validation covers every pending change in the unit of work. Each counter that
                ' passes is committed on its own, so earlier counters stay saved when a later one
                ' fails and is rolled back.
                If uow.Validacia(eUowValidacia.Všetko) Then
                    pocitadlo.Save()
                    uow.CommitTransaction()
                    ' The device's Oid is recorded so the final check knows the device received at
                    ' least one committed counter.
                    dld.Add(pocitadlo.Zariadenie.Oid)
                    pocetImportovanych += 1
                Else
                    Dim chybovaSprava As String = String.Join(", ", uow.ZoznamValidacnychSprav)
                    zapisLogovyRiadok($"&CZariadenie {lZariadenie.Nazov} VČ: {lZariadenie.SerioveCislo}, počítadlo {pocitadlo.Typ.Nazov} nespĺňa validačné pravidlá: {chybovaSprava}")

                    pocetChyb += 1
                    uow.RollbackTransaction()
                End If

            Next
        Next

        ' Lists every Xerox-import device with no committed counter. This includes devices missing
        ' from the sheet and devices whose counters all failed.
        Dim nieJeVRiadku = (From a In uow.Query(Of tZariadenie)()
                            Where a.XeroxImport = True _
                        AndAlso (Not dld.Contains(a.Oid))
                            Select Nazov = a.Nazov, SerioveCislo = a.SerioveCislo).ToList
        For Each item In nieJeVRiadku
            zapisLogovyRiadok($"&CZariadenie {item.Nazov} VČ: {item.SerioveCislo} s príznakom 'Xerox import' nebolo importované")
        Next


        KoniecLogSubor(pocetImportovanych, False)
        ukazLogovySubor()

        CleanUp()

    End Sub

#End Region

#Region " pocitadla "

    ''' <summary>
    ''' Creates or updates counters from a sheet whose layout is read from the XML configuration.
    ''' The import mode decides whether each row updates an existing counter or adds a new one.
    ''' </summary>
    Private Sub ImportXLSPocitadla(ByVal fileDialog As OpenFileDialog, sposobImportu As eSposobImportu)
        If Otazocka(OpenFileDialog, "Pocitadla") = False Then Exit Sub
        Dim tabulka As String = "ImportXLS/Pocitadla/"
        Dim tS As String = $"{tabulka}Stlpce/"
        If SetSheet(OpenFileDialog, tabulka, False) = False Then Exit Sub
        PripravLogSubor()
        ' Row limits and column letters come from xDoc under ImportXLS/Pocitadla and
        ' ImportXLS/Pocitadla/Stlpce.
        Dim maxPocetZaznamov = CInt(GetNodeValue(xDoc, tabulka, "MaxPocetZaznamov"))
        Dim prvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, tabulka, "PrvyRiadokDat"))
        Dim stlpecZariadenievcislo As String = GetNodeValue(xDoc, tS, "ZariadenieEvidencneCislo")
        Dim stlpecTypPocitadla As String = GetNodeValue(xDoc, tS, "TypPocitadla")
        Dim stlpecAktualnyStav As String = GetNodeValue(xDoc, tS, "AktualnyStav")
        Dim stlpecZrusene As String = GetNodeValue(xDoc, tS, "Zrusene")
        Dim stlpecFakturovat As String = GetNodeValue(xDoc, tS, "Fakturovat")
        Dim stlpecFakturovanyStav As String = GetNodeValue(xDoc, tS, "FakturovanyStav")
        Dim stlpecCena As String = GetNodeValue(xDoc, tS, "Cena")
        Dim stlpecCenaNakupna As String = GetNodeValue(xDoc, tS, "CenaNakupna")
        Dim stlpecpocetNefakturovat As String = GetNodeValue(xDoc, tS, "PocetNefakturovat")
        Dim stlpecSklad As String = GetNodeValue(xDoc, tS, "Sklad")
        Dim stlpecCisloKarty As String = GetNodeValue(xDoc, tS, "CisloKarty")
        Dim stlpecPocitadloID As String = GetNodeValue(xDoc, tS, "PocitadloID")
        Dim evidcislo As String = String.Empty
        Dim typPocitadla As String = String.Empty
        Dim stavPocitadlaText As String = String.Empty
        Dim pocitadloZruseneText As String = String.Empty
        Dim pocitadloFakturovatText As String = String.Empty
        Dim pocitadloFakturovanyStav As String = String.Empty
        Dim CenaText As String = String.Empty
        Dim CenaNakupnaText As String = String.Empty
        Dim MnozstvoNefakturovatText As String = String.Empty
        Dim skladText As String = String.Empty
        Dim CisloKartyText As String = String.Empty
        Dim PocitadloIDText As String = String.Empty
        Dim uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaData)
        Dim pocitadlo As tZariadeniePocitadlo = Nothing
        Dim pocetImportovanych As Integer
        Dim pocetChyb As Integer

        AplikaciaWin.SplashInit(maxPocetZaznamov, "Import počítadiel zariadení", "Pocitadla", "", True, True)

        Dim hladajPodlaTypu As Boolean

        ' Both bounds are inclusive. With PrvyRiadokDat 2 and MaxPocetZaznamov 100, rows 2 to 102
        ' are read.
        For i As Integer = prvyRiadokDat To maxPocetZaznamov + prvyRiadokDat
            evidcislo = GetCellValue(sheet, i, stlpecZariadenievcislo)
            ' Rows with an empty registration number or an unknown device are only counted. They
            ' are not written to the log.
            If String.IsNullOrEmpty(evidcislo) Then
                pocetChyb += 1
                Continue For
            End If

            Dim zariadenie As tZariadenie = uow.FindObject(Of tZariadenie)(CriteriaOperator.Parse($"{NameOf(tZariadenie.EvidencneCislo)}=?", evidcislo))
            If zariadenie Is Nothing Then
                pocetChyb += 1
                Continue For
            End If

            typPocitadla = GetCellValue(sheet, i, stlpecTypPocitadla)
            stavPocitadlaText = GetCellValue(sheet, i, stlpecAktualnyStav)
            pocitadloZruseneText = GetCellValue(sheet, i, stlpecZrusene)
            pocitadloFakturovatText = GetCellValue(sheet, i, stlpecFakturovat)
            pocitadloFakturovanyStav = GetCellValue(sheet, i, stlpecFakturovanyStav)
            CenaText = GetCellValue(sheet, i, stlpecCena)
            CenaNakupnaText = GetCellValue(sheet, i, stlpecCenaNakupna)
            MnozstvoNefakturovatText = GetCellValue(sheet, i, stlpecpocetNefakturovat)
            skladText = GetCellValue(sheet, i, stlpecSklad)
            CisloKartyText = GetCellValue(sheet, i, stlpecCisloKarty)
            ' In this mode existing counters are updated. Any other mode always adds a new counter
            ' to the device.
            If sposobImportu = eSposobImportu.NajdiPocitadloID Then
                pocitadlo = Nothing
                PocitadloIDText = GetCellValue(sheet, i, stlpecPocitadloID)
                If String.IsNullOrEmpty(PocitadloIDText) Then
                    hladajPodlaTypu = True
                Else
                    ' The Id must match within the row's device, so the same Id on another device
                    ' is not picked up.
                    pocitadlo = uow.FindObject(Of tZariadeniePocitadlo)(CriteriaOperator.Parse($"{NameOf(tZariadeniePocitadlo.Zariadenie)}.{NameOf(tZariadenie.EvidencneCislo)}=? and {NameOf(tZariadeniePocitadlo.Id)}=?", evidcislo, PocitadloIDText))
                    If pocitadlo Is Nothing Then
                        hladajPodlaTypu = True
                    Else
                        hladajPodlaTypu = False
                    End If
                End If
                ' Used when the Id cell is empty or matched nothing. It takes the first of the
                ' device's counters whose type name equals the cell text, compared
                ' case-insensitively.
                If hladajPodlaTypu Then
                    typPocitadla = GetCellValue(sheet, i, stlpecTypPocitadla)
                    If Not String.IsNullOrEmpty(typPocitadla) Then
                        pocitadlo = (From p In zariadenie.Pocitadla
                                     Where DirectCast(p, tZariadeniePocitadlo).Typ IsNot Nothing AndAlso DirectCast(p, tZariadeniePocitadlo).Typ.Nazov = typPocitadla
                                     Select DirectCast(p, tZariadeniePocitadlo)).FirstOrDefault()
                    End If
                End If
                If pocitadlo Is Nothing Then
                    pocetChyb += 1
                    Continue For
                End If
            Else
                ' The new counter's type is looked up by name. If no type has that name, the
                ' counter is created without a type.
                Dim newPoc = New tZariadeniePocitadlo(uow)
                newPoc.Zariadenie = zariadenie
                newPoc.Typ = uow.FindObject(Of tZariadeniePocitadloTyp)(CriteriaOperator.Parse($"{NameOf(tZariadeniePocitadloTyp.Nazov)}=?", typPocitadla))
                pocitadlo = newPoc
            End If

            If pocitadlo IsNot Nothing Then
                ' Only nonzero numbers and non-empty flag texts overwrite values. A blank or zero
                ' cell therefore keeps the existing value, and this import cannot set a field to
                ' zero.
                Dim stav As Decimal = GetCDec(stavPocitadlaText)
                If stav <> 0 Then pocitadlo.AktualnyStav = stav
                Dim stavFakturovany As Decimal = GetCDec(pocitadloFakturovanyStav)
                If stavFakturovany <> 0 Then pocitadlo.FakturovanyStav = stavFakturovany
                If Not String.IsNullOrEmpty(pocitadloZruseneText) Then pocitadlo.Zrusene = GetCBool(pocitadloZruseneText)

                If Not String.IsNullOrEmpty(pocitadloFakturovatText) Then pocitadlo.Fakturovat = GetCBool(pocitadloFakturovatText)
                If GetCDec(CenaText) <> 0 Then pocitadlo.Cena = GetCDec(CenaText)
                If GetCDec(CenaNakupnaText) <> 0 Then pocitadlo.CenaNakup = GetCDec(CenaNakupnaText)
                If GetCDec(MnozstvoNefakturovatText) <> 0 Then pocitadlo.MnozstvoNefakturovat = GetCDec(MnozstvoNefakturovatText)

                ' The card must match both the warehouse number and the catalogue number. The
                ' counter keeps its old card when no card is found.
                Dim karta As tKarta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)}=? and {NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)}=?", skladText, CisloKartyText))
                If karta IsNot Nothing Then
                    pocitadlo.KartaOid = karta.Oid
                End If

                pocetImportovanych += 1
            End If

        Next


        ' All counters of the run are saved by this single commit at the end.
        uow.CommitChanges()
        KoniecLogSubor(pocetImportovanych, True)
        ukazLogovySubor()
        CleanUp()

    End Sub

    ''' <summary>
    ''' Adds a billable counter to the device when the row holds a positive combined value in the
    ''' given columns. The counter is only created in the passed unit of work, so it persists only
    ''' when that unit of work is committed.
    ''' </summary>
    Private Sub PridajPocitadlo(lZariadenie As tZariadenie, uow As UnitOfWorkEcoSun, i As Integer, ExcelStlpec As String, ExcelStlpec2 As String)
        Dim pocitadlovyTyp As tZariadeniePocitadloTyp = Nothing
        Dim hodnota As Decimal = DajExcelHodnotu(i, ExcelStlpec)
        Dim hodnota2 As Decimal = DajExcelHodnotu(i, ExcelStlpec2)
        Dim celkovyStav As Decimal = hodnota + hodnota2

        ' The type is the first one whose primary column or second column matches. A total of zero
        ' or below adds nothing. For example, 50 in the first column and -80 from a "-" column
        ' gives -30, so no counter is created.
        If celkovyStav > 0 Then pocitadlovyTyp = uow.Query(Of tZariadeniePocitadloTyp).FirstOrDefault(Function(t) t.ExcelStlpec = ExcelStlpec Or t.ExcelStlpec2 = ExcelStlpec2)

        If pocitadlovyTyp IsNot Nothing Then
            Dim newPoc = New tZariadeniePocitadlo(uow)
            newPoc.Zariadenie = lZariadenie
            newPoc.Typ = pocitadlovyTyp
            newPoc.Fakturovat = True
        End If
    End Sub

    ''' <summary>
    ''' Reads a numeric cell from the current sheet. A leading "-" in the column name negates the
    ''' result: "-M" reads column M, so 120 in that cell returns -120.
    ''' </summary>
    Private Function DajExcelHodnotu(i As Integer, excelStlpec As String) As Decimal
        Dim znamienko As Integer = 1
        ' An empty column name yields 0, which lets an unset second column add nothing to a sum.
        If excelStlpec.IsEmpty Then Return 0
        If Left(excelStlpec, 1) = "-" Then
            excelStlpec = excelStlpec.Replace("-", "")
            znamienko = -1
        End If
        Dim hodnota As Decimal
        ' Text that does not parse as a decimal leaves hodnota at 0, so a bad cell counts as zero
        ' instead of raising an error.
        Decimal.TryParse(GetCellValue(sheet, i, excelStlpec), hodnota)
        Return hodnota * znamienko
    End Function


#End Region

    ''' <summary>
    ''' Creates cost centres and their groups from a configured sheet. Each cost centre is keyed by
    ''' its number.
    ''' </summary>
    Protected Sub ImportXlsHospodarskeStrediska(ByVal fileDialog As OpenFileDialog)
        Dim tabulka As String = "ImportXLS/HospodarskeStredisko/"
        Dim tS As String = $"{tabulka}Stlpce/"
        If SetSheet(OpenFileDialog, tabulka, False) = False Then Exit Sub
        PripravLogSubor()
        Dim pocetRiadkov As Integer = SheetPocetRiadkov()
        ' For sheets reporting more than 5000 rows, the configured maximum is used as the last row
        ' instead.
        If pocetRiadkov > 5000 Then pocetRiadkov = CInt(GetNodeValue(xDoc, tabulka, "MaxPocetZaznamov"))
        Dim prvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, tabulka, "PrvyRiadokDat"))
        ' Turns the last row number into a count of data rows. With 120 rows and data starting at
        ' row 3, the count is 118, and the loop below covers rows 3 to 120.
        pocetRiadkov -= prvyRiadokDat - 1
        Dim stlpecCisloHS As String = GetNodeValue(xDoc, tS, "CisloHS")
        Dim stlpecNazovHS As String = GetNodeValue(xDoc, tS, "NazovHS")
        Dim stlpecSkupinaHS As String = GetNodeValue(xDoc, tS, "SkupinaHS")
        Dim HS_Cislo As String
        Dim HS_Nazov As String
        Dim HSSkupi_Nazov As String
        Dim HSSkupina As tHsSkupina = Nothing
        Dim hs As tHS = Nothing
        Dim pocetImportovanych As Integer
        Dim nAcceptLogs As Integer 'pocet zaznamov, ktore sa nemaju importovat

        Dim uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaData)
        uow.WriteLog = True
        Info.Cakaj(True, "Import hospodárskych stredísk")
        AplikaciaWin.SplashInit(pocetRiadkov, "Import hospodárskych stredísk", "HospodarskeStredisko", "", True, True)

        For i As Integer = prvyRiadokDat To pocetRiadkov + prvyRiadokDat - 1
            HS_Cislo = GetCellValue(sheet, i, stlpecCisloHS)
            ' Rows without a number are counted in nAcceptLogs and skipped without a log entry.
            If String.IsNullOrEmpty(HS_Cislo) Then
                nAcceptLogs += 1
                Continue For
            End If
            HS_Nazov = GetCellValue(sheet, i, stlpecNazovHS)
            HS_Nazov = Retazce.RemoveXtraSpaces(HS_Nazov)
            ' A missing name is replaced by the number, so each created cost centre gets a name.
            If String.IsNullOrEmpty(HS_Nazov) Then HS_Nazov = $"Stredisko: {HS_Cislo}"

            AplikaciaWin.SplashUpdate($"Číslo HS: {HS_Cislo}, názov HS: {HS_Nazov}", "", i, False)

            HSSkupi_Nazov = GetCellValue(sheet, i, stlpecSkupinaHS)
            HSSkupi_Nazov = Retazce.RemoveXtraSpaces(HSSkupi_Nazov)
            ' A group is looked up by name and created when missing. A new group is committed at
            ' once, so later rows with the same name find it.
            If Not (String.IsNullOrEmpty(HSSkupi_Nazov)) Then
                HSSkupina = uow.FindObject(Of tHsSkupina)(CriteriaOperator.Parse($"{NameOf(tHsSkupina.Nazov)}=?", HSSkupi_Nazov))
                If HSSkupina Is Nothing Then
                    HSSkupina = New tHsSkupina(uow) With {.Nazov = HSSkupi_Nazov}
                    HSSkupina.SaveAndCommit()
                End If
            Else

                ' Resetting the group keeps the previous row's group from being attached to a row
                ' with a blank group cell.
                HSSkupina = Nothing
            End If

            ' A cost centre whose number already exists is left unchanged. Only new numbers get
            ' the name and group from the sheet.
            hs = uow.FindObject(Of tHS)(CriteriaOperator.Parse($"{NameOf(tHS.Cislo)}=?", HS_Cislo))
            If hs Is Nothing Then
                hs = New tHS(uow) With {.Cislo = HS_Cislo, .Nazov = HS_Nazov, .Skupina = HSSkupina}
            End If
            ' Committing after each row saves the rows before a failing one even when the import
            ' stops partway.
            uow.CommitChanges()

            ' Existing cost centres are counted too, so the total counts processed rows, not only
            ' newly created ones.
            pocetImportovanych += 1

        Next

        KoniecLogSubor(pocetImportovanych, False)
        ukazLogovySubor()
        Info.Cakaj(False, "Pracujem")
        CleanUp()
    End Sub


End Class
