''' <summary>
''' Maps, pivot analysis: the Bing map panel asking the map services (a stand-in on this machine) for
''' places and a route; the pivot form over a table of a BI overview, its fields grouped and summed,
''' its layout saved and restored.
''' </summary>
Public Class MapyPivotTesty

    ''' <summary>A place looked up by name is listed; two stops get a route whose leg gives the second stop's distance.</summary>
    <Fact>
    Public Sub MapaBing_VyhladanieATrasa()
        Using sluzba As New MapServices.MapServiceHost()
            sluzba.Places.Add(New MapServices.Place With {.Name = "Bratislava, Slovensko", .Lat = 48.1486, .Lon = 17.1077, .City = "Bratislava"})
            sluzba.Places.Add(New MapServices.Place With {.Name = "Košice, Slovensko", .Lat = 48.7164, .Lon = 21.2611, .City = "Košice"})
            DevExpress.XtraMap.MapServiceSettings.BaseAddress = sluzba.Address
            Using okno As New Form With {.Width = 900, .Height = 600}
                Dim panel As New uPanelMapaBing With {.Dock = DockStyle.Fill}
                okno.Controls.Add(panel)
                okno.Show()
                panel.InitAsForm()
                Dim najdene As List(Of DevExpress.XtraMap.LocationInformation) = Nothing
                AddHandler panel.VyhladatHotovo, Sub(polohy) najdene = polohy
                Dim trasa As DevExpress.XtraMap.BingRouteResult = Nothing
                AddHandler panel.VypocitatRouteHotovo, Sub(r) trasa = r

                panel.Vyhladat("Košice")
                Assert.Single(najdene)
                Assert.Equal(21.2611, najdene(0).Location.Longitude, 4)
                ' The place found is shown as a pin (a stop, as route planning is on); the map starts anew for the route.
                panel.MapaVymazatVsetko()

                panel.PushPinNakreslit(New DevExpress.XtraMap.LocationInformation(New DevExpress.XtraMap.GeoPoint(48.1486, 17.1077), "city", "Bratislava", Nothing), True)
                panel.PushPinNakreslit(najdene(0), True)
                Assert.NotNull(trasa)
                Dim km = MapServices.MapServiceHost.Distance(48.1486, 17.1077, 48.7164, 21.2611) / 1000
                Assert.Equal(km, trasa.Distance, 3)
                Dim druhy = CType(panel.PushPinZoznam(1).Information, MapaBingBase.PrechodovyBod)
                Assert.Equal(km, druhy.Vzdialenost, 3)
                Assert.Equal(km, panel.TrasaVzdialenost, 3)
            End Using
        End Using
    End Sub

    ''' <summary>The Azure map panel: addresses looked up one by one become the stops of a route, whose length it shows.</summary>
    <Fact>
    Public Sub MapaAzure_LokalityATrasa()
        Using sluzba As New MapServices.MapServiceHost()
            sluzba.Places.Add(New MapServices.Place With {.Name = "Žilina, Slovensko", .Lat = 49.2231, .Lon = 18.7394, .City = "Žilina"})
            sluzba.Places.Add(New MapServices.Place With {.Name = "Poprad, Slovensko", .Lat = 49.0614, .Lon = 20.2980, .City = "Poprad"})
            DevExpress.XtraMap.MapServiceSettings.BaseAddress = sluzba.Address
            Using okno As New Form With {.Width = 900, .Height = 600}
                Dim panel As New uPanelMapaAzure With {.Dock = DockStyle.Fill}
                okno.Controls.Add(panel)
                okno.Show()
                panel.InitAsForm()
                Dim zilina = panel.VratLokalitu("Žilina")
                Dim poprad = panel.VratLokalitu("Poprad")
                Assert.Equal(20.298, poprad.Location.Longitude, 3)
                panel.PushPinNakreslit(zilina, True)
                panel.PushPinNakreslit(poprad, True)
                Assert.Equal(MapServices.MapServiceHost.Distance(49.2231, 18.7394, 49.0614, 20.298) / 1000, panel.TrasaVzdialenost, 3)
                Assert.Contains(sluzba.Requests, Function(r) r.StartsWith("/route/v1/driving/"))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' A BI overview's table in the pivot form: region in rows, year in columns, amount as data gives
    ''' the sums per region and year, the grand total and the chart of them; the layout saved and read into a new form
    ''' puts the fields back and names them from the overview's columns.
    ''' </summary>
    <Fact>
    Public Sub PivotForm_SuctyPodlaSkupinARozlozenie()
        Using p As New ShellProstredie()
            p.AppData.NastavDefaultDataLayerSun(DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(Path.Combine(p.Adresar, "bi.db")), DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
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
        End Using
    End Sub
End Class
