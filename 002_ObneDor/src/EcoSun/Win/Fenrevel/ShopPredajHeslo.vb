' Modal dialog that asks for a password and returns it to the caller through Heslo. Pressing Enter
' anywhere in the form clicks OK. OK rejects a missing entry with a warning; otherwise it stores
' the text and closes with DialogResult OK, so Heslo stays Nothing unless OK succeeds.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class ShopPredajHeslo
    Inherits bXtraFormEcoSun

#Region "Members"

    Private _heslo As String
    Public ReadOnly Property Heslo As String
        Get
            Return _heslo
        End Get
    End Property

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(pAplikaciaWin As AplikaciaWin, pForm As Form)
        MyBase.New(pAplikaciaWin)
        InitializeComponent()
        ' pForm must not be Nothing, since only its icon is read.
        Me.Icon = pForm.Icon
    End Sub

    Private Sub BoloStlaceneEnter(ByRef VyprazdnitBuffer As Boolean)
        ' Tells ProcessCmdKey to blank the message after the click has run.
        VyprazdnitBuffer = True
        cmdOK.PerformClick()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Dim vyprazdnit_buffer As Boolean = False
        Select Case keyData
            Case System.Windows.Forms.Keys.Enter 'Ak je stlačený Enter za posledným EnterIndex
                BoloStlaceneEnter(vyprazdnit_buffer)

        End Select
        If vyprazdnit_buffer Then
            ' The base handler then receives an empty message instead of the Enter keystroke's
            ' original one.
            msg = New Windows.Forms.Message
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Dim hodnota As String
        ' A null EditValue counts as an empty entry.
        If Not BTextEditHeslo.EditValue Is Nothing Then
            hodnota = BTextEditHeslo.EditValue.ToString
        Else
            hodnota = String.Empty
        End If
        If hodnota.IsEmpty Then
            Info.Vystraha("Nie je zadané heslo!")
            BTextEditHeslo.Select()
            Exit Sub
        End If
        ' Only reached when validation passes.
        _heslo = hodnota
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
        Me.Close()
    End Sub
End Class
End Namespace
