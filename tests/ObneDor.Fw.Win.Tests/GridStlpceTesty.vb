''' <summary>The default columns the program ships as data (Default\GridColumns\DC_&lt;type&gt;.xml) on the framework's list screens.</summary>
Public Class GridStlpceTesty

    ''' <summary>System > Users on a fresh environment: the users grid shows the columns of the shipped DC_tUzivatel.xml
    ''' (login name first), the key column kept hidden.</summary>
    <Fact>
    Public Sub Pouzivatelia_StlpceZDodanehoSuboru()
        Using p As New ShellProstredie()
            Dim stlpce As String() = Nothing
            Dim oid As Boolean = True
            p.Spusti(Sub(okno)
                         p.NaplnOpravnenia()
                         p.RegistrujSystemoveOkna()
                         Try
                             Dim grid = p.OtvorZMenu(Of GridUzivatel)(okno, "BarSYSTEMSystemUzivatelia")
                             Dim v = Prvok(Of uPanelGridUzivatel)(grid, "uPanelGridUzivatelia").GridView
                             stlpce = v.VisibleColumns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn)().Select(Function(c) c.FieldName).ToArray()
                             oid = v.Columns("Oid").Visible
                             grid.Close()
                         Finally
                             p.OdregistrujSystemoveOkna()
                         End Try
                     End Sub)
            Assert.Equal({"LoginMeno", "Meno", "Priezvisko", "Id"}, stlpce)
            Assert.False(oid)
        End Using
    End Sub
End Class
