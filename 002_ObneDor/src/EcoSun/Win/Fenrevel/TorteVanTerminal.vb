' Records finished-box counts for one workplace and shows the current working day's overview in a
' grid. Input comes from a low-level keyboard scanner or from on-screen command buttons, and both
' paths end in Spracuj. There, control codes switch between good-box mode and NG mode: in NG mode
' a product scan selects a cycle, and a defect-code scan then counts one NG. A five-second timer
' refreshes the grid through Obnov and, in scanning mode, runs one background print job at a time.
' Option Compare Text makes the = comparisons of scanned text ignore letter case.
Option Compare Text

Imports System.Media
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports System.Windows.Forms

Namespace EcoSun.Win.Fenrevel
Public Class TorteVanTerminal : Inherits bXtraForm
    Private ReadOnly boxAde As AplikaciaDataEcosun
    Private ReadOnly pracoviskoOid As Guid
    Private ReadOnly sluzba As TorteVanSluzba
    Private ReadOnly ibaPrehlad As Boolean
    Private ReadOnly celeOddelenie As Boolean
    Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .AllowUserToAddRows = False}
    Private ReadOnly stav As New Label With {.Dock = DockStyle.Top, .Height = 90, .Font = New Font("Arial", 20, FontStyle.Bold), .TextAlign = ContentAlignment.MiddleLeft}
    Private ReadOnly prikazy As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 150, .AutoScroll = True}
    Private WithEvents timerBox As New Timer With {.Interval = 5000}
    Private WithEvents skener As LowLevelKeyboard
    Private vyberNg As Boolean
    Private ngCyklus As Guid
    Private ngSmena As eTypZmeny
    Private ngDvojZmenka As Boolean
    Private ngDen As Date
    Private poslednyKod As String
    Private ReadOnly intervalSkenov As New Stopwatch
    Private workerBezi As Boolean
    Private ReadOnly tlacitka As New List(Of ucBarControlLowLevelKeyboard)
    Private ReadOnly chyby As New Dictionary(Of String, Guid)

    Public Sub New(awe As AplikaciaWinEcoSun, oid As Guid, Optional prehlad As Boolean = False, Optional oddelenie As Boolean = False)
        MyBase.New(awe)
        ' The year-specific data context is chosen once, for the working day's year at opening.
        ' The unit of work is disposed, but its data context is kept; Spracuj rejects scans after
        ' the working year changes.
        Using u = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(awe.AplikaciaDataEcoSun, TorteVanVypocet.PracovnyDen(Date.Now).Year, eAplikaciaTyp.eVeldetro, "1") : boxAde = u.AplikaciaDataEcoSun : End Using
        pracoviskoOid = oid : sluzba = New TorteVanSluzba(boxAde) : ibaPrehlad = prehlad : celeOddelenie = oddelenie
        Text = If(prehlad, "VeldeTro – prehľad krabíc", "VeldeTro – skenovanie krabíc") : WindowState = FormWindowState.Maximized
        Controls.Add(grid) : Controls.Add(stav) : Controls.Add(prikazy)
        ' The scanner is only created in Inicializuj for scanning mode, so in overview mode it
        ' stays Nothing here.
        AddHandler Disposed, Sub()
                                 If skener IsNot Nothing Then skener.Dispose()
                             End Sub
        AddHandler Load, AddressOf Inicializuj
        ' Stopping the timer on close keeps Tik from refreshing or printing for a closed form.
        AddHandler FormClosed, Sub()
                                   timerBox.Stop()
                                   timerBox.Dispose()
                               End Sub
    End Sub

    Private Sub Inicializuj(sender As Object, e As EventArgs)
        If Not ibaPrehlad Then
            ' Every keyboard is treated as a scanner. Marking this form as the active window lets
            ' Naskenovane drop scans while another window is active.
            skener = New LowLevelKeyboard(Handle) With {.VsetkyKlavesniceAkoSkener = True} : skener.AktivneOknoNastavit(Me)
            PridajPrikaz("BJ:NG", "Vybrať výrobok pre NG")
            PridajPrikaz("BJ:GOOD", "Skenovať dobré krabice")
            PridajPrikaz("BJ:KONIEC", "Ukončiť")
            Using u = New UnitOfWorkEcoSun(boxAde)
                For Each v In (From x In New XPQuery(Of tBjChyba)(u) Order By x.Kod).ToList
                    ' The defect Oid in "N" format yields a distinct command code per defect type,
                    ' and chyby maps that code back to the Oid for counting.
                    Dim kod As String = "BJ:CHYBA:" & v.Oid.ToString("N") : chyby.Add(kod, v.Oid) : PridajPrikaz(kod, v.Kod & " " & v.Popis)
                Next
            End Using
        End If
        Obnov() : timerBox.Start()
    End Sub

    ''' <summary>
    ''' A button press sends its command code to Spracuj, the same path a scanned code takes.
    ''' </summary>
    Private Sub PridajPrikaz(kod As String, text As String)
        Dim bt As New ucBarControlLowLevelKeyboard With {.Width = 220, .Height = 120}
        bt.Text(0) = text
        bt.Inicializacia(skener, text, kod, 0)
        AddHandler bt.Scan, Sub(s) Spracuj(kod)
        tlacitka.Add(bt)
        prikazy.Controls.Add(bt)
    End Sub

    Private Sub Naskenovane(text As String, typ As LowLevelKeyboard.eTypQr, zariadenie As String) Handles skener.Skener
        ' Only general-type codes scanned while this form is the active window are processed.
        If skener.AktivneOkno IsNot Me OrElse typ <> LowLevelKeyboard.eTypQr.Vseobecny Then Exit Sub
        Spracuj(text)
    End Sub

    ''' <summary>
    ''' Every failure, including service exceptions, is shown in red in the status label with a
    ''' warning sound; nothing is rethrown.
    ''' </summary>
    Private Sub Spracuj(text As String)
        Try
            If Not TorteVanVypocet.Zapnuty(boxAde) Then Throw New InvalidOperationException("Režim bol vypnutý. Zatvorte terminál.")
            If text = "BJ:KONIEC" Then Close() : Exit Sub
            ' Switching mode clears the selected cycle, so a defect code needs a fresh product
            ' scan.
            If text = "BJ:NG" Then vyberNg = True : ngCyklus = Nothing : stav.Text = "NG: oskenujte výrobok; dobré kusy sa nezapočítajú." : Exit Sub
            If text = "BJ:GOOD" Then vyberNg = False : ngCyklus = Nothing : stav.Text = "Skenujte hotové dobré krabice." : Exit Sub

            Dim teraz = Date.Now
            If CInt(boxAde.ROT.AppRok.Rok) <> TorteVanVypocet.PracovnyDen(teraz).Year Then Throw New InvalidOperationException("Zmenil sa pracovný rok. Zatvorte a znova spustite terminál.")
            ' Example: the same code scanned 1500 ms after the previous accepted scan is rejected,
            ' but at 2000 ms it is accepted. Only successful scans restart the stopwatch, and mode
            ' codes return earlier without updating poslednyKod.
            If text = poslednyKod AndAlso intervalSkenov.IsRunning AndAlso intervalSkenov.ElapsedMilliseconds < 2000 Then Throw New InvalidOperationException("Opakovaný rýchly sken bol odmietnutý.")
            If chyby.ContainsKey(text) Then
                ' An NG selection stays valid only for the working day and shift in which it was
                ' made. The shift is recomputed with the cycle's two-shift flag.
                If ngCyklus = Nothing OrElse ngDen <> TorteVanVypocet.PracovnyDen(teraz) OrElse ngSmena <> TorteVanVypocet.Smena(teraz, ngDvojZmenka) Then Throw New InvalidOperationException("Najprv vyberte výrobok pre NG v aktuálnej smene.")
                sluzba.Zapocitaj(ngCyklus, chyby(text), Guid.NewGuid(), Nothing, Nothing) : stav.Text = "NG +1"
            Else
                ' In both modes the scanned product is resolved to a cycle of this workplace.
                Dim cyklus = sluzba.Vyber(pracoviskoOid, text)
                If vyberNg Then
                    ngCyklus = cyklus
                    Using u = New UnitOfWorkEcoSun(boxAde) : ngDvojZmenka = u.GetObjectByKey(Of tTorteVanCyklus)(cyklus).DvojZmenka : End Using
                    ngSmena = TorteVanVypocet.Smena(teraz, ngDvojZmenka) : ngDen = TorteVanVypocet.PracovnyDen(teraz) : stav.Text = "NG pre " & text & ": skenujte typ chyby."
                Else
                    Dim pocet = sluzba.Zapocitaj(cyklus, Nothing, Guid.NewGuid(), Nothing, Nothing) : stav.Text = text & " – Good +" & pocet.ToString
                End If
            End If
            poslednyKod = text : intervalSkenov.Restart() : stav.ForeColor = Color.DarkGreen : SystemSounds.Asterisk.Play() : Obnov()
        Catch ex As Exception
            stav.Text = ex.Message : stav.ForeColor = Color.DarkRed : SystemSounds.Exclamation.Play()
        End Try
    End Sub

    Private Sub Obnov()
        Try
            ' For a whole department, the service is queried without a workplace filter. Its rows
            ' are then limited to workplaces in this workplace's department, and department sums
            ' are appended.
            Dim data = sluzba.Prehlad(TorteVanVypocet.PracovnyDen(Date.Now), If(celeOddelenie, CType(Nothing, Guid?), pracoviskoOid))
            If celeOddelenie Then
                Using u = New UnitOfWorkEcoSun(boxAde)
                    Dim pracovisko = u.GetObjectByKey(Of tBjPracovisko)(pracoviskoOid)
                    Dim pracoviska = New HashSet(Of Guid)(From x In New XPQuery(Of tBjPracovisko)(u) Where x.Oddelenie.Oid = pracovisko.Oddelenie.Oid Select x.Oid)
                    data = data.Where(Function(x) pracoviska.Contains(x.PracoviskoOid)).ToList
                    data.AddRange(TorteVanVypocet.SuctyOddelenia(data))
                End Using
            End If
            grid.DataSource = data
            ' Raw and correction columns are hidden, and only the total columns are shown under
            ' the names Good and NG.
            For Each pole In {"CyklusOid", "PlanOid", "PracoviskoOid", "Good", "NG", "GoodKorekcia", "NGKorekcia", "CasovyZaklad"}
                If grid.Columns.Contains(pole) Then grid.Columns(pole).Visible = False
            Next
            If grid.Columns.Contains("GoodCelkom") Then grid.Columns("GoodCelkom").HeaderText = "Good"
            If grid.Columns.Contains("NGCelkom") Then grid.Columns("NGCelkom").HeaderText = "NG"
            ' P2 shows a fraction as a percentage, e.g. 0.0345 as 3.45 %.
            If grid.Columns.Contains("DefectRate") Then grid.Columns("DefectRate").DefaultCellStyle.Format = "P2"
            If grid.Columns.Contains("Efficiency") Then grid.Columns("Efficiency").DefaultCellStyle.Format = "P2"
        Catch ex As Exception
            stav.Text = ex.Message : stav.ForeColor = Color.DarkRed
        End Try
    End Sub

    ''' <summary>
    ''' The grid is refreshed on every tick, even in overview mode. Printing only starts in scanning
    ''' mode, with the mode on and no job running. Tick runs on the UI thread, so the workerBezi
    ''' check and set cannot interleave, and Finally clears it even after a failed job.
    ''' </summary>
    Private Async Sub Tik(sender As Object, e As EventArgs) Handles timerBox.Tick
        Obnov()
        If ibaPrehlad OrElse workerBezi OrElse Not TorteVanVypocet.Zapnuty(boxAde) Then Exit Sub
        workerBezi = True
        Try
            Dim oid = DirectCast(boxAde.AktualnyUzivatel, Fw.Data.XPObjectBase).Oid
            Dim cesta = IO.Path.Combine(boxAde.Cesty.DefaultDir(Cesty.eTypDefault.eReportDir, EnumDefDir.eRaport), "rptPlanVyrobyTorteVan.repx")
            Await Task.Run(Sub() TorteVanTlac.SpracujJednu(boxAde, pracoviskoOid, oid, cesta))
        Catch ex As Exception
            ' The form may be closed while the print job is awaited, so its label is only touched
            ' if it still exists.
            If Not IsDisposed Then stav.Text = "Tlač: " & ex.Message & " – skontrolujte pult majstra." : stav.ForeColor = Color.DarkRed
        Finally
            workerBezi = False
        End Try
    End Sub
End Class
End Namespace
