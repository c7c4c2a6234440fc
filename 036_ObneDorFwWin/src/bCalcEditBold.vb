' Calculator editor shown as a read-only, bold, one-point-larger number with two decimals that
' tabbing skips.
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports System.Drawing

<ToolboxBitmap(GetType(CalcEdit)), ToolboxItem(True)> _
Public Class bCalcEditBold
    Inherits bCalcEdit

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()

        ' Used as the display format too, so 1234.5 shows as 1,234.50 under an English culture.
        Properties.Mask.EditMask = "n2"
        Properties.Mask.UseMaskAsDisplayFormat = True

        Enabled = True
        Properties.ReadOnly = True
        Properties.Appearance.FontSizeDelta = +1
        Properties.Appearance.FontStyleDelta = FontStyle.Bold
        TabStop = False
    End Sub
End Class
