''' <summary>
''' Edits a user's e-mail sending settings by binding form controls to properties of
''' NastaveniaUzivatel on Load and then enabling or disabling groups of controls. Which groups are
''' enabled depends on whether shared settings are used and which sending method is selected.
''' ZapniVolby is the one place that maps the method value to a layout mode and calls
''' ZmenZobrazenie. It runs from the Load handler and from the method and shared-setting change
''' events, and the UzBolLoad flag keeps it idle until the bindings exist. The test button restarts
''' the matching sender with the current values and sends a trial message. Google sign-in and
''' sign-out share one button with Microsoft 365 parameter editing, and that button's Tag holds the
''' Google sign-in state.
''' </summary>
Public Class parMailyUzivatel

    ''' <summary>
    ''' Set to True only at the end of the Load handler, once all bindings are added; until then
    ''' ZapniVolby returns at once, because change events may fire before the controls are bound.
    ''' </summary>
    Private UzBolLoad As Boolean
    Public Delegate Sub InvokeDelegateCesta(ByVal Cesta As String)

    ''' <summary>
    ''' The caption is read after InitializeComponent because the designer sets it there; it is kept
    ''' so ZmenZobrazenie can restore it after the New Outlook mode has replaced it.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        'Toto volanie je vyžadované dizajnérom
        InitializeComponent()

        'Vložte všetky inicializačné položky do InitializeComponent().
        Dim PopisCaptionu As String = Me.BCheckEditEmailOutook.Properties.Caption
        popisNovyEmailOutlookom = PopisCaptionu
    End Sub

    ''' <summary>
    ''' The signature matches InvokeDelegateCesta. EndCurrentEdit pushes any pending control values
    ''' into the NastaveniaShopPocitac source.
    ''' </summary>
    Private Sub AktualizujFormularCesta(ByVal Cesta As String)
        Me.BindingContext.Item(Me.NastaveniaShopPocitac).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Layout modes for ZmenZobrazenie. ZapniVolby picks one from the sending-method value, and
    ''' several method values can share a mode, for example 0 and 3 both use SMTP.
    ''' </summary>
    Private Enum eZobrazenie
        Ziadne
        'Neodosielat
        SMTP
        'Synchronne
        Outlook
        'Komponentou v programe
        Google
        'Spojenie cez Google účet
        Microsoft365
        'Spojenie cez Microsoft365 účet
        NovyOutlook
        'Spojenie cez Outlook main nový vytváraný koncept neodoslaný
    End Enum


    ''' <summary>
    ''' Always starts from a baseline in which every account and sender field is off, the shared
    ''' controls are on and the Google/Microsoft 365 button row is hidden; the chosen case then
    ''' switches on its own subset. For Outlook this means that, of the first group, only
    ''' chkZobrazitPredOdoslanim becomes editable. BeginUpdate/EndUpdate batch the layout changes
    ''' into one redraw.
    ''' </summary>
    Private Sub ZmenZobrazenie(ByVal pAko As eZobrazenie)
        Me.BLayoutControl1.BeginUpdate()
        Me.txtServer.Enabled = False
        Me.txtPort.Enabled = False
        Me.txtUzivatel.Enabled = False
        Me.txtHeslo.Enabled = False
        Me.chkZapnutSSL.Enabled = False
        Me.chkNoAlternateView.Enabled = False
        Me.chkSynchronne.Enabled = False
        Me.txtOdosielatelMeno.Enabled = False
        Me.txtOdosielatelAdresa.Enabled = False
        Me.chkZobrazitPredOdoslanim.Enabled = False
        Me.BCheckEditEmailOutook.Enabled = True
        Me.BCheckEditOdosielatNaSkrytuAdresu.Enabled = True
        Me.BTextEditSkrytaAdresa.Enabled = True
        Me.BCheckEditPosliErrorPodlaNastaveni.Enabled = True
        Me.ragSposobOdosielania.Enabled = True
        Me.cmdMailTest.Enabled = True
        Me.BSimpleButtonMailyLog.Enabled = True
        Me.BLayoutControlItemGoogle.ContentVisible = False
        Select Case pAko
            Case eZobrazenie.SMTP
                Me.txtServer.Enabled = True
                Me.txtPort.Enabled = True
                Me.txtUzivatel.Enabled = True
                Me.txtHeslo.Enabled = True
                Me.chkZapnutSSL.Enabled = True
                Me.chkNoAlternateView.Enabled = True
                Me.chkSynchronne.Enabled = True
                Me.txtOdosielatelMeno.Enabled = True
                Me.txtOdosielatelAdresa.Enabled = True
            Case eZobrazenie.Outlook
                Me.chkZobrazitPredOdoslanim.Enabled = True
            Case eZobrazenie.NovyOutlook
                Me.txtOdosielatelMeno.Enabled = True
                Me.txtOdosielatelAdresa.Enabled = True
            Case eZobrazenie.Google
                Me.chkSynchronne.Enabled = True
                Me.txtOdosielatelMeno.Enabled = True
                Me.BLayoutControlItemGoogle.ContentVisible = True
                ' Passing Nothing as the name refreshes only the button text and Tag, so the
                ' sender name already entered is not overwritten.
                GoogleDesign(NastaveniaUzivatel.GoogleMailToken, Nothing)
            Case eZobrazenie.Microsoft365
                ' Microsoft 365 reuses the Google button row with different text;
                ' BSimpleButtonGoogle_Click branches on the method to decide what the click does.
                Me.BLayoutControlItemGoogle.ContentVisible = True
                Me.BSimpleButtonGoogle.Text = My.Resources.NastaveniaparGlobalneMailyWebNastavit
            ' With shared settings nothing here is editable, including the signature controls; the
            ' non-shared branch of ZapniVolby switches those back on.
            Case eZobrazenie.Ziadne
                Me.BCheckEditEmailOutook.Enabled = False
                Me.ragSposobOdosielania.Enabled = False
                Me.cmdMailTest.Enabled = False
                Me.BSimpleButtonMailyLog.Enabled = False
                Me.BCheckEditOdosielatNaSkrytuAdresu.Enabled = False
                Me.BTextEditSkrytaAdresa.Enabled = False
                Me.BCheckEditPosliErrorPodlaNastaveni.Enabled = False
                Me.BCheckEditSablonyNahraditPodpis.Enabled = False
                Me.BCheckEditPodpisZobratZOutlooku.Enabled = False
                Me.BButtonEditPodpisOutlooku.Enabled = False
                Me.UPanelRichEditPodpis.Enabled = False
        End Select
        ' The binding is set to Never and then re-read so the Format handler can show True for New
        ' Outlook without that forced value flowing back into the settings. It stays Never in that
        ' mode, and every other mode restores OnValidation so user edits are saved again.
        Dim mChkK As Binding = Me.chkZobrazitPredOdoslanim.DataBindings("EditValue")
        If Not mChkK Is Nothing Then
            mChkK.DataSourceUpdateMode = DataSourceUpdateMode.Never
            mChkK.ReadValue()
            If Not pAko = eZobrazenie.NovyOutlook Then mChkK.DataSourceUpdateMode = DataSourceUpdateMode.OnValidation
        End If

        ' Captions and tooltips for New Outlook come from the form's own resource file. Leaving
        ' that mode restores the caption saved in the constructor and clears both tooltips.
        Dim resources As New ComponentModel.ComponentResourceManager(GetType(parMailyUzivatel))
        Me.BCheckEditEmailOutook.Properties.Caption = If(pAko = eZobrazenie.NovyOutlook, resources.GetString("NovyOutlookVytvoritKoncept"), popisNovyEmailOutlookom)
        Me.BCheckEditEmailOutook.ToolTip = If(pAko = eZobrazenie.NovyOutlook, resources.GetString("NovyOutlookKonceptInfo"), String.Empty)
        Me.chkZobrazitPredOdoslanim.ToolTip = If(pAko = eZobrazenie.NovyOutlook, "Nový Outlook vždy otvorí koncept. Správu odošlete tlačidlom Odoslať v Outlooku.", String.Empty)
        Me.BLayoutControl1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Assigned once in the constructor from the designer caption.
    ''' </summary>
    Private ReadOnly popisNovyEmailOutlookom As String

    ''' <summary>
    ''' Runs the signature checkbox chain first, then applies the method layout. Method values
    ''' outside 0 to 6 call no ZmenZobrazenie, so the controls keep their previous state.
    ''' </summary>
    Private Sub ZapniVolby()
        If Not UzBolLoad Then Exit Sub
        BCheckEditSablonyNahraditPodpis_CheckedChanged(Nothing, Nothing)

        If Me.BCheckEditPuzivatSpolocne.Checked Then
            ZmenZobrazenie(eZobrazenie.Ziadne)
        Else
            ' Mapping: 0 and 3 use SMTP fields, 1 and 2 use Outlook, 4 Google, 5 Microsoft 365, 6
            ' New Outlook.
            If Me.ragSposobOdosielania.EditValue.Equals(0) Then
                ZmenZobrazenie(eZobrazenie.SMTP)
            ElseIf Me.ragSposobOdosielania.EditValue.Equals(1) Then
                ZmenZobrazenie(eZobrazenie.Outlook)
            ElseIf Me.ragSposobOdosielania.EditValue.Equals(2) Then
                ZmenZobrazenie(eZobrazenie.Outlook)
            ElseIf Me.ragSposobOdosielania.EditValue.Equals(3) Then
                ZmenZobrazenie(eZobrazenie.SMTP)
            ElseIf Me.ragSposobOdosielania.EditValue.Equals(4) Then
                ZmenZobrazenie(eZobrazenie.Google)
            ElseIf Me.ragSposobOdosielania.EditValue.Equals(5) Then
                ZmenZobrazenie(eZobrazenie.Microsoft365)
            ElseIf Me.ragSposobOdosielania.EditValue.Equals(6) Then
                ZmenZobrazenie(eZobrazenie.NovyOutlook)
            End If
            ' Undoes the signature-control disabling that the shared-settings layout applies.
            Me.BCheckEditSablonyNahraditPodpis.Enabled = True
            Me.BCheckEditPodpisZobratZOutlooku.Enabled = True
            Me.BButtonEditPodpisOutlooku.Enabled = True
            Me.UPanelRichEditPodpis.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Each restart helper stops its sender with Koniec and starts it again with the values
    ''' currently in NastaveniaUzivatel, so the edited settings take effect without reopening the
    ''' program.
    ''' </summary>
    Private Sub MailyServerRestart()
        MailyServer.Koniec()
        MailyServer.Start(NastaveniaUzivatel.MailySmtpServer, NastaveniaUzivatel.MailySmtpPort, NastaveniaUzivatel.MailySmtpUzivatel, NastaveniaUzivatel.MailySmtpHeslo, NastaveniaUzivatel.MailySmtpZapnutSSL, NastaveniaUzivatel.MailySmtpSynchronne)
    End Sub

    Private Sub MailyRebexRestart()
        MailyRebex.Koniec()
        MailyRebex.Start(NastaveniaUzivatel.MailySmtpServer, NastaveniaUzivatel.MailySmtpPort, NastaveniaUzivatel.MailySmtpUzivatel, NastaveniaUzivatel.MailySmtpHeslo, NastaveniaUzivatel.MailySmtpZapnutSSL, NastaveniaUzivatel.MailySmtpSynchronne)
    End Sub

    ''' <summary>
    ''' The Google and Microsoft 365 senders take only the synchronous flag; they need no server,
    ''' port or credentials.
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
    ''' Accepting the page always restarts the SMTP sender with the edited values and never rejects
    ''' the input.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        MailyServerRestart()
        Return True
    End Function

    ''' <summary>
    ''' Every binding uses formatting enabled, so the values go through type conversion between the
    ''' settings properties and the editors.
    ''' </summary>
    Private Sub parCrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtServer.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaUzivatel, "MailySmtpServer", True))
        Me.txtPort.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaUzivatel, "MailySmtpPort", True))
        Me.txtUzivatel.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaUzivatel, "MailySmtpUzivatel", True))
        Me.txtHeslo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaUzivatel, "MailySmtpHeslo", True))
        Me.chkZapnutSSL.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaUzivatel, "MailySmtpZapnutSSL", True))
        Me.chkNoAlternateView.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaUzivatel, "MailySmtpNoAlternateView", True))
        Me.chkSynchronne.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaUzivatel, "MailySmtpSynchronne", True))
        Me.txtOdosielatelMeno.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaUzivatel, "MailySmtpOdosielatelMeno", True))
        Me.txtOdosielatelAdresa.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaUzivatel, "MailySmtpOdosielatelAdresa", True))
        Me.ragSposobOdosielania.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaUzivatel, "MailySposob", True))
        ' The Format handler is attached before the binding is added, so the very first displayed
        ' value already goes through it.
        Dim mB As New Binding("EditValue", Me.NastaveniaUzivatel, "MailyZobrazitPredOdoslanim", True)
        AddHandler mB.Format, AddressOf ZobrazitPredOdoslanim_Format
        Me.chkZobrazitPredOdoslanim.DataBindings.Add(mB)
        Me.BCheckEditEmailOutook.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaUzivatel, "NovyEmailOutlookom", True))
        Me.BCheckEditPuzivatSpolocne.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaUzivatel, "SpolocneMailNastavenie", True))
        Me.BCheckEditPosliErrorPodlaNastaveni.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaUzivatel, "PosliErrorMailPodlaNastaveni", True))
        Me.BCheckEditOdosielatNaSkrytuAdresu.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaUzivatel, "MailyPouziSkrytuAdresu", True))
        Me.BTextEditSkrytaAdresa.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaUzivatel, "MailySkrytaAdresa", True))
        Me.BCheckEditSablonyNahraditPodpis.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaUzivatel, "MailyNahraditPodpis", True))
        Me.BCheckEditPodpisZobratZOutlooku.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaUzivatel, "MailyPodpisPotiahnutZOutlooku", True))
        Me.BButtonEditPodpisOutlooku.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaUzivatel, "MailyPodpisZOutlooku", True))
        Me.UPanelRichEditPodpis.RichEditControl.DataBindings.Add(New System.Windows.Forms.Binding("HtmlText", Me.NastaveniaUzivatel, "MailyPodpis", True))
        OznacGlobalnePrvky(Me.BLayoutControl1)
        ' The flag must be set before ZapniVolby, otherwise that call would return without
        ' applying the initial layout.
        Me.UzBolLoad = True
        ZapniVolby()
    End Sub

    ''' <summary>
    ''' Flow: ask for an address, prefilled with the last one used; empty cancels and an invalid
    ''' address only warns. Otherwise the address is remembered, the sender for the current method
    ''' is restarted, and a wait screen is shown while the message is sent. Methods 1, 2 and 6
    ''' restart nothing here.
    ''' </summary>
    Private Sub cmdMailTest_Click(sender As Object, e As EventArgs) Handles cmdMailTest.Click

        Dim AdresaUzivatel As String = String.Empty
        Dim ChybaText As String = String.Empty

        Info.ZadajText(ml_string(2402, "Odoslanie skúšobného e-mailu"),
                                ml_string(2403, "Adresa komu:"), AdresaUzivatel, MailyEcoSun.PoslednaPouzitaTestMailAdresa, False)

        If String.IsNullOrEmpty(AdresaUzivatel) Then
            Info.Vystraha(ml_string(2404, "Odoslanie skúšobného e-mailu bolo zrušené!"))
        ElseIf Retazce.EmailJeSpravny(AdresaUzivatel) = False Then
            Info.Vystraha(ml_string(2405, "Zadaná adresa nie je správna!"))
        Else
            MailyEcoSun.PoslednaPouzitaTestMailAdresa = AdresaUzivatel

            If Me.ragSposobOdosielania.EditValue.Equals(0) Then
                MailyServerRestart()
            ElseIf Me.ragSposobOdosielania.EditValue.Equals(3) Then
                MailyRebexRestart()
            ElseIf Me.ragSposobOdosielania.EditValue.Equals(4) Then
                MailyGoogleRestart()
            ElseIf Me.ragSposobOdosielania.EditValue.Equals(5) Then
                MailyMicrosoft365Restart()
            End If

            WaitForStartApp(True, My.Resources.Resources.NastaveniaparGlobalneMailyWebSkusobnyEMailSaOdosiela, "ČP", Nothing, Nothing, False)
            ' Returns a tuple: Item1 is success, and Item2 is the error text.
            Dim vyst = MailyEcoSun.PosliVratVysledok(AdresaUzivatel, String.Empty, String.Empty, ml_string(2406, "Skúšobná správa"), ml_string(2407, "Skúšobná správa z programu ObneDor EcoSun.NET"), Fw.Base.eMailyFormatTela.Text, Fw.Base.eMailySposobOdoslania.NespecifikovaneSmtp, New IO.FileInfo() {})
            Dim Vysledok As Boolean = vyst.Item1
            ChybaText = vyst.Item2
            WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

            If Vysledok Then
                If Me.ragSposobOdosielania.EditValue.Equals(6) Then
                    Info.Oznam("Skúšobný e-mail bol odovzdaný novému Outlooku. Odošlite ho tlačidlom Odoslať v Outlooku.")
                Else
                    Info.Oznam(ml_string(2408, "Skúšobný e-mail bol odoslaný."))
                End If
            Else
                ' For methods 0, 3, 4 and 5 the error text from the send result is replaced by
                ' that sender's own AkaChyba. Other methods keep the returned text.
                If Me.ragSposobOdosielania.EditValue.Equals(0) Then
                    ChybaText = MailyServer.AkaChyba
                ElseIf Me.ragSposobOdosielania.EditValue.Equals(3) Then
                    ChybaText = MailyRebex.AkaChyba
                ElseIf Me.ragSposobOdosielania.EditValue.Equals(4) Then
                    ChybaText = MailyGoogle.AkaChyba
                ElseIf Me.ragSposobOdosielania.EditValue.Equals(5) Then
                    ChybaText = MailyMicrosoft365.AkaChyba
                End If

                ' Google failures get an extra hint telling the user to sign in again and also
                ' allow sending, not only reading.
                If Me.ragSposobOdosielania.EditValue.Equals(4) Then
                    Info.Zakaz(ml_string(2409, "Odoslanie skúšobného e-mailu zlyhalo!"), My.Resources.NastaveniaparGlobalneMailyWebChyba, ChybaText,
                               ml_string(6503, "Odhláste sa a znova prihláste do Google účtu. Pri prihlasovaní povoľte aj odosielanie e-mailov, nielen ich čítanie."))
                Else
                    Info.Zakaz(ml_string(2409, "Odoslanie skúšobného e-mailu zlyhalo!"), My.Resources.NastaveniaparGlobalneMailyWebChyba, ChybaText)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only for New Outlook (6) the displayed value is forced to True. Other methods show the
    ''' stored value unchanged.
    ''' </summary>
    Private Sub ZobrazitPredOdoslanim_Format(sender As Object, e As ConvertEventArgs)
        If Me.ragSposobOdosielania.EditValue.Equals(6) Then
            e.Value = True
        End If
    End Sub

    Private Sub ragSposobOdosielania_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ragSposobOdosielania.SelectedIndexChanged
        ZapniVolby()
    End Sub

    Private Sub BCheckEditPuzivatSpolocne_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPuzivatSpolocne.CheckedChanged
        ZapniVolby()
    End Sub

    Private Sub BSimpleButtonMailyLog_Click(sender As Object, e As EventArgs) Handles BSimpleButtonMailyLog.Click
        Dim Soubor As String = IO.Path.Combine(ADE.Cesty.LogDir, "maily_smtp.log")
        Info.ZobrazitSubor(Soubor)
    End Sub

    ''' <summary>
    ''' One button serves two methods: for Google its Tag, set by GoogleDesign, tells whether it
    ''' signs out (True) or signs in. For Microsoft 365 it opens the parameter editor.
    ''' </summary>
    Private Sub BSimpleButtonGoogle_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGoogle.Click
        If Me.ragSposobOdosielania.EditValue Is Nothing Then
            Info.Zakaz(My.Resources.NastaveniaparGlobalneMailyWebNieJeVybratyZiadenSposobPrihlasenia)
            Exit Sub
        End If
        Select Case CType(Me.ragSposobOdosielania.EditValue, ESposOdos)
            Case ESposOdos.Google
                If Me.BSimpleButtonGoogle.Tag.Equals(True) Then
                    GoogleOdhlasit()
                Else
                    GooglePrihlasit()
                End If
            Case ESposOdos.Microsoft365
                ZobrazEditaciuParametrov()
        End Select
    End Sub

    ''' <summary>
    ''' The editor works directly on the NastaveniaUzivatel object. typKonfiguracie is set to
    ''' Microsoft365 before the modal dialog is built, so the dialog opens with that configuration
    ''' type.
    ''' </summary>
    Private Sub ZobrazEditaciuParametrov()
        Dim fDetailParametre = New EditDetailParametre
        fDetailParametre.AplikaciaWin = CType(ADE.odkazAplikaciaWin, Fw.Win.AplikaciaWin)
        fDetailParametre.EditMod = EditMod.Edit
        fDetailParametre.EditObject = NastaveniaUzivatel
        fDetailParametre.EditObjectType = GetType(Data.tNastaveniaEcoSunUzivatel)
        NastaveniaUzivatel.typKonfiguracie = TypKonfiguracieM365.Microsoft365
        Dim fEdit As New EditMicrosoft365Param(fDetailParametre, TypKonfiguracieM365.Microsoft365)
        fEdit.ShowDialog()

    End Sub

    ''' <summary>
    ''' Clears the stored token first, then refreshes the button from the cleared state.
    ''' </summary>
    Private Sub GoogleOdhlasit()
        NastaveniaUzivatel.GoogleMailToken = Nothing
        GoogleDesign(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Enables the "take from Outlook" option only while template signatures are replaced, then
    ''' runs the second handler so the file picker and editor follow the new state.
    ''' </summary>
    Private Sub BCheckEditSablonyNahraditPodpis_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditSablonyNahraditPodpis.CheckedChanged
        If Me.BCheckEditSablonyNahraditPodpis.Checked Then
            Me.BCheckEditPodpisZobratZOutlooku.Enabled = True
        Else
            Me.BCheckEditPodpisZobratZOutlooku.Enabled = False
        End If
        BCheckEditPodpisZobratZOutlooku_CheckedChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Resulting states: with replacement off, both the file picker and the editor are disabled.
    ''' With replacement on and the Outlook option on, only the file picker is enabled. With
    ''' replacement on and the Outlook option off, only the rich-text editor is enabled.
    ''' </summary>
    Private Sub BCheckEditPodpisZobratZOutlooku_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPodpisZobratZOutlooku.CheckedChanged
        If Me.BCheckEditSablonyNahraditPodpis.Checked Then
            If Me.BCheckEditPodpisZobratZOutlooku.Checked Then
                Me.BButtonEditPodpisOutlooku.Enabled = True
                Me.UPanelRichEditPodpis.Enabled = False
            Else
                Me.BButtonEditPodpisOutlooku.Enabled = False
                Me.UPanelRichEditPodpis.Enabled = True
            End If
        Else
            Me.BButtonEditPodpisOutlooku.Enabled = False
            Me.UPanelRichEditPodpis.Enabled = False
        End If
    End Sub

    Private Sub ButtonEditPodpisNazov_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditPodpisOutlooku.ButtonClick
        ' Starts in the user's roaming application data folder under Microsoft\Signatures.
        Dim DefaultCesta As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Microsoft", "Signatures")
        Dim fDialog As New OpenFileDialog
        fDialog.InitialDirectory = DefaultCesta
        fDialog.Filter = My.Resources.NastaveniaparGlobalneMailyWebHTMLSuborHtmHtm
        fDialog.FilterIndex = 1
        ' RestoreDirectory puts the process current directory back after the dialog closes.
        fDialog.RestoreDirectory = True
        fDialog.Multiselect = False
        If fDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If fDialog.FileName.IsNotEmpty() AndAlso fDialog.FileNames.Length = 1 Then
                Dim fi As New IO.FileInfo(fDialog.FileName)
                ' Setting Text lets the binding store the full path in MailyPodpisZOutlooku.
                Me.BButtonEditPodpisOutlooku.Text = fi.FullName
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up the signed-in account on a worker thread so the form stays responsive. After the
    ''' Await it continues on the UI thread, where the button is updated. An empty result means
    ''' signed out: sign-in text and Tag False. Otherwise the account goes into the sign-out text
    ''' and Tag becomes True.
    ''' </summary>
    Private Async Sub GoogleDesign(pTokenObsah As String, pMeno As String)

        Dim mPoznamka As String = String.Empty
        Await Task.Run(Sub() mPoznamka = MailyGoogle.VratLoginMail(pTokenObsah))
        If mPoznamka.IsEmpty() Then
            Me.BSimpleButtonGoogle.Text = My.Resources.NastaveniaparGlobalneMailyWebPrihlasit
            Me.BSimpleButtonGoogle.Tag = False
        Else
            Me.BSimpleButtonGoogle.Text = String.Format(My.Resources.NastaveniaparGlobalneMailyWebOdhlasitZUctuB0B, mPoznamka)
            Me.BSimpleButtonGoogle.Tag = True
        End If
        ' The sender name is filled only when a name is supplied, as after a successful sign-in.
        If pMeno.IsNotEmpty() Then Me.txtOdosielatelMeno.Text = pMeno

    End Sub

    ''' <summary>
    ''' Gets the token and then the login name in two background steps; the name lookup runs even if
    ''' the token step reported an error. The null-conditional chain ends the method when the parent
    ''' form's user settings are no longer reachable after the awaits.
    ''' </summary>
    Private Async Sub GooglePrihlasit()

        Dim MTokenObsah As String = String.Empty
        Dim MChybaText As String = String.Empty
        Dim mMeno As String = String.Empty
        Await Task.Run(Sub() MTokenObsah = MailyGoogle.VratTokenObsah(MChybaText))
        Await Task.Run(Sub() mMeno = MailyGoogle.VratLoginMeno(MTokenObsah))
        If Me.ParentFormEcoSun?.AplikaciaDataEcoSun?.Nastavenia?.Uzivatel Is Nothing Then Exit Sub

        If MChybaText.IsNotEmpty() Then
            Info.Zakaz(My.Resources.NastaveniaparGlobalneMailyWebPrihlasenieZlyhalo, MChybaText)
        Else
            ' The token and sender name are saved only when no error text came back, and then the
            ' button is refreshed with them.
            NastaveniaUzivatel.GoogleMailToken = MTokenObsah
            NastaveniaUzivatel.MailySmtpOdosielatelMeno = mMeno
            GoogleDesign(MTokenObsah, mMeno)
        End If

    End Sub

End Class
