''' <summary>
''' A floating info window holding a panel grid, paired with a parameter object that records whether
''' the window is shown or minimized and how many records exist, and that creates the window on
''' demand. The parameter object passes itself into the window's constructor, which hands it to the
''' panel's info container; the container is initialized again on Load. showHideInfoFloatWind turns
''' an action code into show, hide, restore or close. Minimizing and disposal write back into the
''' shared flags, and the Zobraz button brings the main form forward before closing this window.
''' </summary>
Public Class InfoFloatWindow
    Inherits bXtraForm

    Dim oInfoWindPram As InfoWindPram
    Public oUpanelgridFloatInfo As upanelgridFloatInfo

    Public Sub New()
        ' Toto volanie metódy InitializeComponent vyžaduje návrhár.
        InitializeComponent()

        ' Akúkoľvek inicializáciu pridajte za volanie InitializeComponent().
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Call MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lInfoWindPram As InfoWindPram)
        Call MyBase.New(lAplikaciaWin)
        InitializeComponent()
        oInfoWindPram = lInfoWindPram
        oUpanelgridFloatInfo = UpanelgridFloatInfo1
        UpanelgridFloatInfo1.spustInfoContainer(Me.AplikaciaWin, oInfoWindPram)
    End Sub


    Private Sub InfoFloatWindow_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Me.IsDisposed Then Return
        ' Clearing the handler makes the next read of InfoFloatWindowHandler build a fresh window.
        oInfoWindPram.InfoFloatWindowHandler = Nothing
        oUpanelgridFloatInfo = Nothing
        oInfoWindPram.JeZobrazene = False
    End Sub

    Private Sub InfoFloatWindow_Load(sender As Object, e As EventArgs) Handles Me.Load
        UpanelgridFloatInfo1.InicializujContainer()
    End Sub
    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Only minimizing sets the flag; restoring through the window's own controls leaves it
        ' True until showHideInfoFloatWind clears it.
        If Me.WindowState = FormWindowState.Minimized Then
            oInfoWindPram.JeMinimize = True
        End If
    End Sub

    Private Sub BSimpleButtonZobraz_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZobraz.Click
        Dim oForm as bMDIMain = nothing
        oForm = AplikaciaWin.MainForm
        If oForm IsNot Nothing Then
            ' In silent mode the main form is brought back from the system tray; otherwise a
            ' minimized main form returns to its stored akyBolStav rather than always Normal.
            If Me.AplikaciaWin.SpolocneAppWin.JeMinimizeSilentMode Then
                oForm.ObnovZoSysTray()
                oForm.Focus()
            Else
                If oForm.WindowState = FormWindowState.Minimized Then
                    oForm.WindowState = oForm.akyBolStav
                    oForm.Focus()
                Else
                    oForm.Focus()
                End If
            End If
        End If
        Me.Close()
    End Sub

End Class

Public Class InfoWindPram
    Private oAplikaciaWin As AplikaciaWin = Nothing
    Public Property InfoFloatWindowHandler As InfoFloatWindow
        Get
            ' Any read creates the window if none exists, even when the caller only wants to hide
            ' or close it.
            If _InfoFloatWindowHandler Is Nothing Then
                _InfoFloatWindowHandler = New InfoFloatWindow(oAplikaciaWin, Me)
            End If
            Return _InfoFloatWindowHandler
        End Get
        Set(value As InfoFloatWindow)
            _InfoFloatWindowHandler = value
        End Set
    End Property
    Private _InfoFloatWindowHandler As InfoFloatWindow
    Public prvyKartShowFloat As Boolean = True
    Public JeZobrazene As Boolean = False
    Public JeMinimize As Boolean = False
    Public PocetZaznamov As Integer = 0


    Public Sub New(lAplikaciaWin As AplikaciaWin)
        oAplikaciaWin = lAplikaciaWin
    End Sub

    Public Sub showHideInfoFloatWind(Akcia As Integer)
        ' Code 2 is a toggle: minimized becomes 3 (restore), shown becomes 1 (hide), otherwise 0
        ' (show).
        If Akcia = 2 Then
            If JeMinimize Then
                Akcia = 3
            Else
                If JeZobrazene Then
                    Akcia = 1
                Else
                    Akcia = 0
                End If
            End If
        End If
        Select Case Akcia
            Case 0
                ' With zero records, code 0 does nothing and JeZobrazene is left unchanged; code 5
                ' below shows the window regardless of the count.
                If PocetZaznamov > 0 Then
                    If JeMinimize Then
                        InfoFloatWindowHandler.WindowState = FormWindowState.Normal
                        JeMinimize = False
                    Else
                        InfoFloatWindowHandler.Show()
                    End If
                    JeZobrazene = True
                End If

            Case 1
                InfoFloatWindowHandler.Hide()
                JeZobrazene = False
            Case 3
                InfoFloatWindowHandler.WindowState = FormWindowState.Normal
                JeMinimize = False
            Case 4
                InfoFloatWindowHandler.Close()
                ' After closing, dropping the reference lets a later call build a new window;
                ' codes outside 0, 1, 3, 4 and 5 fall through the Select and do nothing.
                InfoFloatWindowHandler = Nothing
            Case 5
                If JeMinimize Then
                    InfoFloatWindowHandler.WindowState = FormWindowState.Normal
                    JeMinimize = False
                Else
                    InfoFloatWindowHandler.Show()
                End If
                JeZobrazene = True
        End Select
    End Sub
End Class
