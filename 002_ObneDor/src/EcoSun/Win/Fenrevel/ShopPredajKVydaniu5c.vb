' Collects the payments for one receipt (tParagon) in a modal window, either before the receipt is
' closed and printed or when only its payment data is being changed. The cashier types an amount
' and picks a tender by button, F-key or coin picture. Each accepted tender becomes a tPlatba row
' in Paragon.Platby and is also added to a running tally kept by Fiscal, using the plain-receipt
' methods or the invoice-payment "UhradaFaMulti" methods according to the receipt's header type.
' The remaining, change and rounding figures are always read back from that tally, and deleting a
' row rebuilds the tally from the rows that are left. Closing goes through OknoPlatbyKoniec, which
' sends card rows to the payment terminal, registers and confirms QR payments, checks the totals
' and appends change and rounding rows before reporting DialogResult.OK.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class ShopPredajKVydaniu5c
    Inherits bXtraForm

    ''' <summary>
    ''' UzatvoritBlocek is the only mode that creates a payment terminal and runs QR processing.
    ''' LenZmenitData makes the constructor discard and recreate the fiscal receipt state, labels
    ''' the confirm button "Uložiť" and stops DisplayAktualizuj from sending sums.
    ''' </summary>
    Public Enum eRezimOkna
        UzatvoritBlocek
        LenZmenitData
    End Enum

    Private RezimOkna As eRezimOkna
    ''' <summary>
    ''' Stays Cancel unless OknoPlatbyKoniec passes every check; FormClosed copies it into
    ''' DialogResult, so Esc, the cancel button and closing the window all report Cancel.
    ''' </summary>
    Private OknoResult As DialogResult = DialogResult.Cancel
    Private Paragon As Data.tParagon
    ''' <summary>
    ''' DisplaySuma1 and DisplaySuma2 hold the last pair passed to Fiscal.DisplaySumaCelkom so that
    ''' repeated identical pairs are not sent again; both start at 0, so a first pair of (0, 0) is
    ''' also skipped.
    ''' </summary>
    Private DisplaySuma1 As Decimal
    Private DisplaySuma2 As Decimal
    ''' <summary>
    ''' Guards PlatbyFinalizuj so the change and rounding rows are appended at most once per window.
    ''' </summary>
    Private UzBoloPlatbyFinalizuj As Boolean

    Private WithEvents Terminal As Data.iPlatobnyTerminal
    ''' <summary>
    ''' True only after Terminal.Inicializacia succeeded and, for eTypTerminal.SonetECR2,
    ''' Terminal.Test also passed; TerminalovePlatby refuses card processing while it is False.
    ''' </summary>
    Private TerminalSaPodariloInicializovat As Boolean

    ''' <summary>
    ''' Fetched again on every access instead of being cached in a field.
    ''' </summary>
    Private ReadOnly Property Fiscal As Data.FiscalEcoSun
        Get
            Return ADE.SpolocneAppDataEcoSun.Fiscal(False)
        End Get
    End Property

    Private ReadOnly Property ADE As Data.AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, Data.AplikaciaDataEcosun)
        End Get
    End Property

    Private ReadOnly Property AWE As AplikaciaWinEcoSun
        Get
            Return CType(AplikaciaWin, AplikaciaWinEcoSun)
        End Get
    End Property

    ''' <summary>
    ''' Used by DesignAktualizuj to allow a single cash row: once any cash payment exists the cash
    ''' button stays disabled.
    ''' </summary>
    Private ReadOnly Property UhradeneHotovostExistuje As Boolean
        Get
            Return UhradeneHotovostPocet > 0
        End Get
    End Property

    ''' <summary>
    ''' Counts rows whose tender kind is cash; rows with no Platidlo are skipped. The card and QR
    ''' counters below follow the same pattern.
    ''' </summary>
    Private ReadOnly Property UhradeneHotovostPocet As Integer
        Get
            Dim Pocet As Integer
            For Each Platba As Data.tPlatba In Paragon.Platby
                If Platba.Platidlo IsNot Nothing AndAlso Platba.Platidlo.DruhPlatidla = Data.eDruhPlatidla.Hotovost Then Pocet += 1
            Next
            Return Pocet
        End Get
    End Property

    Private ReadOnly Property UhradeneKartaPocet As Integer
        Get
            Dim Pocet As Integer
            For Each Platba As Data.tPlatba In Paragon.Platby
                If Platba.Platidlo IsNot Nothing AndAlso Platba.Platidlo.DruhPlatidla = Data.eDruhPlatidla.PlatobnaKarta Then Pocet += 1
            Next
            Return Pocet
        End Get
    End Property

    Private ReadOnly Property UhradeneQrKodPocet As Integer
        Get
            Dim Pocet As Integer
            For Each Platba As Data.tPlatba In Paragon.Platby
                If Platba.Platidlo IsNot Nothing AndAlso Platba.Platidlo.DruhPlatidla = Data.eDruhPlatidla.QrKod Then Pocet += 1
            Next
            Return Pocet
        End Get
    End Property

    ''' <summary>
    ''' Celkom, CelkomZostava, Vydat and Zaokruhlenie come from the fiscal tally, not from summing
    ''' Paragon.Platby, so they reflect only the tenders the tally accepted. Header types other than
    ''' Normalna and UhradaFaktury yield 0.
    ''' </summary>
    Private ReadOnly Property Celkom As Decimal
        Get
            Select Case Paragon.TypHlavicky
                Case Data.tParagon.eTypHlavicky.Normalna
                    Return Fiscal.ParagonPlatidlaCelkom()
                Case Data.tParagon.eTypHlavicky.UhradaFaktury
                    Return Fiscal.ParagonUhradaFaMultiPlatidlaCelkom()
                Case Else
                    Return 0
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Sign convention used throughout the form: for a receipt with Celkom &gt;= 0 a positive value
    ''' means money is still owed; for a negative (refund) receipt a negative value means refund is
    ''' still outstanding.
    ''' </summary>
    Private ReadOnly Property CelkomZostava As Decimal
        Get
            Select Case Paragon.TypHlavicky
                Case Data.tParagon.eTypHlavicky.Normalna
                    Return Fiscal.ParagonPlatidlaZostava()
                Case Data.tParagon.eTypHlavicky.UhradaFaktury
                    Return Fiscal.ParagonUhradaFaMultiPlatidlaZostava()
                Case Else
                    Return 0
            End Select
        End Get
    End Property

    Private ReadOnly Property Vydat As Decimal
        Get
            Select Case Paragon.TypHlavicky
                Case Data.tParagon.eTypHlavicky.Normalna
                    Return Fiscal.ParagonPlatidlaVydat()
                Case Data.tParagon.eTypHlavicky.UhradaFaktury
                    Return Fiscal.ParagonUhradaFaMultiPlatidlaVydat()
                Case Else
                    Return 0
            End Select
        End Get
    End Property

    Private ReadOnly Property Zaokruhlenie As Decimal
        Get
            Select Case Paragon.TypHlavicky
                Case Data.tParagon.eTypHlavicky.Normalna
                    Return Fiscal.ParagonPlatidlaZaokruhlenie()
                Case Data.tParagon.eTypHlavicky.UhradaFaktury
                    Return Fiscal.ParagonUhradaFaMultiPlatidlaZaokruhlenie()
                Case Else
                    Return 0
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Only builds the controls; Paragon and RezimOkna stay unset.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Takes the receipt whose payments are edited and the window mode. In LenZmenitData the
    ''' matching fiscal receipt is discarded and recreated first, and in both modes the tally is
    ''' then initialized with Paragon.Celkom as the amount to cover.
    ''' </summary>
    Public Sub New(ByVal pAplikaciaWin As AplikaciaWin,
                   ByVal pParagon As Data.tParagon,
                   ByVal pRezimOkna As eRezimOkna)
        MyBase.New(pAplikaciaWin)
        InitializeComponent()
        Paragon = pParagon
        RezimOkna = pRezimOkna

        ' Header types other than Normalna and UhradaFaktury leave the fiscal tally untouched.
        Select Case Paragon.TypHlavicky
            Case Data.tParagon.eTypHlavicky.Normalna
                If RezimOkna = eRezimOkna.LenZmenitData Then
                    Fiscal.ParagonZahodit()
                    Fiscal.ParagonVytvorit()
                End If
                Fiscal.ParagonPlatidlaInicializacia(Paragon.Celkom)
            Case Data.tParagon.eTypHlavicky.UhradaFaktury
                If RezimOkna = eRezimOkna.LenZmenitData Then
                    Fiscal.ParagonUhradaFaMultiZahodit()
                    Fiscal.ParagonUhradaFaMultiVytvorit()
                End If
                Fiscal.ParagonUhradaFaMultiPlatidlaInicializacia(Paragon.Celkom)
        End Select
    End Sub

    ''' <summary>
    ''' Disables the whole layout; used from Load until the timer tick and while terminal or QR work
    ''' runs, so the cashier cannot edit payments mid-transaction.
    ''' </summary>
    Private Sub VypniOkno_NastavFormularuDisabled()
        bLayoutControlHlavne.Enabled = False
    End Sub

    Private Sub ZapniOkno_NastavFormularuEnabled()
        bLayoutControlHlavne.Enabled = True
    End Sub

#Region "Event ProcessCmdKey"
    ''' <summary>
    ''' Closes without setting OknoResult, so the caller gets Cancel.
    ''' </summary>
    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        SpolFun.DebugPrint("Platby ESC")
        VyprazdnitBuffer = True
        OknoPlatbyZrusit()
    End Sub

    ''' <summary>
    ''' Enter finishes the window from any other control, and only when the confirm button is
    ''' enabled, i.e. when DesignAktualizuj found the receipt covered; with the confirm button
    ''' focused this handler leaves the key alone.
    ''' </summary>
    Private Sub BoloStlaceneEnter(ByRef VyprazdnitBuffer As Boolean)
        SpolFun.DebugPrint("Platby Enter")
        VyprazdnitBuffer = True

        If bSimpleButtonUhradit.Enabled AndAlso bLayoutControlHlavne.ActiveControl IsNot bSimpleButtonUhradit Then OknoPlatbyKoniec()

    End Sub

    ''' <summary>
    ''' Delete removes the focused payment only when the payments grid has focus; otherwise
    ''' VyprazdnitBuffer stays False and the key reaches the focused control.
    ''' </summary>
    Private Sub BoloStlaceneDelete(ByRef VyprazdnitBuffer As Boolean)
        SpolFun.DebugPrint("Platby Delete")

        If bGridViewBezhotovost.IsFocusedView Then
            VyprazdnitBuffer = True
            PlatbaVymazat()
        End If
    End Sub

    ''' <summary>
    ''' F1 to F6 act as tender shortcuts only while the amount editor is in edit mode; the key is
    ''' swallowed in every case.
    ''' </summary>
    Private Sub BoloStlaceneFx(ByRef VyprazdnitBuffer As Boolean, ByVal Fx As Integer)
        SpolFun.DebugPrint($"Platby F{Fx}")
        VyprazdnitBuffer = True

        If bSpinEditPlatba.IsEditorActive Then
            Select Case Fx
                Case 1 : cmdHotovost.PerformClick()
                Case 2 : cmdPlatobnaKarta.PerformClick()
                Case 3 : cmdQrKod.PerformClick()
                Case 4 : cmdPoukazka.PerformClick()
                Case 5 : cmdKupon.PerformClick()
                Case 6 : cmdGastroListok.PerformClick()
            End Select
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Sign-aware coverage check matching the confirm-button rule in DesignAktualizuj. Example:
    ''' receipt 12.50 with CelkomZostava 2.50 fails; a refund of -8.00 with CelkomZostava -3.00 also
    ''' fails; CelkomZostava of 0 passes either way.
    ''' </summary>
    Private Function Validacia() As Boolean
        Validacia = True

        If Paragon.Celkom >= 0 AndAlso CelkomZostava > 0 Then
            Info.Vystraha("Suma platieb nie je dostatočná!")
            Validacia = False
        ElseIf Paragon.Celkom < 0 AndAlso CelkomZostava < 0 Then
            Info.Vystraha("Suma platieb nie je dostatočná!")
            Validacia = False
        End If

    End Function

    ''' <summary>
    ''' Terminal charges run first, then QR confirmation, then the coverage check; any step
    ''' returning False keeps the window open. Change and rounding rows are appended only after all
    ''' three pass, then OK is recorded before Close so FormClosed reports it.
    ''' </summary>
    Private Sub OknoPlatbyKoniec()
        If TerminalovePlatby() = False Then Exit Sub
        If QrKodPlatby() = False Then Exit Sub
        If Validacia() = False Then Exit Sub

        PlatbyFinalizuj()
        OknoResult = DialogResult.OK

        Close()
    End Sub

    ''' <summary>
    ''' Leaves OknoResult at Cancel; FormClosed still releases the terminal.
    ''' </summary>
    Private Sub OknoPlatbyZrusit()
        Close()
    End Sub

    ''' <summary>
    ''' Adds one payment: checks that the tender is allowed, resolves the tDruhPlatidla record in
    ''' the receipt's unit of work, optionally asks for a label, records the amount in the fiscal
    ''' tally and, if accepted, appends a tPlatba row and refreshes the form.
    ''' </summary>
    Private Sub PlatbaPridat(ByVal pDruhPlatidla As eDruhPlatidla, ByVal pDruhPlatby As Data.tPlatba.eDruhPlatby, ByVal pCiastka As Decimal)
        Dim Platba As Data.tPlatba
        Dim druhPlatidla As XPCollectionSun(Of Data.tDruhPlatidla)
        Dim platidlo As Data.tDruhPlatidla = Nothing
        Dim platidloOznacenie As String = String.Empty

        ' Obvofen installations accept none of gastro tickets, vouchers or coupons.
        If ADE.SpolocneAppDataEcoSun.Obvofen Then
            If pDruhPlatidla = eDruhPlatidla.GastroListok Or pDruhPlatidla = eDruhPlatidla.Poukazka Or pDruhPlatidla = eDruhPlatidla.Kupon Then
                Info.Vystraha("Tento druh platidla nie je povolený!")
                Exit Sub
            End If
        End If

        ' A card payment needs a loaded fiscal cash register with a terminal number; otherwise the
        ' payment is refused before any record is looked up.
        If pDruhPlatidla = eDruhPlatidla.PlatobnaKarta Then
            If Fiscal.FiskalPokladna Is Nothing Then
                Info.Vystraha("Nie načítaná fiškálna pokladňa. Uložte doklad, a zatvorte ho a zatvorte okno ""Predaj cez pokladňu"" a otvorte okno a bloček nanovo.")
                Exit Sub
            ElseIf Fiscal.FiskalPokladna.TerminalCislo.IsEmpty Then
                Info.Vystraha("V číselníkoch, vo fiškálnej pokladni nie je zadané číslo platobného terminálu, platba kartou nie je povolená!" & vbCrLf &
                              " Modul SHOP -> V ľavom menu ""Číselníky"" -> Fiškálne pokladne -> Vyplniť kolónku číslo terminálu (zvyčajne ""1"")" & vbCrLf &
                              "Následne reštartujte Ecosun")
                Exit Sub
            End If
        End If

        Dim ciastka5c As Decimal
        Dim stlacenieOk As Boolean

        Select Case pDruhPlatidla
            Case eDruhPlatidla.Hotovost
                ' Normal cash payments store a five-cent-rounded copy in Ciastka5c while Ciastka
                ' keeps the typed amount; change rows (Vydavok) and every other tender keep the
                ' exact amount in both fields.
                ciastka5c = If(pDruhPlatby = Data.tPlatba.eDruhPlatby.Normalna, Matematicke.RoundNaPatCentov(pCiastka), pCiastka)
                platidlo = Fiscal.VratPlatidloHotovost(Paragon.Uow)
                ' A missing cash or rounding record only warns here; platidlo stays Nothing and
                ' the method leaves before anything is recorded.
                If platidlo Is Nothing Then Info.Vystraha("V číselníku druhov platieb musí byť definovaný jeden druh HOTOVOSŤ!")
            Case eDruhPlatidla.CentoveVyrovnanie
                ciastka5c = pCiastka
                platidlo = Fiscal.VratPlatidloCentoveVyrovnanie(Paragon.Uow)
                If platidlo Is Nothing Then Info.Vystraha("V číselníku druhov platieb musí byť definovaný jeden druh CENTOVÉ VYROVNANIE!")
            Case Else
                ciastka5c = pCiastka
                ' Other tenders: exactly one matching record is used directly; zero or several
                ' open a picker, and the chosen object is fetched again by Oid from Paragon.Uow so
                ' the row references an object of the receipt's own session. Closing the picker
                ' without a choice leaves platidlo Nothing.
                druhPlatidla = New XPCollectionSun(Of Data.tDruhPlatidla)(Paragon.Uow, CriteriaOperator.Parse("DruhPlatidla = ?", pDruhPlatidla), New DevExpress.Xpo.SortProperty() {})
                If druhPlatidla.Count = 1 Then
                    platidlo = druhPlatidla(0)
                Else
                    Using oknoVyberPlatidla = New ShopPredajKVydaniuVyberPlatidla(AWE, pDruhPlatidla)
                        oknoVyberPlatidla.ShowDialog()
                        If oknoVyberPlatidla.uPanelGridPlatidlo.VybranyObject IsNot Nothing Then
                            platidlo = Paragon.Uow.FindObjectByOid(Of Data.tDruhPlatidla)(CType(oknoVyberPlatidla.uPanelGridPlatidlo.VybranyObject, XPObjectBase).Oid, False)
                        End If
                    End Using
                End If
        End Select

        If (platidlo Is Nothing) Then Exit Sub

        ' If the label prompt is cancelled, the label is stored empty rather than aborting the
        ' payment.
        If platidlo.ZadatOznacenie Then
            If Not Info.ZadajText("Označenie platby", "Označenie", platidloOznacenie, "", False) Then
                platidloOznacenie = String.Empty
            End If
        End If

        ' The tally is asked first and a row is created only when it accepts, except change rows
        ' and zero cash amounts, which are created whatever the tally returns. The original
        ' pCiastka, not the rounded value, is passed to the tally.
        stlacenieOk = PlatbaPridatFiscal(pDruhPlatidla, pDruhPlatby, pCiastka)
        If stlacenieOk = True OrElse pDruhPlatby = Data.tPlatba.eDruhPlatby.Vydavok OrElse (pDruhPlatidla = eDruhPlatidla.Hotovost AndAlso pCiastka = 0) Then
            Platba = New Data.tPlatba(Paragon.Uow)
            ' Poradie continues the 1..n numbering that PlatbaVymazatCore restores after
            ' deletions.
            Platba.Poradie = Paragon.Platby.Count + 1
            Platba.Datum = Now
            Platba.Ciastka = pCiastka
            Platba.Ciastka5c = ciastka5c
            Platba.Platidlo = platidlo
            Platba.Oznacenie = platidloOznacenie
            Platba.DruhPlatby = pDruhPlatby
            Paragon.Platby.Add(Platba)
            bGridViewBezhotovost.MoveLast()
            DesignAktualizuj()

            'presunut kurzor a nastavit hodnotu zostaveka
            bSpinEditPlatba.EditValue = CelkomZostava
            bSpinEditPlatba.Focus()
        Else
            Info.Zakaz("Fiškálna pokladňa neakceptovala platbu")
        End If
    End Sub

    ''' <summary>
    ''' Maps a tender kind to the matching fiscal add method for the receipt's header type and
    ''' returns whether the tally accepted it. Cash uses the change method when the payment type is
    ''' not Normalna. Rounding rows are never sent to the tally and count as accepted. An unknown
    ''' kind throws, and header types other than the two listed return False.
    ''' </summary>
    Private Function PlatbaPridatFiscal(ByVal pDruhPlatidla As eDruhPlatidla, ByVal pDruhPlatby As Data.tPlatba.eDruhPlatby, ByVal pCiastka As Decimal) As Boolean
        Select Case Paragon.TypHlavicky
            Case Data.tParagon.eTypHlavicky.Normalna
                Select Case pDruhPlatidla
                    Case eDruhPlatidla.Hotovost
                        If pDruhPlatby = Data.tPlatba.eDruhPlatby.Normalna Then
                            PlatbaPridatFiscal = Fiscal.ParagonPlatidlaPridatHotovost(pCiastka)
                        Else
                            PlatbaPridatFiscal = Fiscal.ParagonPlatidlaPridatVydavok(pCiastka)
                        End If
                    Case eDruhPlatidla.PlatobnaKarta : PlatbaPridatFiscal = Fiscal.ParagonPlatidlaPridatKarta(pCiastka)
                    Case eDruhPlatidla.GastroListok : PlatbaPridatFiscal = Fiscal.ParagonPlatidlaPridatGastroListok(pCiastka)
                    Case eDruhPlatidla.Poukazka : PlatbaPridatFiscal = Fiscal.ParagonPlatidlaPridatPoukazka(pCiastka)
                    Case eDruhPlatidla.Kupon : PlatbaPridatFiscal = Fiscal.ParagonPlatidlaPridatKupon(pCiastka)
                    Case eDruhPlatidla.QrKod : PlatbaPridatFiscal = Fiscal.ParagonPlatidlaPridatQrKod(pCiastka)
                    Case eDruhPlatidla.CentoveVyrovnanie : PlatbaPridatFiscal = True
                    Case Else : Throw New Exception($"Nerozpoznaný druh platidla {EnumHelper.GetDescription(pDruhPlatidla)} pri pridávaní platby bločku")
                End Select
            Case Data.tParagon.eTypHlavicky.UhradaFaktury
                Select Case pDruhPlatidla
                    Case eDruhPlatidla.Hotovost
                        If pDruhPlatby = Data.tPlatba.eDruhPlatby.Normalna Then
                            PlatbaPridatFiscal = Fiscal.ParagonUhradaFaMultiPlatidlaPridatHotovost(pCiastka)
                        Else
                            PlatbaPridatFiscal = Fiscal.ParagonUhradaFaMultiPlatidlaPridatVydavok(pCiastka)
                        End If
                    Case eDruhPlatidla.PlatobnaKarta : PlatbaPridatFiscal = Fiscal.ParagonUhradaFaMultiPlatidlaPridatKarta(pCiastka)
                    Case eDruhPlatidla.GastroListok : PlatbaPridatFiscal = Fiscal.ParagonUhradaFaMultiPlatidlaPridatGastroListok(pCiastka)
                    Case eDruhPlatidla.Poukazka : PlatbaPridatFiscal = Fiscal.ParagonUhradaFaMultiPlatidlaPridatPoukazka(pCiastka)
                    Case eDruhPlatidla.Kupon : PlatbaPridatFiscal = Fiscal.ParagonUhradaFaMultiPlatidlaPridatKupon(pCiastka)
                    Case eDruhPlatidla.QrKod : PlatbaPridatFiscal = Fiscal.ParagonUhradaFaMultiPlatidlaPridatQrKod(pCiastka)
                    Case eDruhPlatidla.CentoveVyrovnanie : PlatbaPridatFiscal = True
                    Case Else : Throw New Exception($"Nerozpoznaný druh platidla {EnumHelper.GetDescription(pDruhPlatidla)} pri pridávaní platby úhrady faktúry")
                End Select
        End Select

    End Function

    ''' <summary>
    ''' Deletes the focused grid row after a confirmation that names the tender in the instrumental
    ''' case, e.g. "Vymazať platbu kartou (suma: …)?". A row with no Platidlo gets an empty name.
    ''' </summary>
    Private Sub PlatbaVymazat()
        Dim Platba As Data.tPlatba
        Dim PlatbaNazov As String = String.Empty

        Platba = CType(bGridControlBezhotovost.FocusedView.GetRow(CType(bGridControlBezhotovost.FocusedView, GridView).FocusedRowHandle), Data.tPlatba)
        If Platba IsNot Nothing Then
            If Platba.Platidlo IsNot Nothing Then
                Select Case Platba.Platidlo.DruhPlatidla
                    Case eDruhPlatidla.Hotovost : PlatbaNazov = "hotovosťou"
                    Case eDruhPlatidla.PlatobnaKarta : PlatbaNazov = "kartou"
                    Case eDruhPlatidla.GastroListok : PlatbaNazov = "gastro lístkom"
                    Case eDruhPlatidla.Poukazka : PlatbaNazov = "poukážkou"
                    Case eDruhPlatidla.Kupon : PlatbaNazov = "kupónom"
                    Case eDruhPlatidla.QrKod : PlatbaNazov = "QR kódom"
                    Case eDruhPlatidla.CentoveVyrovnanie : PlatbaNazov = "centovým vyrovnaním"
                    Case Else : Throw New Exception($"Nerozpoznaný druh platidla {EnumHelper.GetDescription(Platba.Platidlo.DruhPlatidla)} pri vymazávaní platby")
                End Select
            End If

            If Info.Yn($"Vymazať platbu {PlatbaNazov} (suma: {Platba.Ciastka:C2})?") Then
                PlatbaVymazatCoreARefresh(Platba)

                ' After a QR row is removed the receipt's QR transaction is dealt with: when
                ' Fiscal allows cancelling, the cashier may print a confirmation of the unrealized
                ' payment through ZrusQrKodPrePlatbu; otherwise, or on No, only the receipt's QR
                ' transaction data is cleared.
                If Platba.Platidlo.DruhPlatidla = eDruhPlatidla.QrKod Then
                    If Fiscal.MozemVolatZrusQrKodPrePlatbu(Paragon).Item1 Then
                        If Info.Yn("Vytlačiť potvdenie o nerealizovanej platbe?") Then
                            ' NastavFuncVeciv2 and OdpojFuncVeci bracket the fiscal call, the same
                            ' pairing used around every QR call in this form.
                            Fiscal.NastavFuncVeciv2(Me)
                            Fiscal.ZrusQrKodPrePlatbu(Paragon, "", DateTime.MinValue, True)
                            Fiscal.OdpojFuncVeci()
                        Else
                            Fiscal.ZrusQrKodPrePlatbu_NulujUdajeParagonuOQrTransakcii(Paragon)
                        End If
                    Else
                        Fiscal.ZrusQrKodPrePlatbu_NulujUdajeParagonuOQrTransakcii(Paragon)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared by manual deletion and by the terminal-failure rollback so both leave the grid,
    ''' buttons and suggested amount consistent.
    ''' </summary>
    Private Sub PlatbaVymazatCoreARefresh(ByVal pPlatba As Data.tPlatba)
        PlatbaVymazatCore(pPlatba)
        DesignAktualizuj()
        bSpinEditPlatba.EditValue = CelkomZostava
        bSpinEditPlatba.Focus()
    End Sub

    ''' <summary>
    ''' Removes the row, renumbers the rest 1..n in their previous order (1, 2, 3 with 2 deleted
    ''' becomes 1, 2), then empties both fiscal tallies and replays every remaining row in that
    ''' order. Resetting both means whichever header type is in use starts from an empty tally.
    ''' </summary>
    Private Sub PlatbaVymazatCore(ByVal pPlatba As Data.tPlatba)

        Paragon.Platby.Remove(pPlatba)
        Dim zoradenePlatby = (From pl In Paragon.Platby.OfType(Of Data.tPlatba)() Order By pl.Poradie Select pl).ToList()
        Dim i As Integer
        For Each Platba As Data.tPlatba In zoradenePlatby
            i += 1
            Platba.Poradie = i
        Next

        Fiscal.ParagonPlatidlaReset()
        Fiscal.ParagonUhradaFaMultiPlatidlaReset()
        For Each Platba As Data.tPlatba In Paragon.Platby.OfType(Of Data.tPlatba)().OrderBy(Function(x) x.Poradie)
            PlatbaPridatFiscal(Platba.Platidlo.DruhPlatidla, Platba.DruhPlatby, Platba.Ciastka)
        Next
    End Sub


    ''' <summary>
    ''' Appends the change as a negative cash row of type Vydavok and then any rounding difference.
    ''' Example: a receipt with Vydat 3.20 gets a cash row of -3.20. For refund receipts change
    ''' exists when Vydat is negative, and -Vydat makes that row positive. Zaokruhlenie is read
    ''' after the change row has been added to the tally.
    ''' </summary>
    Private Sub PlatbyFinalizuj()
        If UzBoloPlatbyFinalizuj Then Exit Sub
        UzBoloPlatbyFinalizuj = True

        If Paragon.Celkom >= 0 Then
            If Vydat > 0 Then PlatbaPridat(eDruhPlatidla.Hotovost, Data.tPlatba.eDruhPlatby.Vydavok, -Vydat)
            If Zaokruhlenie <> 0 Then PlatbaPridat(eDruhPlatidla.CentoveVyrovnanie, Data.tPlatba.eDruhPlatby.Normalna, Zaokruhlenie)
        Else
            If Vydat < 0 Then PlatbaPridat(eDruhPlatidla.Hotovost, Data.tPlatba.eDruhPlatby.Vydavok, -Vydat)
            If Zaokruhlenie <> 0 Then PlatbaPridat(eDruhPlatidla.CentoveVyrovnanie, Data.tPlatba.eDruhPlatby.Normalna, Zaokruhlenie)
        End If

    End Sub

#Region "Design"
    ''' <summary>
    ''' Recomputes labels, colours and which tender buttons are enabled from the tally and the typed
    ''' amount; BeginUpdate and EndUpdate batch the layout changes. CDec of an empty editor value
    ''' gives 0, which disables every tender button.
    ''' </summary>
    Private Sub DesignAktualizuj()
        bLayoutControlHlavne.BeginUpdate()

        Dim pBuduceCiastka As Decimal = CDec(bSpinEditPlatba.EditValue)

        ' While money is still owed, a tender is allowed only for a typed amount with the same
        ' sign as the receipt, and cash only if no cash row exists yet. Once covered, the field
        ' shows the change in green and input is locked.
        If Paragon.Celkom >= 0 Then
            bSimpleButtonUhradit.Enabled = (CelkomZostava <= 0)
            If CelkomZostava > 0 Then
                LayoutControlItemZostava.Text = "Zostáva"
                txtZostava.EditValue = CelkomZostava
                txtZostava.Properties.AppearanceReadOnly.ForeColor = Color.Red
                bSpinEditPlatba.ReadOnly = False
                cmdHotovost.Enabled = (pBuduceCiastka > 0) AndAlso (Not UhradeneHotovostExistuje)
                cmdPlatobnaKarta.Enabled = (pBuduceCiastka > 0)
                cmdGastroListok.Enabled = (pBuduceCiastka > 0)
                cmdPoukazka.Enabled = (pBuduceCiastka > 0)
                cmdKupon.Enabled = (pBuduceCiastka > 0)
                cmdQrKod.Enabled = (pBuduceCiastka > 0)
                ' The display receives the remainder as a negative number while owing and as a
                ' positive number once covered. Example: remaining 6.00 sends (Celkom, -6.00);
                ' CelkomZostava of -2.00 on a positive receipt sends (Celkom, 2.00).
                DisplayAktualizuj(Celkom, Math.Abs(CelkomZostava) * -1)
            Else
                LayoutControlItemZostava.Text = "Výdavok"
                txtZostava.EditValue = Vydat
                txtZostava.Properties.AppearanceReadOnly.ForeColor = Color.Green
                bSpinEditPlatba.ReadOnly = True
                cmdHotovost.Enabled = False
                cmdPlatobnaKarta.Enabled = False
                cmdGastroListok.Enabled = False
                cmdPoukazka.Enabled = False
                cmdKupon.Enabled = False
                cmdQrKod.Enabled = False
                DisplayAktualizuj(Celkom, Math.Abs(CelkomZostava))
            End If
        Else
            bSimpleButtonUhradit.Enabled = (CelkomZostava >= 0)
            If CelkomZostava < 0 Then
                LayoutControlItemZostava.Text = "Zostáva"
                txtZostava.EditValue = CelkomZostava
                txtZostava.Properties.AppearanceReadOnly.ForeColor = Color.Red
                bSpinEditPlatba.ReadOnly = False
                cmdHotovost.Enabled = (pBuduceCiastka < 0) AndAlso (Not UhradeneHotovostExistuje)
                cmdPlatobnaKarta.Enabled = (pBuduceCiastka < 0)
                cmdGastroListok.Enabled = (pBuduceCiastka < 0)
                cmdPoukazka.Enabled = (pBuduceCiastka < 0)
                cmdKupon.Enabled = (pBuduceCiastka < 0)
                cmdQrKod.Enabled = (pBuduceCiastka < 0)
                DisplayAktualizuj(Celkom, Math.Abs(CelkomZostava) * -1)
            Else
                LayoutControlItemZostava.Text = "Výdavok"
                txtZostava.EditValue = Vydat
                txtZostava.Properties.AppearanceReadOnly.ForeColor = Color.Green

                bSpinEditPlatba.ReadOnly = True
                cmdHotovost.Enabled = False
                cmdPlatobnaKarta.Enabled = False
                cmdGastroListok.Enabled = False
                cmdPoukazka.Enabled = False
                cmdKupon.Enabled = False
                cmdQrKod.Enabled = False
                ' Only the refund branch zeroes the amount; this raises EditValueChanged and calls
                ' DesignAktualizuj again inside the open BeginUpdate.
                bSpinEditPlatba.EditValue = 0D
                DisplayAktualizuj(Celkom, Math.Abs(CelkomZostava))
            End If
        End If

        bLayoutControlHlavne.EndUpdate()
    End Sub

    ''' <summary>
    ''' In LenZmenitData nothing is sent and the cached pair is not updated.
    ''' </summary>
    Private Sub DisplayAktualizuj(ByVal Suma1 As Decimal, ByVal Suma2 As Decimal)
        If DisplaySuma1 = Suma1 And DisplaySuma2 = Suma2 Then Exit Sub
        If RezimOkna = eRezimOkna.LenZmenitData Then Exit Sub

        Fiscal.DisplaySumaCelkom(Suma1, Suma2)
        DisplaySuma1 = Suma1
        DisplaySuma2 = Suma2
    End Sub

    Private Sub DesignInicializacia()
        Select Case RezimOkna
            Case eRezimOkna.UzatvoritBlocek : bSimpleButtonUhradit.Text = "Uzatvoriť a vytlačiť"
            Case eRezimOkna.LenZmenitData : bSimpleButtonUhradit.Text = "Uložiť"
        End Select

        ' Positive receipts cannot take negative amounts in the editor; refund receipts may go
        ' down to -999999.99.
        If Paragon.Celkom >= 0 Then
            bSpinEditPlatba.Properties.MinValue = 0
        Else
            bSpinEditPlatba.Properties.MinValue = -999999.99D
        End If
    End Sub
#End Region

#Region "Data"
    Private Sub DataInicializacia()
        ' The grid is bound straight to Paragon.Platby, so rows added or removed by this form show
        ' up without rebinding.
        bGridControlBezhotovost.DataSource = Paragon.Platby
    End Sub
#End Region

#Region "Form Load Show Disposed"
    ''' <summary>
    ''' Keeps the window disabled until the timer tick. Data binding and mode setup come before
    ''' DesignAktualizuj, which reads the grid and the mode; TerminalInicializacia may show its own
    ''' error box. The final EditValue assignment prefills the remainder and raises EditValueChanged
    ''' again.
    ''' </summary>
    Private Sub ShopPredajKVydaniu5c_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        VypniOkno_NastavFormularuDisabled()
        txtUhradit.EditValue = Paragon.Celkom
        DataInicializacia()
        DesignInicializacia()
        DesignAktualizuj()
        TerminalInicializacia()

        bSpinEditPlatba.EditValue = CelkomZostava
    End Sub

    Private Sub ShopPredajKVydaniu5c_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' Enabling the controls and auto-starting QR are deferred to the first timer tick after
        ' the window is shown.
        BTimerPrvkyZapnut.Start()
    End Sub

    Private Sub BTimerPrvkyZapnut_Tick(sender As Object, e As EventArgs) Handles BTimerPrvkyZapnut.Tick
        BTimerPrvkyZapnut.Stop()
        ZapniOkno_NastavFormularuEnabled()
        bSpinEditPlatba.Focus()

        ' A receipt that already holds a QR transaction ID reopens QR payment automatically,
        ' adding a QR row for the amount in the editor, which Load set to the remainder.
        If Paragon.QrKodTransakciaID.IsNotEmpty Then
            cmdQrKod.PerformClick()
        End If
    End Sub

    Private Sub ShopPredajKVydaniu5c_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Runs on every close path, so the terminal is released whether the window was confirmed
        ' or cancelled.
        TerminalKoniec()
        DialogResult = OknoResult
    End Sub

    Private Sub ShopPredajKVydaniu5c_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        ' Drops the references to the receipt and the terminal when the form is disposed.
        Paragon = Nothing
        Terminal = Nothing
    End Sub

    ''' <summary>
    ''' Each handler sets VyprazdnitBuffer when it has consumed the key; msg is then reset to its
    ''' default value before the base call still receives keyData.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean

        Select Case keyData
            Case Keys.Escape : BoloStlaceneEsc(VyprazdnitBuffer)
            Case Keys.Enter : BoloStlaceneEnter(VyprazdnitBuffer)
            Case Keys.Delete : BoloStlaceneDelete(VyprazdnitBuffer)
            Case Keys.F1 : BoloStlaceneFx(VyprazdnitBuffer, 1)
            Case Keys.F2 : BoloStlaceneFx(VyprazdnitBuffer, 2)
            Case Keys.F3 : BoloStlaceneFx(VyprazdnitBuffer, 3)
            Case Keys.F4 : BoloStlaceneFx(VyprazdnitBuffer, 4)
            Case Keys.F5 : BoloStlaceneFx(VyprazdnitBuffer, 5)
            Case Keys.F6 : BoloStlaceneFx(VyprazdnitBuffer, 6)
        End Select

        If VyprazdnitBuffer Then msg = Nothing
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region
    ''' <summary>
    ''' Any change to the typed amount re-evaluates which tender buttons may be used.
    ''' </summary>
    Private Sub bSpinEditPlatba_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles bSpinEditPlatba.EditValueChanged
        DesignAktualizuj()
    End Sub

    ''' <summary>
    ''' The first coin or banknote click replaces the prefilled amount instead of adding to it;
    ''' later clicks accumulate. Example: editor shows 6.00, click 10 gives 10.00, then click 5
    ''' gives 15.00. Refund receipts subtract, so the same clicks give -10.00 then -15.00. The flag
    ''' is never set back for the life of the window.
    ''' </summary>
    Private Property kliknuteNaObrazokMinceAleboBankovkyPrvyKrat As Boolean = True

    Private Sub ShopMincovka_ClickNaEuro(Kolko As Decimal) Handles ShopMincovka.ClickNaEuro
        Dim b = CDec(bSpinEditPlatba.EditValue)

        If kliknuteNaObrazokMinceAleboBankovkyPrvyKrat Then
            kliknuteNaObrazokMinceAleboBankovkyPrvyKrat = False
            b = 0
        End If

        If Paragon.Celkom >= 0 Then
            bSpinEditPlatba.EditValue = b + Kolko
        Else
            bSpinEditPlatba.EditValue = b - Kolko
        End If

        DesignAktualizuj()
        bSpinEditPlatba.Focus()
    End Sub

    Private Sub bSimpleButtonUhradit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bSimpleButtonUhradit.Click
        OknoPlatbyKoniec()
    End Sub

    Private Sub bSimpleButtonZrusit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bSimpleButtonZrusit.Click
        OknoPlatbyZrusit()
    End Sub

    Private Sub cmdHotovost_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdHotovost.Click
        ' Cash needs no permission check; the card, meal-ticket, voucher and coupon buttons below
        ' each require their own SHOP_Platidlo* access right to be Povoleny.
        PlatbaPridat(eDruhPlatidla.Hotovost, Data.tPlatba.eDruhPlatby.Normalna, CDec(bSpinEditPlatba.EditValue))
    End Sub

    Private Sub cmdPlatobnaKarta_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPlatobnaKarta.Click
        If ADE.AktualnyUzivatel.Pristup("SHOP_PlatidloKarta") <> ePristup.Povoleny Then
            Info.Zakaz("Nemáte oprávnenie pre použitie platidla typu platobná karta!")
        Else
            PlatbaPridat(eDruhPlatidla.PlatobnaKarta, Data.tPlatba.eDruhPlatby.Normalna, CDec(bSpinEditPlatba.EditValue))
        End If
    End Sub

    Private Sub cmdGastroListok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdGastroListok.Click
        If ADE.AktualnyUzivatel.Pristup("SHOP_PlatidloGastro") <> ePristup.Povoleny Then
            Info.Zakaz("Nemáte oprávnenie pre použitie platidla typu gastro lístok!")
        Else
            PlatbaPridat(eDruhPlatidla.GastroListok, Data.tPlatba.eDruhPlatby.Normalna, CDec(bSpinEditPlatba.EditValue))
        End If
    End Sub

    Private Sub cmdPoukazka_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPoukazka.Click
        If ADE.AktualnyUzivatel.Pristup("SHOP_PlatidloPoukazka") <> ePristup.Povoleny Then
            Info.Zakaz("Nemáte oprávnenie pre použitie platidla typu poukážka!")
        Else
            PlatbaPridat(eDruhPlatidla.Poukazka, Data.tPlatba.eDruhPlatby.Normalna, CDec(bSpinEditPlatba.EditValue))
        End If
    End Sub

    Private Sub cmdKupon_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdKupon.Click
        If ADE.AktualnyUzivatel.Pristup("SHOP_PlatidloKupon") <> ePristup.Povoleny Then
            Info.Zakaz("Nemáte oprávnenie pre použitie platidla typu kupón!")
        Else
            PlatbaPridat(eDruhPlatidla.Kupon, Data.tPlatba.eDruhPlatby.Normalna, CDec(bSpinEditPlatba.EditValue))
        End If
    End Sub

    Private Sub cmdQrKod_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdQrKod.Click
        ' Item1 says whether QR payments are possible now and Item2 holds the reason shown when
        ' they are not.
        Dim r = Fiscal.MozemRobitPlatbyQrKodom(False)

        If r.Item1 = False Then
            Info.Zakaz(r.Item2)
            Exit Sub
        End If

        PlatbaPridat(eDruhPlatidla.QrKod, Data.tPlatba.eDruhPlatby.Normalna, CDec(bSpinEditPlatba.EditValue))
    End Sub

    ''' <summary>
    ''' A terminal is created only in UzatvoritBlocek mode and only for the two known TerminalTyp
    ''' values, built from the computer's shop settings. A failed Inicializacia keeps the object but
    ''' leaves the flag False. For SonetECR2, Test runs whatever Inicializacia returned, and a
    ''' failed Test drops the terminal to Nothing, after which TerminalovePlatby returns True
    ''' without contacting any terminal.
    ''' </summary>
    Private Sub TerminalInicializacia()
        TerminalSaPodariloInicializovat = False
        Dim ErorText As String = String.Empty

        If RezimOkna = eRezimOkna.UzatvoritBlocek Then
            Select Case ADE.Nastavenia.PocitacShop.TerminalTyp
                Case Data.FiscalEcoSun.eTypTerminal.Axa : Terminal = New Data.PlatobnyTerminalAXA(ADE, ADE.Nastavenia.PocitacShop.TerminalAxaLanServer, ADE.Nastavenia.PocitacShop.TerminalAxaLanPort, ADE.Nastavenia.PocitacShop.TerminalAxaAplikaciaID, ADE.Nastavenia.PocitacShop.TerminalAxaPosID, ADE.Nastavenia.PocitacShop.TerminalAxaDebug)
                Case Data.FiscalEcoSun.eTypTerminal.SonetECR2 : Terminal = New Data.PlatobnyTerminalSonet(ADE)
                Case Else : Terminal = Nothing
            End Select
        End If

        If Terminal Is Nothing Then Exit Sub

        If Terminal.Inicializacia(ErorText) Then
            TerminalSaPodariloInicializovat = True
        Else
            Info.Zakaz("Platobný terminál, inicializácia neúspešná!", $"Chyba: ""{ErorText}"".")
        End If

        If ADE.Nastavenia.PocitacShop.TerminalTyp = Data.FiscalEcoSun.eTypTerminal.SonetECR2 Then
            If Terminal.Test() = False Then
                Terminal = Nothing
                TerminalSaPodariloInicializovat = False
            End If
        End If
    End Sub

    Private Sub TerminalKoniec()
        ' Destroy is called only when a terminal object exists.
        If Terminal Is Nothing Then Exit Sub
        Terminal.Destroy()
    End Sub

#Region "Platby kartami"
    ''' <summary>
    ''' Sends every card row to the terminal before the receipt may close. It returns True without
    ''' contacting the terminal when there is none, when no card rows exist, or when the receipt is
    ''' flagged to close without the terminal. It returns False when initialization had failed.
    ''' </summary>
    Private Function TerminalovePlatby() As Boolean
        Dim Uspech As Boolean
        Dim MenoNaDisplej As String
        Dim PanNaDisplej As String
        Dim vsetkoOk As Boolean = True
        Dim s As String = String.Empty

        If Terminal Is Nothing Then Return True
        If UhradeneKartaPocet = 0 Then Return True
        If Paragon.PriUzatvariPokracovatUzatvorenimBezTerminalu Then Return True

        If TerminalSaPodariloInicializovat = False Then
            Info.Zakaz("Terminál sa nepodarilo inicializovať")
            Return False
        Else
            VypniOkno_NastavFormularuDisabled()

            ' The progress list is kept on top and in the taskbar; DoEvents lets it paint before
            ' the blocking terminal calls start.
            Info.ListInicializacia("Platobný terminál", "Prebieha komunikácia s terminálom", True, Integer.MinValue, Integer.MaxValue)
            Info.OknoList.ShowInTaskbar = True
            Info.OknoList.TopMost = True
            Info.ListShow(False)

            Application.DoEvents()
            Terminal.TlacovyBufferReset()

            For Each platba As Data.tPlatba In Paragon.Platby
                If platba.Platidlo IsNot Nothing AndAlso platba.Platidlo.DruhPlatidla = eDruhPlatidla.PlatobnaKarta Then
                    MenoNaDisplej = String.Empty
                    PanNaDisplej = String.Empty

                    Try
                        ' Amounts of zero or more are charged and negative amounts are refunded by
                        ' their absolute value. A non-empty transaction ID returned by the
                        ' terminal is stored on the receipt even when the operation failed.
                        If platba.Ciastka >= 0 Then
                            Dim tr = Terminal.Platba(platba.Ciastka, MenoNaDisplej, PanNaDisplej)
                            If tr.Item2.IsNotEmpty Then
                                Paragon.TerminalIdTransakcie = tr.Item2
                            End If
                            Uspech = tr.Item1
                        Else
                            Dim tr = Terminal.Vratenie(Math.Abs(platba.Ciastka), MenoNaDisplej, PanNaDisplej)
                            If tr.Item2.IsNotEmpty Then
                                Paragon.TerminalIdTransakcie = tr.Item2
                            End If
                            Uspech = tr.Item1
                        End If

                        If Uspech Then
                            Paragon.TerminalNaplnTlac(MenoNaDisplej, PanNaDisplej)
                        Else
                            ' On failure the terminal's print buffer is printed directly, so the
                            ' slip of the failed attempt still comes out.
                            For Each i As String In Terminal.TlacovyBuffer
                                Fiscal.PriamaTlac(i)
                            Next
                            vsetkoOk = False
                        End If
                    Catch ex As Exception
                        GlobalDataError.WriteErrorLog(ex, ADE)
                        vsetkoOk = False
                        Info.Zakaz("Error pri komunikácii s terminálom!" & vbCrLf &
                                   $"Chyba: ""{ex.Message}""" & vbCrLf &
                                   "Detaily v Error.txt")
                    End Try
                End If
            Next

            ' After any failure, every card row, including ones that succeeded, is removed and the
            ' tally rebuilt; walking the indexes backwards keeps removals from shifting rows not
            ' yet visited. A recorded transaction ID is committed through Paragon.Uow so it is
            ' kept.
            If vsetkoOk Then
                Info.ListKoniec()
            Else
                Info.ListRiadokPridat(ErrorType.Critical, "Operácia neúspešná!", String.Empty)
                Info.ListShowDialog(False)

                For i = Paragon.Platby.Count - 1 To 0 Step -1
                    Dim platba = CType(Paragon.Platby(i), Data.tPlatba)
                    If platba.Platidlo IsNot Nothing AndAlso platba.Platidlo.DruhPlatidla = eDruhPlatidla.PlatobnaKarta Then
                        PlatbaVymazatCoreARefresh(platba)
                    End If
                Next

                If Paragon.TerminalIdTransakcie.IsNotEmpty Then
                    Paragon.Uow.CommitChanges()
                End If
            End If

            ZapniOkno_NastavFormularuEnabled()
        End If
        Return vsetkoOk
    End Function

    ''' <summary>
    ''' Terminal messages become information lines in the progress list.
    ''' </summary>
    Private Sub Terminal_OnText(pText As String) Handles Terminal.OnText
        Info.ListRiadokPridat(ErrorType.Information, pText, String.Empty)
    End Sub

    ''' <summary>
    ''' Terminal print output is logged as a line and printed on the fiscal printer at once.
    ''' </summary>
    Private Sub Terminal_OnTlac(pText As String) Handles Terminal.OnTlac
        Info.ListRiadokPridat(ErrorType.Information, "Tlač", String.Empty)
        Fiscal.PriamaTlac(pText)
    End Sub
#End Region

#Region "Platby QrKodom"
    ''' <summary>
    ''' Runs only in UzatvoritBlocek mode and only when QR rows exist. The QR rows must sum to more
    ''' than zero, otherwise it throws. Among the fiscal types only eTypFiscal.TaxIS needs
    ''' confirmation; every other type accepts at once.
    ''' </summary>
    Private Function QrKodPlatby() As Boolean
        If RezimOkna <> eRezimOkna.UzatvoritBlocek Then Return True
        If UhradeneQrKodPocet = 0 Then Return True

        Dim sumaPlatbyQrKodom As Decimal = (From x As Data.tPlatba In Paragon.Platby Where x.Platidlo.DruhPlatidla = eDruhPlatidla.QrKod Select x.Ciastka).Sum()
        If sumaPlatbyQrKodom <= 0 Then Throw New Exception($"Suma platby QR kódom ({sumaPlatbyQrKodom}) musí byť kladná")

        VypniOkno_NastavFormularuDisabled()

        Dim b As Boolean
        Select Case Fiscal.TypFiscal
            Case FiscalEcoSun.eTypFiscal.HC200v, FiscalEcoSun.eTypFiscal.B3c, FiscalEcoSun.eTypFiscal.HC200v_HCTjedna, FiscalEcoSun.eTypFiscal.Obvofen
                b = True

            Case FiscalEcoSun.eTypFiscal.Hybrid, FiscalEcoSun.eTypFiscal.Hybrid2
                b = True

            Case FiscalEcoSun.eTypFiscal.TaxIS
                b = SpracujQrPlatbuTaxis(sumaPlatbyQrKodom)

            Case Else
                b = True

        End Select

        ZapniOkno_NastavFormularuEnabled()

        Return b
    End Function

    ''' <summary>
    ''' Registers or reuses a QR transaction and confirms it was paid; returns True only when
    ''' confirmation succeeded. The note is capped at 140 characters: a 150-character note becomes
    ''' its first 137 characters plus "...".
    ''' </summary>
    Private Function SpracujQrPlatbuTaxis(suma As Decimal) As Boolean
        Dim pocitacShop As Data.tNastaveniaShopPocitac = ADE.SpolocneAppDataEcoSun.Nastavenia.PocitacShop
        Dim aliveApi As TaxisDrvAPI.TlacVystup = pocitacShop.TaxISKverkomVystup
        Dim pytatSaPriUzatvaraniBlocku As Boolean = pocitacShop.TaxISKverkomNaVerziuPlatbySaPytatPriUzatvaraniBlocku
        Dim bankaPayme1p3 As String = pocitacShop.TaxISKverkomBankyPrePayme1p3
        Dim bankaPayme2p0 As String = pocitacShop.TaxISKverkomBankyPrePayme2p0

        Dim poznamka As String = $"Platba {suma.ToString("n2")} pri pokladni u firmy {Paragon.VlastnaOrganizacia.Nazov}"
        If poznamka.Length > 140 Then
            poznamka = poznamka.Substring(0, 137) & "..."
        End If

        Dim idTransakcieUlozeneNaParagone As Boolean = Paragon.QrKodTransakciaID.IsNotEmpty

        Dim pytatSaNaVytvorenieNovejPlatbySNovymIDTransakcie As Boolean = True
        Dim pytatSaNaKontrolovaniePrijatiaNajesorejsouPlatbou As Boolean = True

        Dim kodPlatby As ClsQrKodPlatby = Nothing
        Dim pokladnaVratilaRequestAkoUspesny As Boolean = False

        ' With an ID already on the receipt the cashier chooses between a new QR payment ("Nová
        ' platba") and checking the previous one. Checking reuses the stored ID with
        ' Paragon.Celkom as the amount and turns off both the new registration and the window
        ' check, so control goes straight to the confirmation query at the end.
        If idTransakcieUlozeneNaParagone Then
            Dim tlacidla As String() = New String() {"Nová platba", "Skontrolovať prijatie predošlej"}

            Dim otazka As String = $"Pre tento paragón už bol generovaný QR kód platby, ktorý mal priradené ID transakcie.{vbCrLf}{vbCrLf}" &
                $"Vytvoriť nový QR kód pre novú platbu s novým ID alebo len skontrolovať potvrdenie či prišla platba k predošlému QR kódu/ID transakcie?"
            Dim result = Info.Otazka("Pozor - opakovaná úhrada QR kódom", otazka, String.Join(";", tlacidla), 0)
            Dim jeskorejsiaZaciatkaTransakcieNepotrebna = result = tlacidla(0)

            pytatSaNaVytvorenieNovejPlatbySNovymIDTransakcie = jeskorejsiaZaciatkaTransakcieNepotrebna
            pytatSaNaKontrolovaniePrijatiaNajesorejsouPlatbou = jeskorejsiaZaciatkaTransakcieNepotrebna
            If Not jeskorejsiaZaciatkaTransakcieNepotrebna Then
                kodPlatby = New ClsQrKodPlatby
                kodPlatby.IdTransakcie = Paragon.QrKodTransakciaID
                kodPlatby.Suma = Paragon.Celkom
            End If
        Else
            pytatSaNaVytvorenieNovejPlatbySNovymIDTransakcie = True
            pytatSaNaKontrolovaniePrijatiaNajesorejsouPlatbou = True
        End If

        ' The format stays 0 unless the settings ask at closing time; the text before the first
        ' hyphen of the chosen option, e.g. "2.0 " from "2.0 - …", is converted with ToDecimal.
        ' The last option is preselected, and cancelling leaves 0.
        If pytatSaNaVytvorenieNovejPlatbySNovymIDTransakcie = True Then
            Dim format As Decimal = 0
            If pytatSaPriUzatvaraniBlocku Then
                Dim bankyOptions As String() = {$"1.3 - {bankaPayme1p3}", $"2.0 - {bankaPayme2p0}"}
                Dim vyberBankyPayme = Info.VyberStringHodnotu("PayMe formát QR kódu", "Vyberte verziu PayMe formátu podľa banky zákazníka", bankyOptions, bankyOptions(bankyOptions.Count() - 1))
                If vyberBankyPayme.Item1 Then
                    Dim ciselnyFormatPayme = vyberBankyPayme.Item2.Substring(0, vyberBankyPayme.Item2.IndexOf("-"c))
                    format = ciselnyFormatPayme.ToDecimal()
                End If
            End If

            Fiscal.NastavFuncVeciv2(Me)
            kodPlatby = Fiscal.DajQrKodPrePlatbu(suma, format, poznamka, "")
            Fiscal.OdpojFuncVeci()

            ' On success the transaction date and ID are stored on the receipt, which is what
            ' makes the next attempt offer the reuse prompt.
            If kodPlatby.Ok Then
                Paragon.QrKodTransakciaDatum = kodPlatby.DatumVytvoreniaCislaTransakcie
                Paragon.QrKodTransakciaID = kodPlatby.IdTransakcie
                Paragon.BoloNastavenieIdTransakcieQrPlatba = True
            Else
                Info.Zakaz($"Pokladni sa nepodarilo zaregistrovať transakciu/vygenerovať QR kód. Dôvod: {kodPlatby.Sprava} - {kodPlatby.ErrorCode} - {kodPlatby.ErrorCodeDesc} - {kodPlatby.WarningCode}")
                Return False
            End If
        End If

        ' When the code or its ID is Nothing the expression is Nothing, which If treats as False,
        ' so only an empty ID stops here.
        If kodPlatby?.IdTransakcie?.IsEmpty Then
            Info.Zakaz("Nie je možné overiť prijatie platby - chýba ID transakcie")
            Return False
        End If

        ' Every return after this point calls OdpojFuncVeci first.
        Fiscal.NastavFuncVeciv2(Me)
        If pytatSaNaKontrolovaniePrijatiaNajesorejsouPlatbou Then
            ' Only these two output types show the QR window, which receives delegates to verify
            ' payment and to cancel the QR code; other outputs skip straight to the final query.
            If {TaxisDrvAPI.TlacVystup.BasaAutodrvAPI, TaxisDrvAPI.TlacVystup.Hama}.Contains(aliveApi) Then
                Dim overit = Function() Fiscal.OverPrijatieQrKodPlatby(kodPlatby.IdTransakcie, kodPlatby.Suma, True)
                ' Returns the permission tuple whether or not the cancel was carried out; the
                ' cancel call's own result is not used.
                Dim zrusit = Function()
                                 Dim mozemVolatZrusQrKodPreplatbu = Fiscal.MozemVolatZrusQrKodPrePlatbu(Paragon)
                                 If (mozemVolatZrusQrKodPreplatbu.Item1) Then
                                     Dim zrusitResult = Fiscal.ZrusQrKodPrePlatbu(Paragon, "", DateTime.MinValue, True)
                                     Return mozemVolatZrusQrKodPreplatbu
                                 End If
                                 Return mozemVolatZrusQrKodPreplatbu
                             End Function

                Using q = New OknoQrKodPlatby(AplikaciaWin, Paragon, kodPlatby, overit, zrusit)
                    q.ShowDialog()
                    Dim vysledokPrijatiePlatbyResult = q.VysledokBoloPrijatiePlatbyOverene
                    If vysledokPrijatiePlatbyResult.Item2.IsNotEmpty Then
                        Info.Oznam(vysledokPrijatiePlatbyResult.Item2)
                    End If
                    pokladnaVratilaRequestAkoUspesny = vysledokPrijatiePlatbyResult.Item1

                    Dim vysledokPrijatiePlatbyRusitResult = q.VysledokBoloPrijatiePlatbyZrusene
                    If vysledokPrijatiePlatbyRusitResult.Item2.IsNotEmpty Then
                        Info.Oznam(vysledokPrijatiePlatbyRusitResult.Item2)
                    End If

                    ' A cancel reported by the window aborts closing.
                    If vysledokPrijatiePlatbyRusitResult.Item1 Then
                        Fiscal.OdpojFuncVeci()
                        Return False
                    End If
                End Using
            End If
        End If

        ' Trace: confirmed in the window gives no query; reusing an old ID queries at once without
        ' asking; otherwise the cashier is asked whether to query.
        If pokladnaVratilaRequestAkoUspesny = False AndAlso (pytatSaNaKontrolovaniePrijatiaNajesorejsouPlatbou = False OrElse Info.Yn("Prijatie platby nebolo overené, overiť?")) Then
            ' Item1 is taken as the final answer and a non-empty Item2 is shown to the cashier.
            Dim hladajPlatbu = Fiscal.OverPrijatieQrKodPlatby_CakajKymSaPotvrdi(kodPlatby.IdTransakcie, kodPlatby.Suma)
            If hladajPlatbu.Item2.IsNotEmpty Then
                Info.Oznam(hladajPlatbu.Item2)
            End If
            pokladnaVratilaRequestAkoUspesny = hladajPlatbu.Item1
        End If

        Fiscal.OdpojFuncVeci()
        Return pokladnaVratilaRequestAkoUspesny
    End Function
#End Region

End Class
End Namespace
