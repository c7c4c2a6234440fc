' Puts pushpins, routes and address search on a DevExpress map panel, and ties them to waypoint
' objects of type MapaAzureBase.PrechodovyBod kept in each pin's Information. Most pin edits
' follow the same sequence: change PushPinStorageGUI, call PushPinZoznamZmenaProc, then
' RouteVypocitat. RouteVypocitat starts an asynchronous route request, and
' RouteProvider_RouteCalculated finishes it by drawing the polyline, assigning legs and computing
' times. Geocode and search replies come back through their provider events. Every provider
' handler first checks that the control is on a form and visible, and returns otherwise.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.MapaAzureBase
Imports System.IO
Imports DevExpress.XtraMap

Partial Public Class uPanelMapaAzure
    Inherits bXtraUserControl
    Implements IPanelRozlozenia

#Region "Mapa"

    ''' <summary>
    ''' ZoomLevel 0 keeps the current level. Vynutit makes the fit run even when
    ''' VypnutyZoomFitRefresh is set. A positive level is applied first, and
    ''' ZoomToFitLayerItems(0.4) then fits the items starting from it.
    ''' </summary>
    Public Sub MapaFitZoom(Optional ZoomLevel As Double = 0, Optional Vynutit As Boolean = False)
        If VypnutyZoomFitRefresh And Not Vynutit Then Return
        If ZoomLevel > 0 Then Mapa.ZoomLevel = ZoomLevel
        Mapa.ZoomToFitLayerItems(0.4)
    End Sub

    Public Sub MapaRefresh()
        If VypnutyZoomFitRefresh Then Return
        Mapa.Refresh()
    End Sub

    ''' <summary>
    ''' Exports the current map view as JPEG into a new stream. If the export throws, the caller
    ''' gets Nothing instead of a partial stream.
    ''' </summary>
    Public Function VratMapaObrazok() As MemoryStream
        Dim Obrazok As New MemoryStream
        Try
            Mapa.ExportToImage(Obrazok, System.Drawing.Imaging.ImageFormat.Jpeg)
        Catch ex As Exception
            Obrazok = Nothing
        End Try
        Return Obrazok
    End Function

#End Region

#Region "PushPin"

    ''' <summary>
    ''' Returns Nothing and adds nothing when Poloha is Nothing. Otherwise the element built by
    ''' VratVlastnyPushPin is added to the pin layer and returned so the caller can keep a handle to
    ''' it.
    ''' </summary>
    Public Function VlastnyPushPinNakreslit(Poloha As DevExpress.XtraMap.LocationInformation, Text As String, Tooltip As String) As MapCustomElement
        If Poloha Is Nothing Then Return Nothing
        Dim VlastPushPin As MapCustomElement = VratVlastnyPushPin(Poloha, Text, Tooltip)
        PushPinStorageGUI.Items.Add(VlastPushPin)
        Return VlastPushPin
    End Function

    ''' <summary>
    ''' Same as the plain custom pin, but a single colour is passed to VratVlastnyPushPin. The
    ''' overloads below add a number or a list of colours.
    ''' </summary>
    Public Function FarebnyPushPinNakreslit(Poloha As DevExpress.XtraMap.LocationInformation, Text As String, Tooltip As String, Farba As Color) As MapCustomElement
        If Poloha Is Nothing Then Return Nothing
        Dim FarebnyPushpin As MapCustomElement = VratVlastnyPushPin(Poloha, Text, Tooltip, Farba)
        PushPinStorageGUI.Items.Add(FarebnyPushpin)
        Return FarebnyPushpin
    End Function

    Public Function FarebnyPushPinNakreslit(Poloha As DevExpress.XtraMap.LocationInformation, Text As String, Tooltip As String, Farba As Color, Cislo As Integer) As MapCustomElement
        If Poloha Is Nothing Then Return Nothing
        Dim FarebnyPushpin As MapCustomElement = VratVlastnyPushPin(Poloha, Text, Tooltip, Farba, Cislo)
        PushPinStorageGUI.Items.Add(FarebnyPushpin)
        Return FarebnyPushpin
    End Function

    Public Function FarebnyPushPinNakreslit(Poloha As DevExpress.XtraMap.LocationInformation, Text As String, Tooltip As String, Farby As List(Of Color)) As MapCustomElement
        If Poloha Is Nothing Then Return Nothing
        Dim FarebnyPushpin As MapCustomElement = VratVlastnyPushPin(Poloha, Text, Tooltip, Farby)
        PushPinStorageGUI.Items.Add(FarebnyPushpin)
        Return FarebnyPushpin
    End Function

    ''' <summary>
    ''' Adds a standard pushpin from VratPushPin. When AjAkoBodPrechodu is set, the pin is numbered
    ''' as a waypoint through PushPinNastavitBodPrechodu, which also recalculates the route.
    ''' </summary>
    Public Function PushPinNakreslit(Poloha As DevExpress.XtraMap.LocationInformation, Optional AjAkoBodPrechodu As Boolean = False, Optional Farba As ePushPinFarba = 0) As DevExpress.XtraMap.MapPushpin
        If Poloha Is Nothing Then Return Nothing
        Dim PushPin As DevExpress.XtraMap.MapPushpin = ObneDor.Fw.Base.MapaAzureBase.VratPushPin(Poloha, Farba)
        PushPinStorageGUI.Items.Add(PushPin)
        If AjAkoBodPrechodu Then PushPinNastavitBodPrechodu(PushPin)
        Return PushPin
    End Function

    ''' <summary>
    ''' Moves an existing pin to a new location. A linked PrechodovyBod gets the new Poloha and a
    ''' back reference to the pin, so route calculation and the waypoint data agree. The tooltip
    ''' becomes the location's display name, which RouteVypocitat later uses as the waypoint
    ''' description.
    ''' </summary>
    Public Sub PushPinAktualizovat(PushPin As DevExpress.XtraMap.MapPushpin, Poloha As DevExpress.XtraMap.LocationInformation)
        If PushPin Is Nothing Or Poloha Is Nothing Then Return
        Dim PrechodovyBod As MapaAzureBase.PrechodovyBod = TryCast(PushPin.Information, MapaAzureBase.PrechodovyBod)
        If PrechodovyBod IsNot Nothing Then
            PrechodovyBod.Poloha = Poloha
            PrechodovyBod.PushPin = PushPin
        End If
        PushPin.Location = Poloha.Location
        PushPin.ToolTipPattern = Poloha.DisplayName
        PushPinZoznamZmenaProc()
        RouteVypocitat()
    End Sub

    ''' <summary>
    ''' Puts a pin back at the location stored in its PrechodovyBod. Pins without one are left as
    ''' they are.
    ''' </summary>
    Private Sub PushPinObnovitPolohu(PushPin As DevExpress.XtraMap.MapPushpin)
        If PushPin Is Nothing Then Return
        Dim PrechodovyBod As MapaAzureBase.PrechodovyBod = TryCast(PushPin.Information, MapaAzureBase.PrechodovyBod)
        If PrechodovyBod Is Nothing Then Return
        PushPin.Location = PrechodovyBod.Poloha.Location
    End Sub

    ''' <summary>
    ''' Wraps the single location in a list so that both overloads share one drawing and zoom path.
    ''' </summary>
    Public Sub PushPinNakreslitFitZoom(Poloha As DevExpress.XtraMap.LocationInformation, Optional AjAkoBodPrechodu As Boolean = False, Optional Farba As ePushPinFarba = 0)
        Dim Polohy As New List(Of DevExpress.XtraMap.LocationInformation)
        Polohy.Add(Poloha)
        PushPinNakreslitFitZoom(Polohy, AjAkoBodPrechodu, Farba)
    End Sub

    ''' <summary>
    ''' After drawing, the zoom depends on the total item count in the pin layer, including pins
    ''' drawn earlier. With exactly one item the map is set to level 13 before fitting, so one pin
    ''' is not zoomed in as far as possible. With more items the fit starts from the current level.
    ''' </summary>
    Public Sub PushPinNakreslitFitZoom(Polohy As List(Of DevExpress.XtraMap.LocationInformation), Optional AjAkoBodPrechodu As Boolean = False, Optional Farba As ePushPinFarba = 0)
        If Polohy Is Nothing Then Return
        For Each Poloha In Polohy
            Me.PushPinNakreslit(Poloha, AjAkoBodPrechodu, Farba)
        Next
        If PushPinStorageGUI.Items.Count = 1 Then
            MapaFitZoom(13)
        Else
            MapaFitZoom()
        End If
    End Sub

    Public Sub VlastnyPushPinNakreslitFitZoom(Poloha As ObneDor.Fw.Base.LocationInformationSun)
        Dim Polohy As New List(Of ObneDor.Fw.Base.LocationInformationSun)
        Polohy.Add(Poloha)
        VlastnyPushPinNakreslitFitZoom(Polohy)
    End Sub

    ''' <summary>
    ''' Uses each location's own Text as the pin label with an empty tooltip, then applies the same
    ''' one-item zoom rule as PushPinNakreslitFitZoom.
    ''' </summary>
    Public Sub VlastnyPushPinNakreslitFitZoom(Polohy As List(Of ObneDor.Fw.Base.LocationInformationSun))
        If Polohy Is Nothing Then Return
        For Each Poloha In Polohy
            Me.VlastnyPushPinNakreslit(Poloha, Poloha.Text, String.Empty)
        Next
        If PushPinStorageGUI.Items.Count = 1 Then
            MapaFitZoom(13)
        Else
            MapaFitZoom()
        End If
    End Sub

    Public Sub PushPinFarba(PushPin As DevExpress.XtraMap.MapPushpin, Farba As ePushPinFarba)
        PushPin.Image = VratPushPinObrazok(Farba)
    End Sub

    ''' <summary>
    ''' Only pins linked from ZoznamPrechodoveBody are touched. The given pin takes Farba and every
    ''' other linked pin is set to ePushPinFarba.Zelena. A pin that is not in that list is not
    ''' recoloured at all.
    ''' </summary>
    Public Sub PushPinZvyrazniNaTrase(PushPin As DevExpress.XtraMap.MapPushpin, Farba As ePushPinFarba)
        Dim PrechodovyBod As MapaAzureBase.PrechodovyBod
        For Each PrechodovyBod In ZoznamPrechodoveBody
            If PrechodovyBod.PushPin IsNot Nothing Then
                If PrechodovyBod.PushPin.Equals(PushPin) Then
                    Me.PushPinFarba(PushPin, Farba)
                Else
                    Me.PushPinFarba(PrechodovyBod.PushPin, ePushPinFarba.Zelena)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Removing a pin changes the waypoint list, so the list is refreshed and the route is
    ''' recalculated from the remaining pins.
    ''' </summary>
    Public Sub PushPinVymazat(PushPin As DevExpress.XtraMap.MapPushpin)
        If PushPin Is Nothing Then Return
        PushPinStorageGUI.Items.Remove(PushPin)
        PushPinZoznamZmenaProc()
        RouteVypocitat()
    End Sub

    ''' <summary>
    ''' A pin counts as a route point through its Text. A non-empty number marks it, and an empty
    ''' Text (see PushPinVymazatBodPrechodu) unmarks it.
    ''' </summary>
    Public Sub PushPinNastavitBodPrechodu(PushPin As DevExpress.XtraMap.MapPushpin)
        PushPin.Text = PocitadloPushPin.ToString
        PushPinZoznamZmenaProc()
        RouteVypocitat()
    End Sub

    Public Sub PushPinVymazatBodPrechodu(PushPin As DevExpress.XtraMap.MapPushpin)
        PushPin.Text = String.Empty
        PushPinZoznamZmenaProc()
        RouteVypocitat()
    End Sub

    ''' <summary>
    ''' Clears pins only. The route layer is left alone, and no route is recalculated.
    ''' </summary>
    Public Sub PushPinVymazatVsetky()
        PushPinStorageGUI.Items.Clear()
        MapaRefresh()
        PushPinZoznamZmenaProc()
    End Sub

    ''' <summary>
    ''' Resets the counter field before the loop, so numbering starts from a fresh counter state.
    ''' Each MapPushpin in the layer is then given text from PocitadloPushPin. Custom elements that
    ''' are not MapPushpin are skipped.
    ''' </summary>
    Public Sub PushPinNastavitBodPrechoduVsetky()
        _PocitadloPushPin = 0
        Dim PushPin As DevExpress.XtraMap.MapPushpin
        For Each mapItem As MapItem In PushPinStorageGUI.Items
            PushPin = TryCast(mapItem, DevExpress.XtraMap.MapPushpin)
            If PushPin IsNot Nothing Then
                PushPin.Text = PocitadloPushPin.ToString
            End If
        Next
        PushPinZoznamZmenaProc()
        RouteVypocitat()
    End Sub

    ''' <summary>
    ''' Leg data is cleared while the waypoint objects are still reachable, then all pin texts are
    ''' emptied and the counter is reset. The drawn route is removed, and RouteVypocitat runs on the
    ''' refreshed list, so with fewer than two waypoints it ends with VypocitatRouteHotovo(Nothing).
    ''' </summary>
    Public Sub PushPinVymazatBodPrechoduVsetky()
        RouteLegyVymazat()
        Dim PushPin As DevExpress.XtraMap.MapPushpin
        For Each mapItem As MapItem In PushPinStorageGUI.Items
            PushPin = TryCast(mapItem, DevExpress.XtraMap.MapPushpin)
            If PushPin IsNot Nothing Then
                PushPin.Text = String.Empty
            End If
        Next
        _PocitadloPushPin = 0
        RouteVymazatVsetky()
        PushPinZoznamZmenaProc()
        RouteVypocitat()
    End Sub

#End Region

#Region "Route"

    ''' <summary>
    ''' With two or more pins in PushPinZoznam, the route buttons are disabled and an asynchronous
    ''' request is sent. The result arrives in RouteProvider_RouteCalculated, which calls
    ''' Cakaj(False). With zero or one pin, no request is sent: the route, text and legs are cleared
    ''' and the finish event fires at once with Nothing.
    ''' </summary>
    Public Sub RouteVypocitat()
        Dim GeoPointy As New List(Of RouteWaypoint)
        RaiseEvent VypocitatRouteZaciatok()
        Cakaj(True)
        For Each PushPin As MapPushpin In PushPinZoznam
            GeoPointy.Add(New RouteWaypoint(PushPin.ToolTipPattern, PushPin.Location))
        Next
        If GeoPointy.Count > 1 Then  'Count Item=1 Then Nope
            cmdTrasaVypocitat.Enabled = False
            cmdUp.Enabled = False
            cmdDown.Enabled = False
            cmdTrasaVymazat.Enabled = False
            RouteProvider.CalculateRoute(GeoPointy, RouteOptions)
        Else
            RouteVymazatVsetky()
            TrasaTextVycisti()
            RouteLegyVymazat()
            Cakaj(False)
            RaiseEvent VypocitatRouteHotovo(Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Draws plain pins first and then numbers all of them in one pass. This leads to a single
    ''' route calculation rather than one per pin.
    ''' </summary>
    Public Sub RouteVypocitatNakreslit(Polohy As List(Of DevExpress.XtraMap.LocationInformation))
        If Polohy Is Nothing Then Return
        For Each Poloha As LocationInformation In Polohy
            Me.PushPinNakreslit(Poloha)
        Next
        PushPinNastavitBodPrechoduVsetky()
    End Sub

    ''' <summary>
    ''' Adds pin objects the caller already built, with their Information left as it is, and then
    ''' numbers them all.
    ''' </summary>
    Public Sub RouteVypocitatNakreslit(PushPins As List(Of DevExpress.XtraMap.MapPushpin))
        If PushPins Is Nothing Then Return
        If PushPins IsNot Nothing Then
            For Each PushPin As MapPushpin In PushPins
                PushPinStorageGUI.Items.Add(PushPin)
            Next
        End If
        PushPinNastavitBodPrechoduVsetky()
    End Sub

    ''' <summary>
    ''' Joins all points into one polyline. The selected stroke width matches the normal width, so
    ''' selecting the route does not change its thickness. The map is then fitted to show the route.
    ''' </summary>
    Public Sub RouteNakreslit(GeoPoints As List(Of DevExpress.XtraMap.GeoPoint))
        Dim Route As New MapPolyline
        Route.StrokeWidth = 5
        Route.SelectedStrokeWidth = 5
        Route.Stroke = Color.DodgerBlue
        For Each GeoPoint As DevExpress.XtraMap.GeoPoint In GeoPoints
            Route.Points.Add(GeoPoint)
        Next
        RouteStorageGUI.Items.Add(Route)
        MapaFitZoom()
    End Sub

    Public Sub RouteVymazat(Route As DevExpress.XtraMap.MapPolyline)
        RouteStorageGUI.Items.Remove(Route)
        TrasaTextVycisti()
    End Sub

    ''' <summary>
    ''' Maps leg i to the waypoint at position i+1, because the first waypoint has no incoming leg.
    ''' The counts must satisfy legs + 1 = waypoints, otherwise False. idx starts at -2 and is
    ''' raised before use, so the pin at position n gets idx n-2. For example, with 3 pins and 2
    ''' legs the first pin gets idx -1 and no leg, the second gets Legs(0) and the third gets
    ''' Legs(1). idx advances for every pin, even one without a PrechodovyBod.
    ''' </summary>
    Private Function RouteLegyPriradit(Legs As List(Of DevExpress.XtraMap.AzureRouteLeg)) As Boolean
        Dim PrechodovyBod As ObneDor.Fw.Base.MapaAzureBase.PrechodovyBod
        Dim idx As Integer = -2
        If Legs.Count + 1 <> PushPinZoznam.Count Then
            SpolFun.DebugPrint(String.Format("RouteLegyPriradit(): Legs.Count = {0}, Me.PushPinZoznam.Count = {1}", Legs.Count, PushPinZoznam.Count))
            Return False
        End If
        For Each PushPin As MapPushpin In PushPinZoznam
            PrechodovyBod = TryCast(PushPin.Information, MapaAzureBase.PrechodovyBod)
            idx += 1
            If PrechodovyBod IsNot Nothing And idx >= 0 Then PrechodovyBod.Leg = Legs(idx)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Walks the waypoints in order and builds a timetable. The first waypoint leaves at
    ''' TrasaDatumCasZaciatok with distance 0. Each later one arrives at the previous departure plus
    ''' its leg travel time, leaves after Zastavka minutes, and adds the leg length in km. For
    ''' example, a 08:00 start, a 1800 s leg of 12500 m and a 10-minute stop give 08:30 arrival,
    ''' 08:40 departure and 12.5 km. The last point's departure is then cleared. If any later point
    ''' has no leg, all leg data is cleared after the loop.
    ''' </summary>
    Private Sub RouteLegyVypocitatCasy()
        Dim PrechodovyBodAktualny As MapaAzureBase.PrechodovyBod = Nothing
        Dim PrechodovyBodPredosly As MapaAzureBase.PrechodovyBod = Nothing
        Dim bChyba As Boolean = False
        For Each PushPin As MapPushpin In PushPinZoznam
            PrechodovyBodAktualny = TryCast(PushPin.Information, MapaAzureBase.PrechodovyBod)
            If PrechodovyBodAktualny IsNot Nothing Then
                PrechodovyBodAktualny.CasTrasaZaciatok = TrasaDatumCasZaciatok
                If PrechodovyBodPredosly Is Nothing Then
                    PrechodovyBodAktualny.CasPrichod = Nothing
                    PrechodovyBodAktualny.CasOdchod = PrechodovyBodAktualny.CasTrasaZaciatok
                    PrechodovyBodAktualny.Vzdialenost = 0
                Else
                    If PrechodovyBodAktualny.Leg IsNot Nothing Then
                        PrechodovyBodAktualny.CasPrichod = PrechodovyBodPredosly.CasOdchod + TimeSpan.FromSeconds(PrechodovyBodAktualny.Leg.Summary.TravelTimeSeconds)
                        PrechodovyBodAktualny.CasOdchod = PrechodovyBodAktualny.CasPrichod.AddMinutes(PrechodovyBodAktualny.Zastavka)
                        PrechodovyBodAktualny.Vzdialenost = PrechodovyBodPredosly.Vzdialenost + (PrechodovyBodAktualny.Leg.Summary.TravelLengthMeters / 1000)
                    Else
                        bChyba = True
                    End If
                End If
                PrechodovyBodPredosly = PrechodovyBodAktualny
            End If
        Next
        If PrechodovyBodPredosly IsNot Nothing Then PrechodovyBodPredosly.CasOdchod = Nothing
        If bChyba Then
            SpolFun.DebugPrint(My.Resources.RouteLegyVypocitatCasy_chyba)
            Me.RouteLegyVymazat()
        End If
    End Sub

    ''' <summary>
    ''' Removes leg, times and distance from every waypoint, so no stale timetable stays after a
    ''' failed or dropped route.
    ''' </summary>
    Private Sub RouteLegyVymazat()
        Dim PrechodovyBod As MapaAzureBase.PrechodovyBod
        For Each PushPin As MapPushpin In PushPinZoznam
            PrechodovyBod = TryCast(PushPin.Information, MapaAzureBase.PrechodovyBod)
            If PrechodovyBod IsNot Nothing Then
                PrechodovyBod.Leg = Nothing
                PrechodovyBod.CasPrichod = Nothing
                PrechodovyBod.CasOdchod = Nothing
                PrechodovyBod.Vzdialenost = 0
            End If
        Next
    End Sub

    Public Sub RouteVymazatVsetky()
        RouteStorageGUI.Items.Clear()
        MapaRefresh()
    End Sub

    ''' <summary>
    ''' Resets pins, route, search text, counter and route text in one go. RouteVypocitat is not
    ''' called, so no route events are raised.
    ''' </summary>
    Public Sub MapaVymazatVsetko()
        _PocitadloPushPin = 0
        PushPinStorageGUI.Items.Clear()
        RouteStorageGUI.Items.Clear()
        ButtonEditVyhladat.EditValue = String.Empty
        Me.TrasaTextVycisti()
        MapaRefresh()
        PushPinZoznamZmenaProc()
    End Sub

#End Region

#Region "Vyhladanie"

    ''' <summary>
    ''' Vyhladat passes False to VyhladatCore. VyhladatGUI below also shows the address in the
    ''' search box and calls Cakaj(True) first.
    ''' </summary>
    Public Sub Vyhladat(Adresa As String)
        Me.VyhladatCore(Adresa, False)
    End Sub

    Public Sub VyhladatGUI(Adresa As String)
        Cakaj(True)
        ButtonEditVyhladat.EditValue = Adresa
        Me.Vyhladat(Adresa)
    End Sub

    ''' <summary>
    ''' Builds two waypoints ordered 1 and 2 from the addresses and fills their locations through
    ''' NaplnLokality. It returns early, without a finish event, when the control is not on a form
    ''' or hidden. Only waypoints whose Poloha was found are used. With fewer than two, nothing is
    ''' drawn and VyhladatRouteHotovo gets Nothing.
    ''' </summary>
    Public Sub VyhladatRoute(AdresaOd As String, AdresaKam As String)
        Dim PrechodoveBody As New List(Of ObneDor.Fw.Base.MapaAzureBase.PrechodovyBod)
        Dim Polohy As New List(Of DevExpress.XtraMap.LocationInformation)
        Cakaj(True)
        RaiseEvent VyhladatRouteZaciatok()
        PrechodoveBody.Add(New ObneDor.Fw.Base.MapaAzureBase.PrechodovyBod With {.Poradie = 1, .Adresa = AdresaOd})
        PrechodoveBody.Add(New ObneDor.Fw.Base.MapaAzureBase.PrechodovyBod With {.Poradie = 2, .Adresa = AdresaKam})
        PrechodoveBody = NaplnLokality(PrechodoveBody)
        If Me.ParentForm Is Nothing Then Return
        If Me.Visible = False Then Return
        For Each prechodovyBod As ObneDor.Fw.Base.MapaAzureBase.PrechodovyBod In PrechodoveBody
            If prechodovyBod.Poloha IsNot Nothing Then
                Polohy.Add(prechodovyBod.Poloha)
            End If
        Next
        If Polohy.Count > 1 Then  'Count Item=1 Then Nope
            For Each Poloha As DevExpress.XtraMap.LocationInformation In Polohy
                Me.PushPinNakreslit(Poloha, True)
            Next
            Me.RouteVypocitat()
            Cakaj(False)
            RaiseEvent VyhladatRouteHotovo(Polohy)
        Else
            Cakaj(False)
            RaiseEvent VyhladatRouteHotovo(Nothing)
        End If
    End Sub

    ''' <summary>
    ''' UserState carries the pin that asked for the lookup, if any. Read-only modes return before
    ''' Cakaj(False). With no locations in the result, a known pin is put back at its stored
    ''' position. Otherwise the first location either updates that pin or becomes a new pin, marked
    ''' as a waypoint when ZobrazitPlanovanieTrasy is set, followed by KlikNaSuradnice.
    ''' </summary>
    Private Sub GeocodeProvider_LocationInformationReceived(sender As Object, e As LocationInformationReceivedEventArgs) Handles GeocodeProvider.LocationInformationReceived
        Dim PushPin As MapPushpin = TryCast(e.UserState, MapPushpin)
        Dim Poloha As LocationInformation
        If Me.ParentForm Is Nothing Then Return
        If Me.Visible = False Then Return
        If Me.ReadOnly Or Me.ReadOnlyPushPins Then Return
        Cakaj(False)
        If e.Cancelled Then Return
        If e.Result.Locations.Length = 0 Then
            If PushPin IsNot Nothing Then Me.PushPinObnovitPolohu(PushPin)
            Return
        End If
        Poloha = e.Result.Locations(0)
        If PushPin IsNot Nothing Then
            Me.PushPinAktualizovat(PushPin, Poloha)
        Else
            Me.PushPinNakreslit(Poloha, ZobrazitPlanovanieTrasy)
            RaiseEvent KlikNaSuradnice(Poloha)
        End If
    End Sub

    ''' <summary>
    ''' Only the first route result is used. The old route is always cleared first. Leg assignment
    ''' has to succeed before the polyline is drawn, which gathers all leg points in order, and
    ''' before the timetable and route text are set. On a count mismatch only the legs are cleared.
    ''' VypocitatRouteHotovo gets Nothing when the provider returned no routes.
    ''' </summary>
    Private Sub RouteProvider_RouteCalculated(sender As Object, e As AzureRouteCalculatedEventArgs) Handles RouteProvider.RouteCalculated
        Dim RouteResult As DevExpress.XtraMap.AzureRouteResult
        Dim GeoPoints As List(Of DevExpress.XtraMap.GeoPoint)
        If Me.ParentForm Is Nothing Then Return
        If Me.Visible = False Then Return
        RouteVymazatVsetky()
        If e.CalculationResult.RouteResults.Count = 0 Then
            RouteResult = Nothing
        Else
            RouteResult = e.CalculationResult.RouteResults(0)
            If RouteLegyPriradit(RouteResult.Legs) Then
                GeoPoints = New List(Of DevExpress.XtraMap.GeoPoint)
                If RouteResult.Legs IsNot Nothing Then
                    For Each Leg As DevExpress.XtraMap.AzureRouteLeg In RouteResult.Legs
                        If Leg.Points IsNot Nothing Then GeoPoints.AddRange(Leg.Points)
                    Next
                End If
                RouteNakreslit(GeoPoints)
                RouteLegyVypocitatCasy()
                TrasaTextNastav(RouteResult)
            Else
                RouteLegyVymazat()
            End If
            PushPinZoznamZmenaProc()
        End If
        Cakaj(False)
        RaiseEvent VypocitatRouteHotovo(RouteResult)
    End Sub

    ''' <summary>
    ''' Gathers all search results. If there are any, the result list is filled; otherwise the
    ''' finish event gets Nothing instead of an empty list. After that, when pins exist, Vyhladane
    ''' reports the PrechodovyBod of the last pin in PushPinZoznam, which is Nothing if that pin has
    ''' no such object.
    ''' </summary>
    Private Sub SearchProvider_SearchCompleted(sender As Object, e As AzureSearchCompletedEventArgs) Handles SearchProvider.SearchCompleted
        Dim Polohy As New List(Of DevExpress.XtraMap.LocationInformation)
        If Me.ParentForm Is Nothing Then Return
        If Me.Visible = False Then Return
        If e.Cancelled Then Return
        If e.RequestResult.SearchResults IsNot Nothing Then
            If e.RequestResult.SearchResults.Count > 0 Then
                For Each poloha As DevExpress.XtraMap.LocationInformation In e.RequestResult.SearchResults
                    Polohy.Add(poloha)
                Next
            End If
        End If
        If Polohy.Count > 0 Then
            Me.VyhladatZoznamNaplnit(Polohy)
        Else
            Polohy = Nothing
        End If
        Cakaj(False)
        RaiseEvent VyhladatHotovo(Polohy)
        If Me.PushPinZoznam.Count > 0 Then
            Dim PrechodovyBod As MapaAzureBase.PrechodovyBod
            PrechodovyBod = TryCast(Me.PushPinZoznam(Me.PushPinZoznam.Count - 1).Information, MapaAzureBase.PrechodovyBod)
            RaiseEvent Vyhladane(PrechodovyBod)
        End If
    End Sub

#End Region

#Region "Kliknutia do mapy"

    ''' <summary>
    ''' A left click raises the item's event: a pin or pointer raises KlikNaPushPin and a polyline
    ''' raises KlikNaRoute. A right click is ignored in read-only modes. Otherwise it clears the
    ''' remembered popup targets, and the menu caption for a pin depends on whether its Text is
    ''' empty, meaning it is not yet a route point. The clicked item is stored for the menu
    ''' commands, and the event is marked handled.
    ''' </summary>
    Private Sub Mapa_MapItemClick(sender As Object, e As MapItemClickEventArgs) Handles Mapa.MapItemClick
        Dim PushPin As DevExpress.XtraMap.MapPushpin = TryCast(e.Item, DevExpress.XtraMap.MapPushpin)
        Dim PushPointer As DevExpress.XtraMap.MapPointer = TryCast(e.Item, DevExpress.XtraMap.MapPointer)
        Dim Route As DevExpress.XtraMap.MapPolyline = TryCast(e.Item, DevExpress.XtraMap.MapPolyline)
        If PushPin Is Nothing AndAlso PushPointer Is Nothing AndAlso Route Is Nothing Then Return
        Select Case e.MouseArgs.Button
            Case MouseButtons.Left
                If PushPin IsNot Nothing Then RaiseEvent KlikNaPushPin(PushPin)
                If PushPointer IsNot Nothing Then RaiseEvent KlikNaPushPin(PushPointer)
                If Route IsNot Nothing Then RaiseEvent KlikNaRoute(Route)
            Case MouseButtons.Right
                If Me.ReadOnly OrElse Me.ReadOnlyPushPins Then Return
                Me.PopupPushPin = Nothing
                Me.PopupRoute = Nothing
                If PushPin IsNot Nothing Then
                    If String.IsNullOrEmpty(PushPin.Text) Then
                        BarButtonItemBodOznacit.Caption = My.Resources.Označiť_ako_bod_trasy
                    Else
                        BarButtonItemBodOznacit.Caption = My.Resources.Odznačiť_bod_trasy
                    End If
                    Me.PopupPushPin = PushPin
                    PopupMenuPushPin.ShowPopup(MousePosition)
                End If
                If Route IsNot Nothing Then
                    Me.PopupRoute = Route
                    PopupMenuRoute.ShowPopup(MousePosition)
                End If
                e.Handled = True
        End Select
    End Sub

#End Region

End Class
