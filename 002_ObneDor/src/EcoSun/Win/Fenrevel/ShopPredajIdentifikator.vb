Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class ShopPredajIdentifikator
    Inherits bXtraForm

    ''' <summary>
    ''' Set only by OK; after Cancel it stays Nothing.
    ''' </summary>
    Public ReadOnly Property ID As String

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, pID As String)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.BTextEditID.EditValue = pID
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        If DataSpolFun.MaHodnotu(Me.BTextEditID.EditValue) Then
            _ID = Me.BTextEditID.EditValue.ToString()
        Else
            _ID = String.Empty
        End If
        ' The OK button has no DialogResult of its own, so this line is what makes the caller see
        ' OK.
        Me.DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub
End Class
End Namespace
