Option Compare Text

Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class VyrobnyPrikazSkenovanieVyrobnychOperacii
    Inherits bXtraForm

    ''' <summary>
    ''' Clears the status text 3 seconds after the last message. Elapsed runs on a thread-pool
    ''' thread and the OnZobrazit handler writes to a label, so text changes go through
    ''' MainForm.Invoke.
    ''' </summary>
    Private Class clsStatus
        Implements IDisposable
        Private Delegate Sub DelOnZobrazit(pText As String)
        Private ReadOnly MainForm As Form

        Private WithEvents Casovac As Timers.Timer
        Delegate Sub OnZobrazitEventHandler(pText As String)
        Event OnZobrazit As OnZobrazitEventHandler

        Public Sub New(pMainForm As Form)
            MainForm = pMainForm
            Casovac = New Timers.Timer(3000)
        End Sub

        ''' <summary>
        ''' Stop followed by Start restarts the countdown, so a new message gets the full 3 seconds
        ''' instead of what was left of the previous one.
        ''' </summary>
        Public Sub Zobrazit(pText As String)
            Casovac.Stop()
            Casovac.Start()
            MainForm.Invoke(New DelOnZobrazit(AddressOf SubOnZobrazit), pText)
        End Sub

        Private Sub Vymazat()
            MainForm.Invoke(New DelOnZobrazit(AddressOf SubOnZobrazit), "...")
        End Sub

        Private Sub SubOnZobrazit(pText As String)
            RaiseEvent OnZobrazit(pText)
        End Sub

        ''' <summary>
        ''' System.Timers.Timer repeats by default, so stopping here makes it fire once per message,
        ''' replacing the text with "...".
        ''' </summary>
        Private Sub Casovac_Elapsed(sender As Object, e As Timers.ElapsedEventArgs) Handles Casovac.Elapsed
            Casovac.Stop()
            Vymazat()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Casovac.Stop()
            Casovac.Dispose()
            Casovac = Nothing
        End Sub
    End Class

    ''' <summary>
    ''' Holds the logged-in worker and a countdown of 60 one-second ticks. It reports the remaining
    ''' time through OnTick, raised on the form's thread.
    ''' </summary>
    Private Class clsPrihlasenie
        Implements IDisposable
        Private Delegate Sub DelOnTick()
        Private Const constIntervalOdhlasenia As Integer = 60
        Private PocitadloOdhlasenia As Integer
        Private ReadOnly MainForm As Form

        Private WithEvents Casovac As Timers.Timer
        Public Osoba As tOsoba
        Delegate Sub OnTickEventHandler(pStav As String)
        Event OnTick As OnTickEventHandler

        ''' <summary>
        ''' Both conditions are needed because the counter reaches 0 one tick before Osoba is
        ''' cleared.
        ''' </summary>
        Public ReadOnly Property Prihlaseny As Boolean
            Get
                Return Osoba IsNot Nothing AndAlso PocitadloOdhlasenia > 0
            End Get
        End Property

        Public Sub New(pMainForm As Form)
            MainForm = pMainForm
            CasovacReset()
        End Sub

        ''' <summary>
        ''' Raising the state at once shows the name with (60) before the first tick arrives.
        ''' </summary>
        Public Sub Prihlasit(pOsoba As tOsoba)
            Osoba = pOsoba
            CasovacReset()
            Casovac.Start()
            MainForm.Invoke(New DelOnTick(AddressOf SubOnTick))
        End Sub

        ''' <summary>
        ''' Only refills the counter, so it extends a login that still has a person. After Osoba has
        ''' been cleared, the personal code must be scanned again.
        ''' </summary>
        Public Sub Reset()
            CasovacReset()
        End Sub

        ''' <summary>
        ''' Creates the timer on the first call only and does not start it, so the constructor
        ''' leaves it stopped until Prihlasit.
        ''' </summary>
        Private Sub CasovacReset()
            If Casovac Is Nothing Then Casovac = New Timers.Timer(1000)
            PocitadloOdhlasenia = constIntervalOdhlasenia
        End Sub

        ''' <summary>
        ''' Reports before decrementing. Trace: with the counter at 1, this tick shows (1) and sets
        ''' it to 0. The next tick shows "---" and clears Osoba, and later ticks show nothing
        ''' because SubOnTick returns early. The timer keeps running after logout.
        ''' </summary>
        Private Sub Casovac_Elapsed(sender As Object, e As Timers.ElapsedEventArgs) Handles Casovac.Elapsed
            MainForm.Invoke(New DelOnTick(AddressOf SubOnTick))
            If PocitadloOdhlasenia > 0 Then
                PocitadloOdhlasenia -= 1
            Else
                Osoba = Nothing
            End If
        End Sub

        Private Sub SubOnTick()
            If Osoba Is Nothing Then Return
            Dim iStav As String
            If Prihlaseny Then
                iStav = String.Format("{0} ({1})", Osoba.PriezviskoMenoTitul, PocitadloOdhlasenia)
            Else
                iStav = "---"
            End If
            RaiseEvent OnTick(iStav)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Casovac.Stop()
            Casovac.Dispose()
            Casovac = Nothing
        End Sub
    End Class

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(pAppWin As AplikaciaWinEcoSun)
        MyBase.New(pAppWin)
        InitializeComponent()
        Uow = New UnitOfWorkEcoSun(pAppWin.AplikaciaDataEcoSun)
    End Sub

    Private Uow As UnitOfWorkEcoSun
    Private WithEvents Prihlasenie As clsPrihlasenie
    Private WithEvents Status As clsStatus

    ''' <summary>
    ''' Only Enter is intercepted. When the input editor was active, the message is replaced by an
    ''' empty Message before the base call.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim iVyprazdnitBuffer As Boolean = False
        Select Case keyData
            Case Keys.Enter
                BoloStlaceneEnter(iVyprazdnitBuffer)

        End Select
        If iVyprazdnitBuffer Then msg = Nothing
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' The flag is set whenever the editor is active, even for empty input. A processed value is
    ''' cleared so the next scan starts from an empty box.
    ''' </summary>
    Private Sub BoloStlaceneEnter(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = False
        If BTextEditVstup.IsEditorActive Then
            If DataSpolFun.MaHodnotu(BTextEditVstup.EditValue) Then
                VstupSpracuj(BTextEditVstup.EditValue.ToString())
                BTextEditVstup.EditValue = String.Empty
            End If
            VyprazdnitBuffer = True
        End If
    End Sub


    Private Function JeVyrobaZahajena(pVyrobnyPrikaz As tVyrobnyPrikaz) As Boolean
        Return pVyrobnyPrikaz.DatumVyroby.IsNotEmpty()
    End Function

    Private Function JeVyrobaUkoncena(pVyrobnyPrikaz As tVyrobnyPrikaz) As Boolean
        Return pVyrobnyPrikaz.DatumUkoncenia.IsNotEmpty()
    End Function

    Private Sub VyrobaZahajit(pVyrobnyPrikaz As tVyrobnyPrikaz)
        pVyrobnyPrikaz.DatumVyroby = Now()
        pVyrobnyPrikaz.SaveAndCommit()
    End Sub

    Private Sub VyrobaUkoncit(pVyrobnyPrikaz As tVyrobnyPrikaz)
        pVyrobnyPrikaz.DatumUkoncenia = Now()
        pVyrobnyPrikaz.SaveAndCommit()
    End Sub

    Private Sub OperaciaZahajit(pOperacia As tUkolovyListok)
        pOperacia.Datum = Now()
        pOperacia.Pracovnik = Prihlasenie.Osoba
        pOperacia.SaveAndCommit()
    End Sub

    ''' <summary>
    ''' Picks the highest-numbered standard task ticket marked as finished and ignores other ticket
    ''' types. Returns Nothing when none is finished.
    ''' </summary>
    Private Function OperaciaAktualna(pVyrobnyPrikaz As tVyrobnyPrikaz) As tUkolovyListok
        Return (From ul As tUkolovyListok In pVyrobnyPrikaz.UkoloveListky.OfType(Of tUkolovyListok)() Order By ul.PoradoveCislo Descending
                Select ul Where ul.Typ = eTypUkolovehoListka.Standardny AndAlso ul.JeUkoncenaOperacia).FirstOrDefault()
    End Function

    ''' <summary>
    ''' Encodes progress as one number: -1 not started, 9999 ended, 0 started but no finished
    ''' standard operation, otherwise that operation's sequence number.
    ''' </summary>
    Private Function OperaciaAktualnaPoradoveCislo(pVyrobnyPrikaz As tVyrobnyPrikaz) As Decimal
        If Not JeVyrobaZahajena(pVyrobnyPrikaz) Then Return -1
        If JeVyrobaUkoncena(pVyrobnyPrikaz) Then Return 9999

        Dim iOperaciaAktualna = OperaciaAktualna(pVyrobnyPrikaz)
        Return If(iOperaciaAktualna Is Nothing, 0, iOperaciaAktualna.PoradoveCislo)
    End Function

    ''' <summary>
    ''' Every scan refreshes the login timeout, including scans rejected later. Text containing both
    ''' "-" and "~" is treated as an order code, and anything else as a personal code.
    ''' </summary>
    Private Sub VstupSpracuj(pHodnota As String)
        If pHodnota.IsEmpty() Then Exit Sub
        Prihlasenie.Reset()
        If pHodnota.Contains("-") AndAlso pHodnota.Contains("~") Then
            VstupSpracujOperacia(pHodnota)
        Else
            VstupSpracujOsoba(pHodnota)
        End If
    End Sub

    Private Sub VstupSpracujOsoba(pHodnota As String)
        ' Looks up OSC only within the own organisation. Unknown codes are ignored without a
        ' status message.
        Dim iOsoba As tOsoba = Uow.FindObject(Of tOsoba)(CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} = ?)", "OSC", "Organizacia"), pHodnota, Uow.VlastnaOrganizacia))
        If iOsoba Is Nothing Then Exit Sub
        Prihlasenie.Prihlasit(iOsoba)
        Status.Zobrazit("Používateľ bol prihlásený.")
    End Sub

    Private Sub VstupSpracujOperacia(pHodnota As String)
        Dim iPoradoveCislo As Decimal
        ' Needs exactly one "-" and one "~". Trace for "VP-1234~3": type "VP", rest "1234~3",
        ' order number 1234, sequence 3.
        If pHodnota.Split("-").Length <> 2 Or pHodnota.Split("~").Length <> 2 Then Exit Sub

        Dim iTyp As String = pHodnota.Split("-")(0)
        pHodnota = pHodnota.Split("-")(1)
        If iTyp <> "VP" Then Exit Sub

        Dim iCislo As Long
        ' A non-numeric order number leaves iCislo at 0, which ends processing.
        If IsNumeric(pHodnota.Split("~")(0)) Then iCislo = Convert.ToInt64(pHodnota.Split("~")(0))
        If iCislo = 0 Then Exit Sub

        ' A non-numeric sequence leaves 0, which the core treats as a request to start production.
        ' For example, "VP-1234~x" starts order 1234.
        If IsNumeric(pHodnota.Split("~")(1)) Then iPoradoveCislo = Convert.ToDecimal(pHodnota.Split("~")(1))

        Dim iVyrobnyPrikaz As tVyrobnyPrikaz = Uow.FindObject(Of tVyrobnyPrikaz)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), iCislo))
        If iVyrobnyPrikaz Is Nothing OrElse iVyrobnyPrikaz.Polozka Is Nothing Then Exit Sub

        Dim iOperacia As tUkolovyListok = Nothing
        If iPoradoveCislo > 0 Then
            iOperacia = (From ul As tUkolovyListok In iVyrobnyPrikaz.UkoloveListky.OfType(Of tUkolovyListok)()
                         Where ul.PoradoveCislo = iPoradoveCislo AndAlso ul.Typ = eTypUkolovehoListka.Standardny).FirstOrDefault()
            ' The operation name is required because TextyAktualizuj prints
            ' OperaciaVN.Operacia.Nazov.
            If iOperacia Is Nothing OrElse iOperacia.OperaciaVN Is Nothing OrElse iOperacia.OperaciaVN.Operacia Is Nothing Then Exit Sub
        End If
        VstupSpracujOperaciaCore(iVyrobnyPrikaz, iOperacia)
    End Sub

    ''' <summary>
    ''' Runs the checks in a fixed order, and the first failing check shows its message and stops.
    ''' An operation needs a started order, a start request needs an unstarted one, and ended orders
    ''' accept nothing. Because ended orders are rejected here, the 9999 value never reaches the
    ''' sequence checks.
    ''' </summary>
    Private Sub VstupSpracujOperaciaCore(pVyrobnyPrikaz As tVyrobnyPrikaz, pOperacia As tUkolovyListok)
        If Not Prihlasenie.Prihlaseny Then
            Status.Zobrazit("Najskôr je potrebné sa prihlásiť!")
            Exit Sub
        End If
        If Not JeVyrobaZahajena(pVyrobnyPrikaz) AndAlso pOperacia IsNot Nothing Then
            Status.Zobrazit("Výroba ešte nie je zahájená!")
            Exit Sub
        End If
        If JeVyrobaZahajena(pVyrobnyPrikaz) AndAlso pOperacia Is Nothing Then
            Status.Zobrazit("Výroba je už zahájená!")
            Exit Sub
        End If
        If JeVyrobaUkoncena(pVyrobnyPrikaz) Then
            Status.Zobrazit("Výroba je už ukončená!")
            Exit Sub
        End If
        Dim iPoradoveCisloAktualne As Decimal = OperaciaAktualnaPoradoveCislo(pVyrobnyPrikaz)
        If pOperacia IsNot Nothing AndAlso pOperacia.PoradoveCislo = iPoradoveCisloAktualne Then
            Status.Zobrazit("Operácia je už zaznamenaná!")
            Exit Sub
        End If
        ' Example with current operation 2: scanning 3 passes, 2 is reported as already recorded,
        ' and 4 is out of order. Right after the start the current value is 0, so the first
        ' operation must be 1.
        If pOperacia IsNot Nothing AndAlso pOperacia.PoradoveCislo <> iPoradoveCisloAktualne + 1 Then
            Status.Zobrazit("Operácia mimo poradia!")
            Exit Sub
        End If
        ' -1 occurs only for an unstarted order, and together with the checks above this branch
        ' handles only a start request.
        If iPoradoveCisloAktualne = -1 AndAlso pOperacia Is Nothing Then
            VyrobaZahajit(pVyrobnyPrikaz)
            Status.Zobrazit("Zahájenie výroby")
            TextyAktualizuj(pVyrobnyPrikaz, Nothing)
            Exit Sub
        End If
        If pOperacia IsNot Nothing Then
            OperaciaZahajit(pOperacia)
            Status.Zobrazit("Operácia bola zaznamenaná.")
            TextyAktualizuj(pVyrobnyPrikaz, pOperacia)

            ' Compares against the count of all task tickets of any type. Example: with 5 tickets,
            ' scanning operation 5 also ends production, and the second status message replaces
            ' the first.
            If pOperacia.PoradoveCislo = pVyrobnyPrikaz.UkoloveListky.Count Then
                VyrobaUkoncit(pVyrobnyPrikaz)
                Status.Zobrazit("Operácia bola zaznamenaná, ukončenie výroby.")
                TextyAktualizuj(pVyrobnyPrikaz, pOperacia)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the order labels. StavRozpracovanosti is shown with two decimals and a percent sign.
    ''' The serial number comes from the RenviniaVC member only when the Renvinia flag is set and
    ''' that value exists.
    ''' </summary>
    Private Sub TextyAktualizuj(pVyrobnyPrikaz As tVyrobnyPrikaz, pOperacia As tUkolovyListok)
        SimpleLabelItemVyrobnyPrikaz.Text = pVyrobnyPrikaz.Cislo.ToString()
        SimpleLabelItemStavRozpracovanosti.Text = String.Format("{0:n2}%", pVyrobnyPrikaz.StavRozpracovanosti)
        If Uow.AplikaciaDataEcoSun.SpolocneAppData.Renvinia AndAlso pVyrobnyPrikaz.Polozka?.GetMemberValue("RenviniaVC") IsNot Nothing Then
            SimpleLabelItemSN.Text = pVyrobnyPrikaz.Polozka.GetMemberValue("RenviniaVC").ToString()
        Else
            SimpleLabelItemSN.Text = "(sériové číslo nie je zadané)"
        End If

        If pOperacia IsNot Nothing Then
            SimpleLabelItemOperacia.Text = String.Format("{0} - {1}", pOperacia.PoradoveCislo, pOperacia.OperaciaVN.Operacia.Nazov)
        Else
            SimpleLabelItemOperacia.Text = "Zahájenie výroby"
        End If
    End Sub

    ''' <summary>
    ''' Both helpers need the form for Invoke, so they are created only after it loads.
    ''' </summary>
    Private Sub VyrobnyPrikazSkenovanieVyrobnychOperacii_Load(sender As Object, e As EventArgs) Handles Me.Load
        Prihlasenie = New clsPrihlasenie(Me)
        Status = New clsStatus(Me)
    End Sub

    ''' <summary>
    ''' Disposing stops both timers so their Elapsed handlers stop invoking on the closing form.
    ''' </summary>
    Private Sub VyrobnyPrikazSkenovanieVyrobnychOperacii_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Prihlasenie.Dispose()
        Status.Dispose()
    End Sub

    Private Sub BSimpleButtonNotSelectableZatvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNotSelectableZatvorit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on the form's thread because OnTick is raised from inside MainForm.Invoke.
    ''' </summary>
    Private Sub Prihlasenie_OnTick(pStav As String) Handles Prihlasenie.OnTick
        SimpleLabelItemPouzivatel.Text = pStav
    End Sub

    ''' <summary>
    ''' Runs on the form's thread because OnZobrazit is raised from inside MainForm.Invoke.
    ''' </summary>
    Private Sub Status_OnZobrazit(pText As String) Handles Status.OnZobrazit
        SimpleLabelItemStatus.Text = pText
    End Sub
End Class
End Namespace
