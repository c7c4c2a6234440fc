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

    ''' <summary>The OSM map panel: a place searched by name is listed and shown as a pin; an address looked up gives its point.</summary>
    <Fact>
    Public Sub MapaOSM_VyhladanieALokalita()
        Using sluzba As New MapServices.MapServiceHost()
            sluzba.Places.Add(New MapServices.Place With {.Name = "Banská Bystrica, Slovensko", .Lat = 48.7363, .Lon = 19.1462, .City = "Banská Bystrica"})
            sluzba.Places.Add(New MapServices.Place With {.Name = "Nitra, Slovensko", .Lat = 48.3069, .Lon = 18.0864, .City = "Nitra"})
            DevExpress.XtraMap.MapServiceSettings.BaseAddress = sluzba.Address
            Using okno As New Form With {.Width = 900, .Height = 600}
                Dim panel As New uPanelMapaOSM With {.Dock = DockStyle.Fill}
                okno.Controls.Add(panel)
                okno.Show()
                panel.InitAsForm()
                Dim najdene As List(Of DevExpress.XtraMap.LocationInformation) = Nothing
                AddHandler panel.VyhladatHotovo, Sub(polohy) najdene = polohy
                panel.Vyhladat("Bystrica")
                Assert.Equal("Banská Bystrica, Slovensko", najdene.Single().DisplayName)
                Dim pin = panel.PushPinZoznamVsetky.Single()
                Assert.Equal(19.1462, DirectCast(pin.Location, DevExpress.XtraMap.GeoPoint).Longitude, 4)
                Assert.Equal(48.3069, panel.VratLokalitu("Nitra").Location.Latitude, 4)
            End Using
        End Using
    End Sub
End Class
