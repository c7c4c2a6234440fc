' Settings panel for a FiskalPro fiscal device, whose editors are bound on load to properties of
' NastaveniaShopPocitac, so edits land directly in that settings object. Besides plain editing,
' the user can pick the device folder, find the device's IP by scanning the LAN and filtering by a
' MAC prefix chosen from FiscalTyp, test the connection, and switch the active printer. Both the
' test and the printer switch first open the device through Fiscal.Start, wrapped in an optional
' wait indicator, and report the result by changing the clicked button's image.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Public Class parShopFiskalPro
    Inherits ObneDor.EcoSun.Win._parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' Toto volanie je vyžadované návrhárom.
        Me.InitializeComponent()
        ' Pridajte akýkoľvek inicializačný kód po volaní metódy "InitializeComponent".
    End Sub
    ''' <summary>
    ''' Always returns True: a path of 100 or more characters is not rejected but replaced with the
    ''' default after a warning, e.g. a 120-character path becomes "C:\Fiscal\FiskalPro" and
    ''' validation still passes.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        If NastaveniaShopPocitac.FiskalProCesta.Length >= 100 Then
            Fw.Win.Info.Vystraha(My.Resources.NastaveniaparShopEfoxHDDCestaMozeBytMaximalneNa100Znakov)
            NastaveniaShopPocitac.FiskalProCesta = "C:\Fiscal\FiskalPro"
        End If
        Return True
    End Function
    Public Delegate Sub InvokeDelegateCesta(Cesta As String)
    ''' <summary>
    ''' Target of the deferred call from the folder dialog; EndCurrentEdit pushes the new text into
    ''' FiskalProCesta at once instead of waiting for the editor to lose focus.
    ''' </summary>
    Private Sub AktualizujFormularCesta(Cesta As String)
        Me.BButtonEditCesta.Text = Cesta
        Me.BindingContext(NastaveniaShopPocitac).EndCurrentEdit()
    End Sub
    Private Sub parShopFiskalPro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The True argument turns on formatting, so each editor reads and writes its named
        ' property through type conversion.
        Me.BButtonEditCesta.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "FiskalProCesta", True))
        Me.BTextEditLanServer.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "FiskalProLanServer", True))
        Me.BSpinEditLanPort.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "FiskalProLanPort", True))
        ' Mask "d0" restricts the port to whole digits, while display formatting is left
        ' independent of the mask.
        Me.BSpinEditLanPort.Properties.Mask.EditMask = "d0"
        Me.BSpinEditLanPort.Properties.UseMaskAsDisplayFormat = False
        Me.BSpinEditLCDPortCOM.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "FiskalProLcdPort", True))
        Me.BCheckEditZobrazitWaitKolieskoo.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "FiskalProZobrazovatWaitKolieskoPriKomunikacii", True))

        OznacGlobalnePrvky(Me.BLayoutControlMain)

        ' The printer buttons are enabled only when FiscalTyp is not FiskalProAndroid; for Android
        ' all four are disabled, three of them through their layout items.
        Dim fZakazatTlaciarne As Boolean = Not (NastaveniaShopPocitac.FiscalTyp = FiscalEcoSun.eTypFiscal.FiskalProAndroid)
        Me.BSimpleButtonTlaciarenInterna.Enabled = fZakazatTlaciarne
        Me.BLayoutControlItemTlaciarenEpsonTM20.Enabled = fZakazatTlaciarne
        Me.BLayoutControlItemTlaciarenBixolon.Enabled = fZakazatTlaciarne
        Me.BLayoutControlItemTlaciarenEpsonTM88.Enabled = fZakazatTlaciarne
    End Sub
    ''' <summary>
    ''' Shows an animated image on the clicked button, opens the device and only on success asks it
    ''' to change printer; the final image is Action_Grant only when NastavitAktivnuTlaciaren
    ''' returned True, so a failed connection shows the error text and ends with Action_Deny.
    ''' </summary>
    Private Sub ZmenAktivnuTlaciaren(pTyp As FiscalEcoSun.eTypFiskalProTlaciaren, pTlacitko As Fw.Win.bSimpleButton)
        Dim fUspech As Boolean
        Dim fChybovaShora As String = String.Empty
        Dim fZmenove As Boolean
        pTlacitko.ImageOptions.Image = My.Resources.AnimovanyWait
        ' The wait indicator is started and ended under the same condition so that the start and
        ' end always pair up around Start.
        If (ADE.SpolocneAppDataEcoSun.Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE)) Then Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, FiscalEcoSun.ZobrazovaneWaitATextTextStart, Me.FindForm)
        fUspech = ADE.SpolocneAppDataEcoSun.Fiscal.Start(ADE, True, fChybovaShora)
        If (ADE.SpolocneAppDataEcoSun.Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE)) Then Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextEnd()
        If (fUspech) Then
            fZmenove = ADE.SpolocneAppDataEcoSun.Fiscal.NastavitAktivnuTlaciaren(pTyp)
        Else
            Fw.Win.Info.Vystraha(fChybovaShora)
        End If
        If fZmenove Then
            pTlacitko.Image = My.Resources.Action_Grant
            ' The user is told the device needs a restart for the new printer to take effect.
            Fw.Win.Info.Oznam(My.Resources.NastaveniaparShopFiskalProPoZmeneAktivnejTlaciarneJePotrebnyRestartZariadeniaFiskalPRO)
        Else
            pTlacitko.Image = My.Resources.Action_Deny
        End If
    End Sub

    Private Sub bButtonEditCesta_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditCesta.ButtonClick
        Dim fWin As System.Windows.Forms.FolderBrowserDialog
        fWin = New System.Windows.Forms.FolderBrowserDialog
        fWin.RootFolder = System.Environment.SpecialFolder.MyComputer
        fWin.ShowNewFolderButton = True
        fWin.Description = My.Resources.NastaveniaparShopFiskalProCestaPreFiskalProAdresar
        ' Seeding the dialog with the current text opens it at the configured folder.
        fWin.SelectedPath = Me.BButtonEditCesta.Text
        If fWin.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' The update is queued with BeginInvoke, so it runs after this click handler has
            ' returned rather than inside it.
            Me.BeginInvoke(New InvokeDelegateCesta(AddressOf AktualizujFormularCesta), fWin.SelectedPath)
        End If
    End Sub

    Private Sub btnNajstIP_Click(sender As Object, e As EventArgs) Handles btnNajstIP.Click
        ' The initial value equals the FiskalProTX prefix, so any other FiscalTyp also searches
        ' with it.
        Dim fPrefix As String = "40-C8-1F"
        Select Case NastaveniaShopPocitac.FiscalTyp
            Case FiscalEcoSun.eTypFiscal.FiskalProTX
                fPrefix = "40-C8-1F"
            Case FiscalEcoSun.eTypFiscal.FiskalProAndroid
                fPrefix = "f4-1a-b0"
        End Select

        Fw.Win.AplikaciaWin.WaitCursorStart()
        ' The scan runs on the UI thread, so the form is blocked until it ends; the wait cursor
        ' covers that time.
        Dim fLan = Fw.Base.Systemove.DajIPv4VsetkychZariadeniNaLanAkaScanLAN()
        Dim fVhodne = Fw.Base.Systemove.FiltrujPodlaMacPrefixu(fLan, fPrefix)
        Fw.Win.AplikaciaWin.WaitCursorEnd()

        ' Zero matches is an error and nothing changes; several matches are only listed, one per
        ' line, and nothing is assigned; only a single match is taken.
        If fVhodne.Count = 0 Then
            Fw.Win.Info.Zakaz(String.Format(My.Resources.NastaveniaparShopFiskalProNenasliSaZiadneZariadeniaSHladanymPrefixomMACAdresyPre0, EnumHelper.GetDescription(NastaveniaShopPocitac.FiscalTyp)))
            btnNajstIP.SetImageDeny()
        ElseIf fVhodne.Count = 1 Then
            Dim fIP = fVhodne.First.Item1
            Me.BTextEditLanServer.EditValue = fIP
            ' The IP is written both to the editor and to the settings property, so it is stored
            ' even if the binding never commits.
            NastaveniaShopPocitac.FiskalProLanServer = fIP
            BTextEditLanServer.SpravAnimaciu()
            Fw.Win.Info.Oznam(String.Format(My.Resources.NastaveniaparShopFiskalProPredpokladanaIPPre0PodlaPrefixuMACAdresy, EnumHelper.GetDescription(NastaveniaShopPocitac.FiscalTyp)), fIP)
            btnNajstIP.SetImageGrant()
        Else
            Fw.Win.Info.Vystraha(String.Format(My.Resources.NastaveniaparShopFiskalProNasliSaViacereIPPre0SHladanymPrefixomMACAdresy, EnumHelper.GetDescription(NastaveniaShopPocitac.FiscalTyp)),
                                 String.Join(vbNewLine, fVhodne.Select(Function(x) x.Item1)))
            btnNajstIP.SetImageDeny()
        End If
    End Sub

    ''' <summary>
    ''' Only opens the connection and reports the outcome; on failure the error text filled in by
    ''' Start is shown.
    ''' </summary>
    Private Sub BSimpleButtonTest_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTest.Click
        Dim fUspech As Boolean
        Dim fChybovaShora As String = String.Empty
        If (ADE.SpolocneAppDataEcoSun.Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE)) Then Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, FiscalEcoSun.ZobrazovaneWaitATextTextStart, Me.FindForm)
        fUspech = ADE.SpolocneAppDataEcoSun.Fiscal.Start(ADE, True, fChybovaShora)
        If (ADE.SpolocneAppDataEcoSun.Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE)) Then Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextEnd()
        If (fUspech) Then
            Me.BSimpleButtonTest.Image = My.Resources.Action_Grant
        Else
            Me.BSimpleButtonTest.Image = My.Resources.Action_Deny
            Fw.Win.Info.Vystraha(fChybovaShora)
        End If
    End Sub

    ''' <summary>
    ''' Each printer button passes its own type and itself, so the result image appears on the
    ''' button that was clicked.
    ''' </summary>
    Private Sub BSimpleButtonTlaciarenInterna_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTlaciarenInterna.Click
        ZmenAktivnuTlaciaren(FiscalEcoSun.eTypFiskalProTlaciaren.Interna, Me.BSimpleButtonTlaciarenInterna)
    End Sub

    Private Sub BSimpleButtonTlaciarenEpsonTM20_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTlaciarenEpsonTM20.Click
        ZmenAktivnuTlaciaren(FiscalEcoSun.eTypFiskalProTlaciaren.ExtrernaEpsonTM20, Me.BSimpleButtonTlaciarenEpsonTM20)
    End Sub

    Private Sub BSimpleButtonTlaciarenBixolon_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTlaciarenBixolon.Click
        ZmenAktivnuTlaciaren(FiscalEcoSun.eTypFiskalProTlaciaren.ExtrernaBixolon, Me.BSimpleButtonTlaciarenBixolon)
    End Sub

    Private Sub BSimpleButtonTlaciarenTM88_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTlaciarenTM88.Click
        ZmenAktivnuTlaciaren(FiscalEcoSun.eTypFiskalProTlaciaren.ExtrernaEpsonTM88IV, Me.BSimpleButtonTlaciarenTM88)
    End Sub
End Class
