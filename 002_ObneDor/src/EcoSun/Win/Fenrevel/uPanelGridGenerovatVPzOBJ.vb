' Grid panel where Delete zeroes the focused cell and an unmodified digit key opens the cell
' editor, then retypes that digit into it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views

Namespace EcoSun.Win.Fenrevel

Public Class uPanelGridGenerovatVPzOBJ : Inherits ObneDor.Fw.Win.uPanelGrid

    Delegate Sub InvokeEdit(key As Integer)

    Public Overrides Sub EnterVGride()
        GridView.CloseEditor()
    End Sub
    Private Sub GridControl_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
        If Not e.Control And Not e.Alt And Not e.Shift Then
            If e.KeyCode = Keys.Delete Then
                e.Handled = True
                GridView.SetFocusedValue(0)
            End If

            ' 48-57 are top-row digits, 96-105 keypad digits.
            If ((e.KeyValue >= 48 And e.KeyValue <= 57) Or (e.KeyValue >= 96 And e.KeyValue <= 105)) Then
                e.Handled = True
                ' Deferred so the editor opens after this key event ends.
                Me.BeginInvoke(New InvokeEdit(AddressOf ShowEditor), e.KeyValue)
            End If
        End If
    End Sub
    Private Shadows Sub ShowEditor(key As Integer)
        Me.GridView.ShowEditor()
        ' Both ranges map to the digit, e.g. keypad 5 (101) becomes 5.
        System.Windows.Forms.SendKeys.Send(IIf((key >= 48 And key <= 57), key - 48, key - 96))
    End Sub
End Class

End Namespace
