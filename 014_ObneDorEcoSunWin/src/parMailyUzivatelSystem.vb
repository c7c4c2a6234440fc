' Provides the user-level system mail settings panel. On load it binds the SMTP server, port,
' credentials, SSL, sender, hidden-copy and sending-method editors to NastaveniaUzivatel
' properties. It then enables only the editors that suit the chosen sending method: a change in
' the radio group goes through ZapniVolby to ZmenZobrazenie, which resets every control to a
' baseline before applying the mode. The test button restarts the sender that matches the method,
' sends a message through MailyEcoSun.Posli and reports either success or that sender's error
' text. A shared button signs in to or out of Google, keeping that state in its Tag, or opens the
' Microsoft 365 parameter dialog. UzBolLoad holds back layout changes until the bindings exist.
Imports ObneDor.EcoSun.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Utils

Public Class parMailyUzivatelSystem
    Inherits _parEcoSun
    ''' <summary>
    ''' Layout modes rather than sending methods: several ESposOdos values map to one mode. Both
    ''' Outlook variants map to Outlook, and SMTP and MAXIMUM_Rebex both map to SMTP.
    ''' </summary>
    Private Enum eZobrazenie
        Ziadne
        SMTP
        Outlook
        Google
        Microsft365
    End Enum

#Region "Deklaracia"
#Region "Delegaty"
    Public Delegate Sub InvokeDelegateCesta(ByVal Cesta As String)
#End Region
#End Region

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Ends the current edit on the binding manager for NastaveniaShopPocitac, which pushes pending
    ''' control values into that object.
    ''' </summary>
    Private Sub AktualizujFormularCesta(ByVal Cesta As String)
        BindingContext(NastaveniaShopPocitac).EndCurrentEdit()
    End Sub

    Private Sub ZmenZobrazenie(pAko As eZobrazenie)
        ' BeginUpdate and EndUpdate bracket the Enabled changes so the layout control redraws once
        ' rather than once per control.
        BLayoutControl1.BeginUpdate()
        ' Baseline first: the SMTP-specific editors are off, the shared mail controls are on and
        ' the Google item is hidden. Each mode below only switches on what it needs, so the result
        ' never depends on the previous mode.
        txtServer.Enabled = False
        txtPort.Enabled = False
        txtUzivatel.Enabled = False
        txtHeslo.Enabled = False
        chkZapnutSSL.Enabled = False
        chkNoAlternateView.Enabled = False
        chkSynchronne.Enabled = False
        txtOdosielatelMeno.Enabled = False
        txtOdosielatelAdresa.Enabled = False
        BCheckEditOdosielatNaSkrytuAdresu.Enabled = True
        BTextEditSkrytaAdresa.Enabled = True
        BCheckEditPosliErrorPodlaNastaveni.Enabled = True
        ragSposobOdosielania.Enabled = True
        cmdMailTest.Enabled = True
        BSimpleButtonMailyLog.Enabled = True
        BLayoutControlItemGoogle.ContentVisible = False
        '
        Select Case pAko
            Case eZobrazenie.SMTP
                txtServer.Enabled = True
                txtPort.Enabled = True
                txtUzivatel.Enabled = True
                txtHeslo.Enabled = True
                chkZapnutSSL.Enabled = True
                chkNoAlternateView.Enabled = True
                chkSynchronne.Enabled = True
                txtOdosielatelMeno.Enabled = True
                txtOdosielatelAdresa.Enabled = True
            ' Outlook keeps the baseline: the server fields stay disabled and the shared controls
            ' stay enabled.
            Case eZobrazenie.Outlook
            Case eZobrazenie.Google
                chkSynchronne.Enabled = True
                txtOdosielatelMeno.Enabled = True
                BLayoutControlItemGoogle.ContentVisible = True
                ' Relabels the sign-in button from the stored token. GoogleDesign is Async Sub, so
                ' the label changes after this method has already returned.
                GoogleDesign(NastaveniaUzivatel.GoogleMailTokenSys, Nothing)
            Case eZobrazenie.Microsft365
                ' Microsoft 365 reuses the Google layout item and its button with a different
                ' caption; the button's click handler tells the two apart by the sending method.
                BLayoutControlItemGoogle.ContentVisible = True
                BSimpleButtonGoogle.Text = My.Resources.NastaveniaparGlobalneMailyWebNastavit
            Case eZobrazenie.Ziadne
                ' Ziadne also switches off the shared controls that every other mode leaves
                ' enabled.
                ragSposobOdosielania.Enabled = False
                cmdMailTest.Enabled = False
                BSimpleButtonMailyLog.Enabled = False
                BCheckEditOdosielatNaSkrytuAdresu.Enabled = False
                BTextEditSkrytaAdresa.Enabled = False
                BCheckEditPosliErrorPodlaNastaveni.Enabled = False
        End Select
        BLayoutControl1.EndUpdate()
    End Sub

    Private Sub ZapniVolby()
        ' SelectedIndexChanged can fire while Load is still adding bindings; this guard defers the
        ' layout until every binding exists.
        If Not UzBolLoad Then Exit Sub
        ' EditValue is boxed, so Equals matches only an Integer of the same value. If nothing
        ' matches, the layout is left as it was.
        If ragSposobOdosielania.EditValue.Equals(CInt(ESposOdos.SMTP)) Then
            ZmenZobrazenie(eZobrazenie.SMTP)
        ElseIf ragSposobOdosielania.EditValue.Equals(CInt(ESposOdos.OUTLOOK_2007)) Then
            ZmenZobrazenie(eZobrazenie.Outlook)
        ElseIf ragSposobOdosielania.EditValue.Equals(CInt(ESposOdos.OUTLOOK_2016)) Then
            ZmenZobrazenie(eZobrazenie.Outlook)
        ElseIf ragSposobOdosielania.EditValue.Equals(CInt(ESposOdos.MAXIMUM_Rebex)) Then
            ZmenZobrazenie(eZobrazenie.SMTP)
        ElseIf ragSposobOdosielania.EditValue.Equals(CInt(ESposOdos.Google)) Then
            ZmenZobrazenie(eZobrazenie.Google)
        ElseIf ragSposobOdosielania.EditValue.Equals(CInt(ESposOdos.MAXIMUM_365)) Then
            ZmenZobrazenie(eZobrazenie.Microsft365)
        End If
    End Sub

    ''' <summary>
    ''' Stops the SMTP sender and restarts it with the current Sys settings, so edits on this panel
    ''' take effect before any send.
    ''' </summary>
    Private Sub MailyServerRestart()
        MailyServer.Koniec()
        MailyServer.Start(NastaveniaUzivatel.MailySmtpServerSys, NastaveniaUzivatel.MailySmtpPortSys, NastaveniaUzivatel.MailySmtpUzivatelSys, NastaveniaUzivatel.MailySmtpHesloSys, NastaveniaUzivatel.MailySmtpZapnutSSLSys, NastaveniaUzivatel.MailySmtpSynchronneSys)
    End Sub

    Private Sub MailyRebexRestart()
        MailyRebex.Koniec()
        MailyRebex.Start(NastaveniaUzivatel.MailySmtpServerSys, NastaveniaUzivatel.MailySmtpPortSys, NastaveniaUzivatel.MailySmtpUzivatelSys, NastaveniaUzivatel.MailySmtpHesloSys, NastaveniaUzivatel.MailySmtpZapnutSSLSys, NastaveniaUzivatel.MailySmtpSynchronneSys)
    End Sub
    ''' <summary>
    ''' The Google and Microsoft 365 senders receive only the synchronous-sending flag and none of
    ''' the SMTP server fields.
    ''' </summary>
    Private Sub MailyGoogleRestart()
        MailyGoogle.Koniec()
        MailyGoogle.Start(NastaveniaUzivatel.MailySmtpSynchronne)
    End Sub

    Private Sub MailyMicrosoft365Restart()
        MailyMicrosoft365.Koniec()
        MailyMicrosoft365.Start(NastaveniaUzivatel.MailySmtpSynchronne)
    End Sub


    ''' <summary>
    ''' Validation never blocks because it always returns True. Its only side effect is restarting
    ''' the SMTP server sender, whatever method is selected.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        MailyServerRestart()
        Return True
    End Function

    ''' <summary>
    ''' The bindings are created with formatting enabled. UzBolLoad is set only after all of them
    ''' exist, and ZapniVolby then applies the layout for the bound sending method.
    ''' </summary>
    Private Sub parMailyUzivatelSystem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtServer.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "MailySmtpServerSys", True))
        txtPort.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "MailySmtpPortSys", True))
        txtUzivatel.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "MailySmtpUzivatelSys", True))
        txtHeslo.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "MailySmtpHesloSys", True))
        chkZapnutSSL.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "MailySmtpZapnutSSLSys", True))
        chkNoAlternateView.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "MailySmtpNoAlternateViewSys", True))
        chkSynchronne.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "MailySmtpSynchronneSys", True))
        txtOdosielatelMeno.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "MailySmtpOdosielatelMenoSys", True))
        txtOdosielatelAdresa.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "MailySmtpOdosielatelAdresaSys", True))
        ragSposobOdosielania.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "MailySposobSys", True))
        BCheckEditPosliErrorPodlaNastaveni.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, NameOf(NastaveniaUzivatel.PosliErrorMailPodlaNastaveniSys), True))
        BCheckEditOdosielatNaSkrytuAdresu.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, NameOf(NastaveniaUzivatel.MailyPouziSkrytuAdresuSys), True))
        BTextEditSkrytaAdresa.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, NameOf(NastaveniaUzivatel.MailySkrytaAdresaSys), True))
        OznacGlobalnePrvky(BLayoutControl1)
        UzBolLoad = True
        ZapniVolby()
    End Sub
    ''' <summary>
    ''' Stays False until Load has finished binding; ZapniVolby reads it.
    ''' </summary>
    Private UzBolLoad As Boolean
    Private Sub ragSposobOdosielania_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ragSposobOdosielania.SelectedIndexChanged
        ZapniVolby()
    End Sub

    Private Sub cmdMailTest_Click(sender As Object, e As EventArgs) Handles cmdMailTest.Click
        Dim lMailAdresa As String = String.Empty
        Dim lChybaInfo As String = String.Empty
        '
        ZadajText(MLString.ml_string(2402, "Odoslanie skúšobného e-mailu"), MLString.ml_string(2403, "Adresa komu:"), lMailAdresa, MailyEcoSun.PoslednaPouzitaTestMailAdresa, False)
        If String.IsNullOrEmpty(lMailAdresa) Then
            Vystraha(MLString.ml_string(2404, "Odoslanie skúšobného e-mailu bolo zrušené!"))
        ElseIf Not Retazce.EmailJeSpravny(lMailAdresa) Then
            Vystraha(MLString.ml_string(2405, "Zadaná adresa nie je správna!"))
        Else
            ' The address is remembered only after it passes the format check.
            MailyEcoSun.PoslednaPouzitaTestMailAdresa = lMailAdresa
            '
            If ragSposobOdosielania.EditValue.Equals(CInt(ESposOdos.SMTP)) Then
                MailyServerRestart()
            ElseIf ragSposobOdosielania.EditValue.Equals(CInt(ESposOdos.MAXIMUM_Rebex)) Then
                MailyRebexRestart()
            ElseIf ragSposobOdosielania.EditValue.Equals(CInt(ESposOdos.Google)) Then
                MailyGoogleRestart()
            ElseIf ragSposobOdosielania.EditValue.Equals(CInt(ESposOdos.MAXIMUM_365)) Then
                MailyMicrosoft365Restart()
            End If

            ' The wait indicator surrounds a synchronous Posli call, so the UI stays blocked until
            ' sending finishes.
            WaitForStartApp(True, My.Resources.NastaveniaparGlobalneMailyWebSkusobnyEMailSaOdosiela, "ČP", Nothing, New Point(), False)
            ' The test message uses normal body format and an empty attachment array; the Boolean
            ' result decides which message is shown.
            Dim lMailPoslaty As Boolean = MailyEcoSun.Posli(lMailAdresa, String.Empty, String.Empty, MLString.ml_string(2406, "Skúšobná správa"), MLString.ml_string(2407, "Skúšobná správa z programu ObneDor EcoSun.NET"), ObneDor.Fw.Base.eMailyFormatTela.Normal, ObneDor.Fw.Base.eMailySposobOdoslania.FORMULAR, New System.IO.FileInfo() {})
            WaitForStartApp(False, "PS", "ČP", Nothing, New Point(), False)
            If (lMailPoslaty) Then
                Dim lInfoLogu As String = MLString.ml_string(2408, "Skúšobný e-mail bol odoslaný.")
                Oznam(lInfoLogu)
            Else
                ' The error text comes from the sender that matches the method. For the Outlook
                ' methods lChybaInfo stays empty.
                If ragSposobOdosielania.EditValue.Equals(CInt(ESposOdos.SMTP)) Then
                    lChybaInfo = MailyServer.AkaChyba
                ElseIf ragSposobOdosielania.EditValue.Equals(CInt(ESposOdos.MAXIMUM_Rebex)) Then
                    lChybaInfo = MailyRebex.AkaChyba
                ElseIf ragSposobOdosielania.EditValue.Equals(CInt(ESposOdos.Google)) Then
                    lChybaInfo = MailyGoogle.AkaChyba
                ElseIf ragSposobOdosielania.EditValue.Equals(CInt(ESposOdos.MAXIMUM_365)) Then
                    lChybaInfo = MailyMicrosoft365.AkaChyba
                End If

                ' A Google failure adds a hint to sign in again and grant send permission, not
                ' just read permission.
                If ragSposobOdosielania.EditValue.Equals(CInt(ESposOdos.Google)) Then
                    Zakaz(MLString.ml_string(2409, "Odoslanie skúšobného e-mailu zlyhalo!"), My.Resources.NastaveniaparGlobalneMailyWebChyba, lChybaInfo, MLString.ml_string(6503, "Odhláste sa a znova prihláste do Google účtu. Pri prihlasovaní povoľte aj odosielanie e-mailov, nielen ich čítanie."))
                Else
                    Zakaz(MLString.ml_string(2409, "Odoslanie skúšobného e-mailu zlyhalo!"), My.Resources.NastaveniaparGlobalneMailyWebChyba, lChybaInfo)
                End If
            End If
        End If
    End Sub

    Private Sub BSimpleButtonMailyLog_Click(sender As Object, e As EventArgs) Handles BSimpleButtonMailyLog.Click
        Dim lPrefix As String = "maily_smtp"
        ' The log is always LogDir\maily_smtp.log, whichever sending method is selected.
        Dim lPath As String = System.IO.Path.Combine(ADE.Cesty.LogDir, lPrefix + ".log")
        '
        ZobrazitSubor(lPath)
    End Sub

    Private Sub BSimpleButtonGoogle_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGoogle.Click
        ' With no method selected, a warning is shown instead of casting EditValue to ESposOdos.
        If ragSposobOdosielania.EditValue Is Nothing Then
            Zakaz(My.Resources.NastaveniaparGlobalneMailyWebNieJeVybratyZiadenSposobPrihlasenia)
        Else
            Select Case CType(ragSposobOdosielania.EditValue, ESposOdos)
                Case ESposOdos.Google
                    ' GoogleDesign sets Tag to True while an account is shown, so one button
                    ' toggles between sign-out and sign-in.
                    If BSimpleButtonGoogle.Tag.Equals(True) Then
                        GoogleOdhlasit()
                    Else
                        GooglePrihlasit()
                    End If
                ' For any other method the click does nothing.
                Case ESposOdos.MAXIMUM_365
                    ZobrazEditaciuParametrov()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Wraps NastaveniaUzivatel in a parameter editor and sets typKonfiguracie to MAILY_WEB before
    ''' the modal dialog opens, so the dialog edits the mail configuration.
    ''' </summary>
    Private Sub ZobrazEditaciuParametrov()
        Dim lEdit As New EditDetailParametre
        lEdit.AplikaciaWin = ADE.odkazAplikaciaWin
        lEdit.EditMod = EditMod.Parameter
        lEdit.EditObject = NastaveniaUzivatel
        lEdit.EditObjectType = GetType(tNastaveniaEcoSunUzivatel)
        '
        NastaveniaUzivatel.typKonfiguracie = TypKonfiguracieM365.MAILY_WEB
        '
        Dim lEditMicrosoft365 As New EditMicrosoft365Param(lEdit, TypKonfiguracieM365.MAILY_WEB)
        lEditMicrosoft365.ShowDialog()
    End Sub
    ''' <summary>
    ''' Clears the stored token, then rebuilds the button from that cleared token; the sender name
    ''' is left as it is.
    ''' </summary>
    Private Sub GoogleOdhlasit()
        NastaveniaUzivatel.GoogleMailTokenSys = Nothing
        GoogleDesign(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Runs the login-mail lookup on a thread-pool task and sets the button afterwards. An empty
    ''' result gives the sign-in caption with Tag False; otherwise the caption names the account and
    ''' Tag is True. pMeno overwrites the sender name only when it is not empty.
    ''' </summary>
    Private Async Sub GoogleDesign(pTokenObsah As String, pMeno As String)
        Dim lLoginMailNacitavam = String.Empty
        '
        Await Task.Run(Sub() lLoginMailNacitavam = MailyGoogle.VratLoginMail(pTokenObsah))
        If lLoginMailNacitavam.IsEmpty Then
            BSimpleButtonGoogle.Text = My.Resources.NastaveniaparGlobalneMailyWebPrihlasit
            BSimpleButtonGoogle.Tag = False
        Else
            BSimpleButtonGoogle.Text = String.Format(My.Resources.NastaveniaparGlobalneMailyWebOdhlasitZUctuB0B, lLoginMailNacitavam)
            BSimpleButtonGoogle.Tag = True
        End If
        '
        If pMeno.IsNotEmpty Then
            txtOdosielatelMeno.Text = pMeno
        End If

    End Sub
    ''' <summary>
    ''' Fetches the token first and then the account name from that token, each on a thread-pool
    ''' task. lTokenLogin is handed to VratTokenObsah, and any non-empty value left in it counts as
    ''' a sign-in failure message.
    ''' </summary>
    Private Async Sub GooglePrihlasit()
        Dim lTokenLogin As String = String.Empty
        Dim lTokenObsah As String = String.Empty
        Dim lLoginMeno As String = String.Empty
        '
        Await Task.Run(Sub() lTokenObsah = MailyGoogle.VratTokenObsah(lTokenLogin))
        Await Task.Run(Sub() lLoginMeno = MailyGoogle.VratLoginMeno(lTokenObsah))
        '
        If Me.ParentFormEcoSun?.AplikaciaDataEcoSun?.Nastavenia?.Uzivatel Is Nothing Then
            Exit Sub
        End If

        If lTokenLogin.IsNotEmpty Then
            Zakaz(My.Resources.NastaveniaparGlobalneMailyWebPrihlasenieZlyhalo, lTokenLogin)
            Exit Sub
        End If

        ' Stores the token and copies the account name into the sender name, then refreshes the
        ' button for the signed-in account.
        NastaveniaUzivatel.GoogleMailTokenSys = lTokenObsah
        NastaveniaUzivatel.MailySmtpOdosielatelMenoSys = lLoginMeno
        GoogleDesign(lTokenObsah, lLoginMeno)

    End Sub
End Class
