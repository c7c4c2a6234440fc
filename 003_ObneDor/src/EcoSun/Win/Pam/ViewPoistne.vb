' A simple form that can only be closed, and that hands saved-layout upgrades to its base form.
Namespace EcoSun.Win.Pam
Partial Public Class ViewPoistne
    Inherits ObneDor.Fw.Win.bXtraForm

    Private Sub BSimpleButtonZatvor_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZatvor.Click
        Me.Close()
    End Sub

    Private Sub ViewPoistne_Load(sender As Object, e As EventArgs)
        Me.ActiveControl = BSimpleButtonZatvor
    End Sub

    ''' <summary>
    ''' Runs when a restored layout needs upgrading, and leaves that work to the base form's reset
    ''' logic.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
