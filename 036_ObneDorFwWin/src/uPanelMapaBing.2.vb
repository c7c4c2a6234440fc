Imports DevExpress.XtraMap
Imports ObneDor.Fw.Base
Imports PushPinInformation = ObneDor.Fw.Base.MapaBingBase.PrechodovyBod
Imports System.Drawing.Imaging
Imports System.Drawing


Partial Public Class uPanelMapaBing
    Inherits bXtraUserControl
    Implements IPanelRozlozenia


#Region "DELEGATI"
    Public Delegate Sub KlikNaPushPinEventHandler(PushPin As MapPointer)
    Public Delegate Sub DoubleKlikNaPushPinEventHandler(PushPin As MapPointer)
    Public Delegate Sub KlikNaRouteEventHandler(Route As MapPolyline)
    Public Delegate Sub KlikNaSuradniceEventHandler(Poloha As LocationInformation)
    Public Delegate Sub VyhladatZaciatokEventHandler()
    Public Delegate Sub VyhladatHotovoEventHandler(Polohy As List(Of LocationInformation))
    Public Delegate Sub VyhladatRouteZaciatokEventHandler()
    Public Delegate Sub VyhladatRouteHotovoEventHandler(Polohy As List(Of LocationInformation))
    Public Delegate Sub VypocitatRouteZaciatokEventHandler()
    Public Delegate Sub VypocitatRouteHotovoEventHandler(RouteVysledok As BingRouteResult)
    Public Delegate Sub KlikNaPushPinZmenaPoradiaEventHandler()
    Public Delegate Sub PushPinZoznamZmenaEventHandler()
    Public Delegate Sub VybratPushPinEventHandler(PushPin As MapPushpin)
    Public Delegate Sub VyhladaneEventHandler(Bod As PushPinInformation)
#End Region

#Region "IPanelRozlozenia"
    Public Property NazovPracovnehoPrvku As String Implements IPanelRozlozenia.NazovPracovnehoPrvku

    Public ReadOnly Property BarManager As DevExpress.XtraBars.BarManager Implements IPanelRozlozenia.BarManager
        Get
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property PrefixUserDir As String Implements IPanelRozlozenia.PrefixUserDir
        Get
            Return Nothing
        End Get
    End Property
#End Region

#Region "VIRTUAL SUBS"


    Public Sub MapaRefresh()
        ' Refresh is suppressed while VypnutyZoomFitRefresh is set.
        If VypnutyZoomFitRefresh Then Exit Sub
        Mapa.Refresh()
    End Sub

    Public Function VratMapaObrazok() As IO.MemoryStream
        Dim strmFile As New IO.MemoryStream

        Try
            Mapa.ExportToImage(strmFile, ImageFormat.Jpeg)
        Catch ex As Exception
            ' Callers get Nothing when the export fails and must check for it.
            strmFile = Nothing
        End Try

        Return strmFile
    End Function


    Public Function VlastnyPushPinNakreslit(ByVal Poloha As LocationInformation,
                                            ByVal Text As String,
                                            ByVal Tooltip As String) As MapCustomElement
        If Poloha Is Nothing Then Return Nothing

        Dim PushPin As MapCustomElement = MapaBingBase.VratVlastnyPushPin(Poloha, Text, Tooltip)
        PushPinStorageGUI.Items.Add(PushPin)

        Return PushPin
    End Function

    Public Function FarebnyPushPinNakreslit(ByVal Poloha As LocationInformation,
                                            ByVal Text As String,
                                            ByVal Tooltip As String,
                                            ByVal Farba As Color) As MapCustomElement
        If Poloha Is Nothing Then Return Nothing

        Dim PushPin As MapCustomElement = MapaBingBase.VratVlastnyPushPin(Poloha, Text, Tooltip, Farba)
        PushPinStorageGUI.Items.Add(PushPin)

        Return PushPin
    End Function

    Public Function FarebnyPushPinNakreslit(ByVal Poloha As LocationInformation,
                                            ByVal Text As String,
                                            ByVal Tooltip As String,
                                            ByVal Farba As Color,
                                            ByVal Cislo As Integer) As MapCustomElement
        If Poloha Is Nothing Then Return Nothing

        Dim PushPin As MapCustomElement = MapaBingBase.VratVlastnyPushPin(Poloha, Text, Tooltip, Farba, Cislo)
        PushPinStorageGUI.Items.Add(PushPin)

        Return PushPin
    End Function

    Public Function FarebnyPushPinNakreslit(ByVal Poloha As LocationInformation,
                                            ByVal Text As String,
                                            ByVal Tooltip As String,
                                            ByVal Farby As List(Of Color)) As MapCustomElement
        If Poloha Is Nothing Then Return Nothing

        Dim PushPin As MapCustomElement = MapaBingBase.VratVlastnyPushPin(Poloha, Text, Tooltip, Farby)
        PushPinStorageGUI.Items.Add(PushPin)

        Return PushPin
    End Function

    ''' <summary>
    ''' When Farba is left as Nothing, it is the enum's zero value.
    ''' </summary>
    Public Function PushPinNakreslit(ByVal Poloha As LocationInformation, Optional ByVal AjAkoBodPrechodu As Boolean = False, Optional ByVal Farba As ePushPinFarba = Nothing) As MapPushpin
        If Poloha Is Nothing Then Return Nothing

        Dim PushPin As MapPushpin = MapaBingBase.VratPushPin(Poloha, Farba)
        PushPinStorageGUI.Items.Add(PushPin)

        If AjAkoBodPrechodu Then PushPinNastavitBodPrechodu(PushPin)

        Return PushPin
    End Function

    Public Sub PushPinAktualizovat(ByVal PushPin As MapPushpin, ByVal Poloha As LocationInformation)
        If PushPin Is Nothing Or Poloha Is Nothing Then Exit Sub

        ' The attached PushPinInformation is kept pointing at the same location and pin as the map
        ' item.
        Dim PrechodovyBod As PushPinInformation = TryCast(PushPin.Information, PushPinInformation)
        If PrechodovyBod IsNot Nothing Then
            PrechodovyBod.Poloha = Poloha
            PrechodovyBod.PushPin = PushPin
        End If

        ' The tooltip becomes the waypoint description the next time the route is calculated.
        PushPin.Location = Poloha.Location
        PushPin.ToolTipPattern = Poloha.DisplayName

        PushPinZoznamZmenaProc()
        RouteVypocitat()
    End Sub

    Private Overloads Sub PushPinObnovitPolohu(ByVal PushPin As MapPushpin)
        If PushPin Is Nothing Then Exit Sub

        Dim PushPinUdaje As MapaBingBase.PrechodovyBod = TryCast(PushPin.Information, MapaBingBase.PrechodovyBod)
        If PushPinUdaje Is Nothing Then Exit Sub

        ' This returns the pin to the location stored in its PushPinInformation. Pins without that
        ' data are left where they are.
        PushPin.Location = PushPinUdaje.Poloha.Location
    End Sub

    Public Sub PushPinNakreslitFitZoom(ByVal Poloha As LocationInformation, Optional ByVal AjAkoBodPrechodu As Boolean = False, Optional ByVal Farba As ePushPinFarba = Nothing)
        Dim Polohy As New List(Of LocationInformation)

        Polohy.Add(Poloha)
        PushPinNakreslitFitZoom(Polohy, AjAkoBodPrechodu, Farba)
    End Sub

    Public Sub PushPinNakreslitFitZoom(ByVal Polohy As List(Of LocationInformation), Optional ByVal AjAkoBodPrechodu As Boolean = False, Optional ByVal Farba As ePushPinFarba = Nothing)
        If Polohy Is Nothing Then Exit Sub

        For Each Poloha As LocationInformation In Polohy
            PushPinNakreslit(Poloha, AjAkoBodPrechodu, Farba)
        Next

        ' The count covers every item in the storage, not only the ones just added here.
        If PushPinStorageGUI.Items.Count = 1 Then
            MapaFitZoom(13, False)
        Else
            MapaFitZoom(0, False)
        End If
    End Sub


    Public Sub VlastnyPushPinNakreslitFitZoom(ByVal Poloha As LocationInformationSun)
        Dim Polohy As New List(Of LocationInformationSun)

        Polohy.Add(Poloha)
        VlastnyPushPinNakreslitFitZoom(Polohy)
    End Sub

    Public Sub VlastnyPushPinNakreslitFitZoom(ByVal Polohy As List(Of LocationInformationSun))
        If Polohy Is Nothing Then Exit Sub

        For Each Poloha As LocationInformationSun In Polohy
            VlastnyPushPinNakreslit(Poloha, Poloha.Text, String.Empty)
        Next

        If PushPinStorageGUI.Items.Count = 1 Then
            MapaFitZoom(13, False)
        Else
            MapaFitZoom(0, False)
        End If
    End Sub


    Public Sub PushPinFarba(ByVal PushPin As MapPushpin, ByVal Farba As ePushPinFarba)
        PushPin.Image = MapaBingBase.VratPushPinObrazok(Farba)
    End Sub

    Public Sub PushPinZvyrazniNaTrase(ByVal PushPin As MapPushpin, ByVal Farba As ePushPinFarba)
        ' Every pin in ZoznamPrechodoveBody other than the given one is reset to Bezna. Entries
        ' with no pin are skipped.
        For Each PushPinBod As PushPinInformation In ZoznamPrechodoveBody
            If PushPinBod.PushPin Is Nothing Then
                Continue For
            ElseIf PushPinBod.PushPin.Equals(PushPin) Then
                PushPinFarba(PushPin, Farba)
            Else
                PushPinFarba(PushPinBod.PushPin, ePushPinFarba.Bezna)
            End If
        Next
    End Sub

    Public Sub PushPinVymazat(ByVal PushPin As MapPushpin)
        If PushPin Is Nothing Then Return

        Me.PushPinStorageGUI.Items.Remove(PushPin)

        PushPinZoznamZmenaProc()
        RouteVypocitat()
    End Sub


    Public Sub PushPinNastavitBodPrechodu(ByVal PushPin As MapPushpin)
        PushPin.Text = PocitadloPushPin.ToString

        PushPinZoznamZmenaProc()
        RouteVypocitat()
    End Sub

    Public Sub PushPinVymazatBodPrechodu(ByVal PushPin As MapPushpin)
        PushPin.Text = String.Empty

        PushPinZoznamZmenaProc()
        RouteVypocitat()
    End Sub

    Public Sub PushPinVymazatVsetky()
        PushPinStorageGUI.Items.Clear()

        MapaRefresh()
        PushPinZoznamZmenaProc()
    End Sub

    Public Sub PushPinNastavitBodPrechoduVsetky()
        ' vymazat existujuce poradie bodov prechodu
        _PocitadloPushPin = 0

        ' nastavit poradie bodov na aktualne
        Dim pp As MapPushpin
        ' Items that are not MapPushpin keep their text and are not numbered.
        For Each item As MapItem In PushPinStorageGUI.Items
            pp = TryCast(item, MapPushpin)
            If pp Is Nothing Then Continue For

            pp.Text = PocitadloPushPin.ToString
        Next

        PushPinZoznamZmenaProc()
        RouteVypocitat()
    End Sub

    Public Sub PushPinVymazatBodPrechoduVsetky()
        ' Leg data is cleared first, before the pin texts are emptied.
        RouteLegyVymazat()

        ' vymazat poradie bodov na aktualne
        Dim pp As MapPushpin
        For Each item As MapItem In PushPinStorageGUI.Items
            pp = TryCast(item, MapPushpin)
            If pp Is Nothing Then Continue For

            pp.Text = String.Empty
        Next

        _PocitadloPushPin = 0

        RouteVymazatVsetky()

        PushPinZoznamZmenaProc()
        RouteVypocitat()
    End Sub

#End Region


#Region "ROUTE"


    Public Sub RouteVypocitat()
        Dim Body As New List(Of RouteWaypoint)

        RaiseEvent VypocitatRouteZaciatok()
        Cakaj(True)

        ' PushPinZoznam order decides the waypoint order, and each pin's tooltip becomes the
        ' waypoint description.
        For Each PushPin As MapPushpin In PushPinZoznam
            Body.Add(New RouteWaypoint(PushPin.ToolTipPattern, CType(PushPin.Location, GeoPoint)))
        Next

        ' At least two waypoints are needed. The result comes back in
        ' RouteProvider_RouteCalculated, which ends the waiting state and raises
        ' VypocitatRouteHotovo.
        If Body.Count > 1 Then
            cmdTrasaVypocitat.Enabled = False
            cmdUp.Enabled = False
            cmdDown.Enabled = False
            cmdTrasaVymazat.Enabled = False

            RouteProvider.CalculateRoute(Body)
        Else
            ' With zero or one pin there is no route, so old lines, text and leg data are cleared
            ' here and the done event is raised at once with Nothing.
            RouteVymazatVsetky()
            TrasaTextVycisti()
            RouteLegyVymazat()
            Cakaj(False)
            RaiseEvent VypocitatRouteHotovo(Nothing)
        End If
    End Sub

    Public Sub RouteVypocitatNakreslit(ByVal Polohy As List(Of LocationInformation))
        If Polohy Is Nothing Then Exit Sub

        ' zobrazit na mape
        For Each Poloha As LocationInformation In Polohy
            PushPinNakreslit(Poloha)
        Next

        ' nastavit poradie bodov na aktualne
        PushPinNastavitBodPrechoduVsetky()
    End Sub

    Public Sub RouteVypocitatNakreslit(ByVal PushPins As List(Of MapPushpin))
        If PushPins Is Nothing Then Exit Sub

        ' zobrazit na mape
        If PushPins IsNot Nothing Then
            For Each PushPin As MapPushpin In PushPins
                PushPinStorageGUI.Items.Add(PushPin)
            Next
        End If

        ' nastavit poradie bodov na aktualne
        PushPinNastavitBodPrechoduVsetky()
    End Sub

    Public Sub RouteNakreslit(ByVal GeoPoints As List(Of GeoPoint))
        Dim Lajn As MapPolyline

        Lajn = New MapPolyline()
        With Lajn
            .StrokeWidth = 5
            .SelectedStrokeWidth = 5
            .Stroke = Color.DodgerBlue
        End With

        For Each GeoPoint As GeoPoint In GeoPoints
            Lajn.Points.Add(GeoPoint)
        Next

        RouteStorageGUI.Items.Add(Lajn)
        MapaFitZoom(0, False)
    End Sub

    Public Sub RouteVymazat(ByVal Route As MapPolyline)
        RouteStorageGUI.Items.Remove(Route)
        TrasaTextVycisti()
    End Sub


    Private Function RouteLegyPriradit(ByVal Legs As List(Of BingRouteLeg)) As Boolean
        ' The counter starts at -2 and is raised before use, so the first pin gets -1 and takes no
        ' leg, and pin n+1 takes Legs(n). For example, with 3 pins and 2 legs, pin 1 is skipped,
        ' pin 2 gets Legs(0) and pin 3 gets Legs(1).
        Dim Pocitadlo As Integer = -2
        Dim PrechodovyBod As PushPinInformation

        ' ak sa nerovna pocet spojovacich ciar s poctom bodov prechodu, koncime
        If Legs.Count + 1 <> PushPinZoznam.Count Then
            SpolFun.DebugPrint(String.Format("RouteLegyPriradit(): Legs.Count = {0}, Me.PushPinZoznam.Count = {1}", Legs.Count, PushPinZoznam.Count))
            Return False
        End If

        ' priradit jednotlive ciary ku PushPinInformation
        For Each PushPin As MapPushpin In PushPinZoznam
            PrechodovyBod = TryCast(PushPin.Information, PushPinInformation)
            Pocitadlo += 1

            ' A pin without PushPinInformation still advances the counter, so later legs stay
            ' aligned to pin positions.
            If PrechodovyBod Is Nothing Or Pocitadlo < 0 Then
                Continue For
            Else
                PrechodovyBod.Leg = Legs(Pocitadlo)
            End If
        Next

        Return True
    End Function


    Private Sub RouteLegyVypocitatCasy()
        Dim PrechodovyBodAk As PushPinInformation = Nothing
        Dim PrechodovyBodPred As PushPinInformation = Nothing
        Dim ChybaPrecezne As Boolean = False

        For Each PushPin As MapPushpin In PushPinZoznam
            PrechodovyBodAk = TryCast(PushPin.Information, PushPinInformation)
            If PrechodovyBodAk Is Nothing Then Continue For

            PrechodovyBodAk.CasTrasaZaciatok = TrasaDatumCasZaciatok

            If PrechodovyBodPred Is Nothing Then
                ' prvotny bod
                PrechodovyBodAk.CasPrichod = Nothing
                ' The first pin has no arrival and leaves at the trip start with distance 0.
                PrechodovyBodAk.CasOdchod = PrechodovyBodAk.CasTrasaZaciatok
                PrechodovyBodAk.Vzdialenost = 0
            Else
                ' ostatne body
                If PrechodovyBodAk.Leg IsNot Nothing Then
                    ' Arrival is the previous departure plus the leg time, and departure adds the
                    ' stop length in minutes. For example, departing at 8:00 with a 30-minute leg
                    ' and a 15-minute stop gives arrival 8:30 and departure 8:45. Distance is
                    ' cumulative from the first pin.
                    PrechodovyBodAk.CasPrichod = PrechodovyBodPred.CasOdchod + PrechodovyBodAk.Leg.Time
                    PrechodovyBodAk.CasOdchod = PrechodovyBodAk.CasPrichod.AddMinutes(PrechodovyBodAk.Zastavka)
                    PrechodovyBodAk.Vzdialenost = PrechodovyBodPred.Vzdialenost + PrechodovyBodAk.Leg.Distance
                Else
                    ' ak niesu pre nejaky bod udaje o trase, je to nejaka chyba a vsetko vymazat
                    ChybaPrecezne = True
                End If
            End If

            PrechodovyBodPred = PrechodovyBodAk
        Next

        ' The last stop has no departure. With a single pin, this also clears the trip start
        ' copied into it.
        If PrechodovyBodPred IsNot Nothing Then PrechodovyBodPred.CasOdchod = Nothing

        ' ak je chyba, vymazat data o legoch
        If ChybaPrecezne Then
            SpolFun.DebugPrint(My.Resources.RouteLegyVypocitatCasy_chyba)
            RouteLegyVymazat()
        End If
    End Sub

    Private Sub RouteLegyVymazat()
        Dim PrechodovyBod As PushPinInformation

        For Each PushPin As MapPushpin In PushPinZoznam
            PrechodovyBod = TryCast(PushPin.Information, PushPinInformation)
            If PrechodovyBod Is Nothing Then Continue For

            PrechodovyBod.Leg = Nothing
            PrechodovyBod.CasPrichod = Nothing
            PrechodovyBod.CasOdchod = Nothing
            PrechodovyBod.Vzdialenost = 0
        Next
    End Sub

    Public Sub RouteVymazatVsetky()
        Me.RouteStorageGUI.Items.Clear()
        MapaRefresh()
    End Sub

#End Region


    Public Sub MapaVymazatVsetko()
        ' vymazat existujuce poradie bodov prechodu
        _PocitadloPushPin = 0

        ' The counter is reset with the pins so numbering starts again on an empty map.
        PushPinStorageGUI.Items.Clear()
        RouteStorageGUI.Items.Clear()
        ButtonEditVyhladat.EditValue = String.Empty

        TrasaTextVycisti()
        MapaRefresh()
        PushPinZoznamZmenaProc()
    End Sub


#Region "GEOLOKALIZACIA"


    Public Sub Vyhladat(ByVal Adresa As String)
        Me.VyhladatCore(Adresa, False)
    End Sub

    Public Sub VyhladatGUI(ByVal Adresa As String)
        ' The waiting state is ended by the search handlers when the result arrives.
        Cakaj(True)
        ButtonEditVyhladat.EditValue = Adresa
        Vyhladat(Adresa)
    End Sub


#End Region


#Region "ROUTE GEOLOKALIZACIA"


    Public Sub VyhladatRoute(ByVal AdresaOd As String, ByVal AdresaKam As String)
        Dim PrechodoveBody As New List(Of PushPinInformation)
        Dim Polohy As New List(Of LocationInformation)

        Cakaj(True)
        RaiseEvent VyhladatRouteZaciatok()

        ' nastavit prechodove body - vyhladavanie
        PrechodoveBody.Add(New PushPinInformation With {.Poradie = 1,
                                                        .Adresa = AdresaOd})
        PrechodoveBody.Add(New PushPinInformation With {.Poradie = 2,
                                                        .Adresa = AdresaKam})

        ' Only addresses that resolved to a location are used. A route needs both ends found.
        PrechodoveBody = NaplnLokality(PrechodoveBody) ' vyhladat lokality a nakreslit

        ' ak je zavrety formular, koncime
        If Me.ParentForm Is Nothing Then Exit Sub
        If Not Me.Visible Then Exit Sub

        ' ziskat pole pointov
        For Each PrechodovyBod As PushPinInformation In PrechodoveBody
            If PrechodovyBod.Poloha Is Nothing Then Continue For
            Polohy.Add(PrechodovyBod.Poloha)
        Next

        ' nakreslyt pushpiny, zoomnut na ne a hladat route
        If Polohy.Count > 1 Then
            For Each Poloha As LocationInformation In Polohy
                PushPinNakreslit(Poloha, True)
            Next

            RouteVypocitat()
            Cakaj(False)
            RaiseEvent VyhladatRouteHotovo(Polohy)
        Else
            Cakaj(False)
            RaiseEvent VyhladatRouteHotovo(Nothing)
        End If
    End Sub


#End Region

#Region "HANDLERS"


    Private Sub GeocodeProvider_LocationInformationReceived(ByVal sender As Object, ByVal e As LocationInformationReceivedEventArgs)
        Dim Poloha As LocationInformation

        ' A pin in UserState means an existing pin is being relocated. Without one, a new pin is
        ' drawn for the result.
        Dim PushPin As MapPushpin = TryCast(e.UserState, MapPushpin)

        ' ak je zavrety formular, koncime
        If Me.ParentForm Is Nothing Then Exit Sub
        If Not Me.Visible Then Exit Sub

        ' len citanie, koncime, neupravovat
        If Me.ReadOnly Or Me.ReadOnlyPushPins Then Exit Sub

        ' vypnut mys
        Cakaj(False)


        ' ak bolo zrusene tak koncime
        If e.Cancelled Then Exit Sub

        ' ak sa nenaslo, upravit aktualny pushpin na povodnu polohu poznamky
        If e.Result.Locations.Length = 0 Then
            If PushPin IsNot Nothing Then PushPinObnovitPolohu(PushPin)
            Exit Sub
        End If

        ' vybrat vysledky a ak  existuje PushPin tak zmenit polohu
        Poloha = e.Result.Locations(0)
        If PushPin IsNot Nothing Then
            PushPinAktualizovat(PushPin, Poloha)
        Else
            PushPinNakreslit(Poloha, ZobrazitPlanovanieTrasy)
            RaiseEvent KlikNaSuradnice(Poloha)
        End If
    End Sub

    Private Sub RouteProvider_RouteCalculated(ByVal sender As Object, ByVal e As BingRouteCalculatedEventArgs)
        Dim Rozpis As BingRouteResult

        ' ak je zavrety formular, koncime
        If Me.ParentForm Is Nothing Then Exit Sub
        If Not Me.Visible Then Exit Sub


        ' vymazat aktualnu trasu a legy
        RouteVymazatVsetky()

        ' With no route result, VypocitatRouteHotovo receives Nothing.
        If e.CalculationResult.RouteResults.Count = 0 Then
            Rozpis = Nothing
        Else
            ' ziskat vysusok z dat a data do legov
            Rozpis = e.CalculationResult.RouteResults(0)
            ' Legs must be assigned before the times are computed, because RouteLegyVypocitatCasy
            ' reads Leg from each pin.
            If RouteLegyPriradit(Rozpis.Legs) Then
                RouteNakreslit(Rozpis.RoutePath)
                RouteLegyVypocitatCasy()
                TrasaTextNastav(Rozpis)
            Else
                RouteLegyVymazat()
            End If
            PushPinZoznamZmenaProc()
        End If

        ' na zaver
        Cakaj(False)
        RaiseEvent VypocitatRouteHotovo(Rozpis)
    End Sub

    Private Sub SearchProvider_SearchCompleted(ByVal sender As Object, ByVal e As BingSearchCompletedEventArgs)
        Dim Polohy As New List(Of LocationInformation)

        ' ak je zavrety formular, koncime
        If Me.ParentForm Is Nothing Then Exit Sub
        If Not Me.Visible Then Exit Sub

        ' ak bolo stornovane
        If e.Cancelled Then Exit Sub

        ' ziskat zoznam vysledkov hladania
        If e.RequestResult.SearchResults IsNot Nothing Then
            If e.RequestResult.SearchResults.Count > 0 Then
                For Each Vysledok As LocationInformation In e.RequestResult.SearchResults
                    Polohy.Add(Vysledok)
                Next
            End If
        End If


        ' ak sa nasiel jeden
        If Polohy.Count > 0 Then
            VyhladatZoznamNaplnit(Polohy)
        Else
            ' Nothing, rather than an empty list, tells VyhladatHotovo that the search found no
            ' result.
            Polohy = Nothing
        End If

        ' na zaver
        Cakaj(False)
        RaiseEvent VyhladatHotovo(Polohy)
        ' TryCast gives Nothing here when the last pin has no PushPinInformation.
        If PushPinZoznam.Count > 0 Then RaiseEvent Vyhladane(TryCast(PushPinZoznam(PushPinZoznam.Count - 1).Information, PushPinInformation))

    End Sub

    Private Sub Mapa_MapItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraMap.MapItemClickEventArgs) Handles Mapa.MapItemClick
        Dim PushPin As MapPushpin
        Dim Route As MapPolyline
        Dim RoutePushPin As MapPointer

        PushPin = TryCast(e.Item, MapPushpin)
        RoutePushPin = TryCast(e.Item, MapPointer)
        Route = TryCast(e.Item, MapPolyline)

        ' ak je kliknuty na rozny objekt mapy, koncime
        If PushPin Is Nothing AndAlso RoutePushPin Is Nothing AndAlso Route Is Nothing Then Exit Sub

        Select Case e.MouseArgs.Button
            Case Windows.Forms.MouseButtons.Left
                ' klikol na pushpine
                If PushPin IsNot Nothing Then RaiseEvent KlikNaPushPin(PushPin)
                If RoutePushPin IsNot Nothing Then RaiseEvent KlikNaPushPin(RoutePushPin)

                ' klikol na route
                If Route IsNot Nothing Then RaiseEvent KlikNaRoute(Route)

            Case Windows.Forms.MouseButtons.Right

                ' ak je formular iba na citanie, koncime
                If Me.ReadOnly OrElse Me.ReadOnlyPushPins Then Exit Sub

                PopupPushPin = Nothing
                PopupRoute = Nothing

                ' nastavit mapove body na pushpine
                If PushPin IsNot Nothing Then
                    ' Empty text marks a pin that is not a route point, so the menu offers to mark
                    ' it. Otherwise it offers to unmark it.
                    If String.IsNullOrEmpty(PushPin.Text) Then
                        BarButtonItemBodOznacit.Caption = My.Resources.Označiť_ako_bod_trasy
                    Else
                        BarButtonItemBodOznacit.Caption = My.Resources.Odznačiť_bod_trasy
                    End If

                    PopupPushPin = CType(PushPin, MapPushpin)
                    PopupMenuPushPin.ShowPopup(MousePosition)
                End If

                ' nastavit mapove body na route
                If Route IsNot Nothing Then
                    PopupRoute = Route
                    PopupMenuRoute.ShowPopup(MousePosition)
                End If

                ' The right click is marked handled so the map does not process it further,
                ' whether or not a menu opened.
                e.Handled = True ' nie je to MapCustomElement, tak vyradime vzdy pravy klik mysi

        End Select
    End Sub

    Private Sub Mapa_MapItemDoubleClick(ByVal sender As Object, ByVal e As DevExpress.XtraMap.MapItemClickEventArgs) Handles Mapa.MapItemDoubleClick
        Dim PushPin As MapPushpin
        Dim Route As MapPolyline
        Dim RoutePushPin As MapPointer

        PushPin = TryCast(e.Item, MapPushpin)
        RoutePushPin = TryCast(e.Item, MapPointer)
        Route = TryCast(e.Item, MapPolyline)

        ' ak je kliknuty na rozny objekt mapy, koncime
        If PushPin Is Nothing AndAlso RoutePushPin Is Nothing AndAlso Route Is Nothing Then Exit Sub

        Select Case e.MouseArgs.Button
            Case Windows.Forms.MouseButtons.Left
                ' klikol na pushpine
                If RoutePushPin IsNot Nothing Then RaiseEvent DoubleKlikNaPushPin(RoutePushPin)

            Case Windows.Forms.MouseButtons.Right
                ' A right double click is always consumed.
                e.Handled = True ' nie je to MapCustomElement, tak vyradime vzdy dvojklik pravym tlacitkom
        End Select
    End Sub

    Private Sub Mapa_GotFocus(sender As Object, e As EventArgs) Handles Mapa.GotFocus
        ButtonEditVyhladat.Focus()
    End Sub

    Private Sub Mapa_MouseDown(sender As Object, e As MouseEventArgs) Handles Mapa.MouseDown
        Dim HitInfo As MapHitInfo
        Dim PushPin As MapPushpin = Nothing

        ' ak je to formular na citanie, koncime
        If Me.ReadOnly Or Me.ReadOnlyPushPins Then Exit Sub

        ' zachytit udalost ak je pohyb navigacnym pushpinom
        HitInfo = Mapa.CalcHitInfo(e.Location)
        ' Only the first pushpin under a left press starts a drag.
        If HitInfo.InMapPushpin And e.Button = Windows.Forms.MouseButtons.Left Then
            For Udalost As Integer = 0 To HitInfo.HitObjects.Count - 1
                PushPin = TryCast(HitInfo.HitObjects(Udalost), MapPushpin)
                If PushPin IsNot Nothing Then
                    ' netahat mapu
                    Mapa.EnableScrolling = False

                    Me.DraggingPushPin = PushPin
                    Exit For
                End If
            Next

        End If
    End Sub

#End Region


End Class
