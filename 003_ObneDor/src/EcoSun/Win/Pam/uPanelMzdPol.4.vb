' Reacts to the user toggling BCheckEditZakladOdboryPristupne by putting the panel into an edit
' state: the validity start date is fixed to the current period, the Ulozit control is shown, and
' the TreeListMzdPol control on the parent form is disabled.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Menu
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Enums
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Enums
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Enums.E_Enums
Imports ObneDor.Fw.Base.Klient
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Enums.E_Enums

Namespace EcoSun.Win.Pam
Partial Public Class uPanelMzdPol
    Inherits System.Windows.Forms.UserControl

    Private Sub BCheckEditZakladOdbory_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditZakladOdboryPristupne.CheckedChanged

        ' Skips changes made from code, so only user toggles start editing.
        If lProgramablyChanging Then Exit Sub
        IsChangingValue = True

        ' A hidden Ulozit means editing has not yet begun, so this setup runs once per edit.
        If Me.Ulozit.Visible = False AndAlso IsChangingValue Then
            ' The first day of the application's period, e.g. Obdobie 3 gives day 1 of month 3 of
            ' AppRok.Rok.
            Me.DateEditPlatnostOd.EditValue = New Date(Uow.AplikaciaData.ROT.AppRok.Rok, Uow.AplikaciaData.ROT.Obdobie, 1)
            Me.DateEditPlatnostOd.Enabled = False
            Me.Ulozit.Visible = True

            Dim Tree As Object = Nothing
            GetControlByName(Me.ParentForm.Controls, "TreeListMzdPol", Tree)
            ' Tree stays Nothing when no control of that name is found, and the disable step is
            ' skipped.
            If IsNothing(Tree) = False Then
                Tree.Enabled = False
            End If
        End If

    End Sub

End Class
End Namespace
