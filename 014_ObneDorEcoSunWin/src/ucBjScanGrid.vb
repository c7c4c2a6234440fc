' Shows, for one workstation, the current working day's scans grouped by shift and product in a
' detail grid and a one-row summary grid, and prints a delivery-note PDF when good scans complete
' a box. Option Compare Text makes string comparisons in this file case-insensitive. Inicializacia
' must run first; it sets up the data context and unit of work, styles the grids, computes once
' and starts the refresh timer. Aktualizuj after a scan and each timer tick both go through
' Vypocitaj, which uses either the box layout (VypocitajKrabice) or plain counting. Only the
' recompute right after a scan may print. Printing exports the plan through print template 801 to
' a temp PDF, prints it in the background, then updates the plan's print counters.
Option Compare Text

Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base.ExtensionsObjects
Imports ObneDor.Fw.Base.ExtensionsString
Imports ObneDor.Fw.Win.AplikaciaWin
Imports System.Timers
Imports DevExpress.Spreadsheet
Imports System.IO
Imports System.Drawing.Printing
Imports KeyPressEventArgs = System.Windows.Forms.KeyPressEventArgs

Public Class ucBjScanGrid

    ''' <summary>
    ''' Running totals for one shift and product pair: good scans, faulty scans, and downtime
    ''' minutes summed from each scan.
    ''' </summary>
    Private Class clsStav
        Public Dobre As Integer
        Public Zle As Integer
        Public Prestoj As Decimal

    End Class

    Private ReadOnly Property Uow As UnitOfWorkEcoSun
    Private ReadOnly Property ADE As AplikaciaDataEcosun
    Private ReadOnly Property AWE As AplikaciaWinEcoSun
    Private ReadOnly Property Pracovisko As tBjPracovisko

    ''' <summary>
    ''' When True, Vypocitaj switches to the box view. Inicializacia already computes once, so set
    ''' this before it if the first display must use boxes.
    ''' </summary>
    Property KrabicovyRezim As Boolean

    Private Data As DevExpress.Xpo.XPCollection(Of tBjScanViewData)
    Private SumarnyData As DevExpress.Xpo.XPCollection(Of tBjScanViewSumarny)
    ''' <summary>
    ''' Shift of the last counter reset, starting at the global current shift. In classic printing,
    ''' a different shift resets the plan counters to zero in ExportPdPlanVyroby.
    ''' </summary>
    Private poslednaSmenaOdTlace As eTypZmeny

    ''' <summary>
    ''' True when the last good count was not a multiple of the box size. While it is set, the
    ''' shift-change counter reset in ExportPdPlanVyroby is skipped.
    ''' </summary>
    Private nedokoncenyBox As Boolean = False
    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a pool thread, which is why the handler marshals
    ''' Vypocitaj to the UI thread with Invoke.
    ''' </summary>
    Private WithEvents Casovac As Timer
    ''' <summary>
    ''' Set by Aktualizuj, then read and cleared at the start of each compute. Only the compute that
    ''' directly follows a scan can print; timer refreshes and ObnovKrabice never do.
    ''' </summary>
    Private bolScan As Boolean = False
    Private myLogger As Fw.Data.IFileLogger

    Private AktualnyPlan As tBjPlanVyroby
    ''' <summary>
    ''' Tail of the box print chain. Each box print is appended with ContinueWith, so prints and
    ''' counter saves run one after another in the order they were requested.
    ''' </summary>
    Dim TlacovaUlohaKrabice As Task = Task.CompletedTask


    ''' <summary>
    ''' Order matters here. Workstation and data context come first, the unit of work is created
    ''' before DesignInicializacia and Vypocitaj use it, and the timer starts last so no tick can
    ''' arrive before the first compute.
    ''' </summary>
    Public Sub Inicializacia(pPracovisko As tBjPracovisko, pCasovacInterval As Integer, pAWE As AplikaciaWinEcoSun)
        _Pracovisko = pPracovisko
        _ADE = Pracovisko.AplikaciaDataEcoSun
        _AWE = pAWE

        poslednaSmenaOdTlace = ADE.AktualnaSmenaGlobal

        If _AWE IsNot Nothing And MainForm Is Nothing Then
            _AWE.simplystart(GetType(frmMDIEcoSunMain))
        End If

        _Uow = New UnitOfWorkEcoSun(ADE)

        ' File logger used for print and export errors, including from background print tasks.
        myLogger = ObneDor.EcoSun.Data.Logger.GetLogger(ADE, "VeldeTroTlacPriVyrobe", False, True, True, "txt", "")

        DesignInicializacia()
        Vypocitaj()

        CasovacInicializacia(pCasovacInterval)
    End Sub

    ''' <summary>
    ''' Stops the timer so no tick runs during this compute. It restarts only if the timer was
    ''' already running, so a disabled timer stays off. Restarting also starts the interval over
    ''' from now.
    ''' </summary>
    Public Sub Aktualizuj(pPlan As tBjPlanVyroby)
        bolScan = True

        Dim enabledpred As Boolean = Casovac.Enabled
        Casovac.Stop()
        AktualnyPlan = pPlan
        Vypocitaj()
        If enabledpred Then
            Casovac.Start()
        End If
    End Sub


    ''' <summary>
    ''' Interval is in seconds: 30 gives a 30000 ms timer. Zero or less creates a timer that is
    ''' never started, so the grid refreshes only through Aktualizuj or ObnovKrabice.
    ''' </summary>
    Private Sub CasovacInicializacia(pInterval As Integer)
        If pInterval > 0 Then
            Casovac = New Timer(pInterval * 1000)
            Casovac.Start()
        Else
            Casovac = New Timer
            Casovac.Stop()
        End If
    End Sub

    Private Sub DesignInicializacia()
        GridViewDesign(BGridViewData)
        GridViewDesign(BGridViewSumarny)

        ' Summary row color depends on the workstation side; other sides keep the default
        ' appearance.
        Select Case Pracovisko.Strana
            Case tBjPracovisko.eStrana.IRF
                BGridViewSumarny.Appearance.Row.BackColor = Color.Yellow
            Case tBjPracovisko.eStrana.AUR
                BGridViewSumarny.Appearance.Row.BackColor = Color.SpringGreen
        End Select
    End Sub

    Private Sub GridViewDesign(pView As Fw.Win.bGridView)
        pView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        pView.OptionsView.ColumnAutoWidth = True
        pView.OptionsView.ShowIndicator = False
        pView.OptionsBehavior.AllowIncrementalSearch = False
        pView.OptionsSelection.UseIndicatorForSelection = False
        pView.OptionsSelection.EnableAppearanceFocusedCell = False
        pView.OptionsSelection.EnableAppearanceFocusedRow = False

        For Each col As DevExpress.XtraGrid.Columns.GridColumn In pView.Columns
            col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            col.AppearanceHeader.Options.UseTextOptions = True
            col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            col.AppearanceCell.Options.UseTextOptions = True
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds both grids from the working day's scans. On the way it may add ongoing downtime and
    ''' trigger a count-based print. Box mode is handled entirely by VypocitajKrabice.
    ''' </summary>
    Private Sub Vypocitaj()

        If KrabicovyRezim Then
            VypocitajKrabice()
            Exit Sub
        End If

        ' The flag is captured and cleared first, so any later compute cannot print again for the
        ' same scan.
        Dim bolScan1 = bolScan
        bolScan = False


        Dim skeny = tBjScan.VratSkenyZaPracovnyDenPracovisko(tBjScan.AktualnyPracovnyDen, Pracovisko)

        ' One accumulator per shift and product pair, keyed by a value tuple so the same pair
        ' always finds the same entry.
        Dim stav As New Dictionary(Of ValueTuple(Of eTypZmeny, tKarta), clsStav)

        For i = 0 To skeny.Count - 1
            Dim Sken As tBjScan = skeny(i)
            ' Each scan is linked to the one before it in the returned list order; the first scan
            ' gets Nothing.
            Sken.Predchadzajuci = If(i > 0, skeny(i - 1), Nothing)
            If stav.ContainsKey(New ValueTuple(Of eTypZmeny, tKarta)(Sken.Smena, Sken.Produkt)) = False Then
                stav.Add(New ValueTuple(Of eTypZmeny, tKarta)(Sken.Smena, Sken.Produkt), New clsStav())
            End If
            Select Case Sken.Typ
                Case tBjScan.eTypScan.Dobry
                    stav(New ValueTuple(Of eTypZmeny, tKarta)(Sken.Smena, Sken.Produkt)).Dobre += 1
                Case tBjScan.eTypScan.Chybny
                    stav(New ValueTuple(Of eTypZmeny, tKarta)(Sken.Smena, Sken.Produkt)).Zle += 1
            End Select
            ' Downtime is summed for every scan, whatever its type.
            stav(New ValueTuple(Of eTypZmeny, tKarta)(Sken.Smena, Sken.Produkt)).Prestoj += Sken.PrestojMin
        Next

        Dim posledny = skeny.LastOrDefault()
        If posledny IsNot Nothing Then

            If stav.Count > 0 Then
                ' Ongoing idle time is charged to the last entry in enumeration order whose shift
                ' equals the last scan's current shift. Example: with a 5-minute limit and the
                ' last scan 12 minutes ago, 7 minutes are added.
                Dim predposlednie = stav.Where(Function(z) z.Key.Item1 = posledny.AktualnaSmena).LastOrDefault()
                If predposlednie.Value IsNot Nothing Then
                    Dim trvaniePrestoja = Now - posledny.Datum
                    If trvaniePrestoja > tBjScan.PrestojLimit Then
                        predposlednie.Value.Prestoj += (trvaniePrestoja - tBjScan.PrestojLimit).TotalMinutes
                    End If
                End If
            End If

            ' Printing needs the newest scan to be good and this compute to follow a scan. A
            ' workstation with no printer ID never prints.
            If posledny.Typ = tBjScan.eTypScan.Dobry AndAlso bolScan1 Then

                If Not String.IsNullOrEmpty(Pracovisko.TlaciarenID) Then

                    Dim sumDobryScan As Integer
                    If KrabicovyRezim AndAlso TorteVanVypocet.Zapnuty(ADE) Then
                        sumDobryScan = stav(New ValueTuple(Of eTypZmeny, tKarta)(posledny.Smena, posledny.Produkt)).Dobre
                    Else
                        ' Sums good scans of the last scan's product in its current shift. The
                        ' product card is matched by reference.
                        sumDobryScan = stav.Where(Function(z) z.Key.Item1 = posledny.AktualnaSmena).Where(Function(x) x.Key.Item2 Is posledny.Produkt).Sum(Function(x) x.Value.Dobre)
                    End If

                    TlacPoUrcitomPocte(posledny, sumDobryScan)
                End If
            End If
        End If

        ' Display rows are built in memory; the collection is created with loading disabled, so it
        ' holds only what is added here.
        Data = New DevExpress.Xpo.XPCollection(Of tBjScanViewData)(Uow, False)
        For Each item In stav
            Dim tbt As tBjScanViewData = New tBjScanViewData(Uow)
            tbt.Mch = Pracovisko.Stroj.Nazov
            ' Shift enum values are zero-based, so value 0 displays as shift 1.
            tbt.Shift = item.Key.Item1 + 1
            tbt.Model = item.Key.Item2.Katalog.Nazov
            tbt.Code = item.Key.Item2.Katalog.Cislo
            tbt.Good = item.Value.Dobre
            tbt.NG = item.Value.Zle
            tbt.LossTime = item.Value.Prestoj
            Data.Add(tbt)
        Next

        SumarnyData = New DevExpress.Xpo.XPCollection(Of tBjScanViewSumarny)(Uow, False)
        ' Single summary row holding the grand totals of good and faulty counts across all detail
        ' rows.
        SumarnyData.Add(New tBjScanViewSumarny(Uow) With {
                    .GoodQuantity = Data.Sum(Function(x) x.Good),
                    .NGQuantity = Data.Sum(Function(x) x.NG)
                    })


        BGridControlData.DataSource = Data
        BGridControlSumarny.DataSource = SumarnyData

    End Sub

    ''' <summary>
    ''' Rebinds both grids' columns to the box row layout.
    ''' </summary>
    Public Sub NastavKrabicoveZobrazenie()
        NastavKrabicovyView(BGridViewData, False)
        NastavKrabicovyView(BGridViewSumarny, True)
    End Sub

    ''' <summary>
    ''' Recomputes without printing, because bolScan is cleared before the call.
    ''' </summary>
    Public Sub ObnovKrabice()
        bolScan = False
        Vypocitaj()
    End Sub

    ''' <summary>
    ''' Box-mode counterpart of Vypocitaj. It shows corrected box rows plus a TOTAL summary row, and
    ''' after a good scan prints with the number of good scans as the box count.
    ''' </summary>
    Private Sub VypocitajKrabice()
        Dim bolScan1 = bolScan
        bolScan = False


        Dim skeny = tBjScan.VratSkenyZaPracovnyDenPracovisko(tBjScan.AktualnyPracovnyDen, Pracovisko)

        Dim vysledok = BjKrabiceSkenovanie.VratRiadkySKorekciami(skeny, False, True, False)


        ' Column layout is reapplied on every compute before rebinding, so the grid always shows
        ' the box fields.
        NastavKrabicoveZobrazenie()
        BGridControlData.DataSource = vysledok

        BGridControlSumarny.DataSource = New List(Of BjKrabiceRiadok) From {
            BjKrabiceSkenovanie.Sumar(vysledok, BjKrabiceTypRiadku.Vyrobok, "TOTAL")}

        Dim posledny = skeny.LastOrDefault()
        If posledny IsNot Nothing Then
            If posledny.Typ = tBjScan.eTypScan.Dobry AndAlso bolScan1 Then
                If Not String.IsNullOrEmpty(Pracovisko.TlaciarenID) Then
                    ' Counts good scans of the same product (by Oid) in the same shift as the
                    ' newest scan. For example, 7 such scans pass 7 to TlacPoKrabici.
                    Dim Pocet As Integer = skeny.AsEnumerable().Count(Function(x) x.Typ = tBjScan.eTypScan.Dobry AndAlso x.Produkt.Oid = posledny.Produkt.Oid AndAlso x.Smena = posledny.Smena)
                    TlacPoKrabici(posledny, Pocet)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared so any GridView can be switched to the box layout. Old field names are mapped to box
    ''' row properties, and a fixed column order, captions, formats and, for the detail view, widths
    ''' are applied.
    ''' </summary>
    Public Shared Sub NastavKrabicovyView(view As DevExpress.XtraGrid.Views.Grid.GridView, sumarny As Boolean)
        view.OptionsView.ColumnAutoWidth = True
        view.OptionsView.ShowIndicator = False
        view.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        view.OptionsSelection.EnableAppearanceFocusedCell = False
        view.OptionsSelection.EnableAppearanceFocusedRow = False

        For Each col As DevExpress.XtraGrid.Columns.GridColumn In view.Columns
            Select Case col.FieldName
                Case "TorteVanDobreKusy", "TorteVanDobreKusySpolu"
                    col.FieldName = "GoodPcs"
                Case "TorteVanChybovostKusy", "TorteVanChybovostKusySpolu", "DefectRatePcs"
                    col.FieldName = "DefectRate"
                Case "GoodQuantity"
                    col.FieldName = "Good"
                Case "NGQuantity"
                    col.FieldName = "NG"
            End Select

            ' Every column, including ones that were unbound, is bound to a data field after
            ' remapping.
            col.UnboundType = DevExpress.Data.UnboundColumnType.Bound
        Next

        ' Array order sets VisibleIndex. Columns missing from the list keep their previous
        ' visibility.
        Dim visible0() As String
        If sumarny Then
            visible0 = {"Good", "GoodPcs", "NG", "DefectRate"}
        Else
            visible0 = {"Mch", "Shift", "Model", "Code", "PcsBox", "Good", "GoodPcs", "NG", "DefectRate", "Uptime", "LossTime", "Efficiency"}
        End If

        For i = 0 To visible0.Length - 1
            Dim col = view.Columns.ColumnByFieldName(visible0(i))
            If col Is Nothing Then
                ' A listed field with no column gets one added, so the width loop below always
                ' finds a column.
                col = view.Columns.AddField(visible0(i))
                col.Name = "colTorteVan" & visible0(i)
            End If

            col.Visible = True
            col.VisibleIndex = i

            col.OptionsColumn.AllowEdit = False
            col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False

            col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            col.AppearanceCell.Options.UseTextOptions = True
            col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            col.AppearanceHeader.Options.UseTextOptions = True


            Select Case visible0(i)
                Case "PcsBox"
                    col.Caption = "pcs / box"
                Case "Good"
                    col.Caption = If(sumarny, "Good Quantity (boxes)", "Good (boxes)")
                Case "GoodPcs"
                    col.Caption = If(sumarny, "Good Quantity (pcs)", "Good (pcs)")
                Case "NG"
                    col.Caption = If(sumarny, "NG Quantity (pcs)", "NG (pcs)")
                Case "DefectRate"
                    col.Caption = "Defect rate (%)"
                    col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    ' The percent format multiplies by 100, so a value of 0.0345 shows as 3.45%.
                    col.DisplayFormat.FormatString = "0.00%"
            End Select
        Next

        If Not sumarny Then
            ' Widths line up with the 12 detail field names by position; changing one list means
            ' changing the other.
            Dim sirkyColumny() As Integer = {160, 75, 260, 200, 115, 150, 150, 115, 190, 110, 120, 130}
            For i = 0 To visible0.Length - 1
                view.Columns.ColumnByFieldName(visible0(i)).Width = sirkyColumny(i)
            Next
        End If

        ' Remove before add, so repeated calls leave exactly one style handler on the view.
        RemoveHandler view.RowCellStyle, AddressOf Krabice_RowCellStyle
        AddHandler view.RowCellStyle, AddressOf Krabice_RowCellStyle
    End Sub


    ''' <summary>
    ''' Colors cells by box row type. Rows that are not BjKrabiceRiadok, such as classic-mode rows,
    ''' are left as drawn.
    ''' </summary>
    Private Shared Sub Krabice_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
        Dim view = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)


        Dim TypRiadku = TryCast(view.GetRow(e.RowHandle), BjKrabiceRiadok)

        If TypRiadku Is Nothing Then
            Exit Sub
        End If

        Select Case TypRiadku.Typ
            Case BjKrabiceTypRiadku.SplnenaKrabica
                e.Appearance.BackColor = Color.Yellow
            Case BjKrabiceTypRiadku.NespravnyScan
                e.Appearance.BackColor = Color.SpringGreen
            Case BjKrabiceTypRiadku.Vyrobok
                If TypRiadku.MaRozpis Then
                    e.Appearance.BackColor = Color.LightGoldenrodYellow
                    e.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Classic print rule: print when the good count is an exact multiple of the catalog Plocha
    ''' value and a plan is set. Example with 12: 24 prints, 25 marks an unfinished box. Checking
    ''' Plocha first keeps Mod from running with zero.
    ''' </summary>
    Private Sub TlacPoUrcitomPocte(scan As tBjScan, pocetDobrych As Integer)
        If KrabicovyRezim AndAlso TorteVanVypocet.Zapnuty(ADE) Then
            TlacPoKrabici(scan, pocetDobrych)
            Exit Sub
        End If

        Dim karta As tKarta = scan.Produkt
        If Not karta.Katalog.Plocha = 0 AndAlso pocetDobrych Mod karta.Katalog.Plocha = 0 AndAlso AktualnyPlan IsNot Nothing Then
            nedokoncenyBox = False
            ' The PDF is exported synchronously on the calling thread; only printing and the
            ' counter update run on a background task.
            Dim pdfSubor = ExportPdPlanVyroby(AktualnyPlan, ADE.Cesty.Temp, scan.AktualnaSmena)
            Task.Run(Sub()
                         Dim chybaTlaceOPdf = ""
                         Dim bolOK As Boolean = TlacPdf(pdfSubor, chybaTlaceOPdf)
                         If Not bolOK Then
                             ' Logging of a print failure is marshalled back to the UI thread.
                             Me.Invoke(Sub()
                                           myLogger.ReportInfo("Chyba pri tlači:" & chybaTlaceOPdf)
                                       End Sub)
                         Else
                             ' When both counters are equal, both go up by one. Otherwise a lower
                             ' DoVlastny value pulls Doteraz down to it before Doteraz is
                             ' incremented. Example: Doteraz 5 and DoVlastny 3 end as 4 and 3.
                             Dim xx = Uow.FindObject(Of tBjPlanVyroby)(CriteriaOperator.Parse("Oid=?", AktualnyPlan.Oid))
                             If AktualnyPlan.PocetVytlackovDoteraz = AktualnyPlan.PocetVytlackovDoVlastny Then
                                 xx.PocetVytlackovDoteraz += 1
                                 xx.PocetVytlackovDoVlastny += 1
                             Else
                                 If xx.PocetVytlackovDoVlastny >= AktualnyPlan.PocetVytlackovDoteraz Then
                                 Else
                                     xx.PocetVytlackovDoteraz = AktualnyPlan.PocetVytlackovDoVlastny
                                 End If
                                 xx.PocetVytlackovDoteraz += 1
                             End If
                             Uow.CommitChanges()
                         End If

                     End Sub)

        ElseIf Not karta.Katalog.Plocha = 0 AndAlso pocetDobrych Mod karta.Katalog.Plocha <> 0 AndAlso AktualnyPlan IsNot Nothing Then
            nedokoncenyBox = True
        End If
    End Sub

    Private Sub TlacPoKrabici(pSken As tBjScan, pPocetKrabic As Integer)
        ' The box plan stored on the scan wins over the current plan. Nothing is printed when the
        ' plan or its product is missing, or when the product differs from the scanned one.
        Dim plan As tBjPlanVyroby = If(pSken.BoxPlan, AktualnyPlan)

        If plan Is Nothing OrElse plan.Vyrobok Is Nothing OrElse plan.Vyrobok.Oid <> pSken.Produkt.Oid Then
            Return

        End If

        Dim kapacitaKrabice As Integer
        ' Box capacity comes from the scan when it is positive, otherwise from the plan's
        ' packaging.
        If pSken.BoxMnozstvo > 0 Then
            kapacitaKrabice = pSken.BoxMnozstvo
        Else
            kapacitaKrabice = TorteVanVypocet.BaleniePlanu(plan)
        End If

        TlacKrabicu(plan, pSken.Smena, pPocetKrabic, kapacitaKrabice)
    End Sub

    ''' <summary>
    ''' Prints a delivery note for the given plan using the global current shift. The box number
    ''' comes from that shift's good scans of the plan's product, and pPocetKusov is the piece
    ''' count.
    ''' </summary>
    Public Sub TlacPriZmeneBalenia(pPlan As tBjPlanVyroby, pPocetKusov As Integer)
        Dim skeny = tBjScan.VratSkenyZaPracovnyDenPracovisko(tBjScan.AktualnyPracovnyDen, Pracovisko)
        Dim smena = ADE.AktualnaSmenaGlobal
        Dim pocetKrabic As Integer = skeny.AsEnumerable().Count(Function(x) x.Typ = tBjScan.eTypScan.Dobry AndAlso x.Produkt.Oid = pPlan.Vyrobok.Oid AndAlso x.Smena = smena)
        TlacKrabicu(pPlan, smena, pocetKrabic, pPocetKusov)
    End Sub

    ''' <summary>
    ''' Values the background work needs (plan Oid, printer, data context, next number) are copied
    ''' into locals first. The continuation then uses its own unit of work instead of the control's.
    ''' </summary>
    Private Sub TlacKrabicu(pPlan As tBjPlanVyroby, pSmena As eTypZmeny, pPocetKrabic As Integer, pPocetKusov As Integer)
        If String.IsNullOrWhiteSpace(Pracovisko.TlaciarenID) Then
            Return
        End If

        Dim Box As New BjParametreTlaceKrabice(pPocetKusov, pPocetKrabic)

        Dim planOid = pPlan.Oid
        Dim tlaciarenOID = Pracovisko.TlaciarenID
        Dim ade1 = ADE
        ' Both counters are set to the box count plus one after a successful print. Example: 7
        ' boxes store 8.
        Dim CisloPoTlaci = Box.PocetKrabic + 1
        Dim pdfSubor = ExportPdPlanVyroby(pPlan, ADE.Cesty.Temp, pSmena, Box)
        ' If the template did not produce the file, nothing is queued and only the expected path
        ' is logged.
        If Not pdfSubor.Exists Then
            myLogger.ReportInfo("Nevytvorený dodací list: " & pdfSubor.FullName)
        Else
            ' The continuation runs however the previous print finished. Every error is caught and
            ' logged, so one failure never stops later prints in the chain.
            TlacovaUlohaKrabice = TlacovaUlohaKrabice.ContinueWith(Sub(PredchadzajucaUloha)
                                                                       Try
                                                                           Dim chybaTlaceOPdf = ""
                                                                           Dim bolOK = TlacPdf(pdfSubor, chybaTlaceOPdf, tlaciarenOID)
                                                                           If Not bolOK Then
                                                                               myLogger.ReportInfo("Chyba pri tlači: " & chybaTlaceOPdf)
                                                                           Else
                                                                               Using uowTlac = New UnitOfWorkEcoSun(ade1)
                                                                                   Dim planVyr = uowTlac.FindObjectByOid(Of tBjPlanVyroby)(planOid, True)
                                                                                   If planVyr Is Nothing Then
                                                                                       Throw New InvalidOperationException("Plán výroby pre vytlačený dodací list neexistuje.")
                                                                                   End If

                                                                                   planVyr.PocetVytlackovDoteraz = CisloPoTlaci
                                                                                   planVyr.PocetVytlackovDoVlastny = CisloPoTlaci
                                                                                   uowTlac.CommitChanges()
                                                                               End Using
                                                                           End If
                                                                       Catch ex As Exception
                                                                           myLogger.ReportInfo("Chyba pri tlači alebo uložení počítadla DL: " & ex.Message)
                                                                       End Try
                                                                   End Sub, TaskScheduler.Default)

        End If
    End Sub

    Public Sub TestTlac(plan As tBjPlanVyroby, pAde As AplikaciaDataEcosun, pAWE As AplikaciaWinEcoSun, pPracovisko As tBjPracovisko, pUow As Fw.Data.UnitOfWorkSun)

    End Sub

    ''' <summary>
    ''' Exports the plan through print template 801 into the given folder and returns the file,
    ''' refreshed so Exists reflects the result. Classic prints reuse one fixed file name; box
    ''' prints get a unique name so queued prints never overwrite each other.
    ''' </summary>
    Private Function ExportPdPlanVyroby(pDoklad As tBjPlanVyroby, pCesta As String, aktualnaSmena As eTypZmeny, Optional pParametreKrabice As BjParametreTlaceKrabice = Nothing) As FileInfo
        Dim subor = New IO.FileInfo(IO.Path.Combine(pCesta, If(pParametreKrabice Is Nothing, "Krabicový dodací list.pdf", $"VeldeTro-DL-{Guid.NewGuid:N}.pdf")))
        Dim klon = New ObneDor.Fw.Data.XPCollectionSun(Of tBjPlanVyroby)(Uow, False)

        Dim xx = Uow.FindObject(Of tBjPlanVyroby)(CriteriaOperator.Parse("Oid=?", pDoklad.Oid))
        ' Only the classic path resets the counters on a shift change, and only when no box is
        ' unfinished. It commits the plan before exporting so the template reads the saved
        ' counters.
        If pParametreKrabice Is Nothing Then
            If nedokoncenyBox = False AndAlso poslednaSmenaOdTlace <> aktualnaSmena Then

                xx.PocetVytlackovDoteraz = 0
                xx.PocetVytlackovDoVlastny = 0
                poslednaSmenaOdTlace = aktualnaSmena
            Else
            End If

            xx.Save()
            Uow.CommitChanges()
        End If
        klon.Add(xx)

        Dim uPGK As New uPanelGridbjPlanVyrobyPanel


        uPGK.InitAsParent(klon, Nothing, AWE, False, False, Nothing)

        ' Box parameters are used as the print parameters when given. Box mode passes the folder
        ' with a trailing backslash and the name without extension; classic mode passes the folder
        ' and the full name.
        Dim p = If(pParametreKrabice, New Fw.Win.paramPreTlacak)

        p.CoeAkeZaznamyGridu = Fw.Win.eAkeZaznamyGridu.file
        p.coRobit = Fw.Base.eTypCoTlacak.vsetky_formulare
        If pParametreKrabice IsNot Nothing Then
            p.CestaPreGenerovaniePDF = Fw.Base.Retazce.AddBs(subor.DirectoryName)
            p.NazovSuboru = System.IO.Path.GetFileNameWithoutExtension(subor.Name)
        Else
            p.CestaPreGenerovaniePDF = subor.DirectoryName
            p.NazovSuboru = subor.Name
        End If

        ' 801: the box delivery note (Krabicový dodací list) of the production plan's print tree (TlacakObjektFenrevel).
        MostikyWinEcosun.Instance.MostikFenrevel.SpustiTlacak(AWE, 801, uPGK, p, Fw.Base.eAplikaciaTyp.VeldeTro)
        ' Refresh is needed because the FileInfo was created before the template wrote the file.
        subor.Refresh()

        Return subor
    End Function

    ''' <summary>
    ''' Prints the PDF to the given printer, or to the workstation printer when none is given. It
    ''' returns True when pChyba stays empty, so an invalid printer with no explicit name also
    ''' returns True.
    ''' </summary>
    Private Function TlacPdf(pSubor As FileInfo, ByRef pChyba As String, Optional pTlaciaren As String = Nothing) As Boolean
        pChyba = String.Empty

        Using pdfDocument As New DevExpress.Pdf.PdfDocumentProcessor
            Dim nastavenieTlace As PrinterSettings = New PrinterSettings() With {
                .PrinterName = If(pTlaciaren, Pracovisko.TlaciarenID),
                .Duplex = Duplex.Default,
                .PrintFileName = pSubor.Name
            }
            nastavenieTlace.DefaultPageSettings.PaperSize = New PaperSize()

            Try
                ' 1. PdfDocumentProcessor má Backend komponent
                Dim backendProperty = pdfDocument.[GetType]().GetProperty("Backend", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance)
                Dim backend = backendProperty?.GetValue(pdfDocument)
                If backend IsNot Nothing Then
                    ' 2. Backend má Renderer (IPdfRenderer)
                    Dim rendererProperty = backend.[GetType]().GetProperty("Renderer", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance)
                    Dim renderer = rendererProperty?.GetValue(backend)
                End If
            Catch
            End Try


            ' A print exception becomes the error text instead of propagating to the caller or to
            ' the print chain.
            If nastavenieTlace.IsValid Then

                Dim svettings As DevExpress.Pdf.PdfPrinterSettings = New DevExpress.Pdf.PdfPrinterSettings(nastavenieTlace)

                Try
                    pdfDocument.LoadDocument(pSubor.FullName)
                    pdfDocument.Print(svettings)
                Catch ex As Exception
                    pChyba = ex.Message
                End Try
            Else
                If pTlaciaren IsNot Nothing Then

                    pChyba = $"Tlačiareň ""{pTlaciaren}"" nie je dostupná!"

                End If

            End If
        End Using

        Return pChyba.IsEmpty
    End Function

    ''' <summary>
    ''' The tick stops the timer, runs Vypocitaj synchronously on the UI thread, then restarts.
    ''' Ticks never overlap, and the next interval counts from the end of the compute.
    ''' </summary>
    Private Sub Casovac_Elapsed(sender As Object, e As ElapsedEventArgs) Handles Casovac.Elapsed
        Casovac.Stop()
        Invoke(New DelAktualizuj(AddressOf Vypocitaj))
        Casovac.Start()
    End Sub

    ''' <summary>
    ''' Stopping the timer on dispose prevents a later tick from calling Invoke on a disposed
    ''' control.
    ''' </summary>
    Private Sub ucBjScanGrid_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Casovac IsNot Nothing Then
            Casovac.Stop()
        End If

    End Sub

    ''' <summary>
    ''' Parameterless delegate used only to pass Vypocitaj to Invoke.
    ''' </summary>
    Private Delegate Sub DelAktualizuj()

End Class
