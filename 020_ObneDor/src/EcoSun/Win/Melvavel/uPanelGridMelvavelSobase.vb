' Replaces the grid panel's default edit form: on a top-level panel, new rows go through
' NovaKazualia as a Sobáš, and editing opens the focused row's Sobas object in the main form's
' edit window.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Melvavel

Namespace EcoSun.Win.Melvavel
Public Class uPanelGridMelvavelSobase


    Private Sub uPanelGrid_PredEditForm(ByVal EditMod As ObneDor.Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm

        ' nastavit v inheritors

        If EditMod = EditMod.NoveRiadky Then

            ' Only a panel without a ParentPanel takes this path; otherwise nespusti stays unset
            ' and the default new-row handling continues.
            If EditMod = EditMod.NoveRiadky And ParentPanel Is Nothing Then


                Dim nKaz As New NovaKazualia(oAplikaciaWin, Me)
                nKaz.SpustNovy(EnumTypKazualie.Sobáš)


                nespusti = True


            End If

        ElseIf EditMod = EditMod.Editovat Then

            Dim LovL As tMelvavelSobase = GridView.GetRow(GridView.FocusedRowHandle)


            AplikaciaWin.MainForm.SpustEditOknoEditObj(LovL.Sobas, , oAplikaciaWin, , EditMod.Editovat)

            RefreshGrid()
            nespusti = True

        End If


    End Sub

End Class
End Namespace
