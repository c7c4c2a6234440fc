' Compares the version published on the web with the running one, downloads the setup program into
' a folder the user picks, then runs it silently and ends the application. The single action
' button is driven by the Stav state. From Pripravene it starts a download, from Prebieha it
' cancels it, and from OK it runs setup. DownloadCompleted moves the state on and swaps the
' button's text and image. Downloading and installing are both refused by PrihlaseniUzivatelia
' when the program folder is not writable or other users are logged in. The check-after-start
' option is data-bound to the user settings and committed when the form closes.
Imports System.ComponentModel
Imports System.Net
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports System.Net.WebRequestMethods
Imports ObneDor.Fw.Base
Imports DevExpress.Utils
Imports Microsoft.Win32
Imports System.IO


Public Class Aktualizacia
    ''' <summary>
    ''' Stav prevzatia 
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum DownloadStatus
        Pripravene
        Prebieha
        OK
        Prerusene
        Chyba
    End Enum

    ''' <summary>
    ''' Local path of the downloaded setup, set in StartDownload; StartSetup is reached only after
    ''' the state becomes OK, so by then it holds the finished download.
    ''' </summary>
    Private SetupFile As String
    ''' <summary>
    ''' Cancelled and failed downloads both return to Pripravene, so the same button lets the user
    ''' retry.
    ''' </summary>
    Private Stav As DownloadStatus = DownloadStatus.Pripravene
    ''' <summary>
    ''' A new client is created for each download; its handlers are detached in RemoveHandlers once
    ''' the download ends.
    ''' </summary>
    Private MyWebClient As WebClient
    Private WebVerzia As WebVerzia
    ''' <summary>
    ''' Used only to choose the introductory text.
    ''' </summary>
    Private NovaVerzia As Boolean

    Private Sub Aktualizacia_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        LayoutControlItemProgressBar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        ' Pushes any pending checkbox edit into the bound user object before its session is
        ' committed; otherwise the last change would not be saved.
        Me.BindingContext(AplikaciaData.AktualnyUzivatel).EndCurrentEdit()
        CType(AplikaciaData.AktualnyUzivatel.Session, UnitOfWorkSun).CommitChanges()
    End Sub

    Private Sub Aktualizacia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Two-way binding with formatting enabled, so toggling the checkbox updates the setting
        ' that FormClosing later commits.
        BCheckEditKontrolaPoStarte.DataBindings.Add(New Binding("EditValue", AplikaciaData.NastaveniaFw.Uzivatel, "KontrolovatAktualizacie", True))
        NovaVerzia = Me.WebVerzia.VyssiaVerziaAkoAktualna
        If NovaVerzia Then
            BLabelControlUvodnyText.Text = String.Format(My.Resources.Na_webe_bola_zistená_novšia_ve, AplikaciaData.SpolocneAppData.SkratkaAplikacie)
        Else
            BLabelControlUvodnyText.Text = String.Format(My.Resources.Používaná_verzia_0_je_aktuálna, AplikaciaData.SpolocneAppData.SkratkaAplikacie)
        End If
        BTextEditVerziaNaWebe.EditValue = String.Format("{0} {1}", Me.WebVerzia.Verzia, Me.WebVerzia.Typ)
        BTextEditAktualnaVerzia.EditValue = Data.AplikaciaData.Verzia.Projekt()
    End Sub

    ''' <summary>
    ''' The web version must be supplied here because Load reads it; the progress bar stays hidden
    ''' until a download begins.
    ''' </summary>
    Public Sub New(lWebVerzia As Data.WebVerzia, lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Me.WebVerzia = lWebVerzia
        LayoutControlItemProgressBar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Sub

    Private Sub BSimpleButtonPopisZmien_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonPopisZmien.Click
        Dim lInfo As String
        lInfo = String.Format("http://www.vendor.example/software/historia_zmien.aspx?xml=download/{1}", AplikaciaData.SpolocneAppData.wwwDownload, AplikaciaData.HistoriaXml(WebVerzia))
        Dim startInfo As New Diagnostics.ProcessStartInfo(lInfo) With {.UseShellExecute = True}
        System.Diagnostics.Process.Start(startInfo)
    End Sub

    Private Sub BSimpleButtonStiahnut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonStiahnut.Click
        ' The states Prerusene and Chyba have no branch, so a click in them does nothing.
        Select Case Stav
            Case Is = DownloadStatus.Pripravene
                StartDownload()
            Case Is = DownloadStatus.Prebieha
                ' Cancelling raises DownloadFileCompleted with Cancelled set, which restores the
                ' Pripravene state.
                MyWebClient.CancelAsync()
            Case Is = DownloadStatus.OK
                StartSetup()
        End Select

    End Sub

    Private Sub StartSetup()
        ' A True result means installation is blocked and a message has already been shown.
        If PrihlaseniUzivatelia() Then Exit Sub
        If Systemove.RunFromVS Then
            'Testovaci verzia
            SetupFile = "z:\DISTRIB.UPG\SelneRix\2.216.060\SETUP_SELNERIX_UPGRADE.exe"
        End If
        If Info.Yn(
                   String.Format(My.Resources.Prebehne_inštalácia_aktualizác, AplikaciaData.SpolocneAppData.SkratkaAplikacie, BTextEditVerziaNaWebe.EditValue),
                   My.Resources.Inštalačný_program_ukončí_spus,
                   My.Resources.Upozornenie_Pokiaľ_používate_a,
                   My.Resources.Pokračovať_v_inštalácii) Then

            ' The file is checked again because it may have been moved or deleted since the
            ' download finished.
            If My.Computer.FileSystem.FileExists(SetupFile) Then
                bMDIMain.NeChcemDemoInfo = True
                ' Runs setup silently into the current application folder; the quotes allow
                ' spaces, e.g. C:\Prog Files\X becomes /SILENT /DIR="C:\Prog Files\X". The
                ' application then ends so setup can replace its files.
                Process.Start(SetupFile, String.Format("/SILENT /DIR=""{0}""", AplikaciaData.Cesty.Adresar))
                AplikaciaWin.Koniec(False)
            Else
                Info.Vystraha(My.Resources.Neexistuje_inštalačný_súbor, SetupFile)
            End If
        End If
    End Sub

    Private Sub SetProgressBar()
        LayoutControlItemProgressBar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        ' The range 0 to 100 matches the ProgressPercentage values reported by WebClient.
        BProgressBarControl1.Properties.PercentView = True
        BProgressBarControl1.Properties.Maximum = 100
        BProgressBarControl1.Properties.Minimum = 0
        BProgressBarControl1.Position = 0
    End Sub

    ''' <summary>
    '''  Spustenie prevzatia
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub StartDownload()
        Dim DownloadFolder As String
        If PrihlaseniUzivatelia() Then Exit Sub
        DownloadFolder = GetDownloadFolder()
        ' Nothing means the folder dialog was cancelled; the state and button stay unchanged.
        If DownloadFolder Is Nothing Then Exit Sub
        Stav = DownloadStatus.Prebieha
        BSimpleButtonStiahnut.Text = My.Resources.Zrušiť_sťahovanie
        BSimpleButtonStiahnut.Image = My.Resources.State_Validation_Invalid
        MyWebClient = New System.Net.WebClient()
        SetProgressBar()
        AddHandler MyWebClient.DownloadProgressChanged, AddressOf myWebClient_DownloadProgressChanged
        AddHandler MyWebClient.DownloadFileCompleted, AddressOf Me.DownloadCompleted
        ' The same setup file name forms both the remote URL and the local path, e.g.
        ' base/setup.exe is saved to D:\Dl\setup.exe.
        Dim Source As New Uri(String.Format("{0}/{1}", AplikaciaData.SpolocneAppData.wwwDownload, AplikaciaData.SetupFile(Me.WebVerzia)))
        SetupFile = String.Format("{0}\{1}", DownloadFolder, AplikaciaData.SetupFile(Me.WebVerzia))
        ' Returns immediately; progress and the final result arrive through the two handlers
        ' attached above.
        MyWebClient.DownloadFileAsync(Source, SetupFile)
    End Sub

    ''' <summary>
    ''' Returns True to block the update. It counts users flagged Prihlaseny in a short-lived unit
    ''' of work, then checks that the program folder can be written.
    ''' </summary>
    Private Function PrihlaseniUzivatelia() As Boolean
        Dim lPocet As Integer = 0

        Using uow As New UnitOfWorkSun(AplikaciaData)
            Dim U = New DevExpress.Xpo.XPCollection(Of tUzivatel)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("Prihlaseny=?", True))
            lPocet = U.Count
        End Using

        Dim s = Reflection.Assembly.GetExecutingAssembly().Location
        Dim fi As New FileInfo(s)
        Dim lPath As String = fi.DirectoryName & "\write.txt"

        Try
            ' Removes any leftover file, writes a test file and deletes it; any exception means
            ' setup could not write there either.
            If My.Computer.FileSystem.FileExists(lPath) Then My.Computer.FileSystem.DeleteFile(lPath)
            My.Computer.FileSystem.WriteAllText(lPath, "write test", False)
            My.Computer.FileSystem.DeleteFile(lPath)
        Catch ex As Exception
            Info.Zakaz(String.Format(My.Resources.Nie_je_možná_inštalácia_aktual, fi.DirectoryName))
            Return True
        End Try

        ' The count includes this session's own user, so the message reports lPocet - 1 others;
        ' e.g. 3 logged in blocks with 2 shown.
        If lPocet > 1 Then
            Info.Zakaz(
                       String.Format(My.Resources.Nie_je_možná_inštalácia_aktual0, lPocet - 1),
                       My.Resources.Všetci_používatelia_musia_pred,
                       My.Resources.Prihlásených_používateľov_uvid)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    '''  Vráti nastavenie adresára pre stiahnutie súborov
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function GetDownloadFolder() As String

        Dim BrowseFolder = New FolderBrowserDialog()
        Base.Systemove.InitRegistryObneDor()
        Dim RegKey As RegistryKey
        ' Opened writable so the chosen folder can be stored. The Desktop is used when no
        ' DownloadPath value exists yet.
        RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\ObneDor", True)
        Dim lDesktop As String = My.Computer.FileSystem.SpecialDirectories.Desktop
        Dim lSourcePath As String = RegKey.GetValue("DownloadPath", lDesktop).ToString

        BrowseFolder.RootFolder = Environment.SpecialFolder.Desktop
        BrowseFolder.SelectedPath = lSourcePath
        BrowseFolder.Description = My.Resources.Vyberte_priečinok_pre_uloženie
        ' The path is remembered only when the user confirms; cancelling returns Nothing.
        If BrowseFolder.ShowDialog() = DialogResult.OK Then
            RegKey.SetValue("DownloadPath", BrowseFolder.SelectedPath)
            Return (BrowseFolder.SelectedPath)
        End If
        Return Nothing
    End Function

    Private Sub myWebClient_DownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        BProgressBarControl1.Position = e.ProgressPercentage
        ' Forces an immediate repaint so the bar visibly advances during the transfer.
        BProgressBarControl1.Update()
    End Sub

    ''' <summary>
    ''' Runs once per download, whether it succeeds, is cancelled or fails. The handlers are
    ''' detached first so the old client raises no further events. On error the state returns to
    ''' Pripravene and the image set at start stays; on success the state becomes OK and the button
    ''' now runs setup.
    ''' </summary>
    Private Sub DownloadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        LayoutControlItemProgressBar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        RemoveHandlers()
        BSimpleButtonStiahnut.Text = My.Resources.Stiahnuť_aktualizáciu
        If e.Cancelled Then
            BSimpleButtonStiahnut.Image = My.Resources.State_Validation_Skipped
            Stav = DownloadStatus.Pripravene
        Else
            If Not e.Error Is Nothing Then
                Stav = DownloadStatus.Pripravene
                Info.Vystraha(My.Resources.Vyskytla_sa_chyba_pri_sťahovan, e.Error.Message)
            Else
                Stav = DownloadStatus.OK
                BSimpleButtonStiahnut.Image = My.Resources.State_Validation_Valid
                BSimpleButtonStiahnut.Text = My.Resources.Spustiť_inštaláciu
            End If
        End If
    End Sub

    Private Sub RemoveHandlers()
        RemoveHandler MyWebClient.DownloadProgressChanged, AddressOf myWebClient_DownloadProgressChanged
        RemoveHandler MyWebClient.DownloadFileCompleted, AddressOf Me.DownloadCompleted
    End Sub

    Private Sub BSimpleButtonZavriet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonZavriet.Click
        ' Stops a running download before closing so the transfer does not continue in the
        ' background.
        If Stav = DownloadStatus.Prebieha Then
            MyWebClient.CancelAsync()
        End If
        Me.Close()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim lVersion As String = CType(sender, bLayoutControl).LayoutVersion
        ' Restores the default layout when the saved layout's version differs from the control's
        ' current one.
        If e.PreviousVersion <> lVersion Then
            BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub

    Private Sub BSimpleButtonAktivniUseri_Click(sender As Object, e As EventArgs) Handles BSimpleButtonAktivniUseri.Click

    End Sub
End Class
