' Runs a maximised box-scanning station for one workstation. A low-level keyboard hook treats
' every keyboard as a scanner and passes codes to LLK_Skener. That handler uses two waiting-mode
' flags to send each code to packaging selection, defect selection or recording a good box scan.
' Scan paths normalise the code with VratCmat and look up this workstation's production plans for
' the current working day, some falling back to the previous one on the morning shift. The chosen
' plan is kept in Plan, which drives packaging and the BoxPlan of each tBjScan record, and all
' queries and commits go through the one unit of work created in the constructor.
Option Compare Text

Imports System.Diagnostics
Imports System.Text.RegularExpressions
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Threading
Imports DevExpress.Xpo

Namespace SelneRix.Win.Fenrevel
Public Class BjSkenovanieKrabice

    Public Shared Mutex As System.Threading.Mutex
    ''' <summary>
    ''' Shared by every query, new scan record and commit of the form, so a commit anywhere stores
    ''' every pending change made through it.
    ''' </summary>
    Private ReadOnly Uow As UnitOfWorkSelneRix
    Private ReadOnly Pracovisko As tBjPracovisko
    ''' <summary>
    ''' Created in SkenerInicializacia during Load and handed to the buttons and to every dialog;
    ''' whichever window it holds as active receives the scans.
    ''' </summary>
    Private WithEvents LLK As LowLevelKeyboard
    ''' <summary>
    ''' Not running until the first good scan is recorded, then restarted after each recorded good
    ''' scan; SkenerSpracujKarta compares its elapsed time with MinimalnyRozostupSkenovMs.
    ''' </summary>
    Private StopkySkenovania As Stopwatch
    ''' <summary>
    ''' Plan the next scan is booked against; set as a side effect of VratPlanovaneKarty, by
    ''' NastavVyrobokPreChybu and by OtvorVyberBalenia, and left Nothing when TorteVanVypocet is on
    ''' and the product has several plans.
    ''' </summary>
    Private Plan As tBjPlanVyroby
    ''' <summary>
    ''' Defect mode: while set, the next general scan chooses the product for a defect record
    ''' instead of booking a good box.
    ''' </summary>
    Private CakaNaVyrobokPreChybu As Boolean
    ''' <summary>
    ''' Packaging mode: set when more than one plan qualifies, so the next general scan chooses
    ''' which plan gets a packaging.
    ''' </summary>
    Private CakaNaVyrobokPreBalenie As Boolean
    ''' <summary>
    ''' A good scan arriving within 5000 ms of the last recorded one is dropped without a message; a
    ''' second scan after 3 s is ignored, one after 6 s is booked.
    ''' </summary>
    Private Const MinimalnyRozostupSkenovMs As Int64 = 5000
    Private ReadOnly Property AWE As AplikaciaWinSelneRix
    Private ReadOnly Property ADE As AplikaciaDataSelnerix
        Get
            Return AWE.AplikaciaDataSelneRix
        End Get
    End Property
    ''' <summary>
    ''' Product written into the next tBjScan; set per good scan or by defect product selection, and
    ''' cleared when defect selection starts.
    ''' </summary>
    Private Property AktualnyVyrobok As tKarta

    ''' <summary>
    ''' Used by the designer; leaves AWE, Uow, Pracovisko and the stopwatch unset.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(pAWE As AplikaciaWinSelneRix, pPracoviskoOid As Guid)
        InitializeComponent()
        _AWE = pAWE
        ' ADE reads through AWE, so _AWE has to be assigned before the unit of work is created.
        Me.Uow = New UnitOfWorkSelneRix(ADE)
        Me.Pracovisko = Uow.FindObjectByOid(Of tBjPracovisko)(pPracoviskoOid, False)
        StopkySkenovania = New Stopwatch
    End Sub

    ''' <summary>
    ''' A left or right side moves the form to the matching monitor before maximising; any other
    ''' side keeps the current location.
    ''' </summary>
    Private Sub DesignInicializacia()
        Text = String.Format("Skenovanie krabíc - {0} ({1})", Pracovisko.Nazov, Pracovisko.Kod)
        Select Case Pracovisko.Strana
            Case tBjPracovisko.eStrana.Lava
                Location = Systemove.VratSuradniceMonitorLavy
            Case tBjPracovisko.eStrana.Prava
                Location = Systemove.VratSuradniceMonitorPravy
        End Select
        WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' The grid is switched to box view before the packaging labels are filled.
    ''' </summary>
    Private Sub KrabicovyGridInicializacia()
        ucBjScanGridPracovisko.NastavKrabicoveZobrazenie()
        ZobrazAktivneBalenie()
    End Sub

    Private Sub AktualizujBalenieKrabice(pPlan As tBjPlanVyroby)
        ' With no plan the labels keep their current text instead of being recomputed.
        If pPlan Is Nothing Then Return
        ZobrazAktivneBalenie(pPlan)
    End Sub

    ''' <summary>
    ''' Resolves the plan from the argument, then Me.Plan, then the single packaging candidate if
    ''' exactly one exists; with two candidates and no Plan the labels read "Naskenujte výrobok" and
    ''' "Vyberte balenie".
    ''' </summary>
    Private Sub ZobrazAktivneBalenie(Optional pPlan As tBjPlanVyroby = Nothing)
        Dim aktivnyPlan = If(pPlan, Me.Plan)
        If aktivnyPlan Is Nothing Then
            Dim planyPreBalenie = VratPlanyPreBalenie()
            If planyPreBalenie.Count = 1 Then
                aktivnyPlan = planyPreBalenie.Single
            End If
        End If
        LabelVyrobokBalenia.Text = If(aktivnyPlan?.Vyrobok?.Katalog?.Nazov, "Naskenujte výrobok")
        ' Default text is set before the count is computed, so a plan without a usable packaging
        ' keeps the prompt.
        LabelPocetNaKrabicu.Text = "Vyberte balenie"
        If aktivnyPlan Is Nothing Then Return
        ' An InvalidOperationException or OverflowException from PocetKusov is swallowed and
        ' leaves the prompt in place.
        Try
            LabelPocetNaKrabicu.Text = String.Format("{0} pcs / box", BjKrabiceSkenovanie.PocetKusov(aktivnyPlan, Pracovisko))
        Catch ex As InvalidOperationException
        Catch ex As OverflowException
        End Try
    End Sub

    ''' <summary>
    ''' Returns today's plans at this workstation; only on the morning shift, and only when today
    ''' has none, it reads the previous working day's plans with a product for the same department
    ''' and machine.
    ''' </summary>
    Private Function VratPlanyPreBalenie() As List(Of tBjPlanVyroby)
        Dim result = VratPlanyPreChybu()
        If result.Count = 0 AndAlso ADE.AktualnaSmenaGlobal = eTypZmeny.Ranná Then
            Dim vcerajsiPracovnyDen = tBjScan.VcerajsiPracovnyDen
            Dim oddeleniePracoviskaOid = Pracovisko.Oddelenie.Oid
            Dim strojPracoviskaOid = Pracovisko.Stroj.Oid
            result = (From x In New XPQuery(Of tBjPlanVyroby)(Me.Uow)
                     Where x.Datum.Date = vcerajsiPracovnyDen AndAlso x.Oddelenie.Oid = oddeleniePracoviskaOid AndAlso x.Stroj.Oid = strojPracoviskaOid AndAlso x.Vyrobok IsNot Nothing).ToList
        End If
        Return result
    End Function

    Private Function VyberBalenie(pPlan As tBjPlanVyroby, nadpis As String) As tMjPV
        Dim baleniaPlanu = BjKrabiceSkenovanie.PlatneBalenia(pPlan)
        ' Returns Nothing without opening the dialog when the plan has no valid packaging; a
        ' dialog not closed with OK also gives Nothing.
        If baleniaPlanu.Count = 0 Then
            Vystraha("Výrobok nemá platné balenie s kladným celým počtom kusov.")
            Return Nothing
        End If
        Using dlg = New BjSkenovanieBalenia(AWE, Me.LLK, Pracovisko, baleniaPlanu)
            dlg.Text = nadpis & " - " & pPlan.Vyrobok.Katalog.Cislo
            ' The dialog becomes the hook's active window so it receives the scans; Finally hands
            ' them back to this form even when returning from inside the Try.
            Me.LLK.AktivneOknoNastavit(dlg)
            Try
                If dlg.ShowDialog(Me) = DialogResult.OK Then
                    Return dlg.Balenie
                End If
            Finally
                Me.LLK.AktivneOknoNastavit(Me)
            End Try
        End Using
        Return Nothing
    End Function

    ''' <summary>
    ''' Looks at good scans of the plan's product made at this workstation on the current working
    ''' day whose BoxMnozstvo is zero or less. Returns True when there are none or after they are
    ''' assigned, and False when the operator cancels the packaging dialog or declines the
    ''' confirmation, which stops the caller.
    ''' </summary>
    Private Function PotvrdStarsieSkeny(pPlan As tBjPlanVyroby) As Boolean
        Dim staryPlan = pPlan
        Dim skenyVcerajsiZaPracovisko = tBjScan.VratSkenyZaPracovnyDenPracovisko(tBjScan.AktualnyPracovnyDen, Pracovisko)
        Dim skenyVcerajsiBezBalenia = skenyVcerajsiZaPracovisko.Where(Function(x) x.Typ = tBjScan.eTypScan.Dobry AndAlso x.Produkt.Oid = staryPlan.Vyrobok.Oid AndAlso x.BoxMnozstvo <= 0).ToList
        If skenyVcerajsiBezBalenia.Count = 0 Then Return True
        Oznam(String.Format("Výrobok má {0} starších skenov bez uloženého množstva. Vyberte balenie, ktoré bolo použité pri týchto krabiciach. Ak boli zmiešané, voľbu zrušte.", skenyVcerajsiBezBalenia.Count))
        Dim balenie = VyberBalenie(staryPlan, "Balenie starších skenov")
        If balenie Is Nothing Then Return False
        ' Three scans without quantity and a packaging worth 24 pieces produce a question about
        ' assigning 24 pcs / box to all 3 boxes.
        Dim mnozstvo = TorteVanVypocet.Balenie(balenie)
        If Not Otazka(String.Format("Priradiť všetkým {0} starším krabiciam výrobku {1} množstvo {2} pcs / box?", skenyVcerajsiBezBalenia.Count, staryPlan.Vyrobok.Katalog.Cislo, mnozstvo)) Then Return False
        BjKrabiceSkenovanie.PriradStarsieSkeny(skenyVcerajsiBezBalenia, staryPlan, balenie)
        ' Committed here, so the assigned quantities stay stored even if the caller's next step is
        ' cancelled.
        Uow.CommitChanges()
        Return True
    End Function

    Private Sub OtvorVyberBalenia(pPlan As tBjPlanVyroby)
        ' Older scans are reconciled first; cancelling there aborts the packaging change before
        ' any dialog for the new packaging.
        If Not PotvrdStarsieSkeny(pPlan) Then Return
        Dim balenie = VyberBalenie(pPlan, "Výber balenia")
        If balenie Is Nothing Then Return
        Dim staryPocetNaKrabicu As Integer?
        Try
            ' The old count is read before NastavBalenie so a change can be detected afterwards; a
            ' failure leaves it without a value.
            staryPocetNaKrabicu = BjKrabiceSkenovanie.PocetKusov(pPlan, Pracovisko)
        Catch ex As InvalidOperationException
        Catch ex As OverflowException
        End Try
        Dim novyPocetNaKrabicu = TorteVanVypocet.Balenie(balenie)
        BjKrabiceSkenovanie.NastavBalenie(pPlan, Pracovisko, balenie)
        Uow.CommitChanges()
        Me.Plan = pPlan
        ZobrazAktivneBalenie(pPlan)
        ' A label is printed when the count changed or the old one is unknown; 20 to 24 prints, 24
        ' to 24 only refreshes the grid.
        If Not staryPocetNaKrabicu.HasValue OrElse staryPocetNaKrabicu.Value <> novyPocetNaKrabicu Then
            ucBjScanGridPracovisko.TlacPriZmeneBalenia(pPlan, novyPocetNaKrabicu)
        End If
        ucBjScanGridPracovisko.ObnovKrabice()
    End Sub

    ''' <summary>
    ''' Leaves packaging mode by restoring the button, panel and end-button appearance, then
    ''' recomputes the labels that the waiting mode overwrote.
    ''' </summary>
    Private Sub UkonciVyberBalenia()
        CakaNaVyrobokPreBalenie = False
        ucLKKBalenie.Text(0) = "BALENIE"
        ucLKKBalenie.Appearance.BackColor = Color.Empty
        ucLKKBalenie.Appearance.Options.UseBackColor = False
        PanelBalenie.BackColor = Color.Transparent
        ucLKKKoniec.Text(0) = "KONIEC"
        ZobrazAktivneBalenie()
    End Sub

    Private Sub SpracujVyrobokPreBalenie(qr As String)
        Dim cmat = VratCmat(qr)
        Dim planyPreBalenie = VratPlanyPreBalenie()
        ' Needs exactly one packaging candidate whose product catalogue number equals the
        ' normalised code, ignoring case; otherwise it warns and stays in packaging mode.
        Dim planyNaVyrobok = planyPreBalenie.Where(Function(x) String.Equals(x.Vyrobok.Katalog.Cislo, cmat, StringComparison.OrdinalIgnoreCase)).ToList
        If planyNaVyrobok.Count <> 1 Then
            Vystraha("Nie je možné jednoznačne určiť plán výrobku pre výber balenia.")
        Else
            ' Waiting mode ends before the dialogs open, so button and labels are restored even if
            ' the selection is then cancelled.
            UkonciVyberBalenia()
            OtvorVyberBalenia(planyNaVyrobok.Single)
        End If
    End Sub

    Private Sub ucLKKBalenie_Scan(sender As ucBarControlLowLevelKeyboard) Handles ucLKKBalenie.Scan
        ' A pending defect selection is cancelled first, and a second press while waiting for a
        ' product cancels packaging mode.
        If CakaNaVyrobokPreChybu Then
            UkonciCakanieNaVyrobokPreChybu()
        End If
        If CakaNaVyrobokPreBalenie Then
            UkonciVyberBalenia()
            Return
        End If
        Dim planyPreBalenie = VratPlanyPreBalenie()
        ' One candidate opens selection directly, several switch to packaging mode so the next
        ' general scan picks the product, and none shows a warning.
        If planyPreBalenie.Count = 1 Then
            OtvorVyberBalenia(planyPreBalenie.Single)
        ElseIf planyPreBalenie.Count > 1 Then
            CakaNaVyrobokPreBalenie = True
            ucLKKBalenie.Text(0) = "BALENIE:" & vbCrLf & "SKENUJ VÝROBOK"
            ucLKKBalenie.Appearance.BackColor = Me.ucLKKBalenie.BlikFarba
            ucLKKBalenie.Appearance.Options.UseBackColor = True
            PanelBalenie.BackColor = Color.LightGreen
            LabelPocetNaKrabicu.Text = "SKENUJ VÝROBOK"
            LabelVyrobokBalenia.Text = "Výber výrobku pre balenie"
            ucLKKKoniec.Text(0) = "ZRUŠIŤ"
        Else
            Vystraha("Na pracovisku nie je naplánovaný žiadny výrobok.")
        End If
    End Sub

    Private Sub SkenerInicializacia()
        ' Must run before the buttons and grid are initialised in Load, since they receive this
        ' hook.
        Me.LLK = New LowLevelKeyboard(Me.Handle) With {.VsetkyKlavesniceAkoSkener = True}
        Me.LLK.AktivneOknoNastavit(Me)
    End Sub


    Private Sub SkenerSpracuj(pQrKod As String)
        Dim carovyKodKarty = VratCmat(pQrKod)
        Dim devnaVyrobnaKarta = VratPlanovaneKarty(tBjScan.AktualnyPracovnyDen, carovyKodKarty)
        ' On the morning shift a code with no plan today is looked up again on the previous
        ' working day; each lookup also resets Plan.
        If devnaVyrobnaKarta.Count = 0 AndAlso ADE.AktualnaSmenaGlobal = eTypZmeny.Ranná Then
            devnaVyrobnaKarta = VratPlanovaneKarty(tBjScan.VcerajsiPracovnyDen, carovyKodKarty)
        End If
        If devnaVyrobnaKarta.Count = 0 Then
            Vystraha(String.Format("Nie je naplánovaný výrobok s kódom ""{0}""!", carovyKodKarty))
            Return
        End If
        ' The code must resolve to one catalogue item in one warehouse; several plans of the same
        ' product still pass, since the list holds that product once per plan.
        If devnaVyrobnaKarta.GroupBy(Function(x) x.Sklad).Count > 1 OrElse devnaVyrobnaKarta.GroupBy(Function(x) x.Katalog.Oid).Count > 1 Then
            Vystraha(String.Format("Je naplánovaných viac výrobkov s kódom ""{0}""!", carovyKodKarty))
            Return
        End If
        ' With TorteVanVypocet on, the plan must be unique and the product must pass the plan
        ' check before anything is stored.
        If TorteVanVypocet.Zapnuty(ADE) Then
            If Plan Is Nothing Then
                Vystraha("Výrobok má pre toto pracovisko a deň viac plánov. QR kód neurčuje, ktorý plán a balenie použiť.")
                Return
            End If
            Dim chybaVyrobkuPrePlan As String
            chybaVyrobkuPrePlan = TorteVanVypocet.ChybaVyrobkuPrePlan(Plan)
            If Not String.IsNullOrEmpty(chybaVyrobkuPrePlan) Then
                Vystraha(chybaVyrobkuPrePlan)
                Return
            End If
        End If
        If Not PotvrdStarsieSkeny(Me.Plan) Then Return
        Dim vyrobnaKarta = devnaVyrobnaKarta.FirstOrDefault
        ' The normalised code is stored on the catalogue item and committed before the scan record
        ' is created.
        vyrobnaKarta.Katalog.NBZ_Pole04 = carovyKodKarty
        Uow.CommitChanges()
        SkenerSpracujKarta(vyrobnaKarta)
    End Sub

    ''' <summary>
    ''' Zoznam kariet z vyrábacích kariet, ktoré sú naplánované pre toto pracovisko
    ''' </summary>
    Private Function VratPlanovaneKarty(pDatum As Date, pQrKod As String) As List(Of tKarta)
        Dim result As List(Of tKarta)
        ' All plans of the date with department and machine are loaded, then filtered to this
        ' workstation in memory; the result holds one product per matching plan whose catalogue
        ' number equals the code, ignoring case.
        Dim planyNaPracoviskoANedavno = (From x In New XPQuery (Of tBjPlanVyroby)(Me.Uow)
                                   Where x.Datum.Date = pDatum AndAlso x.Oddelenie IsNot Nothing AndAlso x.Stroj IsNot Nothing).ToList()
        ' Zobrať všetky plány, ktoré sú naplánované na toto pracovisko
        Dim planyNaPracovisko = From pl In planyNaPracoviskoANedavno
                                Where pl.Oddelenie.Oid = Pracovisko.Oddelenie.Oid AndAlso pl.Stroj.Oid = Pracovisko.Stroj.Oid
        Dim vyrobkyNaPracovisko = (From pl In planyNaPracovisko Select pl.Vyrobok).ToList
        result = vyrobkyNaPracovisko.Where(Function(pl) String.Equals(pl.Katalog.Cislo, pQrKod, StringComparison.OrdinalIgnoreCase)).ToList
        If result.Count = 0 Then Return result
        Dim prvaKarta = result.FirstOrDefault
        ' Collects this workstation's plans for the first match's catalogue number; under Option
        ' Compare Text this = also ignores case.
        Dim farbaOved = (From pl In planyNaPracoviskoANedavno
                         Where pl.Oddelenie.Oid = Pracovisko.Oddelenie.Oid AndAlso pl.Stroj.Oid = Pracovisko.Stroj.Oid AndAlso pl.Vyrobok.Katalog.Cislo = prvaKarta.Katalog.Cislo
                         Select pl).ToList
        ' One matching plan becomes Plan; two plans give Nothing with TorteVanVypocet on and the
        ' first plan with it off.
        Plan = If(TorteVanVypocet.Zapnuty(ADE) AndAlso farbaOved.Count <> 1, Nothing, farbaOved.FirstOrDefault())
        AktualizujBalenieKrabice(Plan)
        Return result
    End Function

    Private Function VratCmat(pQrKod As String) As String
        Dim carovyKod As Match
        Dim cmatKod As String
        ' For input "xxB123456789yy" the match "B123456789" becomes "B123-456789"; Regex stays
        ' case-sensitive regardless of Option Compare Text.
        carovyKod = Regex.Match(pQrKod, "[B][^\-]{9}")
        If carovyKod.Success Then
            cmatKod = carovyKod.Value.Insert(4, "-")
        Else
            ' Without the first pattern, inputs shorter than 11 characters come back unchanged;
            ' longer ones yield the first "E" plus nine non-hyphen characters, or the whole input
            ' when none is found.
            If pQrKod.Length < 11 Then Return pQrKod
            carovyKod = Regex.Match(pQrKod, "[E][^\-]{9}")
            cmatKod = If(carovyKod.Success, carovyKod.Value, pQrKod)
        End If
        Return cmatKod
    End Function

    Private Function VratPlanyPreChybu() As List(Of tBjPlanVyroby)
        ' Current working day only, with no previous-day fallback; plans lacking department,
        ' machine or product are excluded in the query, and the workstation filter runs in memory.
        Dim result = (From pl In New XPQuery(Of tBjPlanVyroby)(Me.Uow)
                     Where pl.Datum.Date = tBjScan.AktualnyPracovnyDen AndAlso pl.Oddelenie IsNot Nothing AndAlso pl.Stroj IsNot Nothing AndAlso pl.Vyrobok IsNot Nothing
                     Select pl).ToList
        Return result.Where(Function(pl) pl.Oddelenie.Oid = Pracovisko.Oddelenie.Oid AndAlso pl.Stroj.Oid = Pracovisko.Stroj.Oid).ToList
    End Function

    Private Sub NastavVyrobokPreChybu(pPlan As tBjPlanVyroby)
        ' Plan is set together with the product, so the defect record carries that plan as
        ' BoxPlan.
        Plan = pPlan
        _AktualnyVyrobok = pPlan.Vyrobok
        UkonciCakanieNaVyrobokPreChybu()
    End Sub

    Private Sub UkonciCakanieNaVyrobokPreChybu()
        CakaNaVyrobokPreChybu = False
        ucLKKChyby.Text(0) = "CHYBA"
        ucLKKChyby.Appearance.BackColor = Color.Empty
        ucLKKChyby.Appearance.Options.UseBackColor = False
        ucLKKKoniec.Text(0) = "KONIEC"
    End Sub

    Private Sub ZacniVyberChyby()
        ' Product is cleared first, so a cancelled selection leaves no product behind; defect mode
        ' needs at least one plan today.
        _AktualnyVyrobok = Nothing
        Dim planyPreChybu = VratPlanyPreChybu()
        If planyPreChybu.Count = 0 Then
            Vystraha("Pre aktuálny pracovný deň nie je na pracovisku naplánovaný žiadny výrobok.")
            Return
        End If
        CakaNaVyrobokPreChybu = True
        ucLKKChyby.Text(0) = "NG:" & vbCrLf & "SKENUJ VÝROBOK"
        ucLKKChyby.Appearance.BackColor = Me.ucLKKChyby.BlikFarba
        ucLKKChyby.Appearance.Options.UseBackColor = True
        ucLKKKoniec.Text(0) = "ZRUŠIŤ"
    End Sub

    Private Sub SpracujVyrobokPreChybu(pQrKod As String)
        Dim cmatKod = VratCmat(pQrKod)
        Dim planyPreChybu = VratPlanyPreChybu()
        Dim planyNaVyrobok = planyPreChybu.Where(Function(x) (String.Equals(x.Vyrobok.Katalog.Cislo, cmatKod, StringComparison.OrdinalIgnoreCase))).ToList
        Dim planyNaVyrobokGroupByVyrobok = planyNaVyrobok.GroupBy(Function(pl) pl.Vyrobok.Oid).ToList
        ' No match, or a code matching more than one distinct product, warns and stays in defect
        ' mode; with several plans of one product the first plan is taken.
        If planyNaVyrobok.Count = 0 Then
            Vystraha(String.Format("Nie je naplánovaný výrobok s kódom ""{0}""!", cmatKod))
            ucLKKChyby.Text(0) = "NG:" & vbCrLf & "SKENUJ VÝROBOK"
        ElseIf planyNaVyrobokGroupByVyrobok.Count <> 1 Then
            Vystraha(String.Format("Kód ""{0}"" nie je jednoznačne priradený jednému výrobku!", cmatKod))
            ucLKKChyby.Text(0) = "NG:" & vbCrLf & "SKENUJ VÝROBOK"
        Else
            NastavVyrobokPreChybu(planyNaVyrobokGroupByVyrobok(0).First)
            OtvorVyberChyby()
        End If
    End Sub

    Private Sub OtvorVyberChyby()
        ' Defects are ordered by code; an empty dictionary aborts before the dialog.
        Dim chybyVSlovniku = (From c In New XPQuery(Of tBjChyba)(Me.Uow) Order By c.Kod Select c).ToList
        If chybyVSlovniku.Count = 0 Then
            Vystraha("V číselníku chýb nie je zadaná žiadna chyba!")
            Return
        End If
        Using formularChyba = New BjSkenovanieChyby(AWE, Me.LLK, Pracovisko, chybyVSlovniku) With {.VelkePopisy = True}
            formularChyba.Text = String.Format("Výber chyby - {0}", Me.AktualnyVyrobok.Katalog.Cislo)
            Me.LLK.AktivneOknoNastavit(formularChyba)
            Try
                ' A record is written only on OK with a chosen defect.
                If formularChyba.ShowDialog(Me) = DialogResult.OK AndAlso formularChyba.Chyba IsNot Nothing Then
                    ChybaDataZapis(formularChyba.Chyba)
                End If
            Finally
                Me.LLK.AktivneOknoNastavit(Me)
            End Try
        End Using
    End Sub

    Private Sub SkenerSpracujKarta(pKarta As tKarta)
        Dim povolZapis As Boolean = True
        If pKarta Is Nothing Then Return
        ' The stopwatch restarts only when a record is actually written, so a scan rejected for
        ' packaging does not open the 5 s window.
        If StopkySkenovania.IsRunning AndAlso StopkySkenovania.ElapsedMilliseconds < MinimalnyRozostupSkenovMs Then
            povolZapis = False
        End If
        If povolZapis Then
            AktualnyVyrobok = pKarta
            If SkenerDataNove(tBjScan.eTypScan.Dobry, Nothing) Then
                StopkySkenovania.Restart()
            End If
        End If
    End Sub

    Private Function SkenerDataNove(pTyp As tBjScan.eTypScan, pChyba As tBjChyba) As Boolean
        Dim balenie As tMjPV = Nothing
        ' For a good scan the packaging is resolved and its count evaluated before any record
        ' exists, so an InvalidOperationException, whose message is shown, or an OverflowException
        ' returns False with nothing added to the unit of work.
        If pTyp = tBjScan.eTypScan.Dobry Then
            Try
                balenie = BjKrabiceSkenovanie.AktivneBalenie(Plan, Pracovisko)
                TorteVanVypocet.Balenie(balenie)
            Catch ex As InvalidOperationException
                Vystraha(ex.Message)
                Return False
            Catch ex As OverflowException
                Vystraha("Prepočet balenia je príliš veľký.")
                Return False
            End Try
        End If
        Dim zaznam = New tBjScan(Uow) With {
            .Oid = Guid.NewGuid,
            .Datum = Now,
            .Pracovisko = Pracovisko,
            .Produkt = AktualnyVyrobok,
            .Typ = pTyp,
            .Chyba = pChyba,
            .BoxPlan = Plan
        }
        ' Defect records get no packaging or box quantity.
        If pTyp = tBjScan.eTypScan.Dobry Then
            zaznam.BoxBalenie = balenie
            zaznam.BoxMnozstvo = TorteVanVypocet.Balenie(zaznam.BoxBalenie)
        End If
        ' Commits the new record, then refreshes the grid and labels from the current Plan.
        CommitPrepocet()
        Return True
    End Function

    Private Sub ChybaDataZapis(pChyba As tBjChyba)
        SkenerDataNove(tBjScan.eTypScan.Chybny, pChyba)
    End Sub

    Private Sub CommitPrepocet()
        Uow.CommitChanges()
        Vypocitaj()
    End Sub

    Private Sub Vypocitaj()
        ucBjScanGridPracovisko.Aktualizuj(Plan)
        ZobrazAktivneBalenie()
    End Sub

    Private Sub Oznam(pText As String)
        MsgBox_Core("Oznam", pText)
    End Sub

    Private Sub Vystraha(pText As String)
        MsgBox_Core("Pozor", pText)
    End Sub

    Private Sub MsgBox_Core(pNadpis As String, pText As String)
        ' The dialog title reads heading, "::", then the form title; the hook points at the dialog
        ' while it is open.
        Using msg = New BjSkenovanieMsgBoxOznam(Me.LLK, String.Format("{0} :: {1}", pNadpis, Me.Text), pText) With {.VelkostPopisov = 16}
            LLK.AktivneOknoNastavit(msg)
            msg.ShowDialog(Me)
            LLK.AktivneOknoNastavit(Me)
        End Using
    End Sub

    Private Function Otazka(pText As String) As Boolean
        Dim dr As DialogResult
        Using msgOtazka = New BjSkenovanieMsgBoxOtazka(Me.LLK, String.Format("Otázka :: {0}", Me.Text), pText) With {.VelkostPopisov = 16}
            LLK.AktivneOknoNastavit(msgOtazka)
            dr = msgOtazka.ShowDialog(Me)
            LLK.AktivneOknoNastavit(Me)
        End Using
        ' Only Yes counts; No or closing the dialog gives False.
        Return dr = DialogResult.Yes
    End Function

    Private Sub BjSkenovanie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skipped in the designer, where the workstation is not loaded.
        If Systemove.IsDesignMode Then Return
        DesignInicializacia()
        SkenerInicializacia()

        ucLKKChyby.Inicializacia(Me.LLK, "CHYBA", "", 0)
        ucLKKChyby.BlikFarba = Color.Red
        ucLKKKoniec.Inicializacia(Me.LLK, "KONIEC", "", 0)
        ucLKKBalenie.Inicializacia(Me.LLK, "BALENIE", "", 0)
        ' Box mode is set before the grid's Inicializacia, and the box view is applied afterwards.
        ucBjScanGridPracovisko.KrabicovyRezim = True
        ucBjScanGridPracovisko.Inicializacia(Pracovisko, 10, AWE)
        KrabicovyGridInicializacia()
    End Sub

    Private Sub LLK_Skener(pText As String, pTyp As LowLevelKeyboard.eTypQr, pZariadenie As String) Handles LLK.Skener
        ' Handled only while this form is the hook's active window and only for general codes;
        ' packaging mode takes precedence over defect mode, otherwise the scan books a good box.
        If Not Me.Equals(LLK.AktivneOkno) Then Return
        If pTyp = LowLevelKeyboard.eTypQr.Vseobecny Then
            If CakaNaVyrobokPreBalenie Then
                SpracujVyrobokPreBalenie(pText)
            ElseIf CakaNaVyrobokPreChybu Then
                SpracujVyrobokPreChybu(pText)
            Else
                SkenerSpracuj(pText)
            End If
        End If
    End Sub

    Private Sub ucLKKChyby_Scan(sender As ucBarControlLowLevelKeyboard) Handles ucLKKChyby.Scan
        ' Ends packaging mode first, then toggles defect mode on or off.
        If CakaNaVyrobokPreBalenie Then
            UkonciVyberBalenia()
        End If
        If CakaNaVyrobokPreChybu Then
            UkonciCakanieNaVyrobokPreChybu()
        Else
            ZacniVyberChyby()
        End If
    End Sub

    Private Sub ucLKKKoniec_Scan(sender As ucBarControlLowLevelKeyboard) Handles ucLKKKoniec.Scan
        ' While a waiting mode is active the button reads "ZRUŠIŤ" and cancels it; otherwise it
        ' asks for confirmation and closes the form.
        If CakaNaVyrobokPreBalenie Then
            UkonciVyberBalenia()
        ElseIf CakaNaVyrobokPreChybu Then
            UkonciCakanieNaVyrobokPreChybu()
        Else
            If Not Otazka("Ukončiť skenovanie výrobkov?") Then Return
            Me.Close()
        End If
    End Sub
End Class
End Namespace
