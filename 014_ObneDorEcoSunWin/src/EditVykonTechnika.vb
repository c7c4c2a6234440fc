' Builds a technician performance report for a chosen technician and date range, and also a
' per-inspection performance report. The click handler reads the technician's work records
' (tPraca) one day at a time and writes one spreadsheet row per record. While writing those rows
' it accumulates summary objects (tVykonTechnikaSumare) in the unit of work, then writes them
' below the detail rows and saves the workbook as an xlsx file. VypocitajVykonJednaPrehliadka
' takes a second path: it turns one inspection's work records into tVykonTechnikaPoDnoch objects
' and previews them as a report. The handler and its helpers share worksheet1, porCislo (the
' current row) and EditCollectionSumare, so the handler must set all three before calling them.
' Option Compare Text makes string = and Select Case comparisons case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditVykonTechnika
    Inherits bXtraForm

    ''' <summary>
    ''' Exists only while the click handler runs; it is created there and set to Nothing at the end.
    ''' </summary>
    Private workbook As Workbook
    ''' <summary>
    ''' Target sheet shared by the click handler, VygenerujXLSVykonTechnika and PridajXLSSumare.
    ''' </summary>
    Private worksheet1 As Worksheet
    ''' <summary>
    ''' Either the calling panel's unit of work or one this form creates; every query, new object
    ''' and commit here goes through it.
    ''' </summary>
    Private EditUnitOfWork As EcoSun.Data.UnitOfWorkEcoSun
    Private VolanyPanel As uPanelGridPraca

    ''' <summary>
    ''' Holds the tVykonTechnikaPoDnoch (or tVykonTechnika) objects handed to the report, and is
    ''' also passed to SpolFun by the lookup binding helpers.
    ''' </summary>
    Private EditCollection As XPCollectionSun
    ''' <summary>
    ''' Rebuilt on each button click and filled by VygenerujXLSVykonTechnika with one summary object
    ''' per category; PridajXLSSumare reads it.
    ''' </summary>
    Private EditCollectionSumare As XPCollectionSun(Of tVykonTechnikaSumare)


    ''' <summary>
    ''' Report range; the click handler refreshes it from the date editors, and
    ''' VypocitajVykonTechnika copies it into the tVykonTechnika header.
    ''' </summary>
    Private datumOd As Date
    Private datumDo As Date
    ''' <summary>
    ''' Zero-based row index of the next sheet row to write. The header sits at index 3, so detail
    ''' rows start at index 4 (Excel row 5).
    ''' </summary>
    Private porCislo As Integer = 0

    ''' <summary>
    ''' Passes only the grid parameters to the base form; the unit of work, EditCollection, lookups
    ''' and default dates stay unset with this constructor.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' Runs on the calling panel's unit of work, so objects created here live in the panel's
    ''' session. EditCollection is created before InitProperties because BindXpoLookup hands it to
    ''' SpolFun.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lVolanyPanel As uPanelGridPraca)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
        VolanyPanel = lVolanyPanel

        EditCollection = New XPCollectionSun(VolanyPanel.Uow, GetType(tVykonTechnikaPoDnoch), False)
        InitProperties()
    End Sub

    ''' <summary>
    ''' Creates a private unit of work and collection but does not call InitProperties, so the
    ''' technician lookup and date editors are left unfilled.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()
        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
        EditUnitOfWork = New UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
        EditCollection = New XPCollectionSun(EditUnitOfWork, GetType(tVykonTechnikaPoDnoch), False)

    End Sub

    ''' <summary>
    ''' Binds the technician lookup, preselects the current user's person and sets the date editors
    ''' to the previous calendar month.
    ''' </summary>
    Private Sub InitProperties()
        Dim aObject As Object = Nothing
        Dim CO As DevExpress.Data.Filtering.CriteriaOperator
        CO = Nothing
        ' Repeats the assignment from the constructor so every later call uses the panel's
        ' session.
        EditUnitOfWork = VolanyPanel.Uow
        'Nacitanie aktualneho zaznamu
        aObject = EditUnitOfWork.FindObject(Of tVykonTechnikaPoDnoch)(CO)
        Dim aEdit As tVykonTechnikaPoDnoch = aObject
        If aEdit Is Nothing Then
            aEdit = New tVykonTechnikaPoDnoch(EditUnitOfWork)
        End If

        ' Offers only persons whose organization is the application's own organization, displaying
        ' the name column together with the organization name.
        BindXpoLookup(BLookUpEditXpcTechnik, EcoSun.Data.tOsoba.Fields.PriezviskoMenoTitul.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(EcoSun.Data.tOsoba), CriteriaOperator.Parse("Organizacia.Oid = ?", CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid)), "Vykonal!", {tOsoba.Fields.PriezviskoMenoTitul.PropertyName, EcoSun.Data.tOsoba.Fields.Organizacia.Nazov.PropertyName})
        Dim aUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(EditUnitOfWork)

        ' When no current user is resolved, the lookup stays empty and the click handler will ask
        ' for a technician.
        If aUzivatel IsNot Nothing Then
            BLookUpEditXpcTechnik.EditValue = AplikaciaDataEcosun.AktualnaOsobaFromUnit(aUzivatel, EditUnitOfWork, Nothing)
        End If

        ' Start defaults to the first day of last month: on 15 March it gives 1 February, and in
        ' January AddMonths rolls back to 1 December of the previous year.
        datumOd = New Date(Now.Year, Now.Month, 1).AddMonths(-1)
        BDateEditDatumOd.EditValue = datumOd

        ' End defaults to the day before the first of this month, i.e. the last day of last month
        ' (28 or 29 February when run in March).
        datumDo = New Date(Now.Year, Now.Month, 1)
        datumDo = datumDo.AddDays(-1)
        BDateEditDatumDo.EditValue = datumDo
    End Sub

    ''' <summary>
    ''' Validates the inputs, clears old summaries, builds the sheet row by row, appends the summary
    ''' block, saves the file and lets the user open it.
    ''' </summary>
    Private Sub BSimpleButtonZobrazitPracuPoDnoch_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZobrazitVykonTechnika.Click
        Dim EditCollectionPrace As XPCollectionSun(Of tPraca) = Nothing
        'Zoradenie
        Dim aSP1 As New DevExpress.Xpo.SortProperty(tPraca.Fields.DatumZaciatok.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending)

        ' An empty date editor converts to the default Date value, which is what the "= Nothing"
        ' checks below detect.
        datumOd = BDateEditDatumOd.EditValue
        datumDo = BDateEditDatumDo.EditValue
        If datumOd = Nothing Then
            Info.Vystraha("Zadajte dátum od !")
            Exit Sub
        End If

        If datumDo = Nothing Then
            Info.Vystraha("Zadajte dátum do !")
            Exit Sub
        End If

        ' Equal dates are allowed and produce a one-day report.
        If datumOd > datumDo Then
            Info.Vystraha("Dátum od musí byť menší alebo rovný ako dátum do !")
            Exit Sub
        End If

        If Not DataSpolFun.MaHodnotu(BLookUpEditXpcTechnik.EditValue) Then
            Info.Vystraha("Zadajte technika !")
            Exit Sub
        End If

        Dim aTechnik As tOsoba = BLookUpEditXpcTechnik.EditValue

        'vymazanie povodneho obsahu
        EditCollectionSumare = New XPCollectionSun(Of tVykonTechnikaSumare)(DevExpress.Xpo.PersistentCriteriaEvaluationBehavior.InTransaction, EditUnitOfWork, Nothing)
        EditUnitOfWork.Delete(EditCollectionSumare)

        'XLS 
        workbook = New Workbook()
        Dim worksheets As WorksheetCollection = workbook.Worksheets
        worksheet1 = workbook.Worksheets(0)
        worksheet1.Name = "Výkon technika"
        worksheet1.Rows.Insert(1, EditCollection.Count)
        worksheet1.Columns.Insert(1, 18)
        ' Each width is set through a cell of row 0 and applies to that cell's whole column, A
        ' through P.
        worksheet1(0, 0).ColumnWidthInCharacters = 9.71
        worksheet1(0, 1).ColumnWidthInCharacters = 8.57
        worksheet1(0, 2).ColumnWidthInCharacters = 8.57
        worksheet1(0, 3).ColumnWidthInCharacters = 11.71
        worksheet1(0, 4).ColumnWidthInCharacters = 10.71
        worksheet1(0, 5).ColumnWidthInCharacters = 12.43
        worksheet1(0, 6).ColumnWidthInCharacters = 22.57
        worksheet1(0, 7).ColumnWidthInCharacters = 30.43
        worksheet1(0, 8).ColumnWidthInCharacters = 15.29
        worksheet1(0, 9).ColumnWidthInCharacters = 8.43
        worksheet1(0, 10).ColumnWidthInCharacters = 12.0
        worksheet1(0, 11).ColumnWidthInCharacters = 11.57
        worksheet1(0, 12).ColumnWidthInCharacters = 8.57
        worksheet1(0, 13).ColumnWidthInCharacters = 8.57
        worksheet1(0, 14).ColumnWidthInCharacters = 9.29
        worksheet1(0, 15).ColumnWidthInCharacters = 9.29

        'Nastavenie obrazku
        If CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Dalveria Then
            Dim aImageDalveria As Image = My.Resources.Dalveria
            workbook.Unit = DevExpress.Office.DocumentUnit.Centimeter
            worksheet1.Pictures.AddPicture(aImageDalveria, 19, 0.1, 2.7, 0.69, True)
        End If

        worksheet1(0, 0).Value = "Výkon technika '" & aTechnik.CeleMeno & "' pre všetky prehliadky od " & datumOd.ToString("dd.MM.yyyy") & " do " & datumDo.ToString("dd.MM.yyyy")
        worksheet1(0, 0).Font.Size = 11
        worksheet1(0, 0).Font.Bold = True
        worksheet1(0, 0).Font.Color = Color.SteelBlue

        ' Column headers go on row index 3, which is Excel row 4 and matches the "A4:P4" styling
        ' below.
        worksheet1(3, 0).Value = "Dátum"
        worksheet1(3, 1).Value = "Čas od"
        worksheet1(3, 2).Value = "Čas do"
        worksheet1(3, 3).Value = "Organizácia"
        worksheet1(3, 4).Value = "Prevádzka"
        worksheet1(3, 5).Value = "Zariadenie"
        worksheet1(3, 6).Value = "VTZ"
        worksheet1(3, 7).Value = "Druh zariadenia"
        worksheet1(3, 8).Value = "Druh práce"
        worksheet1(3, 9).Value = "Technik"
        worksheet1(3, 10).Value = "Počet ks revidovaných zariadení"
        worksheet1(3, 11).Value = "Prvá prehliadka"
        worksheet1(3, 12).Value = "Počet hod/všetky ks"
        worksheet1(3, 13).Value = "Počet hod/1 ks"
        worksheet1(3, 14).Value = "Počet ks/hod"
        worksheet1(3, 15).Value = "Počet pracovníkov na akcii"

        worksheet1.Range("A4:P4").Font.Bold = True
        worksheet1.Range("A4:P4").FillColor = Color.LightGray

        'naplnenie obsahu
        Dim datumAktualne As Date
        ' Number of whole days between the dates; the loop below runs from 0 to that value
        ' inclusive, so 1–29 February gives 28 and visits 29 days.
        Dim RokDetailValue As Long = DateDiff(DateInterval.Day, datumOd, datumDo)

        ' Detail rows begin directly under the header row.
        porCislo = 4

        For index As Long = 0 To RokDetailValue
            datumAktualne = datumOd.AddDays(index)
            ' Selects the technician's records that start on or after midnight of the current day
            ' and end before the next midnight, sorted by start. A record ending after midnight
            ' therefore matches no day.
            EditCollectionPrace = New XPCollectionSun(Of tPraca)(EditUnitOfWork, CriteriaOperator.Parse("Vykonal = ? AND DatumZaciatok >= ? AND DatumKoniec < ?", aTechnik, datumAktualne, datumAktualne.AddDays(1)), aSP1)
            If EditCollectionPrace.Count > 0 Then
                VygenerujXLSVykonTechnika(EditCollectionPrace)
            End If
        Next
        ' porCislo now points at the first row after the details; it is reused as a header line
        ' for the summary columns K–O.
        worksheet1(porCislo, 10).Value = "Počet ks revidovaných zariadení"
        worksheet1(porCislo, 11).Value = "Prvá prehliadka"
        worksheet1(porCislo, 12).Value = "Počet hod/všetky ks"
        worksheet1(porCislo, 13).Value = "Počet hod/1 ks"
        worksheet1(porCislo, 14).Value = "Počet ks/hod"
        ' Range addresses are 1-based while porCislo is 0-based, hence +1; with porCislo = 10 this
        ' styles "A11:O11".
        worksheet1.Range("A" & (porCislo + 1).ToString & ":" & "O" & (porCislo + 1).ToString).Font.Bold = True
        worksheet1.Range("K" & (porCislo + 1).ToString & ":" & "O" & (porCislo + 1).ToString).FillColor = Color.LightGray

        ' The summary rows start one row below this header, because PridajXLSSumare increments
        ' porCislo before each row.
        PridajXLSSumare()

        ' After PridajXLSSumare, porCislo is the last summary row, so this range covers everything
        ' from the column header to the end.
        worksheet1.Range("A4:P" & (porCislo + 1).ToString).Font.Name = "Tahoma"
        worksheet1.Range("A4:P" & (porCislo + 1).ToString).Font.Size = 9
        worksheet1.Range("A4:P" & (porCislo + 1).ToString).Alignment.WrapText = True
        worksheet1.Range("A4:P" & (porCislo + 1).ToString).Alignment.Vertical = SpreadsheetVerticalAlignment.Center

        Dim aPath As String = EditUnitOfWork.AplikaciaData.Cesty.TempNewGuid

        ' The file name is built from the technician's surname, so two technicians with the same
        ' surname produce the same name in that folder.
        Dim Cesta As String = IO.Path.Combine(aPath, "Výkon technika_" & aTechnik.Priezvisko & ".xlsx")
        workbook.SaveDocument(Cesta, DevExpress.Spreadsheet.DocumentFormat.OpenXml)

        ' The dialog opens on the saved file's folder and name; if the user confirms, the chosen
        ' file is opened through the shell with its associated application.
        Dim aDialog As New OpenFileDialog
        aDialog.InitialDirectory = aPath
        aDialog.Filter = "XLS súbory (*.xls)|*.xlsx"
        aDialog.FilterIndex = 1
        aDialog.FileName = "Výkon technika_" & aTechnik.Priezvisko & ".xlsx"

        If aDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim proces As New Process
            proces.StartInfo.UseShellExecute = True
            proces.StartInfo.FileName = aDialog.FileName
            proces.Start()
        End If

        ' Drops the workbook references so the next click starts with a fresh workbook.
        worksheet1 = Nothing
        worksheets = Nothing
        workbook = Nothing

    End Sub

    ''' <summary>
    ''' Rebuilds EditCollection from one inspection's work records and shows them in a report
    ''' preview, or warns when nothing was produced.
    ''' </summary>
    Sub VypocitajVykonJednaPrehliadka(ByVal lAktualnaPrehliadka As tPrehliadka)
        Dim EditCollectionPrace As XPCollectionSun(Of tPraca) = Nothing
        'Zoradenie
        Dim aSP1 As New DevExpress.Xpo.SortProperty(tPraca.Fields.DatumZaciatok.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending)

        ' Loads all existing tVykonTechnikaPoDnoch objects so they can be marked deleted. The
        ' deletion is stored by the CommitChanges inside VypocitajVykonTechnika1Prehliadka, which
        ' runs only when the inspection has work records.
        EditCollection = New XPCollectionSun(EditUnitOfWork, GetType(tVykonTechnikaPoDnoch))
        'vymazanie povodneho obsahu
        EditUnitOfWork.Delete(EditCollection)
        ' Takes only the work records whose task has the inspection's Oid, in start-time order.
        EditCollectionPrace = New XPCollectionSun(Of tPraca)(EditUnitOfWork, CriteriaOperator.Parse("Uloha.Oid = ?", lAktualnaPrehliadka.Oid), aSP1)
        If EditCollectionPrace.Count > 0 Then
            'naplnenie obsahu
            VypocitajVykonTechnika1Prehliadka(EditCollectionPrace)
        End If


        If EditCollection.Count > 0 Then
            Dim aNazov As String = "rptVykonTechnika"
            ' Creates the application's report type through reflection. That type must have a
            ' constructor taking these nine arguments, and the result must be a ReportPrehladBase.
            Dim aRptObj As ReportPrehladBase = Activator.CreateInstance(AplikaciaWin.SpolocneAppWin.TypReportu, AplikaciaWin.MainForm, Nothing, GetType(tVykonTechnikaPoDnoch), EditCollection, aNazov, MyBase.Name.ToString, String.Empty, Nothing, False)
            aRptObj.rpt.SetReportParameter("Výkon technikov pre danú prehliadku", "Param1")
            aRptObj.ShowPreviewReport(Nothing, Nothing, False)
            aNazov = Nothing
        Else
            Info.Vystraha("Neexistuje žiadny výkaz práce pre zvolené obdobie !")
        End If

    End Sub

    ''' <summary>
    ''' Turns each work record into a saved tVykonTechnikaPoDnoch in EditCollection, with hours
    ''' worked and piece ratios, and commits once after the loop.
    ''' </summary>
    Sub VypocitajVykonTechnika1Prehliadka(ByVal lPrace As XPCollectionSun(Of tPraca))
        Dim aVykonTechnikaPoDnoch As tVykonTechnikaPoDnoch = Nothing
        Dim aVykonTechnikaSumare As tVykonTechnikaSumare = Nothing

        Dim aPrehliadka As tPrehliadka

        Dim celkovyCasSekundy As Long
        Dim celkovyCasHodiny As Decimal

        Dim celkovyCasSucetCP As Decimal = 0
        Dim celkovyCasSucetPRE As Decimal = 0
        Dim celkovyCasSucetSPR As Decimal = 0

        For Each prace As tPraca In lPrace
            aVykonTechnikaPoDnoch = New tVykonTechnikaPoDnoch(EditUnitOfWork)
            aVykonTechnikaPoDnoch.Datum = prace.DatumZaciatok
            aVykonTechnikaPoDnoch.DatumText = prace.DatumZaciatok.ToString("yyyyMMdd000000")
            aVykonTechnikaPoDnoch.Vykonal = prace.Vykonal
            If prace.Organizacia IsNot Nothing Then aVykonTechnikaPoDnoch.Organizacia = prace.Organizacia
            If prace.Prevadzka IsNot Nothing Then aVykonTechnikaPoDnoch.Prevadzka = prace.Prevadzka
            If prace.Uloha IsNot Nothing AndAlso prace.Uloha.Zariadenie IsNot Nothing Then aVykonTechnikaPoDnoch.Zariadenie = prace.Uloha.Zariadenie
            aVykonTechnikaPoDnoch.DruhPrace = prace.DruhPrace

            ' The record's task is looked up as a tPrehliadka with the same Oid; records whose
            ' task is not an inspection, or that have no task, are skipped.
            aPrehliadka = EditUnitOfWork.FindObject(Of tPrehliadka)(CriteriaOperator.Parse("Oid = ?", prace?.Uloha?.Oid))
            If aPrehliadka Is Nothing Then
                Continue For
            End If

            'Pocet kusov
            aVykonTechnikaPoDnoch.PocetRevidovanychKusov = aPrehliadka.PocetRevidovanychKusov

            'Prva prehliadka
            aVykonTechnikaPoDnoch.PrvaPrehliadka = aPrehliadka.PrvaPrehliadka

            'Druh vtz
            aVykonTechnikaPoDnoch.DruhVtz = aPrehliadka.DruhVtz

            'Typ el zariadenia
            If aVykonTechnikaPoDnoch.DruhVtz = EnumDruhVTZ.Elektrické Then
                ' The device detail depends on the VTZ kind. For electric devices and fire
                ' closures the device must be that subclass, or the CType throws
                ' InvalidCastException; every kind other than these and PHP takes the device
                ' group.
                aVykonTechnikaPoDnoch.TypZariadeniaElektricke = CType(aPrehliadka.Zariadenie, tVtzZariadenieElektricke).TypZariadeniaElektricke
            ElseIf aVykonTechnikaPoDnoch.DruhVtz = EnumDruhVTZ.Uzavery Then
                aVykonTechnikaPoDnoch.DruhZariadeniaUzaver = CType(aPrehliadka.Zariadenie, tVtzPoziarnyUzaver).DruhZariadeniaUzaver
            ElseIf aVykonTechnikaPoDnoch.DruhVtz = EnumDruhVTZ.PHP Then
                aVykonTechnikaPoDnoch.DruhZariadenia = aPrehliadka.Zariadenie.DruhZariadenia
            Else
                aVykonTechnikaPoDnoch.Skupina = aPrehliadka.Zariadenie.Skupina
            End If
            'Datum a cas
            If aVykonTechnikaPoDnoch.DatumZaciatok = Nothing Then
                aVykonTechnikaPoDnoch.DatumZaciatok = prace.DatumZaciatok
            End If
            If aVykonTechnikaPoDnoch.DatumZaciatok <> Nothing AndAlso aVykonTechnikaPoDnoch.DatumZaciatok.TimeOfDay.Hours = 0 AndAlso aVykonTechnikaPoDnoch.DatumZaciatok.TimeOfDay.Minutes = 0 Then
                aVykonTechnikaPoDnoch.DatumZaciatok = aVykonTechnikaPoDnoch.DatumZaciatok.AddHours(8)
            End If

            ' Records without an end, or ending exactly at 00:00, are skipped here, so they are
            ' neither saved nor added to the collection.
            If prace.DatumKoniec = Nothing OrElse (prace.DatumKoniec.TimeOfDay.Hours = 0 AndAlso prace.DatumKoniec.TimeOfDay.Minutes = 0) Then Continue For


            aVykonTechnikaPoDnoch.DatumKoniec = prace.DatumKoniec
            ' Duration in hours rounded to two places, halves away from zero: 08:00–10:20 is 8400
            ' s, which gives 2.3333 and then 2.33.
            celkovyCasSekundy = DateDiff(DateInterval.Second, prace.DatumZaciatok, prace.DatumKoniec)
            celkovyCasHodiny = celkovyCasSekundy / 3600D
            celkovyCasHodiny = Math.Round(celkovyCasHodiny, 2, MidpointRounding.AwayFromZero)
            aVykonTechnikaPoDnoch.OdpracovaneSpolu = celkovyCasHodiny

            ' Hours are summed into three buckets chosen by the work type's name prefix;
            ' StartsWith is case-sensitive and is not affected by Option Compare Text.
            If prace.DruhPrace IsNot Nothing Then
                If prace.DruhPrace.Nazov.StartsWith("Cenov") Then celkovyCasSucetCP += celkovyCasHodiny
                If prace.DruhPrace.Nazov.StartsWith("Prehliadka") Then celkovyCasSucetPRE += celkovyCasHodiny
                If prace.DruhPrace.Nazov.StartsWith("Spracovanie") Then celkovyCasSucetSPR += celkovyCasHodiny
            End If

            Dim pocet As Integer = aPrehliadka.PocetRevidovanychKusov

            ' Both ratios are guarded against division by zero. With 2.33 h and 5 pieces, hours
            ' per piece is 0.466 and pieces per hour is about 2.146, unrounded here.
            If pocet > 0 Then
                aVykonTechnikaPoDnoch.PocetHod1Ks = aVykonTechnikaPoDnoch.OdpracovaneSpolu / pocet
            End If

            If aVykonTechnikaPoDnoch.OdpracovaneSpolu > 0 Then

                aVykonTechnikaPoDnoch.PocetKsZaHod = pocet / aVykonTechnikaPoDnoch.OdpracovaneSpolu

            End If

            ' Save registers the object with the unit of work; adding it to EditCollection makes
            ' it part of the report data.
            aVykonTechnikaPoDnoch.Save()
            EditCollection.Add(aVykonTechnikaPoDnoch)

        Next

        ' A single commit stores the deletions made by the caller together with all new rows.
        EditUnitOfWork.CommitChanges()

    End Sub

    ''' <summary>
    ''' Same per-record calculation as VypocitajVykonTechnika1Prehliadka, but it groups the day rows
    ''' and a summary copy of each under one tVykonTechnika header covering datumOd–datumDo. The
    ''' header is the only object added to EditCollection.
    ''' </summary>
    Sub VypocitajVykonTechnika(ByVal lPrace As XPCollectionSun(Of tPraca))
        ' Takes its range from the form fields, so datumOd and datumDo must already be set by
        ' InitProperties or the click handler.
        Dim aVykonTechnika = New tVykonTechnika(EditUnitOfWork)
        aVykonTechnika.DatumOd = datumOd
        aVykonTechnika.DatumDo = datumDo

        Dim aVykonTechnikaPoDnoch As tVykonTechnikaPoDnoch = Nothing
        Dim aVykonTechnikaSumare As tVykonTechnikaSumare = Nothing

        Dim aPrehliadka As tPrehliadka

        Dim celkovyCasSekundy As Long
        Dim celkovyCasHodiny As Decimal

        Dim celkovyCasSucetCP As Decimal = 0
        Dim celkovyCasSucetPRE As Decimal = 0
        Dim celkovyCasSucetSPR As Decimal = 0


        For Each prace As tPraca In lPrace

            aVykonTechnikaPoDnoch = New tVykonTechnikaPoDnoch(EditUnitOfWork)
            aVykonTechnikaPoDnoch.Datum = prace.DatumZaciatok
            aVykonTechnikaPoDnoch.DatumText = prace.DatumZaciatok.ToString("yyyyMMdd000000")
            aVykonTechnikaPoDnoch.Vykonal = prace.Vykonal
            If prace.Organizacia IsNot Nothing Then aVykonTechnikaPoDnoch.Organizacia = prace.Organizacia
            If prace.Prevadzka IsNot Nothing Then aVykonTechnikaPoDnoch.Prevadzka = prace.Prevadzka
            If prace.Uloha IsNot Nothing AndAlso prace.Uloha.Zariadenie IsNot Nothing Then aVykonTechnikaPoDnoch.Zariadenie = prace.Uloha.Zariadenie
            aVykonTechnikaPoDnoch.DruhPrace = prace.DruhPrace

            aPrehliadka = EditUnitOfWork.FindObject(Of tPrehliadka)(CriteriaOperator.Parse("Oid = ?", prace?.Uloha?.Oid))
            If aPrehliadka Is Nothing Then
                Continue For
            End If

            'Pocet kusov
            aVykonTechnikaPoDnoch.PocetRevidovanychKusov = aPrehliadka.PocetRevidovanychKusov

            'Prva prehliadka
            aVykonTechnikaPoDnoch.PrvaPrehliadka = aPrehliadka.PrvaPrehliadka

            'Druh vtz
            aVykonTechnikaPoDnoch.DruhVtz = aPrehliadka.DruhVtz

            'Typ el zariadenia
            If aVykonTechnikaPoDnoch.DruhVtz = EnumDruhVTZ.Elektrické Then
                aVykonTechnikaPoDnoch.TypZariadeniaElektricke = CType(aPrehliadka.Zariadenie, tVtzZariadenieElektricke).TypZariadeniaElektricke
            ElseIf aVykonTechnikaPoDnoch.DruhVtz = EnumDruhVTZ.Uzavery Then
                aVykonTechnikaPoDnoch.DruhZariadeniaUzaver = CType(aPrehliadka.Zariadenie, tVtzPoziarnyUzaver).DruhZariadeniaUzaver
            ElseIf aVykonTechnikaPoDnoch.DruhVtz = EnumDruhVTZ.PHP Then
                aVykonTechnikaPoDnoch.DruhZariadenia = aPrehliadka.Zariadenie.DruhZariadenia
            Else
                aVykonTechnikaPoDnoch.Skupina = aPrehliadka.Zariadenie.Skupina
            End If
            'Datum a cas
            If aVykonTechnikaPoDnoch.DatumZaciatok = Nothing Then
                aVykonTechnikaPoDnoch.DatumZaciatok = prace.DatumZaciatok
            End If
            If aVykonTechnikaPoDnoch.DatumZaciatok <> Nothing AndAlso aVykonTechnikaPoDnoch.DatumZaciatok.TimeOfDay.Hours = 0 AndAlso aVykonTechnikaPoDnoch.DatumZaciatok.TimeOfDay.Minutes = 0 Then
                aVykonTechnikaPoDnoch.DatumZaciatok = aVykonTechnikaPoDnoch.DatumZaciatok.AddHours(8)
            End If

            If prace.DatumKoniec = Nothing OrElse (prace.DatumKoniec.TimeOfDay.Hours = 0 AndAlso prace.DatumKoniec.TimeOfDay.Minutes = 0) Then Continue For


            aVykonTechnikaPoDnoch.DatumKoniec = prace.DatumKoniec
            celkovyCasSekundy = DateDiff(DateInterval.Second, prace.DatumZaciatok, prace.DatumKoniec)
            celkovyCasHodiny = celkovyCasSekundy / 3600D
            celkovyCasHodiny = Math.Round(celkovyCasHodiny, 2, MidpointRounding.AwayFromZero)
            aVykonTechnikaPoDnoch.OdpracovaneSpolu = celkovyCasHodiny

            If prace.DruhPrace IsNot Nothing Then
                If prace.DruhPrace.Nazov.StartsWith("Cenov") Then celkovyCasSucetCP += celkovyCasHodiny
                If prace.DruhPrace.Nazov.StartsWith("Prehliadka") Then celkovyCasSucetPRE += celkovyCasHodiny
                If prace.DruhPrace.Nazov.StartsWith("Spracovanie") Then celkovyCasSucetSPR += celkovyCasHodiny
            End If

            Dim pocet As Integer = aPrehliadka.PocetRevidovanychKusov

            If pocet > 0 Then
                aVykonTechnikaPoDnoch.PocetHod1Ks = aVykonTechnikaPoDnoch.OdpracovaneSpolu / pocet
            End If

            If aVykonTechnikaPoDnoch.OdpracovaneSpolu > 0 Then

                aVykonTechnikaPoDnoch.PocetKsZaHod = pocet / aVykonTechnikaPoDnoch.OdpracovaneSpolu

            End If

            aVykonTechnikaPoDnoch.Save()
            aVykonTechnika.PracePoDnoch.Add(aVykonTechnikaPoDnoch)

            ' Each kept record gets its own summary object copying the day row's texts, piece
            ' count, hours and ratios; here nothing is merged across records.
            aVykonTechnikaSumare = New tVykonTechnikaSumare(EditUnitOfWork)

            aVykonTechnikaSumare.DruhVtzText = aVykonTechnikaPoDnoch.DruhVtzText
            aVykonTechnikaSumare.DruhZariadeniaText = aVykonTechnikaPoDnoch.DruhZariadeniaText
            aVykonTechnikaSumare.PocetRevidovanychKusov = aVykonTechnikaPoDnoch.PocetRevidovanychKusov
            aVykonTechnikaSumare.OdpracovaneSpolu = aVykonTechnikaPoDnoch.OdpracovaneSpolu
            aVykonTechnikaSumare.PocetHod1Ks = aVykonTechnikaPoDnoch.PocetHod1Ks
            aVykonTechnikaSumare.PocetKsZaHod = aVykonTechnikaPoDnoch.PocetKsZaHod
            aVykonTechnikaSumare.Save()

            aVykonTechnika.SumarePrace.Add(aVykonTechnikaSumare)

        Next

        EditCollection.Add(aVykonTechnika)

        EditUnitOfWork.CommitChanges()

    End Sub

    ''' <summary>
    ''' Writes one sheet row per work record at porCislo and adds its figures to the matching
    ''' summary object. It depends on the click handler having set worksheet1, porCislo and
    ''' EditCollectionSumare.
    ''' </summary>
    Private Sub VygenerujXLSVykonTechnika(ByVal lPrace As XPCollectionSun(Of tPraca))
        Dim ADatumString As String = String.Empty
        Dim aPrehliadka As tPrehliadka
        Dim PocetKsAkoDecimal As Decimal
        Dim celkovyCasSekundy As Long
        Dim celkovyCasHodiny As Decimal
        Dim PocetAkoHod1Ks As Decimal
        Dim PocetKsZaHod As Decimal
        Dim pocetPrac As Integer = 1
        Dim aVykonTechnikaSumare As tVykonTechnikaSumare = Nothing

        For Each prace As tPraca In lPrace

            worksheet1(porCislo, 0).Value = prace.DatumZaciatok.ToString("dd.MM.yyyy")
            worksheet1(porCislo, 1).Value = prace.DatumZaciatok.ToString("HH:mm")
            worksheet1(porCislo, 2).Value = prace.DatumKoniec.ToString("HH:mm")

            If prace.Organizacia IsNot Nothing Then worksheet1(porCislo, 3).Value = CType(prace.Organizacia, tOrganizaciaBase).Nazov
            If prace.Prevadzka IsNot Nothing Then worksheet1(porCislo, 4).Value = CType(prace.Prevadzka, tOrganizaciaBase).Nazov
            aPrehliadka = EditUnitOfWork.FindObject(Of tPrehliadka)(CriteriaOperator.Parse("Oid = ?", prace?.Uloha?.Oid))
            ' When the record has no inspection or device, columns A–E are already written but
            ' porCislo is not advanced, so the next record writes over that row.
            If aPrehliadka Is Nothing OrElse aPrehliadka.Zariadenie Is Nothing Then
                Continue For
            End If
            worksheet1(porCislo, 5).Value = aPrehliadka.Zariadenie.Nazov
            worksheet1(porCislo, 6).Value = VratDrtuhVtzText(aPrehliadka.DruhVtz)
            worksheet1(porCislo, 6).Font.Color = VratFarbuDrtuhuVtz(aPrehliadka.DruhVtz)
            worksheet1(porCislo, 7).Value = VratDrtuhZariadeniaText(aPrehliadka.Zariadenie)
            worksheet1(porCislo, 8).Value = prace.DruhPrace.Nazov
            ' Under Option Compare Text these cases match regardless of letter case; any other
            ' work type keeps the default font colour.
            Select Case prace.DruhPrace.Nazov
                Case "Cenová ponuka"
                    worksheet1(porCislo, 8).Font.Color = Color.LimeGreen
                Case "Prehliadka"
                    worksheet1(porCislo, 8).Font.Color = Color.Purple
                Case "Spracovanie", "Spracovanie správy", "Revízia - spracovanie"
                    worksheet1(porCislo, 8).Font.Color = Color.SteelBlue
            End Select

            worksheet1(porCislo, 9).Value = prace.Vykonal.CeleMenoBezFunkcie
            PocetKsAkoDecimal = aPrehliadka.PocetRevidovanychKusov
            worksheet1(porCislo, 10).Value = PocetKsAkoDecimal
            If aPrehliadka.PrvaPrehliadka Then
                worksheet1(porCislo, 11).Value = "Áno"
                worksheet1(porCislo, 11).Font.Color = Color.Red
            Else
                worksheet1(porCislo, 11).Value = "Nie"
            End If
            celkovyCasSekundy = DateDiff(DateInterval.Second, prace.DatumZaciatok, prace.DatumKoniec)
            celkovyCasHodiny = celkovyCasSekundy / 3600D
            celkovyCasHodiny = Math.Round(celkovyCasHodiny, 2, MidpointRounding.AwayFromZero)
            worksheet1(porCislo, 12).Value = celkovyCasHodiny

            ' Counts all work records, by any technician, that lie within this record's time
            ' window widened by one minute on each side. The record itself falls inside its own
            ' window, so it counts too.
            pocetPrac = CType(EditUnitOfWork.Evaluate(GetType(tPraca), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("DatumZaciatok > ? AND DatumKoniec < ?", prace.DatumZaciatok.AddMinutes(-1), prace.DatumKoniec.AddMinutes(1))), Integer)
            ' Pieces are split among the workers in that window: 6 pieces and 2 records give 3.00
            ' pieces for this row.
            If pocetPrac > 0 Then
                PocetKsAkoDecimal = PocetKsAkoDecimal / pocetPrac
                PocetKsAkoDecimal = Math.Round(PocetKsAkoDecimal, 2, MidpointRounding.AwayFromZero)
            End If
            worksheet1(porCislo, 15).Value = pocetPrac

            ' Hours per piece from the split count: 2.33 h over 3 pieces gives 0.7767, rounded to
            ' 0.78. With no pieces, Nothing assigns 0 to the Decimal.
            If PocetKsAkoDecimal > 0 Then
                PocetAkoHod1Ks = celkovyCasHodiny / PocetKsAkoDecimal
                PocetAkoHod1Ks = Math.Round(PocetAkoHod1Ks, 2, MidpointRounding.AwayFromZero)
            Else
                PocetAkoHod1Ks = Nothing
            End If
            worksheet1(porCislo, 13).Value = PocetAkoHod1Ks

            ' Pieces per hour: 3 pieces in 2.33 h gives 1.2876, rounded to 1.29; a zero duration
            ' yields 0.
            If celkovyCasHodiny > 0 Then
                PocetKsZaHod = PocetKsAkoDecimal / celkovyCasHodiny
                PocetKsZaHod = Math.Round(PocetKsZaHod, 2, MidpointRounding.AwayFromZero)
            Else
                PocetKsZaHod = Nothing
            End If
            worksheet1(porCislo, 14).Value = PocetKsZaHod

            '###########################################
            '########Pocet pre sumare######################
            '###########################################

            aVykonTechnikaSumare = EditUnitOfWork.FindObject(Of tVykonTechnikaSumare)(DevExpress.Xpo.PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("DruhVtzText = ? And DruhZariadeniaText = ? And DruhPraceText = ? And PrvaPrehliadka = ?", VratDrtuhVtzText(aPrehliadka.DruhVtz), VratDrtuhZariadeniaText(aPrehliadka.Zariadenie), prace.DruhPrace.Nazov, aPrehliadka.PrvaPrehliadka))
            If aVykonTechnikaSumare Is Nothing Then
                aVykonTechnikaSumare = New tVykonTechnikaSumare(EditUnitOfWork)
            End If

            aVykonTechnikaSumare.DruhVtz = aPrehliadka.DruhVtz
            aVykonTechnikaSumare.DruhVtzText = VratDrtuhVtzText(aPrehliadka.DruhVtz)
            aVykonTechnikaSumare.DruhZariadeniaText = VratDrtuhZariadeniaText(aPrehliadka.Zariadenie)
            aVykonTechnikaSumare.DruhPraceText = prace.DruhPrace.Nazov
            aVykonTechnikaSumare.PrvaPrehliadka = aPrehliadka.PrvaPrehliadka
            ' The running piece total is stored as an Integer. The Decimal-to-Integer CType rounds
            ' halves to even, so 2 + 0.5 is stored as 2 and 1 + 0.5 as 2.
            aVykonTechnikaSumare.PocetRevidovanychKusov = CType(CType(aVykonTechnikaSumare.PocetRevidovanychKusov, Decimal) + PocetKsAkoDecimal, Integer)
            aVykonTechnikaSumare.OdpracovaneSpolu += celkovyCasHodiny
            ' The ratio columns are added record by record, so a summary row shows the sum of its
            ' records' ratios.
            aVykonTechnikaSumare.PocetHod1Ks += PocetAkoHod1Ks
            aVykonTechnikaSumare.PocetKsZaHod += PocetKsZaHod
            ' EditCollectionSumare is the collection PridajXLSSumare later sorts and prints.
            EditCollectionSumare.Add(aVykonTechnikaSumare)

            ' Advances only after a complete row, keeping the next record directly below this one.
            porCislo += 1
        Next

    End Sub

    ''' <summary>
    ''' Maps a VTZ kind to its upper-case group heading, falling back to the unassigned heading. The
    ''' text is also part of the summary key and the sort order, so changing it regroups the
    ''' summaries.
    ''' </summary>
    Private Function VratDrtuhVtzText(ByVal DruhVtz As EnumDruhVTZ) As String
        Select Case DruhVtz
            Case EnumDruhVTZ.Dráha
                Return "ZARIADENIA DRÁHY"
            Case EnumDruhVTZ.Elektrické
                Return "ELEKTRICKÉ ZARIADENIA"
            Case EnumDruhVTZ.Hydrant
                Return "HYDRANTY"
            Case EnumDruhVTZ.Nezaradené
                Return "NEZARADENÉ ZARIADENIA"
            Case EnumDruhVTZ.PHP
                Return "PHP ZARIADENIA"
            Case EnumDruhVTZ.Plynové
                Return "PLYNOVÉ ZARIADENIA"
            Case EnumDruhVTZ.Tlakové
                Return "TLAKOVÉ ZARIADENIA"
            Case EnumDruhVTZ.Uzavery
                Return "POŽIARNE UZÁVERY"
            Case EnumDruhVTZ.Zdvíhacie
                Return "ZDVÍHACIE ZARIADENIA"
        End Select
        Return "NEZARADENÉ ZARIADENIA"
    End Function

    ''' <summary>
    ''' Font colour for the VTZ column; kinds without a listed colour, and unlisted values, get
    ''' black.
    ''' </summary>
    Private Function VratFarbuDrtuhuVtz(ByVal DruhVtz As EnumDruhVTZ) As Color
        Select Case DruhVtz
            Case EnumDruhVTZ.Dráha
                Return Color.Black
            Case EnumDruhVTZ.Elektrické
                Return Color.Red
            Case EnumDruhVTZ.Hydrant
                Return Color.Black
            Case EnumDruhVTZ.Nezaradené
                Return Color.Black
            Case EnumDruhVTZ.PHP
                Return Color.Blue
            Case EnumDruhVTZ.Plynové
                Return Color.Black
            Case EnumDruhVTZ.Tlakové
                Return Color.Black
            Case EnumDruhVTZ.Uzavery
                Return Color.SteelBlue
            Case EnumDruhVTZ.Zdvíhacie
                Return Color.DarkGreen
        End Select
        Return Color.Black
    End Function

    ''' <summary>
    ''' Gives the device-type text shown in column H and used in the summary key. Electric devices
    ''' show their enum name with underscores turned into spaces, and unlisted kinds give an empty
    ''' string.
    ''' </summary>
    Private Function VratDrtuhZariadeniaText(ByVal lZariadenie As tZariadenie) As String
        Dim aNazov As String = String.Empty
        ' The switch uses the device's own DruhVtz, which need not equal the inspection's DruhVtz
        ' used for column G.
        Select Case lZariadenie.DruhVtz
            Case EnumDruhVTZ.Dráha
                aNazov = lZariadenie.Skupina.SkupinaKod
            Case EnumDruhVTZ.Elektrické
                aNazov = CType(lZariadenie, tVtzZariadenieElektricke).TypZariadeniaElektricke.ToString.Replace("_", " ")
            Case EnumDruhVTZ.Hydrant
                aNazov = lZariadenie.Skupina.SkupinaKod
            Case EnumDruhVTZ.Nezaradené
                aNazov = lZariadenie.Skupina.SkupinaKod
            Case EnumDruhVTZ.PHP
                aNazov = lZariadenie.DruhZariadenia.Popis
            Case EnumDruhVTZ.Plynové
                aNazov = lZariadenie.Skupina.SkupinaKod
            Case EnumDruhVTZ.Tlakové
                aNazov = lZariadenie.Skupina.SkupinaKod
            Case EnumDruhVTZ.Uzavery
                aNazov = CType(lZariadenie, tVtzPoziarnyUzaver).DruhZariadeniaUzaver.Popis
            Case EnumDruhVTZ.Zdvíhacie
                aNazov = lZariadenie.Skupina.SkupinaKod
        End Select
        Return aNazov
    End Function

    ''' <summary>
    ''' Writes the summary block sorted by VTZ text, device text, work type and then first
    ''' inspection, with "No" (False) before "Yes".
    ''' </summary>
    Private Sub PridajXLSSumare()
        Dim aSortColl As New DevExpress.Xpo.SortingCollection
        aSortColl.Add(New DevExpress.Xpo.SortProperty("DruhVtzText", DevExpress.Xpo.DB.SortingDirection.Ascending))
        aSortColl.Add(New DevExpress.Xpo.SortProperty("DruhZariadeniaText", DevExpress.Xpo.DB.SortingDirection.Ascending))
        aSortColl.Add(New DevExpress.Xpo.SortProperty("DruhPraceText", DevExpress.Xpo.DB.SortingDirection.Ascending))
        aSortColl.Add(New DevExpress.Xpo.SortProperty("PrvaPrehliadka", DevExpress.Xpo.DB.SortingDirection.Ascending))
        EditCollectionSumare.Sorting = aSortColl


        For Each aPrehliadkaSumare In EditCollectionSumare
            ' Incremented before writing, so the first summary sits just below the header written
            ' at porCislo, and porCislo ends on the last summary row.
            porCislo += 1
            worksheet1(porCislo, 5).Value = "SPOLU"
            worksheet1(porCislo, 6).Value = aPrehliadkaSumare.DruhVtzText
            worksheet1(porCislo, 6).Font.Color = VratFarbuDrtuhuVtz(aPrehliadkaSumare.DruhVtz)
            worksheet1(porCislo, 7).Value = aPrehliadkaSumare.DruhZariadeniaText
            worksheet1(porCislo, 8).Value = aPrehliadkaSumare.DruhPraceText
            Select Case aPrehliadkaSumare.DruhPraceText
                Case "Cenová ponuka"
                    worksheet1(porCislo, 8).Font.Color = Color.LimeGreen
                Case "Prehliadka"
                    worksheet1(porCislo, 8).Font.Color = Color.Purple
                Case "Spracovanie", "Spracovanie správy", "Revízia - spracovanie"
                    worksheet1(porCislo, 8).Font.Color = Color.SteelBlue
            End Select

            ' Values come straight from the accumulated summary; no rounding is applied here.
            worksheet1(porCislo, 10).Value = aPrehliadkaSumare.PocetRevidovanychKusov
            If aPrehliadkaSumare.PrvaPrehliadka Then
                worksheet1(porCislo, 11).Value = "Áno"
                worksheet1(porCislo, 11).Font.Color = Color.Red
            Else
                worksheet1(porCislo, 11).Value = "Nie"
            End If
            worksheet1(porCislo, 12).Value = aPrehliadkaSumare.OdpracovaneSpolu
            worksheet1(porCislo, 13).Value = aPrehliadkaSumare.PocetHod1Ks
            worksheet1(porCislo, 14).Value = aPrehliadkaSumare.PocetKsZaHod
        Next
    End Sub

    ''' <summary>
    ''' Forwards to SpolFun together with this form's EditCollection, so EditCollection must exist
    ''' before this is called, as the panel constructor ensures.
    ''' </summary>
    Public Sub BindXpoLookup(ByVal lLookUpEdit As bLookUpEditBase, ByVal lDisplayMember As String, ByVal lDataSource As Object, ByVal lDataMember As String, ByVal lStlpce As String())
        SpolFun.BindXpoLookup(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, EditCollection, 0)
    End Sub

    ''' <summary>
    ''' Like BindXpoLookup, hands EditCollection to SpolFun, so the same order of setup applies.
    ''' </summary>
    Public Sub BindSearchLookUpEdit(ByVal lLookUpEdit As bSearchLookUpEdit, ByVal lDisplayMember As String, ByVal lDataSource As Object, ByVal lDataMember As String, ByVal lStlpce As String())
        SpolFun.BindSearchLookUpEdit(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, EditCollection, 0, "")
    End Sub

End Class
