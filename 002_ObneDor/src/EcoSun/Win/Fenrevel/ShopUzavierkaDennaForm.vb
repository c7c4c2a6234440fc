' A dialog that runs a daily closing, held by a ShopUzavierkaDenna object, and shows its progress
' in four status rows, one per phase. On load it fills summary labels from the fiscal printer's
' daily totals and resets every row to an empty state with its caption. The continue button calls
' UzavierkaPokracovat, which reports each phase through the Priebeh event. The handler redraws the
' matching row and shows its detail button on error or warning. The returned result then decides
' which buttons stay enabled and what the cancel button says.
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel
    Public Class ShopUzavierkaDennaForm

        ''' <summary>
        ''' Declared WithEvents so its Priebeh event reaches DU_Priebeh; only the three-argument
        ''' constructor assigns it.
        ''' </summary>
        Private WithEvents DU As ShopUzavierkaDenna

        Public Sub New()
            InitializeComponent()
        End Sub

        Public Sub New(pAplikaciaWin As AplikaciaWin, pDU As ShopUzavierkaDenna, pParentForm As Form)
            MyBase.New(pAplikaciaWin)
            InitializeComponent()
            DU = pDU
            ' The icon is taken from pParentForm, so that argument must not be Nothing.
            Icon = pParentForm.Icon
        End Sub

        ''' <summary>
        ''' Read from the shared application data on every access, so each use sees the current
        ''' shared fiscal object.
        ''' </summary>
        Private ReadOnly Property Fiscal As FiscalEcoSun
            Get
                Return AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Fiscal
            End Get
        End Property

        ''' <summary>
        ''' Zabezpečí update stavu prechodu
        ''' </summary>
        Private Sub Riadok(Faza As ShopUzavierkaDenna.eSpustenieFaza, Stav As ShopUzavierkaDenna.ePriebehStav)
            Riadok(Faza, Stav, String.Empty)
        End Sub

        ''' <summary>
        ''' Zabezpečí update stavu prechodu
        ''' </summary>
        Private Sub Riadok(Faza As ShopUzavierkaDenna.eSpustenieFaza, Stav As ShopUzavierkaDenna.ePriebehStav, Text As String)
            ' Both locals stay Nothing unless Faza is one of the four handled phases, so any other
            ' phase fails at the first use below.
            Dim lEmptySpaceItem As EmptySpaceItem = Nothing
            Dim lLayoutControlItem As LayoutControlItem = Nothing

            ' All four detail buttons are hidden first, so at most one is visible at a time. A
            ' warning row's button disappears as soon as any phase reports again.
            LayoutControlItemRiadok1.ContentVisible = False
            LayoutControlItemRiadok2.ContentVisible = False
            LayoutControlItemRiadok3.ContentVisible = False
            LayoutControlItemRiadok4.ContentVisible = False
            Select Case Faza
                Case ShopUzavierkaDenna.eSpustenieFaza.KontrolaFiscal
                    lEmptySpaceItem = EmptySpaceItemRiadok1
                    lLayoutControlItem = LayoutControlItemRiadok1
                Case ShopUzavierkaDenna.eSpustenieFaza.KontrolaData
                    lEmptySpaceItem = EmptySpaceItemRiadok2
                    lLayoutControlItem = LayoutControlItemRiadok2
                Case ShopUzavierkaDenna.eSpustenieFaza.UzatvorenieFiscal
                    lEmptySpaceItem = EmptySpaceItemRiadok3
                    lLayoutControlItem = LayoutControlItemRiadok3
                Case ShopUzavierkaDenna.eSpustenieFaza.UzatvorenieData
                    lEmptySpaceItem = EmptySpaceItemRiadok4
                    lLayoutControlItem = LayoutControlItemRiadok4
            End Select
            ' An empty Text keeps the caption set at load, so the two-argument overload used by
            ' DU_Priebeh changes only the icon.
            If Not Text.IsEmpty Then lEmptySpaceItem.Text = Text
            lEmptySpaceItem.Image = VratObrazok(Stav)
            ' The detail button shows only for Chyba or Varovanie; for OK, Aktualny or Prazdny it
            ' stays hidden.
            lLayoutControlItem.ContentVisible = Stav = ShopUzavierkaDenna.ePriebehStav.Chyba Or Stav = ShopUzavierkaDenna.ePriebehStav.Varovanie
            ' Progress arrives while UzavierkaPokracovat runs inside the click handler, so pending
            ' messages are processed here to get the row repainted before the closing continues.
            Application.DoEvents()
        End Sub

        ''' <summary>
        ''' Vráti obrázok zodpovedajúci stavu
        ''' </summary>
        Private Function VratObrazok(Stav As ShopUzavierkaDenna.ePriebehStav) As Image
            ' Prazdny and any state not matched below get the empty image.
            VratObrazok = Obrazky.Images("Prazdny")
            Select Case Stav
                Case ShopUzavierkaDenna.ePriebehStav.Aktualny : VratObrazok = Obrazky.Images("Aktualny")
                Case ShopUzavierkaDenna.ePriebehStav.OK : VratObrazok = Obrazky.Images("OK")
                Case ShopUzavierkaDenna.ePriebehStav.Chyba : VratObrazok = Obrazky.Images("Error")
                Case ShopUzavierkaDenna.ePriebehStav.Varovanie : VratObrazok = Obrazky.Images("Warning")
            End Select
        End Function

        ''' <summary>
        ''' Inicializácia designu
        ''' </summary>
        Private Sub InicializaciaDesign()
            bLayoutControlMain.BeginUpdate()
            ' Totals are filled only when the printer reports OK; otherwise the labels keep their
            ' designer text.
            If Fiscal.OK Then
                Dim lDatumCasObchodnyDen As Date = Fiscal.DatumCasObchodnyDenVrat
                If Not lDatumCasObchodnyDen.IsEmpty Then lblInfo1.Text = lDatumCasObchodnyDen.ToShortDateString
                Select Case Fiscal.TypFiscal
                    Case FiscalEcoSun.eTypFiscal.FlexyCasPapier16_2,
                     FiscalEcoSun.eTypFiscal.SFD_FP02HC
                        lblInfo22.Text = "Denný obrat / úhrady faktúr:"
                    Case Else
                        lblInfo22.Text = "Denný predaj / úhrady faktúr:"
                End Select
                ' For this model the totals are replaced by a placeholder, and the caption above
                ' already reads as turnover.
                If Fiscal.TypFiscal = FiscalEcoSun.eTypFiscal.SFD_FP02HC Then
                    lblInfo2.Text = "[Tento model pokladne tieto údaje neposkytuje]"
                    lblInfo3.Text = "[Tento model pokladne tieto údaje neposkytuje]"
                    lblInfo4.Text = "[Tento model pokladne tieto údaje neposkytuje]"
                Else
                    lblInfo2.Text = $"{Fiscal.TotalZaDenPredaj:C} / {Fiscal.TotalZaDenUhradaFaktury:C}"
                    lblInfo3.Text = $"{Fiscal.TotalZaDenVklad:C} / {Fiscal.TotalZaDenVyber:C}"
                    ' Transaction counts: for example 12 sales plus 3 invoice payments, with 1
                    ' deposit and 2 withdrawals, shows "15 / 3".
                    lblInfo4.Text = $"{Fiscal.TotalZaDenPocetPredaj + Fiscal.TotalZaDenPocetUhradaFaktury} / {Fiscal.TotalZaDenPocetVklad + Fiscal.TotalZaDenPocetVyber}"
                End If
            End If
            ' Each row gets its caption and the empty state before any phase runs, which also
            ' hides all detail buttons.
            Riadok(ShopUzavierkaDenna.eSpustenieFaza.KontrolaFiscal, ShopUzavierkaDenna.ePriebehStav.Prazdny, $"Kontrola fiškálnej tlačiarne: {Fiscal.Nazov}")
            Riadok(ShopUzavierkaDenna.eSpustenieFaza.KontrolaData, ShopUzavierkaDenna.ePriebehStav.Prazdny, "Kontrola dát a denného predaja")
            Riadok(ShopUzavierkaDenna.eSpustenieFaza.UzatvorenieFiscal, ShopUzavierkaDenna.ePriebehStav.Prazdny, "Vytlačenie dennej uzávierky")
            Riadok(ShopUzavierkaDenna.eSpustenieFaza.UzatvorenieData, ShopUzavierkaDenna.ePriebehStav.Prazdny, "Uzatvorenie dát")
            bLayoutControlMain.EndUpdate()
            ' Applied after EndUpdate, so the layout saved as default already contains the
            ' captions and labels set above.
            bLayoutControlMain.SetDefaultLayout()
        End Sub

        Private Sub ShopUzavierkaDennaForm_Load(sender As Object, e As EventArgs) Handles Me.Load
            If Systemove.IsDesignMode Then Exit Sub
            InicializaciaDesign()
        End Sub

        Private Sub ShopUzavierkaDennaForm_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
            ' Both buttons are enabled at start and after a warning; only then is confirmation
            ' asked. After OK or an error the continue button stays disabled, so the form closes
            ' without a prompt.
            If cmdPokracovat.Enabled AndAlso cmdZrusit.Enabled Then If Not Fw.Win.Info.Yn("Denná uzávierka nie je dokončená!", "Skutočne prerušiť?") Then e.Cancel = True
        End Sub

        Private Sub cmdRiadok1_Click(sender As Object, e As EventArgs) Handles cmdRiadok1.Click
            ' Rows one to three open the same detail view; row four opens the data-saving detail.
            DU.UzavierkaZobrazitDetail()
        End Sub

        Private Sub cmdRiadok2_Click(sender As Object, e As EventArgs) Handles cmdRiadok2.Click
            DU.UzavierkaZobrazitDetail()
        End Sub

        Private Sub cmdRiadok3_Click(sender As Object, e As EventArgs) Handles cmdRiadok3.Click
            DU.UzavierkaZobrazitDetail()
        End Sub

        Private Sub cmdRiadok4_Click(sender As Object, e As EventArgs) Handles cmdRiadok4.Click
            DU.UzavierkaZobrazitDetailUlozenieData()
        End Sub

        Private Sub cmdPokracovat_Click(sender As Object, e As EventArgs) Handles cmdPokracovat.Click
            ' Both buttons are disabled because the DoEvents calls during the run would otherwise
            ' let the user restart the closing or close the form midway.
            cmdPokracovat.Enabled = False
            cmdZrusit.Enabled = False
            ' OK leaves only a Close button, an error only Cancel, and a warning allows continuing
            ' again or cancelling.
            Select Case DU.UzavierkaPokracovat
                Case ShopUzavierkaDenna.eVysledokFaza.OK
                    cmdZrusit.Enabled = True
                    cmdZrusit.Text = "Zatvoriť"
                Case ShopUzavierkaDenna.eVysledokFaza.Chyba
                    cmdZrusit.Enabled = True
                    cmdZrusit.Text = "Zrušiť"
                Case ShopUzavierkaDenna.eVysledokFaza.Varovanie
                    cmdPokracovat.Enabled = True
                    cmdZrusit.Enabled = True
                    cmdZrusit.Text = "Zrušiť"
            End Select
        End Sub

        Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
            Close()
        End Sub

        Private Sub DU_Priebeh(Faza As ShopUzavierkaDenna.eSpustenieFaza, Stav As ShopUzavierkaDenna.ePriebehStav) Handles DU.Priebeh
            Riadok(Faza, Stav)
        End Sub
    End Class
End Namespace
