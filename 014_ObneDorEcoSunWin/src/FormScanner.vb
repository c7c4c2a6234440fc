' Replays captured keys into this form's text box through SendKeys. F2 opens the online scanner
' window modally and passes this form to it, so key events can come back through NastavMiFocus.
' NastavMiFocus refocuses the text box and turns each key into SendKeys text.
Imports ObneDor.Fw.Win

Public Class FormScanner

    Private mMamF4 As Boolean = False 'boolean viem ci som precital F2 alebo nie, teda chcem manualny online
    Private mScanning As Boolean = False 'moj boolean, ci sa mam neaktivne tvatit formular, pretoze online form uz bezi
    Dim mScanKeyConverter As New KeysConverter
    Private OknoOnline As FormScannerOnline

    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        TextEdit1.Text = String.Empty
        TextEdit1.Focus()
    End Sub

    Private Sub MainWindow_PreviewKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.F2 Then
            mMamF4 = True
            mScanning = True
            e.Handled = True
            ' ShowDialog blocks until the online window closes.
            OknoOnline = New FormScannerOnline(AplikaciaWin, Me)
            OknoOnline.ShowDialog()
        End If
    End Sub

    Public Sub NastavMiFocus(sender As Object, e As KeyEventArgs)
        mMamF4 = False
        mScanning = False
        ' Focus moves first because SendKeys types into whichever control has focus.
        TextEdit1.Focus()
        Dim mVal As String

        If e.KeyValue = 32 Then
            mVal = " "
        ElseIf e.KeyValue = 8 Then
            mVal = "{BACKSPACE}"
        ElseIf e.KeyValue = 20 Then
            mVal = "{CAPSLOCK}"
        ElseIf e.KeyValue = 16 Or e.KeyValue = 17 Or e.KeyValue = 18 Or e.KeyValue = 91 Or e.KeyValue = 92 Or e.KeyValue = 93 Or e.KeyValue = 94 Or e.KeyValue = 145 Or e.KeyValue = 19 Then
            mVal = String.Empty
        Else

            mVal = e.KeyData.ToString()
            ' A one-character name such as A is sent as it is, while longer names such as F5 are
            ' wrapped in braces.
            If mVal.Length > 1 Then
                mVal = "{" & mScanKeyConverter.ConvertToString(e.KeyValue) & "}"
            End If
        End If

        ' If SendKeys rejects the text, the key code and its converter name are shown instead.
        Try
            SendKeys.Send(mVal)
        Catch ex As Exception
            Info.Oznam(e.KeyValue.ToString() & "  " & mScanKeyConverter.ConvertToString(e.KeyValue))
        End Try


    End Sub

    Private Sub FormScanner_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim t As FormScannerKeys
        t = New FormScannerKeys(AplikaciaWin)
        t.ShowDialog()
    End Sub
End Class
