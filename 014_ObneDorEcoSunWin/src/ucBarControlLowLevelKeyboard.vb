' A user control that shows a scannable code with a caption and reports activation through the
' Scan event. Inicializacia must be called to register the code with the LowLevelKeyboard and
' subscribe to its scanner events. A matching button scan on the active form, a click on the
' barcode, or the end of an optional countdown each go through Blik, which shows BlikFarba for 100
' ms and then raises Scan. Disposal unregisters the code and stops the countdown timer.
Imports ObneDor.Fw.Base


Public Class ucBarControlLowLevelKeyboard
    Private LLK As LowLevelKeyboard
    Private AutoClickOdpocet As Integer
    Private WithEvents AutoClickCasovac As Timer
    Public Event Scan(sender As ucBarControlLowLevelKeyboard)
    Private _QrCode As String
    Private _Text As String
    Private _BlikFarba As Color
    Private _PocetRiadkovPopisu As Integer = 1
    Private _VelkostPopisu As Single
    Public Property Objekt As Object

    ''' <summary>
    ''' Pocet riadkov popisu: minimálne 1 riadok.
    ''' </summary>
    <ComponentModel.DefaultValue(1)>
    Public Property PocetRiadkovPopisu As Integer
        Get
            Return _PocetRiadkovPopisu
        End Get
        Set(value As Integer)
            _PocetRiadkovPopisu = Math.Max(1, value)
            Label.Appearance.TextOptions.WordWrap = If(_PocetRiadkovPopisu > 1, DevExpress.Utils.WordWrap.Wrap, DevExpress.Utils.WordWrap.NoWrap)
            Label.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
            ' Height is fixed only after VelkostPopisu has been set; for example, a font height of
            ' 16 with 2 lines gives 36 pixels.
            If _VelkostPopisu > 0F Then Label.Height = Label.Appearance.Font.Height * _PocetRiadkovPopisu + 4
            Me.PerformLayout()
        End Set
    End Property

    ''' <summary>
    ''' Velkost popisu.
    ''' </summary>
    ''' <value>
    ''' Ak nie je nastavená, veľkosť popisu sa prispôsobuje okna.
    ''' </value>
    <ComponentModel.DefaultValue(0F)>
    Public Property VelkostPopisu As Single
        Get
            Return _VelkostPopisu
        End Get
        Set(value As Single)
            ' Zero or negative sizes are ignored, so the caption keeps sizing to the control.
            If value <= 0F Then Return
            _VelkostPopisu = value
            Label.Appearance.Font = New Font(Label.Font.FontFamily, value, FontStyle.Regular)
            Label.Appearance.Options.UseFont = True
            Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
            Label.Height = Label.Appearance.Font.Height * _PocetRiadkovPopisu + 4
            Label.Dock = DockStyle.Bottom
            Me.PerformLayout()
        End Set
    End Property

    Public Property QrCode As String
        Get
            Return _QrCode
        End Get
        Set(value As String)
            _QrCode = value
            BarCode.Text = _QrCode
        End Set
    End Property

    ''' <summary>
    ''' The optional argument only changes the displayed label: setting Text(3) = "OK" shows "OK
    ''' (3)", while the getter still returns "OK".
    ''' </summary>
    Public Property Text(Optional pOdpocet As Integer = 0) As String
        Get
            Return _Text
        End Get
        Set(value As String)
            _Text = value
            Label.Text = _Text & If(pOdpocet > 0, String.Format(" ({0})", pOdpocet), String.Empty)
        End Set
    End Property

    Public Property BlikFarba As Color
        Get
            Return _BlikFarba
        End Get
        Set(value As Color)
            _BlikFarba = value
            Me.Appearance.BackColor = _BlikFarba
            ' The color is stored but not shown; Blik turns UseBackColor on only for the length of
            ' the flash.
            Me.Appearance.Options.UseBackColor = False
        End Set
    End Property

    Protected Overrides Sub OnLayout(e As LayoutEventArgs)
        MyBase.OnLayout(e)

        If _VelkostPopisu > 0F AndAlso Label IsNot Nothing AndAlso BarCode IsNot Nothing Then
            BarCode.Anchor = (AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right)

            ' In fixed caption mode, the barcode fills the area above the label with 12-pixel side
            ' margins. For example, a width of 200 and a label top of 100 give bounds (12, 4, 176,
            ' 92), and Math.Max keeps both sizes at least 1.
            BarCode.SetBounds(12, 4, Math.Max(1, ClientSize.Width - 24), Math.Max(1, Label.Top - 8))
        End If
    End Sub

    Private Sub ucBarControlLowLevelKeyboard_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        LLK?.TlacitkoVymazat(QrCode)
        If AutoClickCasovac IsNot Nothing Then
            AutoClickCasovac.Stop()
            AutoClickCasovac.Dispose()
        End If
    End Sub

    Public Sub Inicializacia(pLLK As LowLevelKeyboard, pText As String, Optional pQrKod As String = "", Optional pAutoClick As Integer = 0)
        ' Without an explicit code, a random one prefixed with btn is generated so the control can
        ' still be registered.
        If pQrKod.IsEmpty Then pQrKod = String.Format("btn{0}", Retazce.VratNahodneCisla(5))
        Inicializacia_Core(pLLK, pText, pQrKod, pAutoClick)
    End Sub

    Private Sub Inicializacia_Core(pLLK As LowLevelKeyboard, pText As String, pQrKod As String, pAutoClick As Integer)
        LLK = pLLK
        Text() = pText
        QrCode = pQrKod
        BlikFarba = Color.Green ' Celkom im to sekne, zelena farba.
        AutoClickOdpocet = pAutoClick

        If LLK IsNot Nothing Then
            LLK.TlacitkoPridat(QrCode)
            ' The handler compares against the captured pQrKod, ignoring case, so a later change
            ' to QrCode does not change what it matches.
            AddHandler LLK.Skener, Sub(qr As String, typ As LowLevelKeyboard.eTypQr, zariadenie As String)
                                       If typ = LowLevelKeyboard.eTypQr.Tlacitko Then
                                           If qr.Equals(pQrKod, StringComparison.OrdinalIgnoreCase) Then
                                               ' Only the control whose form is the keyboard's
                                               ' active window reacts, so the same code on a form
                                               ' in the background is ignored.
                                               If Me.FindForm().Equals(LLK.AktivneOkno) Then
                                                   Blik()
                                               End If
                                           End If
                                       End If
                                   End Sub
        End If
        If AutoClickOdpocet > 0 Then
            Text(AutoClickOdpocet) = Text()
            ' Assigning the WithEvents field attaches AutoClickCasovac_Tick. Example: pAutoClick 3
            ' shows "(3)", then "(2)", then "(1)", and on the third tick Blik runs.
            AutoClickCasovac = New Timer() With {.Interval = 1000}
            AutoClickCasovac.Start()
        End If
    End Sub

    Private Sub BarCode_Click(sender As Object, e As EventArgs) Handles BarCode.Click
        Blik()
    End Sub

    Private Sub Blik()
        Me.Appearance.BackColor = BlikFarba
        Me.Appearance.Options.UseBackColor = True
        ' Each flash uses its own one-shot timer that disposes itself, so Scan is raised about 100
        ' ms after the flash starts.
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick, Sub(s, e)
                                   timer.Stop()
                                   timer.Dispose()
                                   Me.Appearance.Options.UseBackColor = False
                                   RaiseEvent Scan(Me)
                               End Sub
        timer.Start()
    End Sub

    Private Sub AutoClickCasovac_Tick(sender As Object, e As EventArgs) Handles AutoClickCasovac.Tick
        AutoClickOdpocet -= 1
        If AutoClickOdpocet > 0 Then
            Text(AutoClickOdpocet) = Text()
        Else
            AutoClickCasovac.Stop()
            Blik()
        End If
    End Sub

End Class
