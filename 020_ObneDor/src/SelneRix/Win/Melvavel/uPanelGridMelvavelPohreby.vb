' For EditMod.Novy with no ParentPanel, the pre-edit handler starts NovaKazualia as Pohreb and
' sets nespusti to True.
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Data.Melvavel

Namespace SelneRix.Win.Melvavel
Public Class uPanelGridMelvavelPohreby
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub uPanelGrid_PredEditForm(EditMod As EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm

        ' Any other mode, or a set ParentPanel, leaves nespusti unchanged.
        If EditMod = EditMod.Novy And Me.ParentPanel Is Nothing Then
            Dim oNova As New NovaKazualia(Me.oAplikaciaWin, Me)
            oNova.SpustNovy(EnumTypKazualie.Pohreb)
            nespusti = True
        End If
    End Sub

End Class
End Namespace
