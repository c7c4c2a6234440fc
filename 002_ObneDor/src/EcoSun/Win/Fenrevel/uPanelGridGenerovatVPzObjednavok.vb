' Grid panel for quick numeric entry. A plain digit key opens the cell editor and types that digit
' into it. A plain Delete writes zero into the cell. Leaving the grid closes any open editor.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel
    Public Class uPanelGridGenerovatVPzObjednavok
        Inherits uPanelGrid

        Public Overrides Sub EnterVGride()
            MyBase.GridView.CloseEditor()
        End Sub

        Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
            ' Reacts only to keys pressed without Ctrl, Alt or Shift.
            If e.Control = False And e.Alt = False And e.Shift = False Then
                If e.KeyCode = Keys.Delete Then
                    e.Handled = True
                    ' Delete stores 0 in the cell rather than clearing it.
                    GridView.SetFocusedValue(0)
                End If
                ' The codes 48–57 are the top-row keys D0–D9, and 96–105 are NumPad0–NumPad9.
                If (e.KeyValue >= 48 And e.KeyValue <= 57) Or (e.KeyValue >= 96 And e.KeyValue <= 105) Then
                    e.Handled = True
                    ' BeginInvoke defers opening the editor until this KeyDown handler has
                    ' finished.
                    BeginInvoke(New InvokeEdit(AddressOf ShowEditor), e.KeyValue)
                End If
            End If
        End Sub

        Delegate Sub InvokeEdit(ByVal key As Integer)

        Private Sub ShowEditor(ByVal key As Integer)
            MyBase.GridView.ShowEditor()
            ' Converts the key code to its digit. For example, NumPad7 is 103, and 103−96 gives
            ' "7".
            SendKeys.Send(If(key >= 48 And key <= 57, key - 48, key - 96).ToString())
        End Sub

    End Class
End Namespace
