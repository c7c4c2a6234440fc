' Shows three barcode-driven dialog forms that react to scans from a shared LowLevelKeyboard: a
' message box closed by scanning its OK code, a grid of scannable error buttons, and a packaging
' picker that reuses the error form with its own button layout. Every scannable button is a
' ucBarControlLowLevelKeyboard holding the chosen object in Objekt. Its Scan handler copies that
' object into the form's read-only result property, sets DialogResult and closes the form. In
' BjSkenovanieChyby, Load runs DesignInicializacia, which places and maximizes the window and then
' calls the overridable VytvorTlacitka. Because of that order, the subclass must set its fields
' and VelkePopisy in its constructor, before Load fires.
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace SelneRix.Win.Fenrevel
    Public Class BjSkenovanieMsgBoxOznam
#Region "Declaration"
        ''' <summary>
        ''' Assigned only by the three-argument constructor, so it stays Nothing when the designer
        ''' constructor is used.
        ''' </summary>
        Private ReadOnly LLK As LowLevelKeyboard
        ''' <summary>
        ''' Reads and writes the OK control directly, so it works before Load because
        ''' InitializeComponent has already created ucLKKOK.
        ''' </summary>
        Public Property VelkostPopisov As Single
            Get
                Return Me.ucLKKOK.VelkostPopisu
            End Get
            Set(ByVal value As Single)
                Me.ucLKKOK.VelkostPopisu = value
            End Set
        End Property
#End Region

#Region "Initialize And Design"
        Public Sub New()
            MyBase.New()

            'This call is required by the designer.
            Me.InitializeComponent()

            'Add any initialization after the InitializeComponent() call.

        End Sub

        Public Sub New(ByVal pLLK As LowLevelKeyboard, ByVal pNadpis As String, ByVal pText As String)
            MyBase.New()

            'This call is required by the designer.
            Me.InitializeComponent()

            'Add any initialization after the InitializeComponent() call.
            Me.LLK = pLLK
            Me.Text = pNadpis
            Me.SimpleLabelItemText.Text = pText
        End Sub

        ''' <summary>
        ''' The design-mode check keeps the keyboard hookup from running inside the designer.
        ''' </summary>
        Private Sub BjSkenovanieMsgBoxOznam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            If Systemove.IsDesignMode Then Exit Sub

            ucLKKOK.Inicializacia(Me.LLK, "OK", "", 20)
            ucLKKOK.BlikFarba = Color.Blue
        End Sub
#End Region

#Region "Events"
        ''' <summary>
        ''' Any scan of the OK code closes the box without setting DialogResult.
        ''' </summary>
        Private Sub ucLKKOK_Scan(sender As ucBarControlLowLevelKeyboard) Handles ucLKKOK.Scan
            Me.Close()
        End Sub
#End Region
    End Class

    Public Class BjSkenovanieChyby
#Region "Declaration"
        ' Konstanty
        Private Const TlacitkoSirka As Integer = 120
        Private Const TlacitkoVyska As Integer = 132
        ''' <summary>
        ''' The layout reserves room for PocetStlpcov + 1 button widths, so five columns leave a
        ''' margin that is split into gaps.
        ''' </summary>
        Private Const PocetStlpcov As Integer = 5

        ' Z parametrov
        Private ReadOnly Pracovisko As tBjPracovisko
        Protected ReadOnly LLK As LowLevelKeyboard
        Private ReadOnly Chyby As List(Of tBjChyba)

        ' Vlastne
        Private ReadOnly Property AWE As AplikaciaWinSelneRix
        Private ReadOnly Property ADE As AplikaciaDataSelnerix
            Get
                Return Me.AWE.AplikaciaDataSelneRix
            End Get
        End Property
        Public ReadOnly Property Chyba As tBjChyba
        Public Property VelkePopisy As Boolean
#End Region

#Region "Initialize And Design"
        Public Sub New() 'For designer
            MyBase.New()

            'This call is required by the designer.
            Me.InitializeComponent()

            'Add any initialization after the InitializeComponent() call.
        End Sub

        Public Sub New(ByVal pAWE As AplikaciaWinSelneRix, ByVal pLLK As LowLevelKeyboard, ByVal pPracovisko As tBjPracovisko, ByVal pChyby As List(Of tBjChyba))
            MyBase.New()

            'This call is required by the designer.
            Me.InitializeComponent()

            'Add any initialization after the InitializeComponent() call.
            Me._AWE = pAWE
            Me.LLK = pLLK
            Me.Pracovisko = pPracovisko
            Me.Chyby = pChyby
        End Sub

        Protected Overridable Sub VytvorTlacitka(ByVal pChyby As List(Of tBjChyba))
            ' With large labels the width is a sixth of the client width, capped at 260 and
            ' floored at 120. For example, 1920 gives 1920\6 = 320, so 260, while 600 gives 100,
            ' so 120.
            Dim Sirka As Integer = If(Me.VelkePopisy, Math.Max(BjSkenovanieChyby.TlacitkoSirka, Math.Min(260, Me.ClientSize.Width \ (BjSkenovanieChyby.PocetStlpcov + 1))), BjSkenovanieChyby.TlacitkoSirka)
            Dim Vyska As Integer = If(Me.VelkePopisy, 194, BjSkenovanieChyby.TlacitkoVyska)

            ' Uses floating division before rounding up: 7 errors give ceiling(1.4) = 2 rows, and
            ' an empty list gives 0 rows.
            Dim PocetTlacitkPoRiadkoch As Integer = Convert.ToInt32(Math.Ceiling(pChyby.Count / BjSkenovanieChyby.PocetStlpcov))
            ' Leftover space after the reserved widths and heights. It can be negative on a small
            ' window, which makes the gaps negative so buttons overlap.
            Dim OkrajSirka As Integer = Me.ClientSize.Width - (BjSkenovanieChyby.PocetStlpcov + 1) * Sirka
            Dim OkrajVyska As Integer = Me.ClientSize.Height - (PocetTlacitkPoRiadkoch + 1) * Vyska

            ' Example: width 1920 and Sirka 260 leave 1920 - 1560 = 360, split into 6 gaps of 60.
            Dim MedzerniSirka As Integer = OkrajSirka \ (BjSkenovanieChyby.PocetStlpcov + 1)
            Dim MedzerniVyska As Integer = OkrajVyska \ (PocetTlacitkPoRiadkoch + 1)

            ' With large labels the gaps never drop below 8 pixels, even when the window is too
            ' small.
            If Me.VelkePopisy Then
                MedzerniSirka = Math.Max(8, MedzerniSirka)
                MedzerniVyska = Math.Max(8, MedzerniVyska)
            End If

            ' The first button starts one gap plus a quarter of a button in from the edge.
            Dim Left As Integer = MedzerniSirka + Sirka \ 4
            Dim Top As Integer = MedzerniVyska + Vyska \ 4

            For i As Integer = 0 To pChyby.Count - 1
                Dim ucLKKTlacitko As New ucBarControlLowLevelKeyboard

                ' Index i goes to column i Mod 5 and row i \ 5, so i = 7 lands in column 2, row 1.
                ucLKKTlacitko.Location = New Point(Left + (i Mod BjSkenovanieChyby.PocetStlpcov) * (Sirka + MedzerniSirka), Top + (i \ BjSkenovanieChyby.PocetStlpcov) * (Vyska + MedzerniVyska))
                ucLKKTlacitko.Size = New Size(Sirka, Vyska)
                ucLKKTlacitko.Objekt = pChyby(i)
                ucLKKTlacitko.Inicializacia(Me.LLK, pChyby(i).Popis, "", 0)
                ucLKKTlacitko.BlikFarba = Color.Red

                If Me.VelkePopisy Then 'zväčšenie labelu 
                    ' Single throws unless the control has exactly one direct child named "Label".
                    ' The same holds for "BarCode" below.
                    Dim Lab As DevExpress.XtraEditors.LabelControl = DirectCast(ucLKKTlacitko.Controls.Find("Label", False).Single, DevExpress.XtraEditors.LabelControl)
                    Lab.Appearance.Font = New Font(Lab.Font.FontFamily, 24, FontStyle.Bold)
                    Lab.Appearance.Options.UseFont = True
                    Lab.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                    Lab.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
                    Lab.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
                    Lab.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                    ' Puts the label under the 100×100 barcode area, which starts at y = 6 and is
                    ' centered horizontally.
                    Lab.SetBounds(3, 108, Sirka - 6, Vyska - 112)

                    'Bar Code posunutie dole
                    With ucLKKTlacitko.Controls.Find("BarCode", False).Single
                        .Anchor = AnchorStyles.Top
                        .SetBounds((Sirka - 100) \ 2, 6, 100, 100)
                    End With
                End If

                AddHandler ucLKKTlacitko.Scan, Sub(s As ucBarControlLowLevelKeyboard)
                                                   If TypeOf s.Objekt Is tBjChyba Then
                                                       Me._Chyba = s.Objekt
                                                       Me.DialogResult = DialogResult.OK
                                                       Me.Close()
                                                   End If
                                               End Sub
                Me.Controls.Add(ucLKKTlacitko)
            Next i

            If Me.VelkePopisy Then
                Me.ucLKKZrusit.VelkostPopisu = 16
                Me.AutoScroll = True
                ' The scroll area spans all five columns and every row, so the last row can be
                ' scrolled into view.
                Me.AutoScrollMinSize = New Size(Left + BjSkenovanieChyby.PocetStlpcov * (Sirka + MedzerniSirka), Top + PocetTlacitkPoRiadkoch * (Vyska + MedzerniVyska))
            End If
        End Sub

        Private Sub DesignInicializacia()
            ' The title gets the workplace name and code added, and the side is added only when
            ' large labels are off.
            Me.Text = String.Format("{0} - {1} ({2})", Me.Text, Me.Pracovisko.Nazov, Me.Pracovisko.Kod)
            If Not Me.VelkePopisy Then 'pridaje stranu
                Me.Text &= String.Format(" [{0}]", Me.Pracovisko.Strana.GetDescription)
            End If

            ' Preklad na monitor podla strany
            Select Case Me.Pracovisko.Strana
                Case tBjPracovisko.eStrana.Lava
                    Me.Location = Systemove.VratSuradniceMonitorLavy
                Case tBjPracovisko.eStrana.Prava
                    Me.Location = Systemove.VratSuradniceMonitorPravy
            End Select

            ' Aby bolo vidno cele z oboch stran
            Me.WindowState = FormWindowState.Maximized

            ' Runs after maximizing because the whole layout is computed from ClientSize.
            Me.VytvorTlacitka(Me.Chyby)
        End Sub

        Private Sub BjSkenovanieChyby_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            If Systemove.IsDesignMode Then Exit Sub
            ' Buttons are built before the cancel control is initialized. The subclass layout sets
            ' that control's label size.
            Me.DesignInicializacia()

            Me.ucLKKZrusit.Inicializacia(Me.LLK, "Zrušiť", "", 60)
        End Sub
#End Region

#Region "Events"
        ''' <summary>
        ''' Cancel leaves Chyba as Nothing and returns DialogResult.Cancel.
        ''' </summary>
        Private Sub ucLKKZrusit_Scan(ByVal sender As ucBarControlLowLevelKeyboard) Handles ucLKKZrusit.Scan
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End Sub
#End Region
    End Class

    ''' <summary>
    ''' Dedenie z Chýb (preklopenie na grafické tlačidlá)
    ''' </summary>
    ''' <remarks></remarks>
    Public Class BjSkenovanieBalenia
        Inherits BjSkenovanieChyby

#Region "Declaration"
        ' Z parametrov
        Private ReadOnly Balenia As List(Of tMjPV)

        ' Vlastne
        Public ReadOnly Property Balenie As tMjPV
#End Region

#Region "Initialize And Design"
        Public Sub New(ByVal awe As AplikaciaWinSelneRix, ByVal llk As LowLevelKeyboard, ByVal pracovisko As tBjPracovisko, ByVal balenia As List(Of tMjPV))
            ' The base gets an empty error list, and the overridden layout ignores pChyby and uses
            ' Balenia.
            MyBase.New(awe, llk, pracovisko, New List(Of tBjChyba))

            ' Must be set here, before Load, because the override reads Balenia during
            ' DesignInicializacia.
            Me.Balenia = balenia

            Me.Text = "Výber balenia"
            ' Setting this before Load drops the side suffix from the title, which
            ' DesignInicializacia extends to "Výber balenia - name (code)".
            Me.VelkePopisy = True
        End Sub

        Protected Overrides Sub VytvorTlacitka(ByVal pChyby As List(Of tBjChyba))
            ' Columns are the smaller of 4, the package count and width \ 420, but at least 1.
            ' Example: width 1920 with 3 packages gives 3 columns, each 1920\4 = 480 wide.
            Dim Pocet As Integer = Math.Max(1, Math.Min(Math.Min(4, Me.Balenia.Count), Me.ClientSize.Width \ 420))
            Dim ŠírkaStĺpca As Integer = Me.ClientSize.Width \ (Pocet + 1)

            For i As Integer = 0 To Me.Balenia.Count - 1
                Dim ucTlacitko As New ucBarControlLowLevelKeyboard

                ucTlacitko.Objekt = Me.Balenia(i)
                ucTlacitko.Size = New Size(240, 194)
                ' Subtracting half the 240-pixel width centers buttons on multiples of the column
                ' width (480, 960, 1440 in the example). Rows are 280 pixels apart, starting at y
                ' = 80.
                ucTlacitko.Location = New Point((1 + i Mod Pocet) * ŠírkaStĺpca - 120, 80 + (i \ Pocet) * 280)
                ucTlacitko.VelkostPopisu = 24

                With ucTlacitko
                    ' The caption is the piece count that TorteVanVypocet.Balenie computes for the
                    ' package, followed by "pcs".
                    .Inicializacia(Me.LLK, String.Format("{0} pcs", TorteVanVypocet.Balenie(Me.Balenia(i))), "", 0)
                End With

                With DirectCast(ucTlacitko.Controls.Find("Label", False).Single, DevExpress.XtraEditors.LabelControl)
                    .AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
                    .Appearance.Font = New Font(.Font.FontFamily, 24, FontStyle.Bold)
                    .Appearance.Options.UseFont = True
                    .SetBounds(3, 110, 234, 78)
                End With

                With ucTlacitko.Controls.Find("BarCode", False).Single
                    ' Centers the 100-pixel barcode in the 240-pixel button, with the label below
                    ' from y = 110.
                    .SetBounds(70, 6, 100, 100)
                End With

                AddHandler ucTlacitko.Scan, Sub(sender As ucBarControlLowLevelKeyboard)
                                                Me._Balenie = sender.Objekt
                                                Me.DialogResult = DialogResult.OK
                                                Me.Close()
                                            End Sub

                Me.Controls.Add(ucTlacitko)
            Next i

            Me.AutoScroll = True
            ' The scroll height covers every 280-pixel row plus a 100-pixel top margin. Width 0
            ' disables horizontal scrolling.
            Me.AutoScrollMinSize = New Size(0, 100 + CInt(Math.Ceiling(Me.Balenia.Count / Pocet)) * 280)

            Me.ucLKKZrusit.VelkostPopisu = 16
        End Sub
#End Region
    End Class
End Namespace
