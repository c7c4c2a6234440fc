''' <summary>Pivot analysis (issue 5, analytics and documents): the pivot form over a table of a BI overview.</summary>
Public Class PivotTesty

    ''' <summary>
    ''' A BI overview's table in the pivot form: region in rows, year in columns, amount as data gives
    ''' the sums per region and year, the grand total and the chart of them; the layout saved and read into a new form
    ''' puts the fields back and names them from the overview's columns.
    ''' </summary>
    <Fact>
    Public Sub PivotForm_SuctyPodlaSkupinARozlozenie()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         p.VytvorTabulky(GetType(tStlpec))
                         p.NaplnOpravneniaPrihlaseneho()
                     Using uow As New UnitOfWorkSun(p.AppData)
                         Dim stlpce As New XPCollection(Of tStlpec)(uow)
                         stlpce.Add(New tStlpec(uow) With {.StlpecSQL = "Suma", .GridCaptionSK = "Suma spolu", .TypPola = "System.Decimal", .FormatPola = "n2"})
                         Dim t As New DataTable()
                         t.Columns.Add("Region", GetType(String))
                         t.Columns.Add("Rok", GetType(Integer))
                         t.Columns.Add("Suma", GetType(Decimal))
                         t.Rows.Add("Západ", 2023, 10D)
                         t.Rows.Add("Západ", 2024, 5D)
                         t.Rows.Add("Východ", 2023, 7D)
                         t.Rows.Add("Západ", 2023, 1D)
                         Dim subor = Path.Combine(p.Adresar, "pivot.xml")

                         Using f As New PivotForm(p.AppWin, t, String.Empty, Nothing, "Predaj", "", "Predaj podľa regiónov", False, "BI")
                             f.BiStlpce = stlpce
                             f.Show()
                             Dim g = f.UPanelPivot1.BPivotGrid
                             g.Fields("Region").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
                             g.Fields("Rok").Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
                             g.Fields("Suma").Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
                             g.RefreshData()
                             Assert.Equal(11D, CDec(g.GetCellValue(New Object() {2023}, New Object() {"Západ"}, g.Fields("Suma"))))
                             Assert.Equal(16D, CDec(g.GetCellValue(Nothing, New Object() {"Západ"}, g.Fields("Suma"))))
                             Assert.Equal(23D, CDec(g.GetCellValue(Nothing, Nothing, g.Fields("Suma"))))
                             ' The panel's chart shows the pivot: a series per year, a point per region.
                             Dim rok2023 = f.UPanelPivot1.ChartControl1.Series("2023")
                             Assert.Equal(11.0, rok2023.Points.Cast(Of DevExpress.XtraCharts.SeriesPoint)().Single(Function(b) CStr(b.Argument) = "Západ").Values(0))
                             f.UPanelPivot1.SpravcaRozlozeni.SaveToXml(subor, True)
                         End Using

                         Using f As New PivotForm(p.AppWin, t, String.Empty, Nothing, "Predaj", "", "Predaj podľa regiónov", False, "BI")
                             f.BiStlpce = stlpce
                             f.Show()
                             f.UPanelPivot1.SpravcaRozlozeni.RestoreFromXml(subor)
                             Dim g = f.UPanelPivot1.BPivotGrid
                             Assert.Equal(DevExpress.XtraPivotGrid.PivotArea.RowArea, g.Fields("Region").Area)
                             Assert.Equal("Suma spolu", g.Fields("Suma").Caption)
                             Assert.Equal(7D, CDec(g.GetCellValue(New Object() {2023}, New Object() {"Východ"}, g.Fields("Suma"))))
                         End Using
                     End Using
                     End Sub)
        End Using
    End Sub
End Class
