' A warning form that reports CPU load above a threshold given to the constructor and shows that
' threshold in its title on load. Closing is cancelled and turned into a hide, and the hide time
' is stored so the instance stays reusable. ShowAleNieVelmiCasto shows the form again only after
' more than 60 seconds have passed since that hide. Two buttons launch a helper executable in
' restart or kill mode.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Public Class VyuzitieCpuVarovanie
    Inherits bXtraForm

    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

    End Sub
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, pParentForm As Form, pKriticka As Integer)

        ' Tento kód sa pridal, aby ste pracovali s Windows Form v rámci .NET
        Call MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Pridajte akýkoľvek kód inicializácie po volaní InitializeComponent().
        Me.Icon = pParentForm.Icon
        Kriticka = pKriticka
    End Sub
    Private Sub RestartAplikacie(pIbaKill As Boolean)

        Dim lRestartInfo As New IO.FileInfo(IO.Path.Combine(AplikaciaData.Cesty.Adresar, "GalviDex.exe"))
        If Not lRestartInfo.Exists Then
            ' If the executable is missing, the button does nothing.
            Exit Sub
        End If
        ' The arguments are the mode word followed by this process's id, and the helper runs with
        ' a hidden window.
        Systemove.Spust(lRestartInfo.FullName, ProcessWindowStyle.Hidden, False, False,
        If(pIbaKill, "kill", "restart"), Process.GetCurrentProcess.Id.ToString)

    End Sub

    Private Sub VyuzitieCpuVarovanie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = $"Záťaž CPU je nad kritickú hodnotu {Kriticka}%"
    End Sub
    Private PoslednyHide As Date
    Private Sub VyuzitieCpuVarovanie_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        e.Cancel = True
        PoslednyHide = Now
        Hide()
    End Sub

    Private Sub BSimpleButtonZatvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZatvorit.Click
        Close()
    End Sub
    Private Sub BSimpleButtonRestart_Click(sender As Object, e As EventArgs) Handles BSimpleButtonRestart.Click
        RestartAplikacie(False)
    End Sub

    Private Sub BSimpleButtonUkoncit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUkoncit.Click
        RestartAplikacie(True)
    End Sub

    Public Sub ShowAleNieVelmiCasto()

        ' PoslednyHide starts at the earliest Date, so the first call always shows the form, and
        ' calls within a minute of a close do nothing.
        If (Now - PoslednyHide).TotalSeconds > 60 Then
            Show()
        End If

    End Sub
    Private Kriticka As Integer
End Class
