''' <summary>
''' Dashboards and reports (issue 5, analytics and documents): the dashboard designer opened from the dashboard
''' panel, the universal dashboard form, and the report base form.
''' </summary>
Public Class DashReportTesty

    Private Shared Function BiHelper() As DashboardSQLDataHelper
        Dim t As New DataTable("Predaj")
        t.Columns.Add("Region", GetType(String))
        t.Columns.Add("Suma", GetType(Decimal))
        t.Rows.Add("Západ", 10D)
        t.Rows.Add("Východ", 7D)
        Dim helper As New DashboardSQLDataHelper With {.ZoznamDataSource = New Dictionary(Of String, DashboardSQLDataSource)}
        helper.ZoznamDataSource.Add("12 Predaj", New DashboardSQLDataSource With {.DataSource = t, .Nazov = "12 Predaj", .Tabulka = "vPredaj"})
        Return helper
    End Function

    <Fact>
    Public Sub DashDesigner_ZPaneluPridaPolozkuDoRozlozenia()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         p.NaplnOpravneniaPrihlaseneho()
                         Dim helper = BiHelper()
                         ' A grid name of its own: the layouts are kept beside the program, from run to run.
                         Dim nazov = "Navrh" & Guid.NewGuid().ToString("N")
                         ' A first preview writes the overview's layout on closing; the designer edits that file.
                         Using f As New DashPreview(p.AppWin, helper, "BI 1 Predaj", "Predaj", nazov, "Obchod", False)
                             f.Show()
                             Application.DoEvents()
                             f.Close()
                         End Using
                         Using f As New DashPreview(p.AppWin, helper, "BI 1 Predaj", "Predaj", nazov, "Obchod", False)
                             f.Show()
                             Application.DoEvents()
                             Dim panel = Prvok(Of uPanelDashboard)(f, "UPanelDashBoard1")
                             Dim subor = panel.SpravcaRozlozeni.AktualnyXmlSubor
                             Dim chyba As Exception = Nothing
                             ' The designer adds a grid over the overview's data and saves.
                             KedSaOtvori(Of DashDesigner)(
                                 Sub(d)
                                     Try
                                         Dim ribbon = Prvok(Of DevExpress.XtraBars.Ribbon.RibbonControl)(d, "RibbonControl1")
                                         ribbon.Items.OfType(Of DevExpress.DashboardWin.Bars.InsertGridBarItem)().Single().PerformClick()
                                         ribbon.Items.OfType(Of DevExpress.DashboardWin.Bars.FileSaveBarItem)().Single().PerformClick()
                                     Catch ex As Exception
                                         chyba = ex
                                     End Try
                                     d.Close()
                                 End Sub)
                             panel.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = "BarButtonNavrhar").PerformClick()
                             If chyba IsNot Nothing Then Throw chyba
                             Assert.Contains("<Grid ", File.ReadAllText(subor))
                             ' The panel loads the saved layout: the new grid shows the overview's rows.
                             Dim viewer = Prvok(Of DevExpress.DashboardWin.DashboardViewer)(f, "DashboardViewer1")
                             Dim grid = viewer.ItemControls.Values.Single()
                             Assert.Equal(2, grid.Rows.Count)
                             Assert.Equal("Západ", grid.Rows(0).Cells("Region").Value)
                             f.Close()
                             File.Delete(subor)
                         End Using
                     End Sub)
        End Using
    End Sub
End Class
