' Collects the payment of one receipt (tParagon) in a dialog: the cashier types or clicks a cash
' amount and adds non-cash tenders (card, meal ticket, voucher, coupon), each stored as a tPlatba
' in the receipt's Platby collection. Every change goes through DesignAktualizuj, which recomputes
' the remaining sum, enables the buttons and updates the customer display. On confirmation
' OknoPlatbyKoniec first runs card payments through the payment terminal, then PlatbyFinalizuj
' turns the cash amount and any change into cash payment records, and the form closes with OK. The
' cash amount lives only in a field until finalization, while non-cash tenders are records from
' the moment they are added. The sign of the receipt total (positive sale, negative refund)
' reverses most comparisons, and the terminal exists only between Load and FormClosed in
' UzatvoritBlocek mode.
Option Compare Text
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data.tDruhPlatidla
Imports DevExpress.XtraLayout
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
Partial Public Class ShopPredajKVydaniu
    Inherits Fw.Win.bXtraForm

    ''' <summary>
    ''' Chooses the confirm button caption and whether a terminal is created: only UzatvoritBlocek
    ''' creates one, so LenZmenitData never talks to a terminal.
    ''' </summary>
    Public Enum eRezimOkna
        UzatvoritBlocek
        LenZmenitData
    End Enum
    Private RezimOkna As eRezimOkna

    ''' <summary>
    ''' Stays Cancel unless OknoPlatbyKoniec succeeds, so Esc, the cancel button or closing the
    ''' window all end as Cancel when FormClosed copies it into DialogResult.
    ''' </summary>
    Private OknoResult As DialogResult = DialogResult.Cancel
    Private Paragon As tParagon
    ''' <summary>
    ''' Last pair sent to the customer display, used by DisplayAktualizuj to skip repeated identical
    ''' updates; both start at zero.
    ''' </summary>
    Private DisplaySuma1 As Decimal
    Private DisplaySuma2 As Decimal
    ''' <summary>
    ''' Set on the first PlatbyFinalizuj call so cash and change records are never added twice for
    ''' the same form.
    ''' </summary>
    Private UzBoloPlatbyFinalizuj As Boolean
    ''' <summary>
    ''' Declared WithEvents so OnText and OnTlac reach the handlers at the end of the class; stays
    ''' Nothing when no terminal applies.
    ''' </summary>
    Private WithEvents Terminal As iPlatobnyTerminal

    Private ReadOnly Property Fiscal() As FiscalEcoSun
        Get
            Return ADE.SpolocneAppDataEcoSun.Fiscal(False)
        End Get
    End Property

    Private ReadOnly Property ADE() As AplikaciaDataEcosun
        Get
            Return DirectCast(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Private ReadOnly Property AWE As AplikaciaWinEcoSun
        Get
            Return DirectCast(AplikaciaWin, AplikaciaWinEcoSun)
        End Get
    End Property

    ''' <summary>
    ''' Cash amount from the cash spin editor, copied in by its EditValueChanged handler; it becomes
    ''' a payment record only in PlatbyFinalizuj.
    ''' </summary>
    Private _UhradeneHotovost As Decimal
    Public ReadOnly Property UhradeneHotovost() As Decimal
        Get
            Return _UhradeneHotovost
        End Get
    End Property

    ''' <summary>
    ''' Sums only payments whose tender is a card, voucher, coupon or meal ticket; payments with no
    ''' tender or with any other kind are left out, so the cash field and the non-cash records are
    ''' counted separately.
    ''' </summary>
    Public ReadOnly Property UhradeneBezhotovost() As Decimal
        Get
            Dim Vysledok As Decimal

            For Each Platba As tPlatba In Paragon.Platby
                If Platba.Platidlo IsNot Nothing Then
                    Select Case Platba.Platidlo.DruhPlatidla
                        Case eDruhPlatidla.PlatobnaKarta, eDruhPlatidla.Poukazka, eDruhPlatidla.Kupon, eDruhPlatidla.GastroListok
                            Vysledok += Platba.Ciastka
                    End Select
                End If
            Next

            Return Vysledok
        End Get
    End Property

    ''' <summary>
    ''' Number of card payments on the receipt; TerminalovePlatby skips the terminal entirely when
    ''' it is zero.
    ''' </summary>
    Public ReadOnly Property UhradeneKartouPocet() As Integer
        Get
            Dim Pocet As Integer = 0

            For Each Platba As tPlatba In Paragon.Platby
                If Platba.Platidlo IsNot Nothing Then
                    If Platba.Platidlo.DruhPlatidla = eDruhPlatidla.PlatobnaKarta Then
                        Pocet += 1
                    End If
                End If
            Next

            Return Pocet
        End Get
    End Property

    Public ReadOnly Property UhradeneCelkom() As Decimal
        Get
            Return Me.UhradeneHotovost + Me.UhradeneBezhotovost
        End Get
    End Property

    ''' <summary>
    ''' Positive means still owed on a sale, negative means overpaid. Example: total 20, cash 5,
    ''' card 10 gives 20 - 15 = 5 still to pay.
    ''' </summary>
    Public ReadOnly Property ZostavaCelkom() As Decimal
        Get
            Return Me.Paragon.Celkom - Me.UhradeneCelkom
        End Get
    End Property

    ''' <summary>
    ''' Wraps the tab switch in BeginUpdate/EndUpdate so the layout is recalculated once.
    ''' </summary>
    Private Sub PrepniZalozku(ByVal Usko As LayoutControlGroup)
        bLayoutControlHlavne.BeginUpdate()
        TabbedControlGroupSposobUhrady.SelectedTabPage = Usko
        bLayoutControlHlavne.EndUpdate()
    End Sub

    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód za volanie InitializeComponent().

    End Sub

    ''' <summary>
    ''' The receipt and mode are only stored here; grids, editors and the terminal are set up later
    ''' in the Load handler.
    ''' </summary>
    Public Sub New(ByVal pAplikaciaWin As Fw.Win.AplikaciaWin, ByVal pParagon As tParagon, ByVal pRezimOkna As eRezimOkna)

        ' Toto volanie je vyžadované dizajnérom.
        MyBase.New(pAplikaciaWin)

        ' Pridajte akýkoľvek inicializačný kód za volanie InitializeComponent().
        Me.InitializeComponent()

        Me.Paragon = pParagon
        Me.RezimOkna = pRezimOkna
    End Sub

#Region " Funkcnost okna "

    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        Fw.Win.SpolFun.DebugPrint("Platby ESC")

        ' Marks the key as handled so ProcessCmdKey clears the message before passing it on.
        VyprazdnitBuffer = True

        OknoPlatbyZrusit()
    End Sub

    Private Sub BoloStlaceneEnter(ByRef VyprazdnitBuffer As Boolean)
        Fw.Win.SpolFun.DebugPrint("Platby Enter")

        VyprazdnitBuffer = True

        ' Validating the active cash editor commits its text, so the EditValueChanged handler
        ' updates the cash field and the button state before the check below.
        If bSpinEditHotovost.IsEditorActive Then
            bSpinEditHotovost.DoValidate()
        End If

        If bSimpleButtonUhradit.Enabled Then
            ' When the confirm button itself has focus, this key press is left to the button, so
            ' the payment is not finished by this path too.
            If bLayoutControlHlavne.ActiveControl IsNot bSimpleButtonUhradit Then
                OknoPlatbyKoniec()
            End If
        End If
    End Sub

    Private Sub BoloStlaceneDelete(ByRef VyprazdnitBuffer As Boolean)
        Fw.Win.SpolFun.DebugPrint("Platby Delete")

        ' Delete removes a non-cash payment only while its grid has focus; elsewhere the key is
        ' not marked handled and keeps its normal editing meaning.
        If bGridViewBezhotovost.IsFocusedView Then
            VyprazdnitBuffer = True

            BezhotovostVymazat()
        End If
    End Sub

    Private Sub BoloStlaceneSpace(ByRef VyprazdnitBuffer As Boolean)
        Fw.Win.SpolFun.DebugPrint("Platby Space")

        ' Space toggles between the cash and non-cash tabs and moves focus to the other tab's
        ' editor; outside those two editors the key stays unhandled.
        If bSpinEditHotovost.IsEditorActive Then
            VyprazdnitBuffer = True
            PrepniZalozku(LayoutControlGroupBezhotovost)
            bSpinEditBezhotovost.Focus()

        ElseIf bSpinEditBezhotovost.IsEditorActive Then
            VyprazdnitBuffer = True
            PrepniZalozku(LayoutControlGroupHotovost)
            bSpinEditHotovost.Focus()

        Else
        End If
    End Sub

    Private Sub BoloStlaceneFx(ByRef VyprazdnitBuffer As Boolean, ByVal Fx As Integer)
        Fw.Win.SpolFun.DebugPrint("Platby F" & Fx)

        VyprazdnitBuffer = True

        ' F1 to F4 add a non-cash tender only from the non-cash editor and only when the card
        ' button is enabled, which DesignAktualizuj ties to the amount having the receipt's sign,
        ' so shortcuts cannot add a zero or wrongly signed payment.
        If bSpinEditBezhotovost.IsEditorActive Then
            If cmdPlatobnaKarta.Enabled Then
                Dim Suma As Decimal = bSpinEditBezhotovost.EditValue

                Select Case Fx
                    Case 1
                        BezhotovostPridat(eDruhPlatidla.PlatobnaKarta, Suma)

                    Case 2
                        BezhotovostPridat(eDruhPlatidla.GastroListok, Suma)

                    Case 3
                        BezhotovostPridat(eDruhPlatidla.Poukazka, Suma)

                    Case 4
                        BezhotovostPridat(eDruhPlatidla.Kupon, Suma)

                    Case Else

                End Select
            End If
        End If

    End Sub

#End Region

    Private Sub OknoPlatbyKoniec()
        ' Card payments go to the terminal first; if any fails, nothing is finalized and the form
        ' stays open for another try.
        If TerminalovePlatby() Then

            PlatbyFinalizuj()

            Me.OknoResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub OknoPlatbyZrusit()
        Me.Close()
    End Sub

    Private Sub HotovostPridat(ByVal Suma As Decimal, ByVal Druh As tPlatba.eDruhPlatby)
        Dim Platba As tPlatba
        Dim Platidlo As tDruhPlatidla

        ' If no cash tender is defined the user is only warned and the payment is still added with
        ' no tender, so the Uhradene sums will not count it.
        Platidlo = Me.Fiscal.VratPlatidloHotovost(CType(Me.Paragon, XpoEcoSun).Uow)
        If Platidlo Is Nothing Then
            Info.Vystraha("V číselníku druhov platieb musí byť definovaný jeden druh HOTOVOSŤ!")
        End If

        Platba = New tPlatba(CType(Me.Paragon, XpoEcoSun).Uow)
        Platba.Datum = Now
        Platba.Ciastka = CType(Suma, Decimal)
        Platba.Platidlo = Platidlo
        ' Normalna marks an amount the user entered, Vydavok the change computed by
        ' PlatbyFinalizuj.
        Platba.DruhPlatby = Druh

        Me.Paragon.Platby.Add(Platba)
    End Sub

    Private Sub BezhotovostPridat(ByVal Druh As eDruhPlatidla, ByVal Ciastka As Decimal)
        Dim Platba As tPlatba
        Dim Collection As XPCollectionSun(Of tDruhPlatidla)
        Dim Platidlo As tDruhPlatidla = Nothing
        Dim Pozn As String = String.Empty

        ' Gastro, coupon and voucher tenders are refused unless Obvofen is set.
        If Not ADE.SpolocneAppDataEcoSun.Obvofen Then
            ' Meal tickets, coupons and vouchers are refused unless the shared Obvofen setting is
            ' on; cards are not affected by this check.
            If Druh = eDruhPlatidla.GastroListok Or Druh = eDruhPlatidla.Kupon Or Druh = eDruhPlatidla.Poukazka Then
                Info.Vystraha("Tento druh platidla nie je povolený!")
                Exit Sub
            End If
        End If

        ' musí byť zadané číslo terminálu viď číselník-fišk.pokl-nastavenia-terminálové číslo
        If Druh = eDruhPlatidla.PlatobnaKarta Then
            If Fiscal.FiskalPokladna.TerminalCislo.IsEmpty() Then
                Info.Vystraha("V číselníkoch, vo fiškálnej pokladni nie je zadané číslo platobného terminálu, platba kartou nie je povolená!" & vbCrLf _
                              & " Modul SHOP -> V ľavom menu ""Číselníky"" -> Fiškálne pokladne -> Vyplniť kolónku číslo terminálu (zvyčajne ""1"")" & vbCrLf _
                              & "Následne reštartujte Ecosun")
                Exit Sub
            End If
        End If

        ' Looks up every tender of the requested kind in the receipt's unit of work. Exactly one
        ' is used directly; none or several open a chooser dialog.
        Collection = New XPCollectionSun(Of tDruhPlatidla)(CType(Me.Paragon, XpoEcoSun).Uow, CriteriaOperator.Parse("DruhPlatidla = ?", Druh))
        If Collection.Count = 1 Then
            Platidlo = Collection(0)
        Else
            Using Form As New ShopPredajKVydaniuVyberPlatidla(Me.AWE, Druh)
                Form.ShowDialog()
                If Form.uPanelGridPlatidlo.VybranyObject IsNot Nothing Then
                    ' The chosen object is reloaded by its Oid through the receipt's unit of work
                    ' so the payment refers to an object of the same session as the receipt.
                    Platidlo = CType(CType(Me.Paragon, XpoEcoSun).Uow, UnitOfWorkSun).FindObjectByOid(Of tDruhPlatidla)(Form.uPanelGridPlatidlo.VybranyObject.Oid, False)
                End If
            End Using
        End If

        ' Cancelling the chooser, or a chooser with no selection, adds nothing.
        If Platidlo Is Nothing Then
            Exit Sub
        End If


        If Platidlo.ZadatOznacenie Then
            ' Tenders marked ZadatOznacenie ask for a label; cancelling the prompt stores an empty
            ' label instead of aborting the payment.
            If Not Info.ZadajText("Označenie platby", "Označenie", Pozn, "", False) Then
                Pozn = String.Empty
            End If
        End If

        Platba = New tPlatba(CType(Me.Paragon, XpoEcoSun).Uow)
        Platba.Datum = Now
        Platba.Ciastka = CType(Ciastka, Decimal)
        Platba.Platidlo = Platidlo
        Platba.Oznacenie = Pozn

        Me.Paragon.Platby.Add(Platba)
        ' Moves the grid to the new last row, then refreshes totals and returns focus to the
        ' amount editor for the next entry.
        bGridViewBezhotovost.MoveLast()
        Me.DesignAktualizuj()
        bSpinEditBezhotovost.Focus()
    End Sub

    Private Sub BezhotovostVymazat()
        Dim Platba As tPlatba
        Dim Nazov As String = String.Empty

        ' Takes the focused row of the non-cash grid; with no row focused the method does nothing.
        Platba = CType(bGridControlBezhotovost.FocusedView.GetRow(CType(bGridControlBezhotovost.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), tPlatba)
        If Platba Is Nothing Then
            Exit Sub
        End If
        If Platba.Platidlo IsNot Nothing Then
            Select Case Platba.Platidlo.DruhPlatidla
                Case eDruhPlatidla.PlatobnaKarta
                    Nazov = "kartou"

                Case eDruhPlatidla.GastroListok
                    Nazov = "gastro lístkom"

                Case eDruhPlatidla.Poukazka
                    Nazov = "poukážkou"

                Case eDruhPlatidla.Kupon
                    Nazov = "kupónom"

                Case Else
            End Select
        End If

        ' Asks for confirmation showing the tender kind and amount; an unknown kind leaves the
        ' word blank.
        If Info.Yn("Vymazať platbu " & Nazov & " (suma: " & Platba.Ciastka.ToString("C2") & ")?") Then
            Me.Paragon.Platby.Remove(Platba)
            Me.DesignAktualizuj()
            bSpinEditBezhotovost.Focus()
        End If
    End Sub

    Private Sub PlatbyFinalizuj()
        If Me.UzBoloPlatbyFinalizuj Then
            Exit Sub
        End If
        Me.UzBoloPlatbyFinalizuj = True

        ' Nothing entered at all is treated as the whole total paid in cash. Otherwise only the
        ' cash amount and the change are recorded, in the receipt's sign.
        If Me.UhradeneHotovost = 0 And Me.UhradeneBezhotovost = 0 Then
            ' Používatel nezadal žiadne úhrady, povedzme že uhrádza celú FA v hotovosti
            ' - Hodnota tPladba.DruhPlatby je 0, lebo Ide o pôvodné vstupné vstupné zadanie hodnôt 
            HotovostPridat(Me.Paragon.Celkom, tPlatba.eDruhPlatby.Normalna)
        Else
            ' Refund example: total -20, cash -25 entered. A Normalna record of -25 is added, then
            ' paid -25 < -20 adds Vydavok of -20 - (-25) = 5.
            If Me.Paragon.Celkom < 0 Then
                If Me.UhradeneHotovost < 0 Then
                    ' UhradeneHotovost () bola v tomto momente zadana uzivatelom ako vstupna hodnota, druh platby je 0
                    HotovostPridat(Me.UhradeneHotovost, tPlatba.eDruhPlatby.Normalna)
                End If
                If Me.UhradeneCelkom < Me.Paragon.Celkom Then
                    ' Hodnota tPladba.DruhPlatby je 1 lebo zostatok po uhrade vypočítava aplikácia
                    HotovostPridat(Me.Paragon.Celkom - Me.UhradeneCelkom, tPlatba.eDruhPlatby.Vydavok)
                End If
            Else
                ' Sale example: total 17.50, cash 20, no card. A Normalna record of 20 is added,
                ' then paid 20 > 17.50 adds Vydavok of 17.50 - 20 = -2.50. Both comparisons use
                ' the cash field, not the newly added records.
                If Me.UhradeneHotovost > 0 Then
                    HotovostPridat(Me.UhradeneHotovost, tPlatba.eDruhPlatby.Normalna)
                End If
                If Me.UhradeneCelkom > Me.Paragon.Celkom Then
                    ' druh platby = 1 (zostatok uhrady)
                    HotovostPridat(Me.Paragon.Celkom - Me.UhradeneCelkom, tPlatba.eDruhPlatby.Vydavok)
                End If
            End If
        End If
    End Sub

    Private Sub DesignAktualizuj()
        bLayoutControlHlavne.BeginUpdate()

        ' Karta is the amount waiting in the non-cash editor, not a recorded payment; a non-zero
        ' value blocks confirming until it is added or cleared.
        Dim Hotovost As Decimal = bSpinEditHotovost.EditValue
        Dim Karta As Decimal = bSpinEditBezhotovost.EditValue

        LayoutControlGroupHotovost.Text = "Hotovostná platba (" & Me.UhradeneHotovost.ToString("C2") & ")"
        LayoutControlGroupBezhotovost.Text = "Bezhotovostné platby (" & Me.UhradeneBezhotovost.ToString("C2") & ")"

        ' Both branches share one rule: while money remains in the receipt's sign, confirming is
        ' allowed only when nothing has been paid yet (PlatbyFinalizuj then books it all as cash),
        ' and tender buttons are enabled only for an amount of the same sign.
        If Me.Paragon.Celkom < 0 Then
            ' Vystavujeme dobropis, povedzme že záporný blok (vrátenie peňazí)
            If Me.ZostavaCelkom < 0 Then
                ' príklad: - 20 €, zaplatené - 5 €, zostáva - 15 €, 
                ' Na kladný zostatok (DOPLATIŤ) nie je možné finalizovať
                ' Kód transakcie pri platbe kartou 02 (KREDIT)
                Me.bSimpleButtonUhradit.Enabled = (Me.UhradeneCelkom = 0 And Karta = 0)
                ' Vypis zaostatku na danu uhradu
                Me.txtZostava.EditValue = Me.ZostavaCelkom
                Me.txtZostava.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.Red
                ' Hocico sa da zadat a usporadat si rucne kolko chce do hotovosti a ostatne karta poukazka kupon atd
                Me.bSpinEditBezhotovost.ReadOnly = False
                Me.cmdPlatobnaKarta.Enabled = (Karta < 0)
                Me.cmdGastroListok.Enabled = (Karta < 0)
                Me.cmdPoukazka.Enabled = (Karta < 0)
                Me.cmdKupon.Enabled = (Karta < 0)

                ' The display's second value is negative while money remains and positive for
                ' change, e.g. total 20 with 5 left gives (20, -5).
                Me.DisplayAktualizuj(Me.Paragon.Celkom, Math.Abs(Me.ZostavaCelkom) * -1)
            Else
                ' ZostavaCelkom = 0 Alebo kladna (DOPLATIT), to sa technicky nemoze stat
                ' ak bol uz doplateny tak by posledna vymazana polozka bola doplatok stykom sumy
                Me.bSimpleButtonUhradit.Enabled = (Karta = 0)

                Me.txtZostava.EditValue = Me.ZostavaCelkom
                Me.txtZostava.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.Green
                ' Fully paid or overpaid: non-cash entry is locked because there is nothing left
                ' to cover.
                Me.bSpinEditBezhotovost.ReadOnly = True
                Me.cmdPlatobnaKarta.Enabled = False
                Me.cmdGastroListok.Enabled = False
                Me.cmdPoukazka.Enabled = False
                Me.cmdKupon.Enabled = False

                '-- Vynulovanie po zaplateni ak je Zostavacelkom >= 0
                Me.bSpinEditBezhotovost.EditValue = 0

                Me.DisplayAktualizuj(Me.Paragon.Celkom, Math.Abs(Me.ZostavaCelkom))
            End If
        Else
            ' Vystavujeme faktúru, povedzme že kladný blok (prijali sme peniaze)
            If Me.ZostavaCelkom > 0 Then
                ' Sale with money still owed: confirming is possible only before any payment, and
                ' only sale-signed amounts may be added as tenders.
                Me.bSimpleButtonUhradit.Enabled = (Me.UhradeneCelkom = 0 And Karta = 0)

                Me.txtZostava.EditValue = Me.ZostavaCelkom
                Me.txtZostava.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.Red
                Me.bSpinEditBezhotovost.ReadOnly = False
                Me.cmdPlatobnaKarta.Enabled = (Karta > 0)
                Me.cmdGastroListok.Enabled = (Karta > 0)
                Me.cmdPoukazka.Enabled = (Karta > 0)
                Me.cmdKupon.Enabled = (Karta > 0)

                Me.DisplayAktualizuj(Me.Paragon.Celkom, Math.Abs(Me.ZostavaCelkom) * -1)
            Else
                Me.bSimpleButtonUhradit.Enabled = (Karta = 0)

                Me.txtZostava.EditValue = Me.ZostavaCelkom
                Me.txtZostava.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.Green
                Me.bSpinEditBezhotovost.ReadOnly = True
                Me.cmdPlatobnaKarta.Enabled = False
                Me.cmdGastroListok.Enabled = False
                Me.cmdPoukazka.Enabled = False
                Me.cmdKupon.Enabled = False

                '-- Vynulovanie po zaplateni ak je Zostavacelkom <= 0
                Me.bSpinEditBezhotovost.EditValue = 0

                ' Overpaid sale, e.g. total 17.50 with cash 20: remaining is -2.50 and the display
                ' gets (17.50, 2.50) as change.
                Me.DisplayAktualizuj(Me.Paragon.Celkom, Math.Abs(Me.ZostavaCelkom))
            End If
        End If

        bLayoutControlHlavne.EndUpdate()
    End Sub

    Private Sub DisplayAktualizuj(ByVal Suma1 As Decimal, ByVal Suma2 As Decimal)
        ' Skips the fiscal display call when nothing changed; since the cache starts at zero, a
        ' first call with (0, 0) is also skipped.
        If Me.DisplaySuma1 = Suma1 And Me.DisplaySuma2 = Suma2 Then
            ' Všetko je rovnaké, nemusíme upravovať display (optimalizácia)
            Exit Sub
        End If

        Me.Fiscal.DisplaySumaCelkom(Suma1, Suma2)
        Me.DisplaySuma1 = Suma1
        Me.DisplaySuma2 = Suma2
    End Sub

    Private Sub DesignInicializacia()
        ' režim
        Select Case Me.RezimOkna
            Case eRezimOkna.UzatvoritBlocek
                Me.bSimpleButtonUhradit.Text = "Uzatvoriť a vytlačiť"

            Case eRezimOkna.LenZmenitData
                Me.bSimpleButtonUhradit.Text = "Uložiť"
        End Select

        ' bSpinEditHotovost a bSpinEditBezhotovost
        If Me.Paragon.Celkom >= 0 Then
            Me.bSpinEditHotovost.Properties.MinValue = 0
            Me.bSpinEditBezhotovost.Properties.MinValue = 0
        Else
            Me.bSpinEditHotovost.Properties.MinValue = -999999.99D
            Me.bSpinEditBezhotovost.Properties.MinValue = -999999.99D
        End If
    End Sub

    Private Sub DataInicializacia()
        ' Binding the grid to the receipt's own Platby means adding or removing a payment shows up
        ' in the grid directly.
        Me.bGridControlBezhotovost.DataSource = Me.Paragon.Platby
    End Sub

    Private Sub ShopPredajKVydaniu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: the grid is bound and editor limits set before DesignAktualizuj reads the
        ' editors, and the terminal is created last.
        Me.txtUhradit.EditValue = Me.Paragon.Celkom

        Me.DataInicializacia()
        Me.DesignInicializacia()
        Me.DesignAktualizuj()
        Me.TerminalInicializacia()

        Me.bSpinEditHotovost.Focus()
    End Sub

    Private Sub ShopPredajKVydaniu_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Zatvárame okno
        Me.TerminalKoniec()
        Me.DialogResult = Me.OknoResult
    End Sub

    Private Sub ShopPredajKVydaniu_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ' Drops references to the receipt and terminal once the form is disposed.
        Me.Paragon = Nothing
        Me.Terminal = Nothing
    End Sub

    ''' <summary>
    ''' Each key handler reports through VyprazdnitBuffer whether it consumed the key; keys not
    ''' listed fall through unchanged.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False

        Select Case keyData
            Case Keys.Escape
                Me.BoloStlaceneEsc(VyprazdnitBuffer)

            Case Keys.Enter, Keys.Return
                Me.BoloStlaceneEnter(VyprazdnitBuffer)

            Case Keys.Delete
                Me.BoloStlaceneDelete(VyprazdnitBuffer)

            Case Keys.Space
                Me.BoloStlaceneSpace(VyprazdnitBuffer)

            Case Keys.F1
                Me.BoloStlaceneFx(VyprazdnitBuffer, 1)

            Case Keys.F2
                Me.BoloStlaceneFx(VyprazdnitBuffer, 2)

            Case Keys.F3
                Me.BoloStlaceneFx(VyprazdnitBuffer, 3)

            Case Keys.F4
                Me.BoloStlaceneFx(VyprazdnitBuffer, 4)

            Case Else
                ' Zvyseni udalost....
        End Select

        ' A consumed key is replaced by an empty message before the base call, so controls do not
        ' also act on it.
        If VyprazdnitBuffer Then
            ' Udalost bola spracovana, nic viac sa neda robit, vyprazdnim "stisk klavesy" z bufferu eventu....
            msg = New System.Windows.Forms.Message
        End If

        ' Spracovanie so zvysenim udalosti
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub txtUhradene_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSpinEditHotovost.EditValueChanged
        ' Keeps the cash field in step with the editor; everything else reads the field, not the
        ' editor.
        Me._UhradeneHotovost = bSpinEditHotovost.EditValue
        Me.DesignAktualizuj()
    End Sub

    Private Sub bSpinEditBezhotovost_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSpinEditBezhotovost.EditValueChanged
        Me.DesignAktualizuj()
    End Sub

    ''' <summary>
    ''' Entering the non-cash editor prefills the amount still owed in the receipt's sign, e.g.
    ''' total 20 and cash 15 gives 5; overpaid or settled receipts leave it untouched.
    ''' </summary>
    Private Sub bSpinEditBezhotovost_GotFocus(sender As Object, e As EventArgs) Handles bSpinEditBezhotovost.GotFocus
        If Me.Paragon.Celkom >= 0 Then
            ' Vystavujeme faktúru, povedzme že kladný blok (prijali sme peniaze)
            If Me.ZostavaCelkom > 0 Then
                bSpinEditBezhotovost.EditValue = Me.ZostavaCelkom
            End If
        Else
            ' Vystavujeme dobropis, povedzme že záporný blok (vrátenie peňazí)
            If Me.ZostavaCelkom < 0 Then
                bSpinEditBezhotovost.EditValue = Me.ZostavaCelkom
            End If
        End If
    End Sub

    ''' <summary>
    ''' Coin-panel clicks add to the cash amount on a sale and subtract on a refund, so repeated
    ''' clicks always move it away from zero in the receipt's sign.
    ''' </summary>
    Private Sub ShopMincovka_ClickNaEuro(ByVal Kolko As Decimal) Handles ShopMincovka.ClickNaEuro
        If Me.Paragon.Celkom >= 0 Then
            ' Vystavujeme faktúru, povedzme že kladný blok (prijali sme peniaze)
            bSpinEditHotovost.EditValue = CDec(bSpinEditHotovost.EditValue) + Kolko
        Else
            ' Vystavujeme dobropis, povedzme že záporný blok (vrátenie peňazí)
            bSpinEditHotovost.EditValue = CDec(bSpinEditHotovost.EditValue) - Kolko
        End If

        Me.DesignAktualizuj()
        bSpinEditHotovost.Focus()
    End Sub

    Private Sub bSimpleButtonUhradit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSimpleButtonUhradit.Click
        Me.OknoPlatbyKoniec()
    End Sub

    Private Sub bSimpleButtonZrusit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSimpleButtonZrusit.Click
        Me.OknoPlatbyZrusit()
    End Sub

    Private Sub cmdPlatobnaKarta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlatobnaKarta.Click
        Me.BezhotovostPridat(eDruhPlatidla.PlatobnaKarta, bSpinEditBezhotovost.EditValue)
    End Sub

    Private Sub cmdGastroListok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGastroListok.Click
        Me.BezhotovostPridat(eDruhPlatidla.GastroListok, bSpinEditBezhotovost.EditValue)
    End Sub

    Private Sub cmdPoukazka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPoukazka.Click
        Me.BezhotovostPridat(eDruhPlatidla.Poukazka, bSpinEditBezhotovost.EditValue)
    End Sub

    Private Sub cmdKupon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKupon.Click
        Me.BezhotovostPridat(eDruhPlatidla.Kupon, bSpinEditBezhotovost.EditValue)
    End Sub

    Private Sub TabbedControlGroupSposobUhrady_Click(sender As Object, e As EventArgs) Handles TabbedControlGroupSposobUhrady.Click
        ' Clicking a tab moves focus to that tab's amount editor, chosen by the tab page name.
        Select Case CType(Me.TabbedControlGroupSposobUhrady, TabbedGroup).SelectedTabPageName
            Case "LayoutControlGroupHotovost"
                bSpinEditHotovost.Focus()
            Case "LayoutControlGroupBezhotovost"
                bSpinEditBezhotovost.Focus()
        End Select
    End Sub

#Region " Terminál "

    Private Sub TerminalInicializacia()
        Dim Opis As String = String.Empty

        ' A terminal is created only when closing a receipt; the type and, for AXA, its LAN
        ' server, port and identifiers come from the shop computer settings.
        If Me.RezimOkna = eRezimOkna.UzatvoritBlocek Then
            Select Case Me.ADE.Nastavenia.PocitacShop.TerminalTyp
                Case FiscalEcoSun.eTypTerminal.AXA
                    Me.Terminal = New PlatobnyTerminalAXA(Me.ADE, Me.ADE.Nastavenia.PocitacShop.TerminalAxaLanServer, Me.ADE.Nastavenia.PocitacShop.TerminalAxaLanPort, Me.ADE.Nastavenia.PocitacShop.TerminalAxaAplikaciaID, Me.ADE.Nastavenia.PocitacShop.TerminalAxaPosID, Me.ADE.Nastavenia.PocitacShop.TerminalAxaDebug)
                Case FiscalEcoSun.eTypTerminal.SonetECR2
                    Me.Terminal = New PlatobnyTerminalSonet(Me.ADE)
                Case Else
                    Me.Terminal = Nothing
            End Select
        End If

        If Me.Terminal IsNot Nothing Then
            ' A failed initialization is reported but the terminal object is kept and will still
            ' be used for card payments.
            If Not Me.Terminal.Inicializacia(Opis) Then
                Info.Zakaz("Platobný terminál, inicializácia neúspešná!", "Chyba: """ & Opis & """.")
            End If

            ' For the SonetECR2 type a failed Test drops the terminal, after which card payments
            ' are recorded without any terminal communication.
            If Me.ADE.Nastavenia.PocitacShop.TerminalTyp = FiscalEcoSun.eTypTerminal.SonetECR2 Then
                If Not Me.Terminal.Test() Then
                    Me.Terminal = Nothing
                End If
            End If
        End If
    End Sub

    Private Sub TerminalKoniec()
        If Me.Terminal IsNot Nothing Then
            Me.Terminal.Destroy()
        End If
    End Sub

    ''' <summary>
    ''' Returns True without any terminal work when there is no terminal or no card payment;
    ''' otherwise True only if every card payment succeeded on the terminal.
    ''' </summary>
    Private Function TerminalovePlatby() As Boolean
        Dim Zaplatil As String
        Dim ZaplatilOpis As String
        Dim Vysledok As Boolean
        Dim VysledokVsetkych As Boolean = True
        Dim TerminalTransID As String = String.Empty
        Dim VysledokTerminalu As (Boolean, String)


        ' Stlačí sa uzatvoriť blok, overíme či sa musí robiť manipulácia s platobným terminálom (platba kartou?), spotrebiteľovi oznámime, prevedieme úhradu
        If Me.Terminal Is Nothing Then
            ' Platby nezadavame s terminalu, hocico zadane ide mimo terminal (neritmicke) - hotovost, karta, atd.
            Return True
        End If

        If Me.UhradeneKartouPocet = 0 Then
            ' Plobky kartou sme nezadali, ide sa asi zaplatit bez nasho platobneho terminalu - hotovost, karta mimo nasho terminal, atd.
            Return True
        End If

        ' The form is disabled and a progress list shown on top while the terminal works; DoEvents
        ' lets the list paint before the first terminal call, and the print buffer is reset so a
        ' failure prints only this run's lines.
        Me.Enabled = False
        Info.ListInicializacia("Platobný terminál", "Prebieha komunikácia s terminálom", True, Integer.MinValue, Integer.MaxValue)
        Info.OknoList.ShowInTaskbar = True
        Info.OknoList.TopMost = True
        Info.ListShow(False)
        Application.DoEvents()
        Me.Terminal.TlacovyBufferReset()

        For Each Platba As tPlatba In Me.Paragon.Platby
            If Platba.Platidlo IsNot Nothing Then
                If Platba.Platidlo.DruhPlatidla = eDruhPlatidla.PlatobnaKarta Then
                    Zaplatil = String.Empty
                    ZaplatilOpis = String.Empty

                    ' Positive card amounts are charged, negative ones are refunded with their
                    ' absolute value, e.g. -12.40 becomes a refund of 12.40.
                    If Platba.Ciastka >= 0 Then
                        ' Kladna hodnota ak dodavame naregistraciu hodnotu tovaru alebo sluzby = to sa cely blok zaplati
                        VysledokTerminalu = Me.Terminal.Platba(Platba.Ciastka, Zaplatil, ZaplatilOpis)

                        ' A returned transaction id is stored on the receipt even if the call
                        ' reports failure; a later card payment overwrites it.
                        If VysledokTerminalu.Item2.IsNotEmpty Then Me.Paragon.TerminalIdTransakcie = VysledokTerminalu.Item2
                        Vysledok = VysledokTerminalu.Item1
                    Else
                        ' Zaporna hodnota ak dodavame naregistraciu vydanie tovaru alebo poskytnutie služby = to sa cely blok zaplati
                        VysledokTerminalu = Me.Terminal.Vratenie(Math.Abs(Platba.Ciastka), Zaplatil, ZaplatilOpis)

                        If VysledokTerminalu.Item2.IsNotEmpty Then Me.Paragon.TerminalIdTransakcie = VysledokTerminalu.Item2
                        Vysledok = VysledokTerminalu.Item1
                    End If

                    If Vysledok Then
                        ' On success the terminal texts are kept on the receipt; on failure the
                        ' terminal's print buffer is printed directly and the loop still goes on
                        ' with the remaining card payments.
                        Me.Paragon.TerminalNaplnTlac(Zaplatil, ZaplatilOpis)
                    Else
                        For Each TlacovyRiadok As String In Me.Terminal.TlacovyBuffer
                            Me.Fiscal.PriamaTlac(TlacovyRiadok)
                        Next

                        VysledokVsetkych = False
                    End If
                End If
            End If
        Next

        ' On full success the progress list just closes; on any failure it stays open as a dialog
        ' with an error line.
        If VysledokVsetkych Then
            Info.ListKoniec()
        Else
            Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, "Operácia neúspešná!", String.Empty)
            Info.ListShowDialog(False)

            ' After a failure with a recorded transaction id the receipt's unit of work is
            ' committed, so the id is saved even though the form stays open.
            If Me.Paragon.TerminalIdTransakcie.IsNotEmpty Then
                CType(Me.Paragon.Uow, UnitOfWorkSun).CommitChanges()
            End If
        End If

        Me.Enabled = True

        Return VysledokVsetkych
    End Function

    ''' <summary>
    ''' Terminal messages are appended to the open progress list.
    ''' </summary>
    Private Sub Terminal_OnText(ByVal pText As String) Handles Terminal.OnText
        Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, pText, String.Empty)
    End Sub

    ''' <summary>
    ''' Print requests from the terminal are logged in the progress list and printed straight away
    ''' on the fiscal printer.
    ''' </summary>
    Private Sub Terminal_OnTlac(ByVal pText As String) Handles Terminal.OnTlac
        Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, "Tlač", String.Empty)

        Me.Fiscal.PriamaTlac(pText)
    End Sub

#End Region


End Class
End Namespace
