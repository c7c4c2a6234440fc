' Intercepts the grid's add action for a panel without a parent panel and starts a new Výstup case
' through NovaKazualia instead.
Namespace EcoSun.Win.Melvavel
Public Class uPanelGridMelvavelVystupeny


    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub uPanelGrid_PredEditForm(ByVal EditMod As ObneDor.Fw.Win.EditMod, ByRef nespusti As Boolean) Handles MyBase.PredEditForm
        If EditMod = Fw.Win.EditMod.pridanie And MyBase.ParentPanel Is Nothing Then
            Dim nove As New NovaKazualia(oAplikaciaWin, Me)
            nove.SpustNovy(ObneDor.EcoSun.Data.Melvavel.EnumTypKazualie.Výstup)

            ' Sets the ByRef flag that the PredEditForm event hands back to its raiser.
            nespusti = True

        End If
    End Sub

End Class
End Namespace
