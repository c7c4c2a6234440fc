' Collects digit sequences from a scanner that types like a keyboard. The form's KeyDown handler
' treats F2 as the start of a scan and buffers digit keys in mScanData. On Enter it moves the
' buffered text into ListBox2 as one finished scan. Any other key, or any key pressed while no
' scan is active, closes this form and passes the key event to the parent FormScanner through
' NastavMiFocus. listBox1 logs every key press, and the button clears both lists.
Imports System.Text

Public Class FormScannerOnline
    Inherits ObneDor.Fw.Win.bXtraForm
    Private parentScan As FormScanner
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lFormScanner As FormScanner)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        TextEdit1.Text = String.Empty
        TextEdit1.Focus()
        Me.parentScan = lFormScanner
    End Sub

    ''' <summary>
    ''' True only between an F2 and the Enter that follows it. An Enter with no F2 before it falls
    ''' to the non-digit branch and closes the form.
    ''' </summary>
    Private mMamF4 As Boolean = False
    Private mScanning As Boolean = False
    Private mScanData As New Text.StringBuilder
    Private mScanKeyConverter As New KeysConverter

    Private Sub MainWindow_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = (System.Windows.Forms.Keys.F2) Then
            ' # F2 is beginning of scan #
            mMamF4 = True
            mScanning = True
            e.Handled = True
            listBox1.Items.Clear()
        Else
            If mScanning Then
                ' # we are scanning #
                e.Handled = True ' this will eat whatever is pressed while scanning
                ' # check if this Return is last key of scan #
                If (mMamF4 AndAlso e.KeyData = (System.Windows.Forms.Keys.Enter)) Then
                    mScanning = False
                    ListBox2.Items.Add(mScanData.ToString)
                    TextEdit1.Text = String.Empty
                    TextEdit1.Focus()
                    ' Scanning stays on after a completed scan, so digits typed after the Enter
                    ' keep collecting even without a new F2.
                    mScanning = True
                    mScanData.Clear()
                    mMamF4 = False
                    e.Handled = True
                Else
                    ' # we are scanning - convert keys to char and append them to mScanData #
                    If (e.KeyData = Keys.D0 Or e.KeyData = Keys.D1 Or e.KeyData = Keys.D2 Or e.KeyData = Keys.D3 Or e.KeyData = Keys.D4 Or e.KeyData = Keys.D5 Or e.KeyData = Keys.D6 Or e.KeyData = Keys.D7 Or e.KeyData = Keys.D8 Or e.KeyData = Keys.D9) Then
                        ' # key codes of interest are only those that represent digits #
                        Dim str As String = mScanKeyConverter.ConvertToString(e.KeyValue)
                        mScanData.Append(str)
                    Else
                        ' The parent is taken before Close so the same key event can be forwarded
                        ' to it afterwards.
                        Dim tmp As FormScanner
                        tmp = Me.parentScan
                        Me.Close()
                        tmp.NastavMiFocus(sender, e)
                    End If
                End If
            Else
                Dim tmp As FormScanner
                tmp = Me.parentScan
                Me.Close()
                tmp.NastavMiFocus(sender, e)
            End If
        End If
        ' Runs for every key, including one that has just closed the form. For example, D5 during
        ' a scan logs "Down: D5" followed by the converted key value.
        listBox1.Items.Add("Down: " & e.KeyCode.ToString & mScanKeyConverter.ConvertToString(e.KeyValue))
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        listBox1.Items.Clear()
        TextEdit1.Text = String.Empty
        TextEdit1.Focus()
        ListBox2.Items.Clear()
    End Sub

    Private Sub FormScanner_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
End Class
