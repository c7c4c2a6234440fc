' The handler of GridControl1.Paint that nothing in the first commit holds (../shared/MISSION.md): written from what the
' panel does around it. VynulujData empties the grid (no data source) and enables BSimpleButtonPrepocet ("Prepočítať")
' when a filter changes without immediate recalculation; the emptied grid then says that the figures wait for it.
Namespace EcoSun.Win.Pu
Partial Public Class uPanelHlKnihaPrehladZaObd

    Private Sub GridControl1_Paint(sender As Object, e As PaintEventArgs) Handles GridControl1.Paint
        If GridControl1.DataSource IsNot Nothing OrElse Not BSimpleButtonPrepocet.Enabled Then Return
        TextRenderer.DrawText(e.Graphics, "Zmenili sa podmienky prehľadu - stlačte " & BSimpleButtonPrepocet.Text & ".", GridControl1.Font,
                              GridControl1.ClientRectangle, SystemColors.GrayText,
                              TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
    End Sub

End Class
End Namespace
