' Shows a maximised payment window with several panels for one payment: a ready QR bitmap, a QR
' code generated from a payment link, an HTML block, and the same link opened in an embedded
' browser. The caller passes a payment object, a receipt and two callbacks. On load the form fires
' each show-button once while a first-load flag is set, so every handler prepares its panel and
' button; later clicks use the same handlers to fill the panels. Two other buttons run the
' callbacks and leave their outcome in public result properties for the caller to read once the
' form closes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public Class OknoQrKodPlatby
    Inherits bXtraForm


    Private Property Paragon As tParagon
    Private ReadOnly Property QrKodPlatby As ClsQrKodPlatby
    ''' <summary>
    ''' Callback run by the verify button; Item1 is read as success and the whole tuple is kept as
    ''' the result. It may be Nothing, which the click handler reports instead of calling it.
    ''' </summary>
    Private ReadOnly Property FuncOvereniePrijatiaPlatby As Func(Of (Boolean, String))
    Private ReadOnly Property FuncPotvrdenieONerealizovanejPlatbe As Func(Of (Boolean, String))
    ''' <summary>
    ''' True from construction until Load has fired every show-button once; the show handlers use it
    ''' to choose between set-up and display.
    ''' </summary>
    Private _prvotneNacitanieFormulara As Boolean

    ''' <summary>
    ''' Written only by the verify button: Nothing before any attempt or when no callback exists,
    ''' otherwise the latest callback result, failed ones included.
    ''' </summary>
    Public ReadOnly Property VysledokBoloPrijatiePlatbyOverene As (Boolean, String)
    ''' <summary>
    ''' Written only when the cancellation callback succeeds, so it stays Nothing after a failed
    ''' attempt, unlike the verify result.
    ''' </summary>
    Public ReadOnly Property VysledokBoloPrijatiePlatbyZrusene As (Boolean, String)

    Public Sub New(pAplikaciaWin As AplikaciaWin, pParagon As tParagon, pQrKodPlatby As ClsQrKodPlatby, pFuncOvereniePrijatiaPlatby As Func(Of (Boolean, String)), pFuncPotvrdenieONerealizovanejPlatbe As Func(Of (Boolean, String)))
        MyBase.New(pAplikaciaWin)
        _prvotneNacitanieFormulara = True

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If (pQrKodPlatby Is Nothing) Then Throw New ArgumentException("Okno QR kódov pre platbu - parameter QR kódov platby je prázdny")
        ' The read-only properties are filled through their backing fields. The callbacks are not
        ' checked here; a Nothing callback is handled only when its button is clicked.
        Me.Paragon = pParagon
        Me._QrKodPlatby = pQrKodPlatby
        Me._FuncOvereniePrijatiaPlatby = pFuncOvereniePrijatiaPlatby
        Me._FuncPotvrdenieONerealizovanejPlatbe = pFuncPotvrdenieONerealizovanejPlatbe
    End Sub

    Private Sub OknoQrKodPlatby_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The message label takes layout space only when the payment object carries a non-empty
        ' message.
        If QrKodPlatby.Sprava.IsEmpty Then
            Me.labelPodQrKodmi.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            Me.labelPodQrKodmi.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.labelPodQrKodmi.Text = QrKodPlatby.Sprava
        End If


        ' Buttons 2–5 start enabled. Their set-up branches then keep or disable them according to
        ' the available data.
        btnZobrazQrKod2.Enabled = True
        btnZobrazQrKod3.Enabled = True
        btnZobrazQrKod4.Enabled = True
        btnZobrazQrKod5.Enabled = True
        ' While the first-load flag is still True, these simulated clicks run only the set-up
        ' branch of each handler: panel 1 is filled at once, and the other panels are hidden.
        btnZobrazQrKod1.PerformClick()
        btnZobrazQrKod2.PerformClick()
        btnZobrazQrKod3.PerformClick()
        btnZobrazQrKod4.PerformClick()
        btnZobrazQrKod5.PerformClick()
        ' From here on, clicks go to the display branches.
        _prvotneNacitanieFormulara = False

        Me.WindowState = FormWindowState.Maximized

    End Sub


    ''' <summary>
    ''' Renders text as a square QR image. For example, the default size of 300 gives a 300×300
    ''' bitmap drawn from an off-screen barcode control of the same size.
    ''' </summary>
    Public Function VytvorQrKodZTextu(pText As String, Optional pVelkost As Integer = 300) As System.Drawing.Bitmap

        ' Empty content is rejected before any control is created.
        If pText.IsEmpty Then Throw New ArgumentException("Obsah QR kódu nie je zadaný")

        Dim generer As New DevExpress.XtraPrinting.BarCode.QRCodeGenerator
        generer.CompactionMode = DevExpress.XtraPrinting.BarCode.QRCodeCompactionMode.Byte
        ' Byte compaction encodes the text as raw bytes, and level H gives the highest error
        ' correction the generator offers.
        generer.ErrorCorrectionLevel = DevExpress.XtraPrinting.BarCode.QRCodeErrorCorrectionLevel.H

        Dim bcControl As New BarCodeControl
        bcControl.Symbology = generer

        ' AutoModule lets the control size the modules to fit the given width and height, and
        ' ShowText keeps the plain text from being printed under the code.
        bcControl.AutoModule = True
        bcControl.ShowText = False

        bcControl.Text = pText.Trim
        bcControl.Width = pVelkost
        bcControl.Height = pVelkost

        ' The control is never shown; it is drawn straight into a new bitmap of the requested
        ' size, which the caller then owns.
        Dim bitmap As New System.Drawing.Bitmap(pVelkost, pVelkost)
        bcControl.DrawToBitmap(bitmap, New System.Drawing.Rectangle(0, 0, pVelkost, pVelkost))

        Return bitmap
    End Function

    Private Sub GridBezTypu_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub OknoQrKodPlatby_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

    End Sub

    Private Sub btnOveritPrijatiePlatby_Click(sender As Object, e As EventArgs) Handles btnOveritPrijatiePlatby.Click
        ' Cleared first, so a missing callback leaves Nothing rather than an earlier result.
        _VysledokBoloPrijatiePlatbyOverene = Nothing

        If FuncOvereniePrijatiaPlatby Is Nothing Then
            Info.Zakaz("Error - neexistuje funkcia overenia")
        Else


            Dim vysledok = FuncOvereniePrijatiaPlatby.Invoke()
            ' Stored before the success test, so the caller also sees a failed verification.
            _VysledokBoloPrijatiePlatbyOverene = vysledok
            If vysledok.Item1 Then
                Me.btnOveritPrijatiePlatby.SetImageGrant()
                ' The form closes only on success; on failure it stays open with a deny image so
                ' the user can retry.
                Me.Close()
            Else
                Me.btnOveritPrijatiePlatby.SetImageDeny()
            End If
        End If

    End Sub

    Private Sub btnPotvrdenieONerealizovanejPlatbe_Click(sender As Object, e As EventArgs) Handles btnPotvrdenieONerealizovanejPlatbe.Click
        ' Cleared first; it is set again below only on success.
        _VysledokBoloPrijatiePlatbyZrusene = Nothing

        If FuncPotvrdenieONerealizovanejPlatbe Is Nothing Then
            Info.Zakaz("Error - neexistuje funkcia tlače potvrdenia")
        Else


            Dim vysledok = FuncPotvrdenieONerealizovanejPlatbe.Invoke()
            If vysledok.Item1 Then
                _VysledokBoloPrijatiePlatbyZrusene = vysledok
                ' On success, every payment is removed from the caller's receipt object before the
                ' form closes.
                Me.Paragon.Platby.RemoveAll()
                Me.btnPotvrdenieONerealizovanejPlatbe.SetImageGrant()
                Me.Close()
            Else
                Me.btnPotvrdenieONerealizovanejPlatbe.SetImageDeny()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The tuple holds (ready bitmap, text to encode, title). Both the bitmap and the text empty
    ''' hides the title and picture; for example (Nothing, link, "QR kód platby") shows a 300 px
    ''' code generated from the link.
    ''' </summary>
    Private Sub nastavQrKodEdit(nadpis As SimpleLabelItem, lay As bLayoutControlItem, edit As bPictureEdit, qrKod As (System.Drawing.Bitmap, String, String))
        AplikaciaWin.WaitCursorStart()

        If qrKod.Item1 Is Nothing AndAlso qrKod.Item2.IsEmpty Then
            nadpis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lay.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            nadpis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lay.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ' An empty title falls back to the generic "QR kód".
            nadpis.Text = If(qrKod.Item3.IsEmpty, "QR kód", qrKod.Item3)

            ' A ready bitmap takes precedence; the text is encoded only when no bitmap is given.
            If qrKod.Item1 Is Nothing Then
                edit.Image = VytvorQrKodZTextu(qrKod.Item2, 300)
            Else
                edit.Image = qrKod.Item1
            End If
        End If

        AplikaciaWin.WaitCursorEnd()
    End Sub
    Private Sub btnZobrazQrKod1_Click(sender As Object, e As EventArgs) Handles btnZobrazQrKod1.Click

        ' Acts only during load: it shows the payment's own bitmap or hides the panel, then
        ' disables the button, so later clicks do nothing.
        If _prvotneNacitanieFormulara Then
            If QrKodPlatby.QrKod Is Nothing Then
                nastavQrKodEdit(Me.labelNadpisQrKod1, Me.layQrKod1, Me.BPictureEditQrKod1, (Nothing, String.Empty, String.Empty))
            Else
                nastavQrKodEdit(Me.labelNadpisQrKod1, Me.layQrKod1, Me.BPictureEditQrKod1, (QrKodPlatby.QrKod, String.Empty, "QR kód platby"))
            End If
            Me.btnZobrazQrKod1.Enabled = False
        End If
    End Sub

    Private Sub btnZobrazQrKod2_Click(sender As Object, e As EventArgs) Handles btnZobrazQrKod2.Click
        If _prvotneNacitanieFormulara Then
            ' The button stays usable only when a payment link exists.
            If QrKodPlatby.PayMeLink.IsEmpty Then
                Me.btnZobrazQrKod2.Enabled = False
            Else
                Me.btnZobrazQrKod2.Enabled = True
            End If
            ' An all-empty tuple hides this panel until the user asks for it.
            nastavQrKodEdit(Me.labelNadpisQrKod2, Me.layQrKod2, Me.BPictureEditQrKod2, (Nothing, String.Empty, String.Empty))
        Else
            If QrKodPlatby.PayMeLink.IsEmpty Then
                Me.btnZobrazQrKod2.SetImageDeny()
            Else
                ' The link text itself is encoded as a new QR image.
                nastavQrKodEdit(Me.labelNadpisQrKod2, Me.layQrKod2, Me.BPictureEditQrKod2, (Nothing, QrKodPlatby.PayMeLink, "QR kód platby"))
                Me.btnZobrazQrKod2.SetImageGrant()
            End If

        End If
    End Sub

    Private Sub btnZobrazQrKod3_Click(sender As Object, e As EventArgs) Handles btnZobrazQrKod3.Click
        If _prvotneNacitanieFormulara Then
            ' During load this button is always disabled and its panel hidden.
            Me.btnZobrazQrKod3.Enabled = False

            nastavQrKodEdit(Me.labelNadpisQrKod3, Me.layQrKod3, Me.BPictureEditQrKod3, (Nothing, String.Empty, String.Empty))
        Else
            Me.btnZobrazQrKod4.SetImageDeny()
        End If

    End Sub
    Private Sub btnZobrazQrKod4_Click(sender As Object, e As EventArgs) Handles btnZobrazQrKod4.Click

        If _prvotneNacitanieFormulara Then
            ' The button is enabled only when HTML content exists. The label and editor stay
            ' hidden until a later click.
            If QrKodPlatby.Html.IsEmpty Then
                Me.btnZobrazQrKod4.Enabled = False
            Else
                Me.btnZobrazQrKod4.Enabled = True
            End If
            Me.labelNadpisQrKod4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.layRichTextEditControlQrKod4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            ' A later click shows the HTML in the rich editor, or hides the panel and marks the
            ' button denied when no HTML exists.
            AplikaciaWin.WaitCursorStart()
            If QrKodPlatby.Html.IsEmpty Then
                Me.labelNadpisQrKod4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.layRichTextEditControlQrKod4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.btnZobrazQrKod4.SetImageDeny()

            Else
                Me.labelNadpisQrKod4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.layRichTextEditControlQrKod4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.labelNadpisQrKod4.Text = "QR kód platby"
                Me.BRichEditControlQrKod4.HtmlText = QrKodPlatby.Html
                Me.btnZobrazQrKod4.SetImageGrant()
            End If

            AplikaciaWin.WaitCursorEnd()
        End If

    End Sub

    Private Sub btnZobrazQrKod5_Click(sender As Object, e As EventArgs) Handles btnZobrazQrKod5.Click
        If _prvotneNacitanieFormulara Then
            ' The browser button depends on the same payment link as button 2, and the browser
            ' stays hidden until it is clicked.
            If QrKodPlatby.PayMeLink.IsEmpty Then
                Me.btnZobrazQrKod5.Enabled = False
            Else
                Me.btnZobrazQrKod5.Enabled = True
            End If

            Me.layBrowser.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            AplikaciaWin.WaitCursorStart()
            If QrKodPlatby.PayMeLink.IsEmpty Then
                Me.layBrowser.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Me.btnZobrazQrKod5.Enabled = False
                Me.btnZobrazQrKod5.SetImageDeny()
            Else
                Me.layBrowser.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                ' The embedded browser opens the payment link itself rather than a QR image of it.
                Me.BWebBrowser1.Navigate(QrKodPlatby.PayMeLink)

                Me.btnZobrazQrKod5.SetImageGrant()
            End If

            AplikaciaWin.WaitCursorEnd()
        End If
    End Sub
End Class
