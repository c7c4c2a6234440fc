' Downloads one file from the application's download address into the temp folder with a WebClient
' and shows its progress. It then either extracts the file as a zip archive into a target folder
' or, after confirmation, runs it as a silent installer. A single button drives the state held in
' Stav: when ready it starts a download, while running it cancels, and when finished it starts
' setup. Ctrl+click instead sets up a file that already sits in a user-chosen folder. Timer1
' delays both the automatic start after the form is shown and the automatic close after a
' successful extraction.
Imports System.ComponentModel
Imports System.Net
Imports DevExpress.Compression
Imports Microsoft.Win32
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Retazce
Imports ObneDor.Fw.Base.Systemove
Imports ObneDor.Fw.Data.Info

Public Class DownloadForm
    Inherits bXtraForm

#Region "nastavenia"

    ''' <summary>
    ''' States of the button workflow. Cancellation, errors and every setup attempt return to
    ''' Pripravene, so the next click downloads again.
    ''' </summary>
    Enum DownloadStatus
        Pripravene = 0
        Prebieha = 1
        OK = 2
        Prerusene = 3
        Chyba = 4
    End Enum

    ''' <summary>
    ''' Full path of the file to extract or run. StartDownload points it at the temp folder, and a
    ''' Ctrl+click points it at the chosen folder.
    ''' </summary>
    Private SetupFile As String
    Private Stav As DownloadStatus = DownloadStatus.Pripravene
    Private MyWebClient As WebClient
    Private ReadOnly pouzitHttps As Boolean
    ''' <summary>
    ''' A value of 1 selects zip extraction into kamrozbalit; any other value runs the file as an
    ''' installer.
    ''' </summary>
    Dim Typ As Integer

#End Region '"nastavenia"

    Private Sub Aktualizacia_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Handlers are detached before CancelAsync so the completion raised by the cancel never
        ' reaches DownloadCompleted. That handler would otherwise call Dispose through the field
        ' this method sets to Nothing.
        If MyWebClient IsNot Nothing Then
            RemoveHandlers()
            MyWebClient.CancelAsync()
            MyWebClient.Dispose()
            MyWebClient = Nothing
        End If
    End Sub

    Private Sub Aktualizacia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim url As Uri = dajUri()
        BLabelControl1.Text = url.ToString()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lCoStiahnut As String, ByVal lTyp As Integer, ByVal lkamrozbalit As String,
                ByVal lautomaticStart As Boolean, ByVal lautomaticKoniec As Boolean)
        ' Delegates with HTTPS rewriting turned off.
        Me.New(lAplikaciaWin, lCoStiahnut, lTyp, lkamrozbalit, lautomaticStart, lautomaticKoniec, False)
    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lCoStiahnut As String, ByVal lTyp As Integer, ByVal lkamrozbalit As String,
                ByVal lautomaticStart As Boolean, ByVal lautomaticKoniec As Boolean, ByVal lpouzitHttps As Boolean)

        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        pouzitHttps = lpouzitHttps


        Typ = lTyp

        automaticKoniec = lautomaticKoniec
        automaticStart = lautomaticStart
        kamrozbalit = lkamrozbalit
        CoStiahnut = lCoStiahnut

        Dim layoutControlItem__1 = LayoutControlItemProgressBar
        layoutControlItem__1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Sub

    Private Sub BSimpleButtonStiahnut_Click(sender As Object, e As EventArgs) Handles BSimpleButtonStiahnut.Click
        ' Ctrl+click skips the download and runs setup on CoStiahnut inside the picked folder; a
        ' cancelled dialog does nothing. While a download runs, a Ctrl+click falls through to the
        ' normal case and cancels it.
        If Control.ModifierKeys.HasFlag(Keys.Control) AndAlso Stav <> DownloadStatus.Prebieha Then
            Dim folder = GetDownloadFolder()
            If folder IsNot Nothing Then
                SetupFile = IO.Path.Combine(folder, CoStiahnut)
                StartSetup()
            End If
        Else
            Select Case Stav
                Case DownloadStatus.Pripravene : StartDownload()
                ' Cancellation finishes asynchronously: DownloadCompleted sees e.Cancelled and
                ' resets the state.
                Case DownloadStatus.Prebieha : MyWebClient.CancelAsync()
                Case DownloadStatus.OK : StartSetup()
            End Select
        End If
    End Sub

    Private Sub StartSetup()
        If Typ = 1 Then 'zip 
            Dim infc As New System.IO.FileInfo(SetupFile)
            If infc.Exists Then
                Try
                    ' Extraction runs synchronously on the UI thread, which is why ArchiveProgress
                    ' forces repaints with Refresh. Existing files in kamrozbalit are overwritten.
                    Using archiveSource = ZipArchive.Read(SetupFile)
                        AddHandler archiveSource.Progress, AddressOf ArchiveProgress
                        ProgressRefresh(1)
                        archiveSource.Extract(kamrozbalit, AllowFileOverwriteMode.Allow)
                        RemoveHandler archiveSource.Progress, AddressOf ArchiveProgress
                    End Using
                    BSimpleButtonStiahnut.Text = "Zip archív rozbalený"
                    If automaticKoniec Then
                        ' The close is left to Timer1, so it happens after the current click or
                        ' download-completed handler returns.
                        AutomaticEnd = True : Timer1.Enabled = True
                    End If
                Catch ex As Exception
                    BSimpleButtonStiahnut.Text = My.Resources.Stiahnuť_aktualizáciu
                    BSimpleButtonStiahnut.Image = My.Resources.State_Validation_Invalid
                    Vystraha({"Archív ovládačov sa nepodarilo rozbaliť.", ex.Message})
                Finally
                    ProgressRefresh(2)
                End Try
            Else
                BSimpleButtonStiahnut.Text = "Zip archív nenájdený"
            End If
        Else
            If Yn({String.Format("Prebehne inštalácia {0}", CoStiahnut)}) Then
                If My.Computer.FileSystem.FileExists(SetupFile) Then
                    ' The installer gets /SILENT and a /DIR pointing at the application's folder.
                    ' The process is started but not awaited.
                    Process.Start(SetupFile, String.Format("/SILENT /DIR=""{0}""", AplikaciaData.Cesty.Adresar))
                Else
                    Vystraha({String.Format("Neexistuje inštalačný súbor{0}", SetupFile)})
                End If
            End If
        End If
        ' Every path reaches this line, so even a freshly extracted zip returns the button to
        ' downloading.
        Stav = DownloadStatus.Pripravene
    End Sub

    ''' <summary>
    ''' A value of 1 shows and zeroes the bar before extraction, and 2 fills and hides it
    ''' afterwards; other values do nothing. Both reset predosle to -1 so the next run's first
    ''' progress event is always painted.
    ''' </summary>
    Private Sub ProgressRefresh(ByVal co As Integer)
        If BProgressBarControl1 IsNot Nothing Then
            If co = 1 Then
                LayoutControlItemProgressBar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                predosle = -1
                BProgressBarControl1.Position = 0
                BProgressBarControl1.Refresh()
            ElseIf co = 2 Then
                LayoutControlItemProgressBar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                predosle = -1
                BProgressBarControl1.Position = BProgressBarControl1.Properties.Maximum
                BProgressBarControl1.Refresh()
            End If
        End If
    End Sub

    Private Sub ArchiveProgress(ByVal sender As Object, ByVal args As ProgressEventArgs)
        If BProgressBarControl1 IsNot Nothing Then
            ' CInt rounds the progress, and events that round to the last painted value skip the
            ' repaint.
            POmPosition = CInt(args.Progress * 1)
            If predosle <> POmPosition Then
                BProgressBarControl1.Position = POmPosition
                BProgressBarControl1.Refresh()
                predosle = POmPosition
            End If
        End If
    End Sub
    ''' <summary>
    ''' A 0-100 percent scale matches DownloadProgressChangedEventArgs.ProgressPercentage.
    ''' </summary>
    Private Sub SetProgressBar()
        LayoutControlItemProgressBar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        BProgressBarControl1.Properties.PercentView = True
        BProgressBarControl1.Properties.Maximum = 100
        BProgressBarControl1.Properties.Minimum = 0
        BProgressBarControl1.Position = 0
    End Sub


    Private Sub StartDownload()

        Dim downloadFolder As String = ""
        downloadFolder = AddBs(AplikaciaData.Cesty.Temp)
        If downloadFolder Is Nothing Then Return

        ' The state switches before the async call, so any click during the download reaches
        ' CancelAsync.
        Stav = DownloadStatus.Prebieha
        BSimpleButtonStiahnut.Text = My.Resources.Zrušiť_sťahovanie
        BSimpleButtonStiahnut.Image = My.Resources.State_Validation_Invalid

        MyWebClient = New WebClient
        SetProgressBar()
        ' The handlers are attached before starting so no event is missed. Because the download
        ' starts on the UI thread, WebClient raises them through that thread's synchronization
        ' context, and the handlers can touch controls directly.
        AddHandler MyWebClient.DownloadProgressChanged, AddressOf MyWebClient_DownloadProgressChanged
        AddHandler MyWebClient.DownloadFileCompleted, AddressOf DownloadCompleted

        Dim url = dajUri()
        SetupFile = String.Format("{0}\{1}", downloadFolder, CoStiahnut)

        ' Returns at once; the outcome arrives in DownloadCompleted.
        MyWebClient.DownloadFileAsync(url, SetupFile)
    End Sub

    Private Function dajUri() As Uri

        Dim url As New Uri(String.Format("{0}/{1}", AplikaciaData.SpolocneAppData.wwwDownload, CoStiahnut))
        If pouzitHttps AndAlso url.Scheme = Uri.UriSchemeHttp Then

            Dim bUri As New UriBuilder(url) With {.Scheme = Uri.UriSchemeHttps}
            bUri.Port = If(url.IsDefaultPort, -1, url.Port)

            Return bUri.Uri
        Else
            Return url
        End If
    End Function

    ''' <summary>
    ''' Last painted extraction position; -1 forces the next repaint.
    ''' </summary>
    Dim predosle As Integer
    Dim POmPosition As Integer
    ''' <summary>
    ''' Cleared after the first automatic download, so later Timer1 ticks only handle closing.
    ''' </summary>
    Dim automaticStart As Boolean
    Dim kamrozbalit As String
    Dim automaticKoniec As Boolean
    Dim CoStiahnut As String

    ''' <summary>
    ''' Opens the dialog at the DownloadPath value under HKCU\Software\ObneDor, or at the desktop
    ''' when that value is absent. A confirmed choice is written back; otherwise the function
    ''' returns Nothing and the stored path stays unchanged.
    ''' </summary>
    Private Shared Function GetDownloadFolder() As String
        Dim fsd As New FolderBrowserDialog
        InitRegistryObneDor()
        Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\ObneDor", True)
        Dim defaultDownloadPath As String = My.Computer.FileSystem.SpecialDirectories.Desktop
        Dim downloadFolder As String = regKey.GetValue("DownloadPath", defaultDownloadPath).ToString()
        fsd.RootFolder = Environment.SpecialFolder.Desktop

        fsd.SelectedPath = downloadFolder
        fsd.Description = My.Resources.Vyberte_priečinok_pre_uloženie
        Dim dialogResult As DialogResult = fsd.ShowDialog()

        If dialogResult <> DialogResult.OK Then
            Return Nothing
        End If

        regKey.SetValue("DownloadPath", fsd.SelectedPath)

        Return fsd.SelectedPath
    End Function

    Private Sub MyWebClient_DownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        BProgressBarControl1.Position = e.ProgressPercentage
        BProgressBarControl1.Update()
    End Sub

    Private Sub DownloadCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)

        Dim layoutControlItem__1 = LayoutControlItemProgressBar
        layoutControlItem__1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        RemoveHandlers()
        ' The client is released on every outcome, so the next download creates a fresh WebClient.
        MyWebClient.Dispose()
        MyWebClient = Nothing

        BSimpleButtonStiahnut.Text = My.Resources.Stiahnuť_aktualizáciu

        ' Cancellation and errors both return to Pripravene. Success moves to OK, where a zip is
        ' extracted at once and an installer waits for the next click.
        If e.Cancelled Then
            BSimpleButtonStiahnut.Image = My.Resources.State_Validation_Skipped
            Stav = DownloadStatus.Pripravene
        ElseIf e.Error IsNot Nothing Then
            Stav = DownloadStatus.Pripravene
            Vystraha({"Ovládače nie sú k dispozícii - na stiahnutie je potrebné internetové pripojenie", e.Error.Message})
        Else
            Stav = DownloadStatus.OK
            BSimpleButtonStiahnut.Image = My.Resources.State_Validation_Valid
            If Typ = 1 Then 'zip
                BSimpleButtonStiahnut.Text = "Rozbaliť Zip archív"
                StartSetup()
            Else
                BSimpleButtonStiahnut.Text = My.Resources.Spustiť_inštaláciu
            End If
        End If
    End Sub

    Private Sub RemoveHandlers()
        RemoveHandler MyWebClient.DownloadProgressChanged, AddressOf MyWebClient_DownloadProgressChanged
        RemoveHandler MyWebClient.DownloadFileCompleted, AddressOf DownloadCompleted
    End Sub

    Private Sub BSimpleButtonZavriet_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZavriet.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starting through Timer1 lets the download begin after the form is on screen.
    ''' </summary>
    Private Sub DownloadForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If automaticStart Then
            Timer1.Enabled = True
        End If
    End Sub
    Dim AutomaticEnd As Boolean = False
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling first makes each enable produce a single tick.
        Timer1.Enabled = False
        If automaticStart Then
            StartDownload()
            automaticStart = False
        End If
        If AutomaticEnd Then
            Me.DialogResult = DialogResult.OK
            AutomaticEnd = False
            Me.Close()
        End If
    End Sub

    Private Sub BLabelControl1_Click(sender As Object, e As EventArgs) Handles BLabelControl1.Click
        Dim url As Uri = dajUri()
        ' Opens the download address through the shell.
        Process.Start(url.ToString(), "Open")
    End Sub
End Class
