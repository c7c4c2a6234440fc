' Checks the pins built for DevExpress maps: a pin carries its waypoint object as its information,
' the waypoint reads its order back from the pin's text, and pins can be tagged and found by Guid.
' It also checks how the waypoint formats arrival, departure, distance and address for display.
Imports DevExpress.XtraMap

Public Class MapaTests

    Private Shared Function Poloha(pAdresa As AddressBase) As LocationInformation
        Return New LocationInformationSun(New GeoPoint(48.15, 17.11), "Address", "Bratislava centrum", pAdresa) With {.Text = "Sklad"}
    End Function

    <Fact>
    Public Sub Mapa_PushPinNesiePrechodovyBod_HladaniePodlaID()
        ' The red pin gets a 20 by 32 image, and its tooltip takes the location's description, not
        ' its text.
        Dim pin = MapaAzureBase.VratPushPin(Poloha(Nothing), ePushPinFarba.Cervena)
        Assert.Equal(48.15, pin.Location.Latitude)
        Assert.Equal("Bratislava centrum", pin.ToolTipPattern)
        Assert.Equal(New Size(20, 32), pin.Image.Size)
        Dim bod = DirectCast(pin.Information, MapaAzureBase.PrechodovyBod)
        Assert.Same(pin, bod.PushPin)
        ' The waypoint's order comes from the pin's text, so setting "3" reads back as 3.
        pin.Text = "3"
        Assert.Equal(3, bod.PoradiePushPin)

        Dim druhy = MapaAzureBase.VratPushPin(Poloha(Nothing), Color.Orange)
        Dim id = Guid.NewGuid()
        MapaAzureBase.PushPinNastavID(druhy, id)
        Assert.Same(druhy, MapaAzureBase.PushPinHladatID(New List(Of MapPushpin) From {pin, druhy}, id))
        Assert.Equal(id, MapaAzureBase.VratPushPinID(druhy))
        ' A missing location gives no pin instead of an exception.
        Assert.Null(MapaAzureBase.VratPushPin(Nothing, ePushPinFarba.Modra))

        Dim vlastny = MapaBingBase.VratVlastnyPushPin(Poloha(Nothing), "12", "", Color.Blue, 12)
        Assert.Equal("Bratislava centrum", vlastny.ToolTipPattern)
        Assert.IsType(Of MapaBingBase.PrechodovyBod)(vlastny.Attributes("Information").Value)
        ' A pin with a list of two colours gets a 25 by 25 image.
        Assert.Equal(New Size(25, 25), MapaBingBase.VratVlastnyPushPin(Poloha(Nothing), "", "t", New List(Of Color) From {Color.Red, Color.Green}).Image.Size)
    End Sub

    <Fact>
    Public Sub Mapa_CasyAdresaVzdialenostNaPine()
        Dim bod As New MapaAzureBase.PrechodovyBod With {.CasTrasaZaciatok = New Date(2026, 1, 5, 8, 0, 0),
            .CasPrichod = New Date(2026, 1, 7, 9, 30, 0), .CasOdchod = New Date(2026, 1, 6, 7, 59, 0), .Vzdialenost = 12.345}
        ' The day suffix counts whole 24-hour spans since the route start: the arrival 49.5 hours
        ' later shows "(+2)", while the departure 23 hours 59 minutes later shows none.
        Assert.Equal("09:30 (+2)", bod.CasPrichodPushPin)
        Assert.Equal("07:59", bod.CasOdchodPushPin)
        ' The distance is rounded to one decimal in the current culture, so the expected text is
        ' built the same way.
        Assert.Equal(12.345.ToString("0.0"), bod.VzdialenostPushPin)
        ' A waypoint without an arrival time shows an empty string.
        Assert.Equal("", New MapaAzureBase.PrechodovyBod().CasPrichodPushPin)

        bod.Poloha = Poloha(New AzureAddress With {.Locality = "Bratislava", .AddressLine = "Hlavná 1"})
        ' A filled address on the location gives "locality, line"; with an empty address Adresa is
        ' used, and without Adresa the location's description is used.
        Assert.Equal("Bratislava, Hlavná 1", bod.AdresaPushPin)
        bod.Poloha = Poloha(New AzureAddress)
        bod.Adresa = "Ručne zadaná"
        Assert.Equal("Ručne zadaná", bod.AdresaPushPin)
        bod.Adresa = Nothing
        Assert.Equal("Bratislava centrum", bod.AdresaPushPin)

        Dim bing As New MapaBingBase.PrechodovyBod With {.Poloha = Poloha(New BingAddress With {.Locality = "Nitra"}), .Adresa = "nepoužije sa"}
        ' The Bing waypoint takes the location's address even though Adresa is set.
        Assert.Equal("Nitra", bing.AdresaPushPin)
    End Sub

End Class
