' Runs a barcode-scanning workstation window that records good and defective product scans against
' the day's production plan. A dedicated scanner, read through LowLevelKeyboard, reaches the form
' only while it is the active window; each scan's code is normalised, matched to a product planned
' for this workstation's department, machine and side, and saved as a good scan. Accepting a new
' product starts a roughly nine-second countdown on the error button: an error entered during it
' turns the latest scan defective, while one entered later adds a new defective scan. Option
' Compare Text makes the file's VB string comparisons, such as the catalog-number match,
' case-insensitive.
Option Compare Text
Imports System.Text.RegularExpressions
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class BjSkenovanie
    Public Shared Mutex As Threading.Mutex
    Private ReadOnly Uow As UnitOfWorkEcoSun
    Private ReadOnly Pracovisko As tBjPracovisko
    Private WithEvents LLK As LowLevelKeyboard
    Private WithEvents TimerAutomatickaChyba As Timer
    Private PocitadloAutomatickaChyba As Integer
    Private AktualnySkenOid As Guid
    Private StopkySkenovania As Stopwatch
    Private Plan As tBjPlanVyroby
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' ADE reads through AWE, so _AWE must be assigned before the unit of work is built from ADE.
    ''' </summary>
    Public Sub New(pAWE As AplikaciaWinEcoSun, pPracoviskoOid As Guid)
        InitializeComponent()
        _AWE = pAWE
        Uow = New UnitOfWorkEcoSun(ADE)
        Pracovisko = Uow.FindObjectByOid(Of tBjPracovisko)(pPracoviskoOid, False)
        ' The timer stays disabled until a new product starts the error countdown and then ticks
        ' once a second.
        TimerAutomatickaChyba = New Timer With {.Interval = 1000, .Enabled = False}
        StopkySkenovania = New Stopwatch
    End Sub
    Private Sub DesignInicializacia()
        ' The title gets the workstation's name, code and side appended, and the window opens on
        ' the monitor for that side; other sides keep the default location before maximising.
        Me.Text = String.Format("{0} - {1} ({2}) [{3}]", Me.Text, Pracovisko.Nazov, Pracovisko.Kod, EnumHelper.GetDescription(Pracovisko.Strana))
        Select Case Pracovisko.Strana
            Case tBjPracovisko.eStrana.Lava
                Me.Location = Systemove.VratSuradniceMonitorLavy
            Case tBjPracovisko.eStrana.Prava
                Me.Location = Systemove.VratSuradniceMonitorPravy
            Case Else
        End Select
        Me.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub SkenerInicializacia()
        LLK = New LowLevelKeyboard(Me.Handle)
        LLK.EventKlavesZariadeniePridat(Pracovisko.ScannerID, LowLevelKeyboard.eTypZariadenia.Skener)
        LLK.AktivneOknoNastavit(Me)
    End Sub
    ''' <summary>
    ''' The counter is set to 10 and the tick handler is called at once, so the label shows "CHYBA
    ''' (9)" immediately and the timer stops after about nine more seconds.
    ''' </summary>
    Private Sub AutomatickaChybaCasovacStart()
        PocitadloAutomatickaChyba = 10
        TimerAutomatickaChyba.Stop()
        TimerAutomatickaChyba.Start()
        TimerAutomatickaChyba_Tick(Me.TimerAutomatickaChyba, New EventArgs)
    End Sub
    ''' <summary>
    ''' A zero counter makes the direct tick call stop the timer and reset the label to plain
    ''' "CHYBA".
    ''' </summary>
    Private Sub AutomatickaChybaCasovacStop()
        PocitadloAutomatickaChyba = 0
        TimerAutomatickaChyba_Tick(Me.TimerAutomatickaChyba, New EventArgs)
    End Sub
    Private Sub SkenerSpracuj(pQrKod As String)
        Dim Cmat As String
        Dim Karty As List(Of tKarta)
        '==== Dekodovanie QR kodu
        Cmat = VratCmat(pQrKod)
        '==== Vyhľadanie výrobku v aktuálnom pracovnom dni
        Karty = VratPlanovaneKarty(tBjScan.AktualnyPracovnyDen, Cmat)
        '==== Vyhľadanie výrobku vo včerajšom pracovnom dni v prípade nočnej zmeny
        If Karty.Count = 0 AndAlso ADE.AktualnaSmenaGlobal = eTypZmeny.Nočná Then
            ' During a night shift, a product missing from today's plan is also searched for in
            ' the previous working day's plan.
            Karty = VratPlanovaneKarty(tBjScan.VcerajsiPracovnyDen, Cmat)
        End If
        If Karty.Count = 0 Then
            Vystraha(String.Format("Nie je naplánovaný výrobok s kódom ""{0}""!", Cmat))
        ElseIf Karty.GroupBy(Function(x) x.Sklad).Count > 1 Then
            Vystraha(String.Format("Je naplánovaných viac výrobkov s kódom ""{0}""!", Cmat))
        Else
            Dim Vyrobok As tKarta = Karty.FirstOrDefault
            Vyrobok.Katalog.NBZ_Pole04 = Cmat
            Uow.CommitChanges()
            SkenerSpracujKarta(Vyrobok)
        End If
    End Sub
    ''' <summary>
    ''' Loads the day's plans for this side, then filters them in memory by the workstation's
    ''' department and machine and by the product's catalog number. When something matches, it also
    ''' sets Plan, which the grid refresh uses; when nothing matches, Plan keeps its earlier value.
    ''' </summary>
    Private Function VratPlanovaneKarty(pDatum As Date, pQrKod As String) As List(Of tKarta)
        Dim Karty As List(Of tKarta)
        Dim Plany As List(Of tBjPlanVyroby)
       
        '=== Vyhľadanie výrobkov
        Dim PlanovaneVyrobky = (From pl In New XPQuery(Of tBjPlanVyroby)(Uow)
                                Where pl.Datum.Date = pDatum.Date _
                                AndAlso pl.Oddelenie IsNot Nothing _
                                AndAlso pl.Stroj IsNot Nothing _
                                AndAlso pl.PracoviskoStrana = Pracovisko.Strana).ToList

        Karty = (From pl In PlanovaneVyrobky
                 Where pl.Oddelenie.Oid = Pracovisko.Oddelenie.Oid _
               AndAlso pl.Stroj.Oid = Pracovisko.Stroj.Oid
                 Select pl.Vyrobok).ToList
        Karty = (From pl In Karty Where pl.Katalog.Cislo = pQrKod).ToList

        '=== Nastavenie hodnôt pre plan
        If Karty.Count > 0 Then
            ' Plan is the first plan row whose product matches, taken from the same loaded list.
            Plan = (From pl In PlanovaneVyrobky
                    Where pl.Oddelenie.Oid = Pracovisko.Oddelenie.Oid _
                  AndAlso pl.Stroj.Oid = Pracovisko.Stroj.Oid _
AndAlso pl.Vyrobok.Katalog.Cislo = Karty.First.Katalog.Cislo
                    Select pl).First
        End If

        Return Karty
    End Function
    ''' <summary>
    ''' Example: "xxB123456789yy" yields "B123-456789", the 'B' and the nine characters after it,
    ''' none a hyphen, with a hyphen inserted after the fourth character. Without such a match, a
    ''' code shorter than 11 characters is returned unchanged; otherwise an 'E' followed by nine
    ''' non-hyphen characters is extracted, or the whole code is returned.
    ''' </summary>
    Private Function VratCmat(pQrKod As String) As String
        '''CMAT
        Dim CmatMatch As Match
        CmatMatch = Regex.Match(pQrKod, "[B][^\-]{9}")
        If CmatMatch.Success Then
            Return CmatMatch.Value.Insert(4, "-")
        End If
        '''ERP
        If pQrKod.Length < 11 Then Return pQrKod
        CmatMatch = Regex.Match(pQrKod, "[E][^\-]{9}")
        If CmatMatch.Success Then Return CmatMatch.Value
        Return pQrKod
    End Function
    Private Sub SkenerSpracujKarta(pKarta As tKarta)
        Dim SkenerSpracuj As Boolean = True
        If pKarta Is Nothing Then Exit Sub
        '==== Skener má oneskorenie
        If StopkySkenovania.IsRunning AndAlso StopkySkenovania.ElapsedMilliseconds < 10000 Then
            SkenerSpracuj = False
        End If
        '==== Skener spracuj
        If SkenerSpracuj Then
            '=== Nastaví si výrobok ako aktuálny
            AktualnyVyrobok = pKarta
            '=== Zapíše nový sken
            SkenerDataNove(tBjScan.eTypScan.Dobry)
            '=== Zapíše oneskorenie
            StopkySkenovania.Restart()
        End If
    End Sub
    ''' <summary>
    ''' The new scan's Oid is kept so that an error entered during the countdown can change this
    ''' scan instead of adding another one.
    ''' </summary>
    Private Sub SkenerDataNove(pTyp As tBjScan.eTypScan, Optional pChyba As tBjChyba = Nothing)
        Dim Novy As New tBjScan(Uow) With {.Oid = Guid.NewGuid}
        Novy.Datum = Now
        Novy.Pracovisko = Pracovisko
        Novy.Produkt = AktualnyVyrobok
        Novy.Typ = pTyp
        Novy.Chyba = pChyba
        CommitPrepocet()
        AktualnySkenOid = Novy.Oid
    End Sub
    Private Sub SkenerDataZmenAktualnyNaChybny(pChyba As tBjChyba)
        ' There is nothing to change if no scan has been written yet, or if the stored scan can no
        ' longer be found.
        If AktualnySkenOid.IsEmpty Then Exit Sub
        Dim Existujuci = Uow.FindObjectByOid(Of tBjScan)(AktualnySkenOid, False)
        If Existujuci Is Nothing Then Exit Sub
        ' The scan's time is set to the moment the error was entered.
        Existujuci.Datum = Now
        Existujuci.Typ = tBjScan.eTypScan.Chybny
        Existujuci.Chyba = pChyba
        CommitPrepocet()
    End Sub
    Private Sub ChybaDataZapis(pChyba As tBjChyba, pNovySken As Boolean)
        If pNovySken Then
            SkenerDataNove(tBjScan.eTypScan.Chybny, pChyba)
        Else
            SkenerDataZmenAktualnyNaChybny(pChyba)
        End If
    End Sub
    ''' <summary>
    ''' Each save refreshes the workstation grid using the current Plan.
    ''' </summary>
    Private Sub CommitPrepocet()
        Uow.CommitChanges()
        Vypocitaj()
    End Sub
    Private Sub Vypocitaj()
        ucBjScanGridPracovisko.Aktualizuj(Plan)
    End Sub
    Private Sub Oznam(pText As String)
        MsgBox_Core("Oznam", pText)
    End Sub
    Private Sub Vystraha(pText As String)
        MsgBox_Core("Pozor", pText)
    End Sub
    ''' <summary>
    ''' Stopping the countdown means an error entered after any message is recorded as a new scan.
    ''' The scanner's active window is switched to the dialog while it is open and then restored, so
    ''' scans reach the dialog and not this form.
    ''' </summary>
    Private Sub MsgBox_Core(pNadpis As String, pText As String)
        AutomatickaChybaCasovacStop()
        Using Okno = New BjSkenovanieMsgBoxOznam(LLK, String.Format("{0} :: {1}", pNadpis, Me.Text), pText)
            LLK.AktivneOknoNastavit(Okno)
            Okno.ShowDialog(Me)
            LLK.AktivneOknoNastavit(Me)
        End Using
    End Sub
    Private Function Otazka(pText As String) As Boolean
        AutomatickaChybaCasovacStop()
        Dim Vysledok As DialogResult
        Using Okno = New BjSkenovanieMsgBoxOtazka(LLK, String.Format("Otázka :: {0}", Me.Text), pText)
            LLK.AktivneOknoNastavit(Okno)
            Vysledok = Okno.ShowDialog(Me)
            LLK.AktivneOknoNastavit(Me)
        End Using
        Return Vysledok = DialogResult.Yes
    End Function

#Region " PRIVATE "
#Region " Vnorene "
#End Region
#Region " ObjektoveVlastnosti "
    Private ReadOnly Property AWE As AplikaciaWinEcoSun
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return AWE.AplikaciaDataEcoSun
        End Get
    End Property
    ''' <summary>
    ''' Setting a different product, or the first one, starts the countdown; setting the same
    ''' product again stops it.
    ''' </summary>
    Private Property AktualnyVyrobok As tKarta
        Get
            Return _AktualnyVyrobok
        End Get
        Set(ByVal value As tKarta)
            If _AktualnyVyrobok Is Nothing OrElse Not _AktualnyVyrobok.Equals(value) Then
                AutomatickaChybaCasovacStart()
            Else
                AutomatickaChybaCasovacStop()
            End If
            _AktualnyVyrobok = value
        End Set
    End Property
    Private _AktualnyVyrobok As tKarta
#End Region
#End Region

    Private Sub BjSkenovanie_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        DesignInicializacia()
        ' The scanner hook must exist before the bar controls below are given LLK.
        SkenerInicializacia()
        ucLKKChyby.Inicializacia(LLK, "CHYBA", "", 0)
        ucLKKChyby.BlikFarba = Color.Red
        ucLKKKoniec.Inicializacia(LLK, "KONIEC", "", 0)
        '==== Grid plánu výroby daného strojového pracoviska
        ucBjScanGridPracovisko.Inicializacia(Pracovisko, 10, AWE)
    End Sub
    Private Sub LLK_Skener(pText As String, pTyp As LowLevelKeyboard.eTypQr, pZariadenie As String) Handles LLK.Skener
        '==== Iba ak je táto obrazovka aktívna.
        If Not Me.Equals(LLK.AktivneOkno) Then Exit Sub
        Select Case pTyp
            Case LowLevelKeyboard.eTypQr.Vseobecny
                SkenerSpracuj(pText)
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Opens the error picker only if a product has been scanned and the error codebook is not
    ''' empty; the choices are ordered by code.
    ''' </summary>
    Private Sub ucLKKChyby_Scan(sender As ucBarControlLowLevelKeyboard) Handles ucLKKChyby.Scan
        Dim Chyba As tBjChyba = Nothing
        Dim Chyby As List(Of tBjChyba)
        '==== Kontrola chýb
        If AktualnyVyrobok Is Nothing Then
            Vystraha("Pred zadaním chyby musí byť oskenovaný výrobok!")
            Exit Sub
        Else
            Chyby = (From c In New XPQuery(Of tBjChyba)(Uow) Order By c.Kod Select c).ToList
            If Chyby.Count = 0 Then
                Vystraha("V číselníku chýb nie je zadaná žiadna chyba!")
                Exit Sub
            End If
        End If
        '==== Spracovanie chyby
        Dim AutoZapnuty As Boolean = TimerAutomatickaChyba.Enabled
        AutomatickaChybaCasovacStop()
        Using Okno = New BjSkenovanieChyby(AWE, LLK, Pracovisko, Chyby)
            LLK.AktivneOknoNastavit(Okno)
            If Okno.ShowDialog(Me) = DialogResult.OK Then Chyba = Okno.Chyba
            LLK.AktivneOknoNastavit(Me)
        End Using
        ' A dialog closed without OK records nothing.
        If Chyba Is Nothing Then Exit Sub
        ChybaDataZapis(Chyba, Not AutoZapnuty)
    End Sub
    Private Sub ucLKKKoniec_Scan(sender As ucBarControlLowLevelKeyboard) Handles ucLKKKoniec.Scan
        If Not Otazka("Ukončiť skenovanie výrobkov?") Then Exit Sub
        Me.Close()
    End Sub
    ''' <summary>
    ''' Counts down once per call; at zero or below it stops the timer and removes the number from
    ''' the error button's label.
    ''' </summary>
    Private Sub TimerAutomatickaChyba_Tick(sender As Object, e As EventArgs) Handles TimerAutomatickaChyba.Tick
        PocitadloAutomatickaChyba -= 1
        If PocitadloAutomatickaChyba <= 0 Then
            TimerAutomatickaChyba.Stop()
            ucLKKChyby.Text(0) = "CHYBA"
        Else
            ucLKKChyby.Text(0) = String.Format("CHYBA ({0})", PocitadloAutomatickaChyba)
        End If
    End Sub
End Class
End Namespace
