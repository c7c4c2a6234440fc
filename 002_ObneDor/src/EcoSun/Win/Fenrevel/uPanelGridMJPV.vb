' A grid panel that, outside design mode, shows its functions submenu and opens a labels dialog
' from a bar button or Alt+J. The dialog also gets the card being edited when the panel sits on a
' card edit form.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridMJPV
    Inherits uPanelGrid

    Public UplatnitMJ As eUplatnitMJ

    Public ReadOnly Property HasRows As Boolean
        Get
            ' Counts the grid view's current rows, so a filtered-out grid reports none.
            Return GridView.RowCount > 0
        End Get
    End Property

    Public Overrides Sub PoInit()
        MyBase.PoInit()

        ' Stops here in the designer, leaving the submenu's visibility as designed.
        If Systemove.IsDesignMode Then Return
        BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always
    End Sub

    Private Sub uPanelGridMJPV_PredEditFormShow(EditFormular As _frmEditDetail) Handles Me.PredEditFormShow

    End Sub

    Private Sub BarButtonItemEtikety_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEtikety.ItemClick
        RobEtikety()

    End Sub

    Private Sub RobEtikety()
        ' Remains Nothing unless the host form edits a tKarta, so the dialog may receive Nothing.
        Dim oKarta As tKarta = Nothing
        If TypeOf FindForm() Is EditKatalogKarta Then
            Dim ofrm As EditKatalogKarta = FindForm()
            If TypeOf ofrm.EditObject Is tKarta Then
                oKarta = ofrm.EditObject
            End If
        End If
        Dim ofrmEtikety As New GridEtikety(oAplikaciaWin, Me, oKarta)
        ofrmEtikety.ShowDialog()

    End Sub

#Region " GridControl "

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' Only Alt alone counts; adding Ctrl or Shift ignores J.
        If Not e.Control And e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.J
                    ' Alt+J honours the button's enabled state.
                    If BarButtonItemEtikety.Enabled Then
                        RobEtikety()
                    End If
            End Select
        End If
    End Sub

#End Region

End Class
End Namespace
