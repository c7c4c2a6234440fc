' Sends editing of a focused grid row to the main form's edit window for that row's Dieta object
' instead of the panel's own form, while new-row requests pass through unchanged.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Melvavel

Namespace EcoSun.Win.Melvavel
Public Class uPanelGridMelvavelDeti


    Private Sub uPanelGrid_PredEditForm(ByVal EditMod As ObneDor.Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm


        ' nastavit v inheritors

        If EditMod = EditMod.NoveRiadky Then


        ElseIf EditMod = EditMod.Editovat Then

            Dim Dieta As tMelvavelDeti = GridView.GetRow(GridView.FocusedRowHandle)

            AplikaciaWin.MainForm.SpustEditOknoEditObj(Dieta.Dieta, , oAplikaciaWin, , EditMod.Editovat)

            ' Stops the panel's default edit form from opening.
            nespusti = True

        End If


    End Sub

End Class
End Namespace
