Imports DevExpress.XtraEditors.Controls

Namespace SelneRix.Win.Fenrevel
''' <summary>
''' s13g002f: the proposal grid's editor check that both constructors join (in no part). Only the quantity cell is edited
''' (ShowingEditor); an empty cell is zero (CellValueChanged), a negative quantity is refused as the spin editor's
''' MinValue 0 says.
''' </summary>
Partial Class FormGenerovaniePaliet
   Private Sub BGridViewNavrh_ValidatingEditor(sender As Object, e As BaseContainerValidateEditorEventArgs)
      If BGridViewNavrh.FocusedColumn IsNot colMnozstvo OrElse e.Value Is Nothing OrElse IsDBNull(e.Value) Then Return
      Dim mnozstvo As Decimal
      If Not Decimal.TryParse(Convert.ToString(e.Value), mnozstvo) OrElse mnozstvo < 0 Then
         e.Valid = False
         e.ErrorText = "Množstvo musí byť nezáporné číslo."
      End If
   End Sub
End Class
End Namespace
