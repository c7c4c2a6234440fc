Namespace EcoSun.Win.Melvavel
Public Class uPanelGridMelvavelVstupeny

    Public Sub New()


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Private Sub uPanelGrid_PredEditForm(ByVal EditMod As Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
        Dim oEditFormNova As NovaKazualia
        ' Edits, and lists shown under a parent panel, keep the standard editor.
        If EditMod = EditMod.eNewMod And ParentPanel Is Nothing Then
            oEditFormNova = New NovaKazualia(CType(oAplikaciaWin, EcoSun.Win.AplikaciaWinEcoSun), Me)
            oEditFormNova.SpustNovy(EnumTypKazualie.Vstup)
            ' Skips the standard editor; the entry dialog takes its place.
            nespusti = True
        End If
    End Sub
End Class
End Namespace
