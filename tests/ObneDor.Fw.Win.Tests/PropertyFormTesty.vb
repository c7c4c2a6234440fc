Imports System.Reflection

''' <summary>The property window of a control (PropertyFormSun) and the one it opens on its own grid.</summary>
Public Class PropertyFormTesty

    ''' <summary>
    ''' The window shows the control's properties (and its own unbound row) under the control's type
    ''' name; Ctrl+Shift+P opens a second window over the first one's grid, where the keys do nothing.
    ''' </summary>
    <Fact>
    Public Sub PropertyFormSun_VlastnostiAVnorenaForma()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         Dim tlacidlo As New Button With {.Name = "cmdUlozit", .Text = "Uložiť"}
                         Using f As New PropertyFormSun(p.AppWin, tlacidlo)
                             f.Show()
                             Dim grid = Prvok(Of DevExpress.XtraVerticalGrid.PropertyGridControl)(f, "propertyGridControl1")
                             Assert.Same(tlacidlo, grid.SelectedObject)
                             Assert.EndsWith(" - Button", f.Text)
                             Assert.NotNull(grid.Rows.GetRowByFieldName("Text"))
                             Assert.NotNull(grid.Rows.GetRowByFieldName("UnboundInt"))

                             Dim stlac = GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
                             stlac.Invoke(f, {New KeyEventArgs(Keys.Control Or Keys.Shift Or Keys.P)})
                             Dim druha = Application.OpenForms.OfType(Of PropertyFormSun)().Single(Function(x) x IsNot f)
                             Try
                                 Assert.Same(grid, Prvok(Of DevExpress.XtraVerticalGrid.PropertyGridControl)(druha, "propertyGridControl1").SelectedObject)
                                 stlac.Invoke(druha, {New KeyEventArgs(Keys.Control Or Keys.Shift Or Keys.P)})
                                 Assert.Equal(2, Application.OpenForms.OfType(Of PropertyFormSun)().Count())
                             Finally
                                 druha.Close()
                             End Try
                         End Using
                     End Sub)
        End Using
    End Sub
End Class
