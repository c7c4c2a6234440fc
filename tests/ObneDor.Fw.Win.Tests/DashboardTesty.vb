''' <summary>
''' The dashboard of a BI overview (issue 5, analytics and documents): DashPreview over the overview's table as the
''' BI helper opens it (ZobrazDashboard: a DashboardSQLDataHelper with one data source per overview).
''' </summary>
Public Class DashboardTesty

    <Fact>
    Public Sub DashPreview_ZdrojPrehladuAUlozenieRozlozenia()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         p.NaplnOpravneniaPrihlaseneho()
                         Dim t As New DataTable("Predaj")
                         t.Columns.Add("Region", GetType(String))
                         t.Columns.Add("Suma", GetType(Decimal))
                         t.Rows.Add("Západ", 10D)
                         t.Rows.Add("Východ", 7D)
                         Dim helper As New DashboardSQLDataHelper
                         helper.ZoznamDataSource = New Dictionary(Of String, DashboardSQLDataSource)
                         helper.ZoznamDataSource.Add("12 Predaj", New DashboardSQLDataSource With {.DataSource = t, .Nazov = "12 Predaj", .Tabulka = "vPredaj"})
                         Dim subor As String
                         Using f As New DashPreview(p.AppWin, helper, "BI 1 Predaj", "Predaj", "Predaj", "Obchod", False)
                             f.Show()
                             Application.DoEvents()
                             Assert.Equal("Dashboard: BI 1 Predaj", f.Text)
                             Dim viewer = Prvok(Of DevExpress.DashboardWin.DashboardViewer)(f, "DashboardViewer1")
                             Assert.Contains(viewer.Dashboard.DataSources.Cast(Of Object)(), Function(d) CStr(CallByName(d, "Name", CallType.Get)) = "12 Predaj")
                             subor = Prvok(Of uPanelDashboard)(f, "UPanelDashBoard1").SpravcaRozlozeni.AktualnyXmlSubor
                             f.Close()
                         End Using
                         ' Closing saves the layout with its data source.
                         Assert.True(File.Exists(subor), subor)
                         Assert.Contains("12 Predaj", File.ReadAllText(subor))
                     End Sub)
        End Using
    End Sub
End Class
