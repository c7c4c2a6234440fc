' Provides the settings panel for how the program sends web e-mails. Load binds every editor to a
' property of NastaveniaGlobal (one to NastaveniaFwGlobal), then sets UzBolLoad and calls
' ZapniVolby. ZapniVolby maps the stored sending method (radio values 0–6) to an eZobrazenie mode,
' and ZmenZobrazenie enables the fields that mode uses. Each change of the radio group runs this
' mapping again. The test button restarts the selected sender with the current settings, sends a
' test message and reports the result or the sender's error. Google and Microsoft 365 share one
' button, whose Tag records the Google login state, and the signature check boxes enable the
' editors below them in a cascade.
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.SpolFun
Imports ObneDor.Fw.Win.Info
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Globals
Imports System.IO
Public Class parGlobalneMailyWeb
    Inherits _parEcoSun

    ''' <summary>
    ''' Becomes True only at the end of Load, after all bindings exist; until then ZapniVolby
    ''' returns at once, so SelectedIndexChanged events raised during initialisation or binding
    ''' change nothing.
    ''' </summary>
    Private UzBolLoad As Boolean
    ''' <summary>
    ''' Caption captured from the designer in the constructor; ZmenZobrazenie puts it back when
    ''' leaving NovyOutlook mode, because that mode overwrites the caption with a resource string.
    ''' </summary>
    Private ReadOnly popisNovyEmailOutlookom As String

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' tento hovor je vyzadovany Dizajnerom.
        InitializeComponent()
        ' Pridajte akukoľvek inicializáciu po volaní InitializeComponent().
        ' Uložiť popis z dizajnéra, aby sa dal správne obnoviť po prepínaní Outlook/NovyOutlook
        popisNovyEmailOutlookom = BCheckEditEmailOutook.Properties.Caption
    End Sub
    ''' <summary>
    ''' Signature used with BeginInvoke so the folder path is written to the editor after the
    ''' dialog's click handler has returned.
    ''' </summary>
    Public Delegate Sub InvokeDelegateCesta(ByVal Cesta As String)
    ''' <summary>
    ''' Runs through the message queue after the folder dialog closes: it sets the editor text, then
    ''' ends the current edit of the NastaveniaShopPocitac binding context so that pending edit is
    ''' committed.
    ''' </summary>
    Private Sub AktualizujFormularCesta(ByVal Cesta As String)
        Me.BButtonEditMailyAdresar.Text = Cesta
        Me.BindingContext(Me.NastaveniaShopPocitac).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Resets the panel to a baseline first (SMTP fields disabled, general controls enabled, shared
    ''' button hidden), then enables only what the requested mode needs, so the result never depends
    ''' on the previous mode; BeginUpdate/EndUpdate make the layout redraw once.
    ''' </summary>
    Private Sub ZmenZobrazenie(ByVal pAko As eZobrazenie)
        BLayoutControl1.BeginUpdate()

        txtServer.Enabled = False
        txtPort.Enabled = False
        txtUzivatel.Enabled = False
        txtHeslo.Enabled = False
        chkZapnutSSL.Enabled = False
        chkNoAlternateView.Enabled = False
        chkSynchronne.Enabled = False
        txtOdosielatelMeno.Enabled = False
        txtOdosielatelAdresa.Enabled = False
        chkZobrazitPredOdoslanim.Enabled = False

        BCheckEditEmailOutook.Enabled = True
        BCheckEditOdosielatNaSkrytuAdresu.Enabled = True
        BTextEditSkrytaAdresa.Enabled = True
        ragSposobOdosielania.Enabled = True
        cmdMailTest.Enabled = True
        BSimpleButtonMailyLog.Enabled = True

        'Ak nie je Google tak nechaj schovane tlacidlo
        BLayoutControlItemGoogle.ContentVisible = False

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
            Case eZobrazenie.Outlook
                chkZobrazitPredOdoslanim.Enabled = True
            Case eZobrazenie.NovyOutlook
                txtOdosielatelMeno.Enabled = True
                txtOdosielatelAdresa.Enabled = True
            Case eZobrazenie.Google
                chkSynchronne.Enabled = True
                txtOdosielatelMeno.Enabled = True

                'Ak je Google tak ukaz tlacidlo
                BLayoutControlItemGoogle.ContentVisible = True
                ' GoogleDesign is an Async Sub and is not awaited, so the button caption changes
                ' only after the token lookup finishes; passing Nothing for the name leaves the
                ' sender name field untouched.
                GoogleDesign(NastaveniaGlobal.GoogleMailToken, Nothing)
            Case eZobrazenie.Microsoft365
                'Ak je Microsoft365 tak ukaz tlacidlo
                BLayoutControlItemGoogle.ContentVisible = True
                ' Microsoft 365 reuses the Google button with its own caption; the click handler
                ' routes by sending method, so here it opens the parameter editor.
                BSimpleButtonGoogle.Text = My.Resources.NastaveniaparGlobalneMailyWebNastavit
            Case eZobrazenie.Ziadne
                BCheckEditEmailOutook.Enabled = False
                ragSposobOdosielania.Enabled = False
                cmdMailTest.Enabled = False
                BSimpleButtonMailyLog.Enabled = False
                BCheckEditOdosielatNaSkrytuAdresu.Enabled = False
                BTextEditSkrytaAdresa.Enabled = False
                BCheckEditSablonyNahraditPodpis.Enabled = False
                BCheckEditPodpisZobratZOutlooku.Enabled = False
                BButtonEditPodpisOutlooku.Enabled = False
                UPanelRichEditPodpis.Enabled = False

        End Select

        'Pri prepinaní Outlook / Nový Outlook sa ponúka pri checkboxe "Zobrazit pred odoslaním" hodnota z Outlook a uloží sa namiesto nej checked.
        'Potrebujem vedieť o tom prepnutí na Nový Outlook, aby sa nenahradilo, ale ostalo to unchecked. V tom stave potrebujem ale checkboxy disable.
        Dim lBinding As Binding = chkZobrazitPredOdoslanim.DataBindings.Item("EditValue")
        ' With the mode Never, ReadValue reloads the check box from WebMailyZobrazitPredOdoslanim
        ' through the Format handler without writing back. For method 6 that handler shows True,
        ' and because the mode stays Never in NovyOutlook, the displayed True is never saved over
        ' the stored value. The box itself is enabled only in Outlook mode.
        If lBinding IsNot Nothing Then
            lBinding.DataSourceUpdateMode = DataSourceUpdateMode.Never 'Nechcem, aby ponúkal nastavenie na fly. Nech sa uloží len raz na začiatku!
            lBinding.ReadValue()
            If pAko <> eZobrazenie.NovyOutlook Then
                lBinding.DataSourceUpdateMode = DataSourceUpdateMode.OnValidation 'Nastavenie nechať potom default. Inak v ostatných prípadoch nechať, vznikne bug.
            End If
        End If

        Dim lResources As New System.ComponentModel.ComponentResourceManager(GetType(parGlobalneMailyWeb))
        ' Caption and tooltips come from this form's resource manager only in NovyOutlook mode;
        ' every other mode gets the designer caption and empty tooltips back.
        BCheckEditEmailOutook.Properties.Caption = If(pAko = eZobrazenie.NovyOutlook, lResources.GetString("NovyOutlookVytvoritKoncept"), popisNovyEmailOutlookom)
        BCheckEditEmailOutook.ToolTip = If(pAko = eZobrazenie.NovyOutlook, lResources.GetString("NovyOutlookKonceptInfo"), String.Empty)
        chkZobrazitPredOdoslanim.ToolTip = If(pAko = eZobrazenie.NovyOutlook, "Nový Outlook vždy otvorí koncept. Správu odošlete tlačidlom Odoslať v Outlooku.", String.Empty)

        BLayoutControl1.EndUpdate()
    End Sub
    ''' <summary>
    ''' Display modes, not the stored WebMailySposob values: ZapniVolby maps 0 and 3 to SMTP, 1 and
    ''' 2 to Outlook, 4 to Google, 5 to Microsoft365 and 6 to NovyOutlook.
    ''' </summary>
    Private Enum eZobrazenie
        Ziadne
        SMTP
        Outlook
        Google
        Microsoft365
        NovyOutlook
    End Enum

    Private Sub ZapniVolby()
        If Not UzBolLoad Then Exit Sub 'Vyhnút sa zápinaniu volieb pri prvom vstupe do metódy LOAD

        ' Applies the signature cascade from the current check box states before the mode change.
        BCheckEditSablonyNahraditPodpis_CheckedChanged(Nothing, Nothing)

        ' EditValue is compared as a boxed Integer with Object.Equals, so a value of another
        ' numeric type would match no branch, and the panel would keep its previous state. A
        ' Nothing value would throw NullReferenceException. Example: value 3 enables the same
        ' server, port, login and sender fields as 0.
        If ragSposobOdosielania.EditValue.Equals(0) Then
            ZmenZobrazenie(eZobrazenie.SMTP)
        ElseIf ragSposobOdosielania.EditValue.Equals(1) Then
            ZmenZobrazenie(eZobrazenie.Outlook)
        ElseIf ragSposobOdosielania.EditValue.Equals(2) Then
            ZmenZobrazenie(eZobrazenie.Outlook)
        ElseIf ragSposobOdosielania.EditValue.Equals(3) Then 'REBEX
            ZmenZobrazenie(eZobrazenie.SMTP)
        ElseIf ragSposobOdosielania.EditValue.Equals(4) Then 'GOOGLE
            ZmenZobrazenie(eZobrazenie.Google)
        ElseIf ragSposobOdosielania.EditValue.Equals(5) Then 'Microsoft365
            ZmenZobrazenie(eZobrazenie.Microsoft365)
        ElseIf ragSposobOdosielania.EditValue.Equals(6) Then 'NovyOutlook
            ZmenZobrazenie(eZobrazenie.NovyOutlook)
        End If

        BCheckEditSablonyNahraditPodpis.Enabled = True
        BCheckEditPodpisZobratZOutlooku.Enabled = True
        BButtonEditPodpisOutlooku.Enabled = True
        UPanelRichEditPodpis.Enabled = True
    End Sub

    ''' <summary>
    ''' Always returns True, so nothing on this panel blocks saving.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parGlobalneMailyWeb_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Non-admin groups get every control in the layout switched to read-only before the
        ' bindings are added.
        If Not ParentFormEcoSun.AplikaciaDataEcoSun.IsAdminSkupina Then
            BLayoutControl1.ZmenReadOnlyAllControls(DevExpress.Utils.DefaultBoolean.True)
        End If

        ' Each binding uses formatting, and updates its source on validation by default, so typed
        ' values reach NastaveniaGlobal when the editor loses focus.
        txtServer.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "WebMailySmtpServer", True))
        txtPort.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "WebMailySmtpPort", True))
        txtUzivatel.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "WebMailySmtpUzivatel", True))
        txtHeslo.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "WebMailySmtpHeslo", True))
        chkZapnutSSL.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "WebMailySmtpZapnutSSL", True))
        chkNoAlternateView.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "WebMailySmtpNoAlternateView", True))
        txtOdosielatelMeno.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "WebMailySmtpOdosielatelMeno", True))
        txtOdosielatelAdresa.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "WebMailySmtpOdosielatelAdresa", True))
        chkSynchronne.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "WebMailySmtpSynchronne", True))
        ' The radio group must be bound before ZapniVolby runs, because the mapping reads its
        ' EditValue.
        ragSposobOdosielania.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "WebMailySposob", True))

        ' This binding is kept in a variable so its Format handler can be attached; ZmenZobrazenie
        ' later looks it up again by the property name EditValue.
        Dim lBinding As New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal, "WebMailyZobrazitPredOdoslanim", True)
        ' Attach an event handler to the Binding.Format event.
        AddHandler lBinding.Format, AddressOf ZobrazitPredOdoslanim_Format

        chkZobrazitPredOdoslanim.DataBindings.Add(lBinding)
        BCheckEditEmailOutook.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal, "WebNovyEmailOutlookom", True))
        ' The only binding to the framework-level settings object; every other editor here writes
        ' to NastaveniaGlobal.
        BTextEditWebAdresar.DataBindings.Add(New Binding("EditValue", Me.NastaveniaFwGlobal, "WebAdresar", True))
        txtVerejnaIP.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "WebMailySmtpVerejnaIP", True))
        BCheckEditMailyUkladat.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "WebMailyUlozit", True))
        BButtonEditMailyAdresar.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "WebMailyAdresar", True))
        BCheckEditOdosielatNaSkrytuAdresu.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "WebmailyPouziSkrytuAdresu", True))
        BTextEditSkrytaAdresa.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "WebmailySkrytaAdresa", True))
        BCheckEditUlozitEmailyDoHistorie.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "WebMailyUlozitDoHistorie", True))
        BButtonEditMailyHistoriaAdresar.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "WebMailyHistoriaAdresar", True))

        BCheckEditSablonyNahraditPodpis.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "MailyNahraditPodpis", True))
        BCheckEditPodpisZobratZOutlooku.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "MailyPodpisPotiahnutZOutlooku", True))
        BButtonEditPodpisOutlooku.DataBindings.Add(New Binding("EditValue", Me.NastaveniaGlobal, "MailyPodpisZOutlooku", True))
        ' The signature is bound as the rich edit control's HtmlText, so it is stored as HTML.
        UPanelRichEditPodpis.RichEditControl.DataBindings.Add(New Binding("HtmlText", Me.NastaveniaGlobal, "MailyPodpis", True))

        OznacGlobalnePrvky(BLayoutControl1)

        ' Order matters: the flag must be set before ZapniVolby or that call would return
        ' immediately, and NastavMini runs last so the licence hiding is applied after the mode
        ' has been set.
        UzBolLoad = True
        ZapniVolby()
        NastavMini()
    End Sub


    ''' <summary>
    ''' Under the Mini licence this hides the web folder, public IP, hidden-copy, archive and
    ''' history items through ContentVisible; their bindings stay in place, so stored values are
    ''' kept.
    ''' </summary>
    Private Sub NastavMini()
        If ObneDor.Fw.Base.Licencie.Mini Then
            SimpleLabelItemWeb.ContentVisible = False
            layAdresarSablon.ContentVisible = False
            LayoutControlItemVerejnaIP.ContentVisible = False
            BLayoutControlItemOdosielatNaSkrytuAdresu.ContentVisible = False
            BLayoutControlItemSkrytaAdresa.ContentVisible = False
            BLayoutControlItemUlozitEmailyDoHistorie.ContentVisible = False
            BLayoutControlItemMailyHistoriaAdresar.ContentVisible = False
            BLayoutControlItemMailyUkladat.ContentVisible = False
            BLayoutControlItemHistoriaEmailov.ContentVisible = False
            BLayoutControlItemMailyAdresar.ContentVisible = False
        End If

    End Sub
    ''' <summary>
    ''' Runs whenever the binding pushes a value into the check box, including the ReadValue in
    ''' ZmenZobrazenie; for method 6 it shows the box checked whatever is stored, otherwise the
    ''' stored value passes through.
    ''' </summary>
    Private Sub ZobrazitPredOdoslanim_Format(ByVal sender As Object, ByVal e As System.Windows.Forms.ConvertEventArgs)
        If ragSposobOdosielania.EditValue.Equals(6) Then
            e.Value = True
        End If
    End Sub

    Private Sub ragSposobOdosielania_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ragSposobOdosielania.SelectedIndexChanged
        ' Every change of sending method redraws the enabled fields; before Load completes this
        ' call does nothing.
        ZapniVolby()
    End Sub

    Private Sub cmdMailTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMailTest.Click
        Dim Odpoved As String = String.Empty
        Dim Err As String = String.Empty

        ' The dialog is prefilled with the last address used for a test; an empty answer is
        ' treated as a cancel.
        ZadajText(ml_string(2402, "Odoslanie skúšobného e-mailu"), ml_string(2403, "Adresa komu:"), Odpoved, MailyEcoSun.PoslednaPouzitaTestMailAdresa, False)
        If String.IsNullOrEmpty(Odpoved) Then
            Vystraha(ml_string(2404, "Odoslanie skúšobného e-mailu bolo zrušené!"))
            Exit Sub
        Else
            If Not Retazce.EmailJeSpravny(Odpoved) Then
                Vystraha(ml_string(2405, "Zadaná adresa nie je správna!"))
                Exit Sub
            Else
                ' The address is remembered only after it passes validation, so an invalid entry
                ' never replaces the prefill.
                MailyEcoSun.PoslednaPouzitaTestMailAdresa = Odpoved
            End If
        End If

        ' Only methods 0, 3, 4 and 5 restart their sender, so the test uses the values currently
        ' in the settings objects; the Outlook methods 1, 2 and 6 send without a restart.
        If ragSposobOdosielania.EditValue.Equals(0) Then
            WebMailyServerRestart()
        ElseIf ragSposobOdosielania.EditValue.Equals(3) Then
            WebMailyRebexRestart()
        ElseIf ragSposobOdosielania.EditValue.Equals(4) Then
            WebMailyGoogleRestart()
        ElseIf ragSposobOdosielania.EditValue.Equals(5) Then
            WebMailyMicrosoft365Restart()
        End If

        WaitForStartApp(True, My.Resources.NastaveniaparGlobalneMailyWebSkusobnyEMailSaOdosiela, "ČP")
        Dim lOdoslane As Boolean
        ' The result is a pair: Item1 tells whether sending succeeded, and Item2 carries the error
        ' text.
        Dim lResultat = MailyEcoSun.PosliVratVysledok(Odpoved, String.Empty, String.Empty, ml_string(2406, "Skúšobná správa"), ml_string(2407, "Skúšobná správa z programu ObneDor EcoSun.NET"), eMailyFormatTela.Text)
        lOdoslane = lResultat.Item1
        Err = lResultat.Item2
        WaitForStartApp(False, "PS", "ČP")

        If lOdoslane Then 'Odoslanie prebehlo
            ' Method 6 only hands the message to the new Outlook, so success there is worded as
            ' "handed over" rather than "sent".
            If ragSposobOdosielania.EditValue.Equals(6) Then
                Oznam("Skúšobný e-mail bol odovzdaný novému Outlooku. Odošlite ho tlačidlom Odoslať v Outlooku.")
            Else
                Oznam(ml_string(2408, "Skúšobný e-mail bol odoslaný."))
            End If
            Exit Sub
        End If

        'odoslanie bolo neúspešné a vraciame chybu
        If ragSposobOdosielania.EditValue.Equals(0) Then
            Err = MailyServer.AkaChyba
        ElseIf ragSposobOdosielania.EditValue.Equals(3) Then
            Err = MailyRebex.AkaChyba
        ElseIf ragSposobOdosielania.EditValue.Equals(4) Then
            Err = MailyGoogle.AkaChyba
        ElseIf ragSposobOdosielania.EditValue.Equals(5) Then
            Err = MailyMicrosoft365.AkaChyba
        End If

        ' Google failures get an extra hint to log in again and also grant permission to send.
        If ragSposobOdosielania.EditValue.Equals(4) Then
            Zakaz(ml_string(2409, "Odoslanie skúšobného e-mailu zlyhalo!"), My.Resources.NastaveniaparGlobalneMailyWebChyba, Err, ml_string(6503, "Odhláste sa a znova prihláste do Google účtu. Pri prihlasovaní povoľte aj odosielanie e-mailov, nielen ich čítanie."))
        Else
            Zakaz(ml_string(2409, "Odoslanie skúšobného e-mailu zlyhalo!"), My.Resources.NastaveniaparGlobalneMailyWebChyba, Err)
        End If
    End Sub

    ''' <summary>
    ''' Each restart stops the sender before starting it, so changed settings take effect. SMTP and
    ''' the method 3 sender take server, port, login, password, SSL and sync flags from
    ''' NastaveniaGlobal, while Google and Microsoft 365 take only the sync flag, and they read it
    ''' from NastaveniaUzivatel.
    ''' </summary>
    Private Sub WebMailyServerRestart()
        MailyServer.Koniec()
        MailyServer.Start(NastaveniaGlobal.WebMailySmtpServer, NastaveniaGlobal.WebMailySmtpPort, NastaveniaGlobal.WebMailySmtpUzivatel, NastaveniaGlobal.WebMailySmtpHeslo, NastaveniaGlobal.WebMailySmtpZapnutSSL, NastaveniaGlobal.WebMailySmtpSynchronne)
    End Sub
    Private Sub WebMailyRebexRestart()
        MailyRebex.Koniec()
        MailyRebex.Start(NastaveniaGlobal.WebMailySmtpServer, NastaveniaGlobal.WebMailySmtpPort, NastaveniaGlobal.WebMailySmtpUzivatel, NastaveniaGlobal.WebMailySmtpHeslo, NastaveniaGlobal.WebMailySmtpZapnutSSL, NastaveniaGlobal.WebMailySmtpSynchronne)
    End Sub
    Private Sub WebMailyGoogleRestart()
        MailyGoogle.Koniec()
        MailyGoogle.Start(NastaveniaUzivatel.MailySmtpSynchronne)
    End Sub
    Private Sub WebMailyMicrosoft365Restart()
        MailyMicrosoft365.Koniec()
        MailyMicrosoft365.Start(NastaveniaUzivatel.MailySmtpSynchronne)
    End Sub
    ''' <summary>
    ''' The dialog opens on the current path, and the chosen folder is applied through BeginInvoke
    ''' with AktualizujFormularCesta.
    ''' </summary>
    Private Sub BButtonEditMailyAdresar_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditMailyAdresar.ButtonClick
        Dim oFolder As New FolderBrowserDialog
        With oFolder
            .RootFolder = Environment.SpecialFolder.MyComputer
            .ShowNewFolderButton = True
            .Description = My.Resources.NastaveniaparGlobalneMailyWebCestaPreUkladanieOdoslanychEmailov
            .SelectedPath = Me.BButtonEditMailyAdresar.Text
        End With

        If oFolder.ShowDialog = DialogResult.OK Then
            Me.BeginInvoke(New InvokeDelegateCesta(AddressOf AktualizujFormularCesta), oFolder.SelectedPath)
        End If
    End Sub

    Private Sub BSimpleButtonMailyLog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSimpleButtonMailyLog.Click
        ' Opens the SMTP log file maily_smtp.log from the application's log folder.
        ZobrazitSubor(System.IO.Path.Combine(ADE.Cesty.LogDir, "maily_smtp.log"))
    End Sub

    Private Sub OnMailyHistoriaAdresar_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditMailyHistoriaAdresar.ButtonClick
        Dim oFolder As New FolderBrowserDialog
        With oFolder
            .RootFolder = Environment.SpecialFolder.MyComputer
            .ShowNewFolderButton = True
            .Description = My.Resources.NastaveniaparGlobalneMailyWebCestaPreUkladanieHistorieEmailov
            .SelectedPath = BButtonEditMailyHistoriaAdresar.Text
        End With

        If oFolder.ShowDialog = DialogResult.OK Then
            ' Sets the editor text directly; the bound value reaches NastaveniaGlobal when the
            ' editor is validated.
            Me.BButtonEditMailyHistoriaAdresar.Text = oFolder.SelectedPath
        End If
    End Sub

    Private Sub OnHistoriaEmailov_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSimpleButtonHistoriaEmailov.Click
        ' Shows the e-mail history grid modally.
        Dim lForm As New GridMaily(ADE.odkazAplikaciaWin)
        lForm.ShowDialog()
    End Sub

    Private Sub BSimpleButtonGoogle_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGoogle.Click
        If ragSposobOdosielania.EditValue Is Nothing Then
            Zakaz(My.Resources.NastaveniaparGlobalneMailyWebNieJeVybratyZiadenSposobPrihlasenia)
            Exit Sub
        End If


        ' The stored value is cast to ESposOdos, so the same button signs in or out for Google and
        ' edits parameters for Microsoft 365; other methods do nothing here.
        Select Case CType(ragSposobOdosielania.EditValue, ESposOdos)
            Case ESposOdos.Google
                ' A Tag of True was set by GoogleDesign when a login mail was found for the token,
                ' so the click signs out; otherwise it signs in.
                If BSimpleButtonGoogle.Tag.Equals(True) Then
                    GoogleOdhlasit()
                Else
                    GooglePrihlasit()
                End If

            Case ESposOdos.Microsoft365
                ZobrazEditaciuParametrov()
        End Select
    End Sub


    Private Sub ZobrazEditaciuParametrov()
        ' The parameter editor works directly on NastaveniaGlobal in edit mode, typed as
        ' tNastaveniaEcoSunGlobal.
        Dim lEditDetailParametre As New ObneDor.Fw.Win.EditDetailParametre With {
            .AplikaciaWin = ADE.odkazAplikaciaWin,
            .EditMod = ObneDor.Fw.Win.EditMod.Edit,
            .EditObject = Me.NastaveniaGlobal,
            .EditObjectType = GetType(tNastaveniaEcoSunGlobal)}

        Dim lEditMicrosoft365Param = New ObneDor.EcoSun.Win.EditMicrosoft365Param(lEditDetailParametre, TypKonfiguracieM365.ZakladnaKonfiguracia)
        lEditMicrosoft365Param.ShowDialog()
    End Sub

    Private Sub GoogleOdhlasit()
        ' Clears the stored token, then redraws the button from the cleared token.
        NastaveniaGlobal.GoogleMailToken = Nothing
        GoogleDesign(Nothing, Nothing)
    End Sub
    Private Sub BCheckEditSablonyNahraditPodpis_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditSablonyNahraditPodpis.CheckedChanged
        ' Replacing the signature is the switch for everything below it: while it is off, the
        ' "take from Outlook" box is disabled, and the nested handler turns both signature editors
        ' off.
        If BCheckEditSablonyNahraditPodpis.Checked Then
            BCheckEditPodpisZobratZOutlooku.Enabled = True
        Else
            BCheckEditPodpisZobratZOutlooku.Enabled = False
        End If
        BCheckEditPodpisZobratZOutlooku_CheckedChanged(Nothing, Nothing)
    End Sub

    Private Sub BCheckEditPodpisZobratZOutlooku_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPodpisZobratZOutlooku.CheckedChanged
        ' Truth table: replace off leaves both editors disabled; replace on with "from Outlook"
        ' enables only the file path editor; replace on without it enables only the rich text
        ' signature.
        If BCheckEditSablonyNahraditPodpis.Checked Then
            If BCheckEditPodpisZobratZOutlooku.Checked Then
                BButtonEditPodpisOutlooku.Enabled = True
                UPanelRichEditPodpis.Enabled = False
            Else
                BButtonEditPodpisOutlooku.Enabled = False
                UPanelRichEditPodpis.Enabled = True
            End If
        Else
            BButtonEditPodpisOutlooku.Enabled = False
            UPanelRichEditPodpis.Enabled = False
        End If
    End Sub

    Private Sub ButtonEditPodpisNazov_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditPodpisOutlooku.ButtonClick

        ' Atempt to load this initial directory.
        Dim lInitialDirectory As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Microsoft", "Signatures")
        Dim ofd As New OpenFileDialog With {
               .InitialDirectory = lInitialDirectory,
               .Filter = My.Resources.NastaveniaparGlobalneMailyWebHTMLSuborHtmHtm,
               .FilterIndex = 1,
               .RestoreDirectory = True,
               .Multiselect = False}

        If ofd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            'TextEdit nahrádzam hodnotou zvolenej cesty k súboru.
            If ofd.FileName.IsNotEmpty AndAlso ofd.FileNames.Length = 1 Then
                Dim lFileInfo As New System.IO.FileInfo(ofd.FileName)
                Me.BButtonEditPodpisOutlooku.Text = lFileInfo.FullName
            End If
        End If

    End Sub

#Region "Google"
    ''' <summary>
    ''' The token lookup runs on the thread pool. After Await, the method continues on the UI thread
    ''' to set the button caption and its Tag, which is False for no login mail and True with the
    ''' mail shown in the caption. The sender name is overwritten only when a non-empty name is
    ''' passed.
    ''' </summary>
    Private Async Sub GoogleDesign(pTokenObsah As String, pMeno As String)
        Dim lLoginMail As String = String.Empty
        Await Task.Run(Sub() lLoginMail = MailyGoogle.VratLoginMail(pTokenObsah))

        If lLoginMail.IsEmpty Then
            BSimpleButtonGoogle.Text = My.Resources.NastaveniaparGlobalneMailyWebPrihlasit
            BSimpleButtonGoogle.Tag = False
        Else
            BSimpleButtonGoogle.Text = String.Format(My.Resources.NastaveniaparGlobalneMailyWebOdhlasitZUctuB0B, lLoginMail)
            BSimpleButtonGoogle.Tag = True
        End If

        If pMeno.IsNotEmpty Then txtOdosielatelMeno.Text = pMeno
    End Sub

    Private Async Sub GooglePrihlasit()
        Dim lPodpis As String = String.Empty
        Dim lToken As String = String.Empty
        Dim lMeno As String = String.Empty


        ' The two calls run one after another on the thread pool, because the name lookup needs
        ' the token. The code treats a non-empty lPodpis after the first call as the failure
        ' message.
        Await Task.Run(Sub() lToken = MailyGoogle.VratTokenObsah(lPodpis))
        Await Task.Run(Sub() lMeno = MailyGoogle.VratLoginMeno(lToken))

        ' If the settings chain is not available when the awaits resume, nothing is stored and the
        ' button is left unchanged.
        If ParentFormEcoSun?.AplikaciaDataEcoSun?.Nastavenia?.Global Is Nothing Then Exit Sub

        If lPodpis.IsNotEmpty Then
            Zakaz(My.Resources.NastaveniaparGlobalneMailyWebPrihlasenieZlyhalo, lPodpis)
            Exit Sub
        End If

        ' On success, the token and login name are written to the global settings, then
        ' GoogleDesign updates the button and the sender name field to match.
        NastaveniaGlobal.GoogleMailToken = lToken
        NastaveniaGlobal.WebMailySmtpOdosielatelMeno = lMeno
        GoogleDesign(lToken, lMeno)
    End Sub

#End Region
End Class
