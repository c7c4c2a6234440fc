Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridShopPredajPol

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub


    ''' <summary>
    ''' Always cancels, so the edit form never opens from this grid, whatever the mode.
    ''' </summary>
    Private Sub uPanelGridShopPredajPol_PredEditForm(EditMod As EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
        nespusti = True
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' medzi jednotlivými panelmi, ktorý sú kvôli video konferenciám na panelgrid
        'preskupene podla okien, je potrebne zabezpečiť premostenie udalosti
        'na principe klavesnica -> udalosť-> oknoPrijme udalosť-> zavolanie funkcie panelu

        If Not e.Control And Not e.Alt Then
            Select Case e.KeyCode
                Case Keys.D0 To Keys.D9
                    ' Keys.D0 is 48, so D3 gives card 3; Shift is not checked here.
                    uPanelGridPol.UkazPrehladyKarty(Me, e.KeyCode - 48)

                Case Keys.NumPad0 To Keys.NumPad9
                    ' Keys.NumPad0 is 96, so NumPad7 gives card 7.
                    uPanelGridPol.UkazPrehladyKarty(Me, e.KeyCode - 96)

                Case Else

            End Select
        End If

        ' Alt with a digit opens the same card as the digit alone.
        If Not e.Control And e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.D0 To Keys.D9
                    uPanelGridPol.UkazPrehladyKarty(Me, e.KeyCode - 48)

                Case Keys.NumPad0 To Keys.NumPad9
                    uPanelGridPol.UkazPrehladyKarty(Me, e.KeyCode - 96)

            End Select
        End If
        If Not e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                ' Only a bare K opens the stock card.
                Case Keys.K
                    uPanelGridPol.ZobrazSkladovuKartu(Me)

            End Select
        End If
    End Sub

End Class
End Namespace
