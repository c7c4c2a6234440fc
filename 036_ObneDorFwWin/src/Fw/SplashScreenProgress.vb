' Two DevExpress splash screens are updated only through ProcessCommand, each call carrying a
' SplashScreenCommandSun value and an argument. The full window shows a bold main text, two item
' texts, a main progress bar, a second bar and a cancel button. The second bar appears when it
' first gets a value and hides on SetProgress2Close. The small window puts ShowMainText and
' ShowItemTextA into one label and ignores the other commands. Cancel only sets the shared
' PomocneFunkcie.ProgressCancelled flag, which the running job must read for itself.
Imports DevExpress.XtraSplashScreen

''' <summary>
''' The progress window of long jobs (AplikaciaWin.SplashInit/SplashUpdate): a main text, two item texts
''' and two progress bars (the second for a nested job), and a cancel button that raises
''' PomocneFunkcie.ProgressCancelled for the running job to read. It is driven by SendCommand.
''' </summary>
Public Class SplashScreenProgress
    Inherits SplashScreen

    ''' <summary>
    ''' Text commands take a string, the progress commands an Integer, and ShowCancelButton and
    ''' Refresni a Boolean; the others ignore their argument.
    ''' </summary>
    Public Enum SplashScreenCommandSun
        ShowMainText
        ShowItemTextA
        ShowItemTextB
        SetProgressMax
        SetProgress
        SetProgress2Max
        SetProgress2
        SetProgress2Close
        ShowCancelButton
        Refresni
        HidenForm
        ShownForm2
        Koniec
    End Enum

    Private ReadOnly lblMain As New Label With {.Dock = DockStyle.Top, .Height = 24, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold)}
    Private ReadOnly lblA As New Label With {.Dock = DockStyle.Top, .Height = 20}
    Private ReadOnly bar1 As New ProgressBar With {.Dock = DockStyle.Top, .Height = 16}
    Private ReadOnly lblB As New Label With {.Dock = DockStyle.Top, .Height = 20}
    Private ReadOnly bar2 As New ProgressBar With {.Dock = DockStyle.Top, .Height = 16, .Visible = False}
    Private ReadOnly btnCancel As New Button With {.Dock = DockStyle.Bottom, .Height = 26, .Text = "Zrušiť", .Visible = False}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedSingle
        ControlBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(420, 150)
        Padding = New Padding(10)
        ' Top-docked controls added later dock first, so they are added in reverse. From top to
        ' bottom the window reads main text, item A, bar 1, item B, bar 2, with the button docked
        ' at the bottom.
        Controls.Add(bar2)
        Controls.Add(lblB)
        Controls.Add(bar1)
        Controls.Add(lblA)
        Controls.Add(lblMain)
        Controls.Add(btnCancel)
        AddHandler btnCancel.Click, Sub() PomocneFunkcie.ProgressCancelled = True
    End Sub

    ''' <summary>
    ''' A maximum is kept at least 1, so a count of 0 still gives a valid bar. A value above the
    ''' maximum is clamped (maximum 50, value 70 shows 50), and a negative value is ignored.
    ''' </summary>
    Private Shared Sub NastavBar(bar As ProgressBar, hodnota As Integer, max As Boolean)
        If max Then
            bar.Maximum = Math.Max(1, hodnota)
        ElseIf hodnota >= 0 Then
            bar.Value = Math.Min(hodnota, bar.Maximum)
        End If
    End Sub

    Public Overrides Sub ProcessCommand(cmd As [Enum], arg As Object)
        If Not TypeOf cmd Is SplashScreenCommandSun Then Return
        Select Case CType(cmd, SplashScreenCommandSun)
            Case SplashScreenCommandSun.ShowMainText : lblMain.Text = CStr(arg)
            Case SplashScreenCommandSun.ShowItemTextA : lblA.Text = CStr(arg)
            Case SplashScreenCommandSun.ShowItemTextB : lblB.Text = CStr(arg)
            Case SplashScreenCommandSun.SetProgressMax : NastavBar(bar1, CInt(arg), True)
            Case SplashScreenCommandSun.SetProgress : NastavBar(bar1, CInt(arg), False)
            Case SplashScreenCommandSun.SetProgress2Max
                bar2.Visible = True
                NastavBar(bar2, CInt(arg), True)
            Case SplashScreenCommandSun.SetProgress2
                bar2.Visible = True
                NastavBar(bar2, CInt(arg), False)
            Case SplashScreenCommandSun.SetProgress2Close
                bar2.Visible = False
                lblB.Text = ""
            ' Showing the button resets the flag, so a cancel left over from an earlier job does
            ' not stop the new one; hiding it leaves the flag as it is.
            Case SplashScreenCommandSun.ShowCancelButton, SplashScreenCommandSun.Refresni
                btnCancel.Visible = CBool(arg)
                If btnCancel.Visible Then PomocneFunkcie.ProgressCancelled = False
            Case SplashScreenCommandSun.HidenForm : Hide()
            Case SplashScreenCommandSun.ShownForm2 : Show()
            ' Koniec only hides the button; the window stays open and the flag keeps its value.
            Case SplashScreenCommandSun.Koniec : btnCancel.Visible = False
        End Select
        Refresh()
    End Sub
End Class

''' <summary>The small variant shown while the main window is visible (its taskbar button shows the progress): item texts only.</summary>
Public Class SplashScreenProgressTitle
    Inherits SplashScreen

    Private ReadOnly lblText As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedSingle
        ControlBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(360, 40)
        Controls.Add(lblText)
    End Sub

    Public Overrides Sub ProcessCommand(cmd As [Enum], arg As Object)
        If Not TypeOf cmd Is SplashScreenProgress.SplashScreenCommandSun Then Return
        Select Case CType(cmd, SplashScreenProgress.SplashScreenCommandSun)
            Case SplashScreenProgress.SplashScreenCommandSun.ShowMainText, SplashScreenProgress.SplashScreenCommandSun.ShowItemTextA
                lblText.Text = CStr(arg)
                Refresh()
        End Select
    End Sub
End Class
