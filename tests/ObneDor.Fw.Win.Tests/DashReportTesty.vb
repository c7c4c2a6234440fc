Imports DevExpress.XtraReports.UI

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

    ''' <summary>
    ''' The dashboard designer DashDesigner, opened by the designer button of a BI overview's dashboard panel (as in
    ''' DashboardTesty): a grid added and saved lands in the panel's layout file, which the panel then shows.
    ''' </summary>
    <Fact>
    Public Sub DashDesigner_ZPaneluPridaPolozkuDoRozlozenia()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         p.NaplnOpravneniaPrihlaseneho()
                         Dim helper = BiHelper()
                         ' A grid name of its own: the layouts are kept beside the program, from run to run.
                         Dim nazov = "Navrh" & Guid.NewGuid().ToString("N")
                         Using f As New DashPreview(p.AppWin, helper, "BI 1 Predaj", "Predaj", nazov, "Obchod", False)
                             f.Show()
                             Application.DoEvents()
                             Dim panel = Prvok(Of uPanelDashboard)(f, "UPanelDashBoard1")
                             Dim subor = panel.SpravcaRozlozeni.AktualnyXmlSubor
                             Dim chyba As Exception = Nothing
                             ' The designer adds a grid over the overview's data and saves.
                             Using KedSaOtvori(Of DashDesigner)(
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
                             End Using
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

    ''' <summary>
    ''' The dashboard choice DashUni, opened over a list's grid panel as the list's print choice TlacUni is
    ''' (EditDetailParametre over a fresh SQL analysis; nothing in the parts opens DashUni itself), with the
    ''' common entries first and a module's own report after them: the entry at index is chosen and opened.
    ''' Gives the dashboard preview's data source rows and its layout file.
    ''' </summary>
    Private Shared Function OtvorZDashUni(p As ShellProstredie, index As Integer) As Tuple(Of Integer, String)
        Dim vysledok As Tuple(Of Integer, String) = Nothing
        Dim chyba As Exception = Nothing
        p.NaplnOpravnenia()
        Dim uow As New UnitOfWorkSun(p.AppData)
        Dim k1 As New tKraj(uow) With {.Kraj = "Nitriansky", .KrajKod = "NR"}
        Dim k2 As New tKraj(uow) With {.Kraj = "Žilinský", .KrajKod = "ZA"}
        uow.CommitChanges()
        Using KedSaOtvori(Of frmVyberZGridu)(
            Sub(f)
                Try
                    Dim param As New EditDetailParametre With {.EditObject = New tAnalyzaSql(New UnitOfWorkSun(p.AppData)),
                        .Commit = False, .EditMod = EditMod.Oprava, .AplikaciaWin = p.AppWin, .PanelGrid = Prvok(Of uPanelGrid)(f, "UPanelGridVyber")}
                    Using s As New DashUni(param)
                        s.CommonPrintReports = New Dictionary(Of String, ObjektTlace) From {
                            {"Opis_prehľadu", New ObjektTlace("OpisGrid", True, True)},
                            {"Dashboard_prehľadu", New ObjektTlace("dash_Grid", False, True)},
                            {"Dashboard_záznamu", New ObjektTlace("dash_Zaznam", True, True)}}
                        s.PrintReports = New Dictionary(Of String, ObjektTlace) From {{"Kraje_podľa_kódu", New ObjektTlace("Dashboard_KrajeKod", True, True)}}
                        s.BarHlavny.Visible = False
                        Dim zoznam = Prvok(Of bListBox)(s, "ListBox1")
                        For Each kv In s.CommonPrintReports.Concat(s.PrintReports)
                            zoznam.Items.Add(kv.Key.Replace("_", " "))
                        Next
                        s.Show()
                        zoznam.SelectedIndex = index
                        Prvok(Of Button)(s, "BSimpleButton1").PerformClick()
                        Using n = Application.OpenForms.OfType(Of DashPreview)().Single()
                            Application.DoEvents()
                            Dim viewer = Prvok(Of DevExpress.DashboardWin.DashboardViewer)(n, "DashboardViewer1")
                            vysledok = Tuple.Create(viewer.GetData(viewer.Dashboard.DataSources.Single()).Count,
                                                    Prvok(Of uPanelDashboard)(n, "UPanelDashBoard1").SpravcaRozlozeni.AktualnyXmlSubor)
                            n.Close()
                        End Using
                        s.Close()
                    End Using
                Catch ex As Exception
                    chyba = ex
                End Try
                If Not f.IsDisposed Then f.Close()
            End Sub)
            AplikaciaWin.ZobrazGridZaTypTabuly(p.AppWin, GetType(tKraj), EditMod.Oprava)
            Application.DoEvents()
        End Using
        If chyba IsNot Nothing Then Throw New Exception("check on the dashboard choice failed", chyba)
        Return vysledok
    End Function

    <Fact>
    Public Sub DashUni_DashboardGriduUkazeRiadkyZoznamu()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno) Assert.Equal(2, OtvorZDashUni(p, 1).Item1))
        End Using
    End Sub

    ''' <summary>A module's own report (TlacDash through the application's dashboard type), marked rows only: the focused row.</summary>
    <Fact>
    Public Sub DashUni_VlastnyReportLenOznacenyRiadok()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         Dim v = OtvorZDashUni(p, 3)
                         Assert.Equal(1, v.Item1)
                         Assert.Contains("Dashboard_KrajeKod", v.Item2)
                     End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' A price list as the report base form _frmReport takes it (nothing in the parts opens or inherits the form):
    ''' the layout a designer saved in the environment's reports folder (one label per row), and the data.
    ''' </summary>
    Private Shared Function Cennik(p As ShellProstredie) As DataTable
        Dim navrh As New XtraReport With {.Name = "Cennik"}
        Dim detail As New DetailBand With {.Name = "Detail", .HeightF = 25}
        Dim stitok As New XRLabel With {.Name = "Nazov"}
        stitok.DataBindings.Add("Text", Nothing, "Nazov")
        detail.Controls.Add(stitok)
        navrh.Bands.Add(detail)
        navrh.SaveLayout(Path.Combine(p.AppData.Cesty.ReportsFolder, "Cennik.repx"))
        Dim t As New DataTable()
        t.Columns.Add("Nazov", GetType(String))
        t.Columns.Add("Cena", GetType(Integer))
        For i = 1 To 100
            t.Rows.Add("Tovar " & i, i * 1000 + 5)
        Next
        Return t
    End Function

    ''' <summary>The form's overview button previews the report's pages; gives their text.</summary>
    Private Shared Function Prehlad(f As _frmReport) As String
        Dim texty As String = Nothing
        Using KedSaOtvori(Of DevExpress.XtraPrinting.Preview.PrintPreviewFormEx)(
            Sub(n)
                texty = String.Join(vbLf, n.PrintingSystem.Pages.Select(Function(s) s.GetText()))
                n.Close()
            End Sub)
            Prvok(Of Button)(f, "BSimpleButtonPrehlad").PerformClick()
        End Using
        Return texty
    End Function

    <Fact>
    Public Sub FrmReport_PrehladZobraziStranySDatami()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         Dim report As New XtraReport With {.DataSource = Cennik(p)}
                         Using f As New _frmReport(p.AppWin, report, "Cennik.repx")
                             f.Show()
                             Dim texty = Prehlad(f)
                             f.Close()
                             Assert.True(report.Pages.Count > 1)
                             Assert.Contains("Tovar 1" & vbLf, texty)
                             Assert.Contains("Tovar 100", texty)
                         End Using
                     End Sub)
        End Using
    End Sub

    ''' <summary>The edit button: a change saved in the designer goes to the report's file and into its preview.</summary>
    <Fact>
    Public Sub FrmReport_UlozenaUpravaVNahlade()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         Dim subor = Path.Combine(Application.StartupPath, "Cennik.repx")
                         Using f As New _frmReport(p.AppWin, New XtraReport With {.DataSource = Cennik(p)}, "Cennik.repx")
                             f.Show()
                             Using KedSaOtvori(Of DevExpress.XtraReports.UserDesigner.XRDesignFormEx)(
                                 Sub(d)
                                     Dim cena As New XRLabel With {.Name = "Cena", .LeftF = 200}
                                     cena.DataBindings.Add("Text", Nothing, "Cena")
                                     d.DesignPanel.Report.Bands("Detail").Controls.Add(cena)
                                     d.DesignPanel.ExecCommand(DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFile)
                                     d.Close()
                                 End Sub)
                                 Prvok(Of Button)(f, "BSimpleButtonUprava").PerformClick()
                             End Using
                             Dim texty = Prehlad(f)
                             f.Close()
                             Assert.Contains("Cena", File.ReadAllText(subor))
                             File.Delete(subor)
                             Assert.Contains("7005", texty)
                         End Using
                     End Sub)
        End Using
    End Sub
End Class
