' Asks for the opening daily deposit. The constructor stores a suggested amount, which Load places
' in the calculator editor. OK reads the editor back into Vklad, warns about and keeps the dialog
' open on a negative value, and otherwise closes with DialogResult.OK.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace SelneRix.Win.Fenrevel
Public Class ShopUvodnyDennyVklad

    Private ponukanaSuma As Decimal
    Private _Vklad As Decimal

    Public ReadOnly Property Vklad As Decimal
        Get
            Return _Vklad
        End Get
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal pAppWin As AplikaciaWin, ByVal pParentForm As Form, ByVal pPonukanaSuma As Decimal)
        MyBase.New(pAppWin)

        ' This call is required by the designer.
        InitializeComponent()

        If (pParentForm IsNot Nothing) Then Me.Icon = pParentForm.Icon
        ponukanaSuma = pPonukanaSuma
    End Sub

    Private Sub ShopUvodnyDennyVklad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BCalcEditVklad.EditValue = ponukanaSuma
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        ' An empty editor gives Nothing, which converts to 0 and is accepted, since only negatives
        ' are rejected.
        _Vklad = Convert.ToDecimal(BCalcEditVklad.EditValue)

        If (Vklad < 0) Then
            Info.Vystraha("Chybný úvodný denný vklad!")
        Else
            DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        ' Vklad may still hold a rejected negative from an earlier OK, so callers rely on
        ' DialogResult.
        Me.Close()
    End Sub

End Class
End Namespace
