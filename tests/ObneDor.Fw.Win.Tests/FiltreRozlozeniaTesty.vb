''' <summary>Filters and layouts of the generic grid panel (issue 5): the saved-filter manager (SpravaFiltrov),
''' the filter editor (EditFilterSun), opened from the code-list grid as the program opens them.</summary>
Public Class FiltreRozlozeniaTesty

    ''' <summary>Opens the filter manager from the grid's Filters item, writes the filter in its editor and presses OK.</summary>
    Private Shared Sub FilterCezSpravu(p As ShellProstredie, filter As String, potom As Action(Of uPanelGrid))
        GridPanelTesty.NaKrajoch(p, {"Nitriansky", "Košický", "Trnavský"},
            Sub(f, panel)
                Using KedSaOtvori(Of SpravaFiltrov)(
                    Sub(s)
                        Prvok(Of DevExpress.XtraEditors.FilterEditorControl)(s, "FilterEditorControl1").FilterString = filter
                        s.ValidateChildren() ' the user leaves the editor for the OK button
                        Prvok(Of Button)(s, "BSimpleButton3").PerformClick()
                    End Sub)
                    GridPanelTesty.Klik(panel, "BarButtonSpravaFiltrov")
                End Using
                Application.DoEvents()
                potom(panel)
            End Sub)
    End Sub

    ''' <summary>The filter manager opened from the grid's Filters item: OK applies the filter written in its editor
    ''' to the grid.</summary>
    <Fact>
    Public Sub SpravaFiltrov_FilterSaPouzijeNaGrid()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            FilterCezSpravu(p, "[Kraj] = 'Košický'", Sub(panel) Assert.Equal({"Košický"}, GridPanelTesty.Riadky(panel, "Kraj")))
        End Using
    End Sub

    ''' <summary>The filter written in the manager is kept as the grid type's named filter (tFiltre).</summary>
    <Fact>
    Public Sub SpravaFiltrov_FilterSaUlozi()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            FilterCezSpravu(p, "[Kraj] = 'Košický'", Sub(panel)
                                                      End Sub)
            Dim ulozene = New XPCollection(Of tFiltre)(New UnitOfWorkSun(p.AppData)).Select(Function(x) x.ExpresionVyraz).ToArray()
            Assert.Contains(CriteriaOperator.Parse("[Kraj] = 'Košický'").ToString(), ulozene)
        End Using
    End Sub

    ''' <summary>The grid's layout is saved when its window closes and restored when it opens again: a filter set
    ''' in the code-list grid is still on the next time the code list opens.</summary>
    <Fact>
    Public Sub Rozlozenie_FilterOstanePoZnovuOtvoreni()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            Dim vybrany As String = Nothing
            GridPanelTesty.NaKrajoch(p, {"Nitriansky", "Košický", "Trnavský"},
                Sub(f, panel)
                    Dim v = panel.GridView
                    v.FocusedColumn = v.Columns("Oid")
                    v.FocusedRowHandle = 2
                    vybrany = CStr(v.GetRowCellValue(2, "Kraj"))
                    GridPanelTesty.Klik(panel, "BarButtonItemFilterHodnota")
                End Sub)
            Dim znovu As String() = Nothing
            GridPanelTesty.NaKrajoch(p, {}, Sub(f, panel) znovu = GridPanelTesty.Riadky(panel, "Kraj"))
            Assert.Equal({vybrany}, znovu)
        End Using
    End Sub
End Class
