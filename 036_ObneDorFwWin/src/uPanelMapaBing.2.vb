' Runs a map panel backed by Bing services. It places pushpins, turns the numbered ones into an
' ordered list of route waypoints, asks for a route, and spreads the returned legs into arrival,
' departure and cumulative distance values shown in a grid. A pushpin is a waypoint only while its
' Text holds an integer, and PushPinZoznam sorts by that number, so order changes by renumbering,
' swapping or clearing those texts. Most edits end with PushPinZoznamZmenaProc, which rebuilds the
' grid's list, and then RouteVypocitat, whose answer arrives later in
' RouteProvider_RouteCalculated. InitAsForm creates the providers, layers and storages everything
' else uses, so it must run first.
Imports DevExpress.XtraMap
Imports ObneDor.Fw.Base
Imports PushPinInformation = ObneDor.Fw.Base.MapaBingBase.PrechodovyBod
Imports System.Drawing.Imaging
Imports System.Drawing


Partial Public Class uPanelMapaBing
    Inherits bXtraUserControl
    Implements IPanelRozlozenia


#Region "DELEGATI"
    ''' <summary>
    ''' Raised on a left click for either pushpin cast in Mapa_MapItemClick, and shown here with its
    ''' parameter typed as the MapPointer base.
    ''' </summary>
    Public Delegate Sub KlikNaPushPinEventHandler(PushPin As MapPointer)
    Public Delegate Sub DoubleKlikNaPushPinEventHandler(PushPin As MapPointer)
    Public Delegate Sub KlikNaRouteEventHandler(Route As MapPolyline)
    Public Delegate Sub KlikNaSuradniceEventHandler(Poloha As LocationInformation)
    Public Delegate Sub VyhladatZaciatokEventHandler()
    Public Delegate Sub VyhladatHotovoEventHandler(Polohy As List(Of LocationInformation))
    Public Delegate Sub VyhladatRouteZaciatokEventHandler()
    Public Delegate Sub VyhladatRouteHotovoEventHandler(Polohy As List(Of LocationInformation))
    Public Delegate Sub VypocitatRouteZaciatokEventHandler()
    ''' <summary>
    ''' RouteVypocitat raises the matching event with Nothing when fewer than two waypoints exist;
    ''' RouteProvider_RouteCalculated passes Nothing when the service returned no route.
    ''' </summary>
    Public Delegate Sub VypocitatRouteHotovoEventHandler(RouteVysledok As BingRouteResult)
    Public Delegate Sub KlikNaPushPinZmenaPoradiaEventHandler()
    Public Delegate Sub PushPinZoznamZmenaEventHandler()
    Public Delegate Sub VybratPushPinEventHandler(PushPin As MapPushpin)
    ''' <summary>
    ''' Carries the PrechodovyBod of the last waypoint after a search completes; this class handles
    ''' it itself in VyhladanyBod.
    ''' </summary>
    Public Delegate Sub VyhladaneEventHandler(Bod As PushPinInformation)
#End Region

#Region "IPanelRozlozenia"
    Public Property NazovPracovnehoPrvku As String Implements IPanelRozlozenia.NazovPracovnehoPrvku

    ''' <summary>
    ''' The panel supplies no bar manager and no user directory prefix to the layout interface; both
    ''' members return Nothing.
    ''' </summary>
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


    ''' <summary>
    ''' Both refresh and fit-zoom share the VypnutyZoomFitRefresh switch, so a caller doing a batch
    ''' of changes can turn it on and redraw once at the end.
    ''' </summary>
    Public Sub MapaRefresh()
        If VypnutyZoomFitRefresh Then Exit Sub
        Mapa.Refresh()
    End Sub

    ''' <summary>
    ''' Returns a JPEG snapshot of the current map, or Nothing when the export throws, so callers
    ''' must check for Nothing before reading the stream.
    ''' </summary>
    Public Function VratMapaObrazok() As IO.MemoryStream
        Dim strmFile As New IO.MemoryStream

        Try
            Mapa.ExportToImage(strmFile, ImageFormat.Jpeg)
        Catch ex As Exception
            strmFile = Nothing
        End Try

        Return strmFile
    End Function


    ''' <summary>
    ''' The element is built by MapaBingBase and only stored here; it is not a MapPushpin, so it
    ''' never shows up in PushPinZoznam and never takes part in routing.
    ''' </summary>
    Public Function VlastnyPushPinNakreslit(ByVal Poloha As LocationInformation,
                                            ByVal Text As String,
                                            ByVal Tooltip As String) As MapCustomElement
        If Poloha Is Nothing Then Return Nothing

        Dim PushPin As MapCustomElement = MapaBingBase.VratVlastnyPushPin(Poloha, Text, Tooltip)
        PushPinStorageGUI.Items.Add(PushPin)

        Return PushPin
    End Function

    ''' <summary>
    ''' Same as VlastnyPushPinNakreslit but with a single tint; a Nothing location adds nothing and
    ''' returns Nothing.
    ''' </summary>
    Public Function FarebnyPushPinNakreslit(ByVal Poloha As LocationInformation,
                                            ByVal Text As String,
                                            ByVal Tooltip As String,
                                            ByVal Farba As Color) As MapCustomElement
        If Poloha Is Nothing Then Return Nothing

        Dim PushPin As MapCustomElement = MapaBingBase.VratVlastnyPushPin(Poloha, Text, Tooltip, Farba)
        PushPinStorageGUI.Items.Add(PushPin)

        Return PushPin
    End Function

    ''' <summary>
    ''' Overload that also passes a number to the element builder; the number here has no link to
    ''' the waypoint numbering kept in pushpin Text.
    ''' </summary>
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

    ''' <summary>
    ''' Overload taking several colors for one element; like the others it adds to the same storage
    ''' that fit-zoom measures.
    ''' </summary>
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
    ''' With AjAkoBodPrechodu the new pushpin gets the next counter number right away, which makes
    ''' it a waypoint and starts a route calculation.
    ''' </summary>
    Public Function PushPinNakreslit(ByVal Poloha As LocationInformation, Optional ByVal AjAkoBodPrechodu As Boolean = False, Optional ByVal Farba As ePushPinFarba = Nothing) As MapPushpin
        If Poloha Is Nothing Then Return Nothing

        Dim PushPin As MapPushpin = MapaBingBase.VratPushPin(Poloha, Farba)
        PushPinStorageGUI.Items.Add(PushPin)

        If AjAkoBodPrechodu Then PushPinNastavitBodPrechodu(PushPin)

        Return PushPin
    End Function

    ''' <summary>
    ''' Moves an existing pushpin to a newly resolved place and copies that place into its
    ''' PrechodovyBod, so the grid and the next route use it.
    ''' </summary>
    Public Sub PushPinAktualizovat(ByVal PushPin As MapPushpin, ByVal Poloha As LocationInformation)
        If PushPin Is Nothing Or Poloha Is Nothing Then Exit Sub

        Dim PrechodovyBod As PushPinInformation = TryCast(PushPin.Information, PushPinInformation)
        If PrechodovyBod IsNot Nothing Then
            PrechodovyBod.Poloha = Poloha
            PrechodovyBod.PushPin = PushPin
        End If

        PushPin.Location = Poloha.Location
        ' The tooltip doubles as the waypoint description sent to the route service in
        ' RouteVypocitat.
        PushPin.ToolTipPattern = Poloha.DisplayName

        PushPinZoznamZmenaProc()
        RouteVypocitat()
    End Sub

    ''' <summary>
    ''' Puts a dragged pushpin back where its PrechodovyBod says it was; used when reverse geocoding
    ''' finds nothing at the drop point.
    ''' </summary>
    Private Overloads Sub PushPinObnovitPolohu(ByVal PushPin As MapPushpin)
        If PushPin Is Nothing Then Exit Sub

        Dim PushPinUdaje As MapaBingBase.PrechodovyBod = TryCast(PushPin.Information, MapaBingBase.PrechodovyBod)
        If PushPinUdaje Is Nothing Then Exit Sub

        PushPin.Location = PushPinUdaje.Poloha.Location
    End Sub

    ''' <summary>
    ''' Wraps one location in a list so both overloads share the same draw-then-zoom path.
    ''' </summary>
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

        ' The count covers every item in the storage, not only the ones just added; with exactly
        ' one item the map is set to zoom 13 before fitting, so a lone point is not shown at
        ' maximum zoom.
        If PushPinStorageGUI.Items.Count = 1 Then
            MapaFitZoom(13, False)
        Else
            MapaFitZoom(0, False)
        End If
    End Sub


    ''' <summary>
    ''' Draws custom elements for each location, using its own Text as the label and an empty
    ''' tooltip, then fits the view as PushPinNakreslitFitZoom does.
    ''' </summary>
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


    ''' <summary>
    ''' Only swaps the image; location, text and waypoint state stay as they are.
    ''' </summary>
    Public Sub PushPinFarba(ByVal PushPin As MapPushpin, ByVal Farba As ePushPinFarba)
        PushPin.Image = MapaBingBase.VratPushPinObrazok(Farba)
    End Sub

    ''' <summary>
    ''' Highlights one pushpin in Farba and resets every other waypoint in the grid list to Bezna,
    ''' so only one stays marked at a time. Grid rows whose PushPin is Nothing are skipped.
    ''' </summary>
    Public Sub PushPinZvyrazniNaTrase(ByVal PushPin As MapPushpin, ByVal Farba As ePushPinFarba)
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

    ''' <summary>
    ''' Removing the item drops it from PushPinZoznam as well, so the grid is rebuilt and the route
    ''' recalculated without it.
    ''' </summary>
    Public Sub PushPinVymazat(ByVal PushPin As MapPushpin)
        If PushPin Is Nothing Then Return

        Me.PushPinStorageGUI.Items.Remove(PushPin)

        PushPinZoznamZmenaProc()
        RouteVypocitat()
    End Sub


    ''' <summary>
    ''' Reading PocitadloPushPin bumps the counter, so each call hands out the next number; after
    ''' pushpins 1 and 2, this one becomes 3 and lands last in PushPinZoznam.
    ''' </summary>
    Public Sub PushPinNastavitBodPrechodu(ByVal PushPin As MapPushpin)
        PushPin.Text = PocitadloPushPin.ToString

        PushPinZoznamZmenaProc()
        RouteVypocitat()
    End Sub

    ''' <summary>
    ''' An empty Text takes the pushpin out of the waypoint list while leaving it on the map.
    ''' </summary>
    Public Sub PushPinVymazatBodPrechodu(ByVal PushPin As MapPushpin)
        PushPin.Text = String.Empty

        PushPinZoznamZmenaProc()
        RouteVypocitat()
    End Sub

    ''' <summary>
    ''' Clears all pushpins but leaves the route polylines and the number counter as they are.
    ''' </summary>
    Public Sub PushPinVymazatVsetky()
        PushPinStorageGUI.Items.Clear()

        MapaRefresh()
        PushPinZoznamZmenaProc()
    End Sub

    ''' <summary>
    ''' Renumbers every MapPushpin in storage order starting at 1, so a storage of A, B, C becomes
    ''' waypoints 1, 2, 3 whatever their texts were before.
    ''' </summary>
    Public Sub PushPinNastavitBodPrechoduVsetky()
        ' vymazat existujuce poradie bodov prechodu
        _PocitadloPushPin = 0

        ' nastavit poradie bodov na aktualne
        Dim pp As MapPushpin
        ' Items that are not MapPushpin, such as custom elements, are skipped and take no number.
        For Each item As MapItem In PushPinStorageGUI.Items
            pp = TryCast(item, MapPushpin)
            If pp Is Nothing Then Continue For

            pp.Text = PocitadloPushPin.ToString
        Next

        PushPinZoznamZmenaProc()
        RouteVypocitat()
    End Sub

    ''' <summary>
    ''' Leg data is cleared first, while PushPinZoznam still lists the numbered pushpins; once their
    ''' texts are emptied that list is empty and the legs could no longer be reached.
    ''' </summary>
    Public Sub PushPinVymazatBodPrechoduVsetky()
        RouteLegyVymazat()

        ' vymazat poradie bodov na aktualne
        Dim pp As MapPushpin
        For Each item As MapItem In PushPinStorageGUI.Items
            pp = TryCast(item, MapPushpin)
            If pp Is Nothing Then Continue For

            pp.Text = String.Empty
        Next

        ' After the reset the next pushpin marked as a waypoint starts again at 1.
        _PocitadloPushPin = 0

        RouteVymazatVsetky()

        PushPinZoznamZmenaProc()
        ' With no waypoints left, RouteVypocitat takes its fewer-than-two branch and only clears
        ' and reports an empty result.
        RouteVypocitat()
    End Sub

#End Region


#Region "ROUTE"


    ''' <summary>
    ''' Starts a route calculation over the waypoints in number order; the service answers
    ''' asynchronously in RouteProvider_RouteCalculated, which draws the line and fills the leg
    ''' times.
    ''' </summary>
    Public Sub RouteVypocitat()
        Dim Body As New List(Of RouteWaypoint)

        RaiseEvent VypocitatRouteZaciatok()
        Cakaj(True)

        For Each PushPin As MapPushpin In PushPinZoznam
            ' Each waypoint is described by its tooltip text and located by its current pushpin
            ' position.
            Body.Add(New RouteWaypoint(PushPin.ToolTipPattern, CType(PushPin.Location, GeoPoint)))
        Next

        ' The route and ordering buttons are disabled while the request is pending;
        ' PushPinZoznamZmenaProc, which the result handler calls when a route comes back, sets
        ' them again.
        If Body.Count > 1 Then
            cmdTrasaVypocitat.Enabled = False
            cmdUp.Enabled = False
            cmdDown.Enabled = False
            cmdTrasaVymazat.Enabled = False

            RouteProvider.CalculateRoute(Body)
        Else
            ' With zero or one waypoint there is nothing to route, so the old line, labels and leg
            ' data are cleared and completion is reported at once with Nothing.
            RouteVymazatVsetky()
            TrasaTextVycisti()
            RouteLegyVymazat()
            Cakaj(False)
            RaiseEvent VypocitatRouteHotovo(Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Draws each location as a plain pushpin, then numbers all pushpins in storage order, which
    ''' also triggers the route calculation.
    ''' </summary>
    Public Sub RouteVypocitatNakreslit(ByVal Polohy As List(Of LocationInformation))
        If Polohy Is Nothing Then Exit Sub

        ' zobrazit na mape
        For Each Poloha As LocationInformation In Polohy
            PushPinNakreslit(Poloha)
        Next

        ' nastavit poradie bodov na aktualne
        PushPinNastavitBodPrechoduVsetky()
    End Sub

    ''' <summary>
    ''' Adds ready-made pushpins instead of building them; numbering covers every pushpin in
    ''' storage, including ones already there.
    ''' </summary>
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

    ''' <summary>
    ''' Builds a 5-pixel blue polyline through the route path and adds it to the route storage;
    ''' several calls leave several lines until the storage is cleared.
    ''' </summary>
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

    ''' <summary>
    ''' Removes one line and resets the totals; leg data on the points is cleared too, through
    ''' TrasaTextVycisti.
    ''' </summary>
    Public Sub RouteVymazat(ByVal Route As MapPolyline)
        RouteStorageGUI.Items.Remove(Route)
        TrasaTextVycisti()
    End Sub


    ''' <summary>
    ''' Hands each leg to the point where it ends. The check requires exactly one leg more than
    ''' waypoints minus one, so 3 waypoints need 2 legs; otherwise it returns False and nothing is
    ''' assigned.
    ''' </summary>
    Private Function RouteLegyPriradit(ByVal Legs As List(Of BingRouteLeg)) As Boolean
        ' The counter starts at -2 and is bumped before use, so the first waypoint sees -1 and
        ' gets no leg; the second gets Legs(0) and the third Legs(1).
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

            ' A pushpin without PrechodovyBod still advances the counter, so legs stay matched to
            ' positions in PushPinZoznam rather than to points that have data.
            If PrechodovyBod Is Nothing Or Pocitadlo < 0 Then
                Continue For
            Else
                PrechodovyBod.Leg = Legs(Pocitadlo)
            End If
        Next

        Return True
    End Function


    ''' <summary>
    ''' Walks the waypoints in order and chains times: arrival equals the previous departure plus
    ''' the leg time, and departure equals arrival plus Zastavka minutes. Starting at 8:00 with a 30
    ''' minute leg and a 15 minute stop, the second point arrives at 8:30 and leaves at 8:45.
    ''' </summary>
    Private Sub RouteLegyVypocitatCasy()
        Dim PrechodovyBodAk As PushPinInformation = Nothing
        Dim PrechodovyBodPred As PushPinInformation = Nothing
        Dim ChybaPrecezne As Boolean = False

        For Each PushPin As MapPushpin In PushPinZoznam
            PrechodovyBodAk = TryCast(PushPin.Information, PushPinInformation)
            If PrechodovyBodAk Is Nothing Then Continue For

            ' Every point stores the same trip start; TrasaDatumCasZaciatok falls back to the
            ' current time when no start was set.
            PrechodovyBodAk.CasTrasaZaciatok = TrasaDatumCasZaciatok

            If PrechodovyBodPred Is Nothing Then
                ' prvotny bod
                PrechodovyBodAk.CasPrichod = Nothing
                PrechodovyBodAk.CasOdchod = PrechodovyBodAk.CasTrasaZaciatok
                ' The first point has no arrival and no distance; its departure is the trip start.
                PrechodovyBodAk.Vzdialenost = 0
            Else
                ' ostatne body
                If PrechodovyBodAk.Leg IsNot Nothing Then
                    PrechodovyBodAk.CasPrichod = PrechodovyBodPred.CasOdchod + PrechodovyBodAk.Leg.Time
                    PrechodovyBodAk.CasOdchod = PrechodovyBodAk.CasPrichod.AddMinutes(PrechodovyBodAk.Zastavka)
                    ' Distance adds up along the trip: legs of 12 and 8 give the third point 20.
                    PrechodovyBodAk.Vzdialenost = PrechodovyBodPred.Vzdialenost + PrechodovyBodAk.Leg.Distance
                Else
                    ' ak niesu pre nejaky bod udaje o trase, je to nejaka chyba a vsetko vymazat
                    ChybaPrecezne = True
                End If
            End If

            ' Only points with PrechodovyBod become the previous point, so a pushpin without data
            ' does not break the chain.
            PrechodovyBodPred = PrechodovyBodAk
        Next

        ' The last point has nowhere to go next, so its departure is cleared.
        If PrechodovyBodPred IsNot Nothing Then PrechodovyBodPred.CasOdchod = Nothing

        ' ak je chyba, vymazat data o legoch
        If ChybaPrecezne Then
            SpolFun.DebugPrint(My.Resources.RouteLegyVypocitatCasy_chyba)
            RouteLegyVymazat()
        End If
    End Sub

    ''' <summary>
    ''' Resets leg, times and distance on every current waypoint; pushpins that are no longer
    ''' numbered are not reached.
    ''' </summary>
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

    ''' <summary>
    ''' Clears only the drawn route lines; point data and labels are left to the callers.
    ''' </summary>
    Public Sub RouteVymazatVsetky()
        Me.RouteStorageGUI.Items.Clear()
        MapaRefresh()
    End Sub

#End Region


    ''' <summary>
    ''' Full reset: counter, pushpins, lines, search text and totals, then a rebuild of the empty
    ''' waypoint grid.
    ''' </summary>
    Public Sub MapaVymazatVsetko()
        ' vymazat existujuce poradie bodov prechodu
        _PocitadloPushPin = 0

        PushPinStorageGUI.Items.Clear()
        RouteStorageGUI.Items.Clear()
        ButtonEditVyhladat.EditValue = String.Empty

        TrasaTextVycisti()
        MapaRefresh()
        PushPinZoznamZmenaProc()
    End Sub


#Region "GEOLOKALIZACIA"


    ''' <summary>
    ''' Starts a search with a fresh retry counter and raises VyhladatZaciatok; results arrive in
    ''' SearchProvider_SearchCompleted.
    ''' </summary>
    Public Sub Vyhladat(ByVal Adresa As String)
        Me.VyhladatCore(Adresa, False)
    End Sub

    ''' <summary>
    ''' Shows the wait indicator and writes the address into the edit box, which also hides the old
    ''' result list through EditValueChanged, before searching.
    ''' </summary>
    Public Sub VyhladatGUI(ByVal Adresa As String)
        Cakaj(True)
        ButtonEditVyhladat.EditValue = Adresa
        Vyhladat(Adresa)
    End Sub


#End Region


#Region "ROUTE GEOLOKALIZACIA"


    ''' <summary>
    ''' Resolves the two addresses one after the other through VratLokalitu, draws both as numbered
    ''' waypoints and asks for the route between them.
    ''' </summary>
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

        ' NaplnLokality returns the points sorted by Poradie, so start stays first; an address
        ' that could not be resolved keeps Poloha as Nothing.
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


    ''' <summary>
    ''' Answers reverse geocoding. When UserState carries a pushpin, that pushpin is moved to the
    ''' first location found; otherwise a new pushpin is drawn there and KlikNaSuradnice is raised.
    ''' </summary>
    Private Sub GeocodeProvider_LocationInformationReceived(ByVal sender As Object, ByVal e As LocationInformationReceivedEventArgs)
        Dim Poloha As LocationInformation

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
            ' A pushpin created here becomes a waypoint only while route planning is switched on.
            PushPinNakreslit(Poloha, ZobrazitPlanovanieTrasy)
            RaiseEvent KlikNaSuradnice(Poloha)
        End If
    End Sub

    ''' <summary>
    ''' Route result: clears the old line, and when a route came back, assigns its legs to the
    ''' waypoints, draws the path, chains times and fills the labels.
    ''' </summary>
    Private Sub RouteProvider_RouteCalculated(ByVal sender As Object, ByVal e As BingRouteCalculatedEventArgs)
        Dim Rozpis As BingRouteResult

        ' ak je zavrety formular, koncime
        If Me.ParentForm Is Nothing Then Exit Sub
        If Not Me.Visible Then Exit Sub


        ' vymazat aktualnu trasu a legy
        RouteVymazatVsetky()

        If e.CalculationResult.RouteResults.Count = 0 Then
            Rozpis = Nothing
        Else
            ' ziskat vysusok z dat a data do legov
            Rozpis = e.CalculationResult.RouteResults(0)
            ' If the leg count does not fit the waypoint count, for example because waypoints
            ' changed while the request ran, the old leg data is dropped and nothing is drawn.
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

    ''' <summary>
    ''' Collects search results into a check list for the user to pick from; VyhladatHotovo gets
    ''' Nothing instead of an empty list when nothing was found.
    ''' </summary>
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
            Polohy = Nothing
        End If

        ' na zaver
        Cakaj(False)
        RaiseEvent VyhladatHotovo(Polohy)
        ' Vyhladane reports the last waypoint in number order, or nothing when there are no
        ' waypoints.
        If PushPinZoznam.Count > 0 Then RaiseEvent Vyhladane(TryCast(PushPinZoznam(PushPinZoznam.Count - 1).Information, PushPinInformation))

    End Sub

    ''' <summary>
    ''' Left clicks report the item to listeners; right clicks on an editable map open the pushpin
    ''' or route context menu.
    ''' </summary>
    Private Sub Mapa_MapItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraMap.MapItemClickEventArgs) Handles Mapa.MapItemClick
        Dim PushPin As MapPushpin
        Dim Route As MapPolyline
        Dim RoutePushPin As MapPointer

        PushPin = TryCast(e.Item, MapPushpin)
        ' The MapPointer cast also accepts pointer items that are not MapPushpin, such as the
        ' custom elements drawn by VlastnyPushPinNakreslit.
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

                ' Both popup targets are cleared first so a menu command never acts on an item
                ' from an earlier click.
                PopupPushPin = Nothing
                PopupRoute = Nothing

                ' nastavit mapove body na pushpine
                If PushPin IsNot Nothing Then
                    ' The caption follows the waypoint state: a pushpin without Text gets the mark
                    ' caption, a numbered one gets the unmark caption;
                    ' BarButtonItemBodOznacit_ItemClick toggles the same way.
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

                e.Handled = True ' nie je to MapCustomElement, tak vyradime vzdy pravy klik mysi

        End Select
    End Sub

    ''' <summary>
    ''' Only a left double click on a pointer item is reported; right double clicks are swallowed.
    ''' </summary>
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
                e.Handled = True ' nie je to MapCustomElement, tak vyradime vzdy dvojklik pravym tlacitkom
        End Select
    End Sub

    ''' <summary>
    ''' Focus is handed to the search box whenever the map itself would get it.
    ''' </summary>
    Private Sub Mapa_GotFocus(sender As Object, e As EventArgs) Handles Mapa.GotFocus
        ButtonEditVyhladat.Focus()
    End Sub

    ''' <summary>
    ''' Starts a drag when the left button goes down on a MapPushpin; scrolling is turned off so the
    ''' mouse moves the pushpin instead of the map.
    ''' </summary>
    Private Sub Mapa_MouseDown(sender As Object, e As MouseEventArgs) Handles Mapa.MouseDown
        Dim HitInfo As MapHitInfo
        Dim PushPin As MapPushpin = Nothing

        ' ak je to formular na citanie, koncime
        If Me.ReadOnly Or Me.ReadOnlyPushPins Then Exit Sub

        ' zachytit udalost ak je pohyb navigacnym pushpinom
        HitInfo = Mapa.CalcHitInfo(e.Location)
        If HitInfo.InMapPushpin And e.Button = Windows.Forms.MouseButtons.Left Then
            ' The first MapPushpin among the hit objects is taken and the rest are ignored.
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



#Region "CAST PANELA DOPLNENA PODLA uPanelMapaOSM A uPanelMapaAzure"
    Public Property oAplikaciaData As Data.AplikaciaData
    Public Property oAplikaciaWin As AplikaciaWin

    ''' <summary>
    ''' Pairs one search result with the pushpin drawn for it, so unchecking the result in the list
    ''' can remove exactly that pushpin.
    ''' </summary>
    Private Class VyhladaniePolohaPushPin
        Public Poloha As LocationInformation
        Public PushPin As MapPushpin
    End Class

    Private Enum ePosun As Integer
        Nedefinovane = 0
        Hore = 1
        Dole = 2
    End Enum

    ''' <summary>
    ''' The base map provider is found through the layer named "LayerBingMaps"; the map type
    ''' properties use it and return or do nothing when it is not a Bing provider.
    ''' </summary>
    Private ReadOnly Property MapaPodkladProvider As DevExpress.XtraMap.BingMapDataProvider
        Get
            Return TryCast(CType(Me.Mapa.Layers("LayerBingMaps"), DevExpress.XtraMap.ImageLayer).DataProvider, DevExpress.XtraMap.BingMapDataProvider)
        End Get
    End Property

    ''' <summary>
    ''' Search results are capped at 10 and not drawn by the provider, because this class draws its
    ''' own pushpins from them.
    ''' </summary>
    Private Sub NastavSearchProvider(Provider As BingSearchDataProvider)
        Provider.BingKey = constBingKey
        Provider.GenerateLayerItems = False
        Provider.ResultsCount = 10
    End Sub

    ''' <summary>
    ''' Builds the geocode, route and search providers with their handlers, plus the item storages
    ''' and layers for pushpins and route lines. InitUzBol makes repeat calls do nothing.
    ''' </summary>
    Public Sub InitAsForm()
        If InitUzBol Then Exit Sub

        GeocodeProvider = New BingGeocodeDataProvider With {.BingKey = constBingKey, .GenerateLayerItems = False}
        GeocodeLayer = New InformationLayer With {.Name = "LayerGeocode", .DataProvider = GeocodeProvider}
        AddHandler GeocodeProvider.LocationInformationReceived, AddressOf GeocodeProvider_LocationInformationReceived

        RouteProvider = New BingRouteDataProvider With {.BingKey = constBingKey, .GenerateLayerItems = False}
        RouteLayer = New InformationLayer With {.Name = "LayerRoute", .DataProvider = RouteProvider}
        AddHandler RouteProvider.RouteCalculated, AddressOf RouteProvider_RouteCalculated

        SearchProvider = New BingSearchDataProvider()
        NastavSearchProvider(SearchProvider)
        SearchLayer = New InformationLayer With {.Name = "LayerSearch", .DataProvider = SearchProvider}
        AddHandler SearchProvider.SearchCompleted, AddressOf SearchProvider_SearchCompleted

        PushPinStorageGUI = New MapItemStorage
        PushPinLayerGUI = New VectorItemsLayer With {.Name = "LayerPushGUI", .Data = PushPinStorageGUI}
        RouteStorageGUI = New MapItemStorage
        RouteLayerGUI = New VectorItemsLayer With {.Name = "LayerRouteGUI", .Data = RouteStorageGUI}

        ' ZmenOptimalizaciu runs before InitUzBol is set, so it only syncs route options and the
        ' label without starting a route calculation.
        MapaTyp = eTypMapa.Cesty
        ZmenOptimalizaciu()
        Mapa.NavigationPanelOptions.Height = 50
        Mapa.NavigationPanelOptions.ShowScrollButtons = False
        Mapa.NavigationPanelOptions.ShowMilesScale = False
        Mapa.NavigationPanelOptions.ShowCoordinates = True

        ' The layers are added in this order, with the GUI route layer and then the pushpin layer
        ' last.
        Mapa.Layers.Add(GeocodeLayer)
        Mapa.Layers.Add(RouteLayer)
        Mapa.Layers.Add(SearchLayer)
        Mapa.Layers.Add(RouteLayerGUI)
        Mapa.Layers.Add(PushPinLayerGUI)

        ' The grid is bound to this list object; PushPinZoznamZmenaProc refills it in place rather
        ' than replacing it, which keeps the binding.
        ZoznamPrechodoveBody = New List(Of PushPinInformation)
        GridPrechodoveBody.DataSource = ZoznamPrechodoveBody

        ' The add-stop command appears only when a dialog type was set before init; the
        ' double-click and add-stop handlers fall back to PanelMapaBingZastavka when none was set.
        If TypOkna Is Nothing Then
            BarButtonItemPridatZastavku.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Else
            BarButtonItemPridatZastavku.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If

        InitUzBol = True
    End Sub

    ''' <summary>
    ''' Maps the panel's map types to BingMapKind: Area for Satelitna, Hybrid for Kombinovana, and
    ''' Road for everything else, both when reading and when writing.
    ''' </summary>
    Public Property MapaTyp As eTypMapa
        Get
            If MapaPodkladProvider Is Nothing Then Return eTypMapa.Cesty
            Select Case MapaPodkladProvider.Kind
                Case BingMapKind.Area : Return eTypMapa.Satelitna
                Case BingMapKind.Hybrid : Return eTypMapa.Kombinovana
                Case Else : Return eTypMapa.Cesty
            End Select
        End Get
        Set(value As eTypMapa)
            If MapaPodkladProvider Is Nothing Then Exit Property
            Select Case value
                Case eTypMapa.Satelitna : MapaPodkladProvider.Kind = BingMapKind.Area
                Case eTypMapa.Kombinovana : MapaPodkladProvider.Kind = BingMapKind.Hybrid
                Case Else : MapaPodkladProvider.Kind = BingMapKind.Road
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the route service's optimization; the setter also checks the matching menu
    ''' item, which in turn fires ZmenOptimalizaciu.
    ''' </summary>
    Public Property VypocetOptimalizaciaTyp As eTypVypocetOptimalizacia
        Get
            If RouteProvider Is Nothing Then Return eTypVypocetOptimalizacia.Rychlost
            Return If(RouteProvider.RouteOptions.RouteOptimization = BingRouteOptimization.MinimizeDistance, eTypVypocetOptimalizacia.Dlzka, eTypVypocetOptimalizacia.Rychlost)
        End Get
        Set(value As eTypVypocetOptimalizacia)
            If RouteProvider Is Nothing Then Exit Property
            If value = eTypVypocetOptimalizacia.Dlzka Then
                RouteProvider.RouteOptions.RouteOptimization = BingRouteOptimization.MinimizeDistance
                BarCheckItemVzdialenost.Checked = True
            Else
                RouteProvider.RouteOptions.RouteOptimization = BingRouteOptimization.MinimizeTime
                BarCheckItemRychlost.Checked = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' Walking maps to Peso and every other travel mode reads back as Vozidlo.
    ''' </summary>
    Public Property VypocetDopravaTyp As eTypVypocetDoprava
        Get
            If RouteProvider Is Nothing Then Return eTypVypocetDoprava.Vozidlo
            Return If(RouteProvider.RouteOptions.Mode = BingTravelMode.Walking, eTypVypocetDoprava.Peso, eTypVypocetDoprava.Vozidlo)
        End Get
        Set(value As eTypVypocetDoprava)
            If RouteProvider Is Nothing Then Exit Property
            If value = eTypVypocetDoprava.Peso Then
                RouteProvider.RouteOptions.Mode = BingTravelMode.Walking
                BarCheckItemPeso.Checked = True
            Else
                RouteProvider.RouteOptions.Mode = BingTravelMode.Driving
                BarCheckItemVozidlom.Checked = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' Builds the label from the two menu groups, optimization text first and travel mode appended,
    ''' then recalculates the route once init has finished.
    ''' </summary>
    Private Sub ZmenOptimalizaciu()
        If BarCheckItemRychlost.Checked Then
            VypocetOptimalizaciaTyp = eTypVypocetOptimalizacia.Rychlost
            lblTrasaOptimalizacia.Text = My.Resources.Trasa_najrýchlejšia
        End If
        If BarCheckItemVzdialenost.Checked Then
            VypocetOptimalizaciaTyp = eTypVypocetOptimalizacia.Dlzka
            lblTrasaOptimalizacia.Text = My.Resources.Trasa_najkratšia
        End If
        If BarCheckItemVozidlom.Checked Then
            VypocetDopravaTyp = eTypVypocetDoprava.Vozidlo
            lblTrasaOptimalizacia.Text = lblTrasaOptimalizacia.Text & My.Resources._vozidlom
        End If
        If BarCheckItemPeso.Checked Then
            VypocetDopravaTyp = eTypVypocetDoprava.Peso
            lblTrasaOptimalizacia.Text = lblTrasaOptimalizacia.Text & My.Resources._pešo
        End If
        If InitUzBol Then RouteVypocitat()
    End Sub

    ''' <summary>
    ''' Each read increments the counter before returning it, so even a read only for display uses
    ''' up a number.
    ''' </summary>
    Private ReadOnly Property PocitadloPushPin As Integer
        Get
            _PocitadloPushPin += 1
            Return _PocitadloPushPin
        End Get
    End Property

    ''' <summary>
    ''' Zoznam pushpin
    ''' </summary>
    Public ReadOnly Property PushPinZoznam As List(Of DevExpress.XtraMap.MapPushpin)
        Get
            Dim oPushPinZoznam As New List(Of DevExpress.XtraMap.MapPushpin)
            Dim oPushPinZoznamOrdered As New List(Of DevExpress.XtraMap.MapPushpin)

            Dim oPushpin As DevExpress.XtraMap.MapPushpin
            For Each oItem In PushPinStorageGUI.Items
                oPushpin = TryCast(oItem, DevExpress.XtraMap.MapPushpin)
                If oPushpin IsNot Nothing Then
                    If Not String.IsNullOrEmpty(oPushpin.Text) Then
                        oPushPinZoznam.Add(oPushpin)
                    End If
                End If
            Next

            For Each oPushpin In oPushPinZoznam.OrderBy(Function(x) CInt(x.Text))
                oPushPinZoznamOrdered.Add(oPushpin)
            Next

            Dim oRetZoznam As List(Of DevExpress.XtraMap.MapPushpin)

            oRetZoznam = oPushPinZoznamOrdered

            Return (oRetZoznam)
        End Get
    End Property

    ''' <summary>
    ''' Disposes the grid helper when the panel is disposed, if one was ever created.
    ''' </summary>
    Private Sub uPanelMapaBing_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If oSunMapaGridHelper Is Nothing Then Exit Sub
        oSunMapaGridHelper.Dispose()
    End Sub

    ''' <summary>
    ''' Only the outer call resets the retry counter and raises VyhladatZaciatok; a recursive call
    ''' reuses the running counter.
    ''' </summary>
    Private Sub VyhladatCore(Adresa As String, Optional RekurzivneVolanie As Boolean = False)

        If Not RekurzivneVolanie Then
            PocitadloRekurziaSearch = 3
            RaiseEvent VyhladatZaciatok()
        End If

        SearchProvider.Search(Adresa)

    End Sub

    ''' <summary>
    ''' Shows or hides the status-bar wait item; each path that shows it is expected to hide it
    ''' again when its event arrives.
    ''' </summary>
    Private Sub Cakaj(Zobrazit As Boolean)

        If Zobrazit Then
            BarStaticItemMoment.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarStaticItemMoment.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Fills the totals from a route result. Hours come from the floor of TotalHours, so a 95
    ''' minute trip shows 1 and 35, and a 26 hour trip shows 26 rather than wrapping into days.
    ''' </summary>
    Private Sub TrasaTextNastav(Cesta As BingRouteResult)
        'Pozn: Cesta ma aj Distance v kilometroch! Viac by som ako display nedaval
        lblTrasaVzdialenost.Text = String.Format(My.Resources.Cesta_vzdialenosť_0_n1_km, Cesta.Distance)
        lblTrasaCas.Text = String.Format(My.Resources.Cesta_trvanie_0_n0_1_00, Math.Floor(Cesta.Time.TotalHours), Cesta.Time.Minutes)

        _trasaVzdialenost = Cesta.Distance
        _trasaTrvanie = Cesta.Time

        Dim Bod As MapaBingBase.PrechodovyBod

        ' Start and end addresses come from the first and last waypoints; the caller runs this
        ' only after a successful leg assignment, which guarantees at least one waypoint.
        Bod = TryCast(PushPinZoznam(0).Information, MapaBingBase.PrechodovyBod)
        If Bod IsNot Nothing Then _trasaOdkial = Bod.AdresaPushPin
        Bod = TryCast(PushPinZoznam(PushPinZoznam.Count - 1).Information, MapaBingBase.PrechodovyBod)
        If Bod IsNot Nothing Then _trasaKam = Bod.AdresaPushPin

    End Sub

    ''' <summary>
    ''' Resets totals and addresses, drops leg data and rebuilds the grid so no stale times stay
    ''' visible.
    ''' </summary>
    Private Sub TrasaTextVycisti()

        lblTrasaVzdialenost.Text = My.Resources.Trasa_vzdialenosť_0_km
        lblTrasaCas.Text = My.Resources.Trasa_trvanie_0_00

        _trasaVzdialenost = 0
        _trasaTrvanie = New TimeSpan
        _trasaOdkial = String.Empty
        _trasaKam = String.Empty

        RouteLegyVymazat()
        PushPinZoznamZmenaProc()

    End Sub

    ''' <summary>
    ''' Rebuilds the grid's point list from the waypoints in number order, refreshes the grid and
    ''' sets the buttons: reorder and calculate need two waypoints, delete needs one.
    ''' </summary>
    Private Sub PushPinZoznamZmenaProc() 'Ako keď sa v zozname zmení poradie

        ZoznamPrechodoveBody.Clear()

        Dim Bod As MapaBingBase.PrechodovyBod

        For Each Za In PushPinZoznam
            Bod = TryCast(Za.Information, MapaBingBase.PrechodovyBod)
            If Bod IsNot Nothing Then ZoznamPrechodoveBody.Add(Bod)
        Next

        GridViewPrechodoveBody.RefreshData()

        cmdTrasaVypocitat.Enabled = PushPinZoznam.Count > 1 And Not [ReadOnly]
        cmdUp.Enabled = PushPinZoznam.Count > 1 And Not [ReadOnly]
        cmdDown.Enabled = PushPinZoznam.Count > 1 And Not [ReadOnly]
        cmdTrasaVymazat.Enabled = PushPinZoznam.Count > 0 And Not [ReadOnly] And Not ReadOnlyPushPins

        RaiseEvent PushPinZoznamZmena()

    End Sub

    ''' <summary>
    ''' Moves the focused grid row up or down by swapping the Text numbers of its pushpin and the
    ''' neighbour's, which swaps their places in PushPinZoznam.
    ''' </summary>
    Private Sub ListBoxPosunItem(Ako As ePosun)

        If ZoznamPrechodoveBody.Count < 2 Then Exit Sub

        Dim PrveViditelne = GridViewPrechodoveBody.GetVisibleIndex(GridViewPrechodoveBody.FocusedRowHandle)
        Dim DruheViditelne As Integer
        Select Case Ako
            Case ePosun.Hore : DruheViditelne = GridViewPrechodoveBody.GetPrevVisibleRow(PrveViditelne)
            Case ePosun.Dole : DruheViditelne = GridViewPrechodoveBody.GetNextVisibleRow(PrveViditelne)
        End Select

        ' Both rows must carry a PrechodovyBod with a pushpin; otherwise nothing is swapped.
        Dim Prvy = CType(GridViewPrechodoveBody.GetRow(GridViewPrechodoveBody.FocusedRowHandle), MapaBingBase.PrechodovyBod)
        Dim DruhyHandle = GridViewPrechodoveBody.GetVisibleRowHandle(DruheViditelne)
        Dim Druhy = CType(GridViewPrechodoveBody.GetRow(DruhyHandle), MapaBingBase.PrechodovyBod)
        If Prvy Is Nothing Or Druhy Is Nothing Then Exit Sub

        Dim P1 = Prvy.PushPin
        Dim P2 = Druhy.PushPin
        If P1 Is Nothing Or P2 Is Nothing Then Exit Sub

        Dim AdresaSave = P1.Text
        P1.Text = P2.Text : P2.Text = AdresaSave 'Iba PushPin text

        GridViewPrechodoveBody.ClearSelection()
        ' Focus moves to the neighbour's row handle, where the moved point sits once the list is
        ' rebuilt in the new order.
        GridViewPrechodoveBody.FocusedRowHandle = DruhyHandle
        GridViewPrechodoveBody.SelectRow(DruhyHandle)

        PushPinZoznamZmenaProc()
        RouteVypocitat()

        RaiseEvent KlikNaPushPinZmenaPoradia()

    End Sub

    ''' <summary>
    ''' Shows or hides the planning grid, its buttons and labels, and resizes the map to fill the
    ''' space that is left; it needs a parent form to measure against.
    ''' </summary>
    Private Sub ListBoxZobraz(Zobrazit As Boolean)

        If Me.ParentForm Is Nothing Then Exit Sub

        GridPrechodoveBody.Visible = Zobrazit
        cmdTrasaVypocitat.Visible = Zobrazit
        cmdUp.Visible = Zobrazit
        cmdDown.Visible = Zobrazit
        cmdTrasaVymazat.Visible = Zobrazit
        lblTrasaVzdialenost.Visible = Zobrazit
        lblTrasaCas.Visible = Zobrazit
        lblTrasaOptimalizacia.Visible = Zobrazit

        ' When planning is shown the map moves right to make room for the grid, and the search box
        ' and result list move with it.
        If Zobrazit Then
            Me.Mapa.Left = 262
            Me.Mapa.Width = Me.ParentForm.Width - Me.GridPrechodoveBody.Width - 26
            Me.ButtonEditVyhladat.Left = Mapa.Left + Me.constZoom
        Else
            Me.Mapa.Left = 3
            Me.Mapa.Width = Me.ParentForm.Width - 20
            Me.ButtonEditVyhladat.Left = 16
        End If

        Me.lstVyhladat.Left = Me.ButtonEditVyhladat.Left
        Me.lstVyhladat.Width = Me.ButtonEditVyhladat.Width

    End Sub

    ''' <summary>
    ''' Resolves an address with a separate search provider. The result is read right after Search
    ''' returns, so it is only seen if SearchCompleted already ran by then; otherwise up to 3 more
    ''' attempts follow.
    ''' </summary>
    Public Function VratLokalitu(Adresa As String, Optional RekurzivneVolanie As Boolean = False) As DevExpress.XtraMap.LocationInformation

        Dim Loc As LocationInformation = Nothing

        Dim WebGeo As New DevExpress.XtraMap.BingSearchDataProvider With {.BingKey = constBingKey}
        AddHandler WebGeo.SearchCompleted, Sub(s, e)
                                               ' SearchCompleted may deliver a list or a single
                                               ' location; for a list only the first entry is kept.
                                               If TypeOf e.Information Is IEnumerable(Of LocationInformation) Then
                                                   Loc = CType(e.Information, IEnumerable(Of LocationInformation))(0)
                                               Else
                                                   Loc = CType(e.Information, LocationInformation)
                                               End If
                                           End Sub

        If Not RekurzivneVolanie Then
            Cakaj(True)
            PocitadloRekurziaSearchLambda = 3
            RaiseEvent VyhladatZaciatok()
        End If
        WebGeo.Search(Adresa)

        ' The shared counter limits the retries: starting at 3, a still-missing result gives at
        ' most 4 searches in all before Nothing is returned.
        If Loc Is Nothing And PocitadloRekurziaSearchLambda > 0 Then
            PocitadloRekurziaSearchLambda -= 1
            Loc = VratLokalitu(Adresa, True)
        End If

        VratLokalitu = Loc

    End Function

    ''' <summary>
    ''' Variant that blocks on a TaskCompletionSource until SearchCompleted sets a result, so the
    ''' call does not return until the provider has answered.
    ''' </summary>
    Public Function VratLokalitu2(Adresa As String, Optional RekurzivneVolanie As Boolean = False) As DevExpress.XtraMap.LocationInformation

        Dim All As New TaskCompletionSource(Of LocationInformation)()

        Dim WebGeo As New DevExpress.XtraMap.BingSearchDataProvider With {.BingKey = constBingKey}
        AddHandler WebGeo.SearchCompleted, Sub(s, e)
                                               If TypeOf e.Information Is IEnumerable(Of LocationInformation) Then
                                                   All.SetResult(CType(e.Information, IEnumerable(Of LocationInformation))(0))
                                               Else
                                                   All.SetResult(CType(e.Information, LocationInformation))
                                               End If
                                           End Sub

        WebGeo.Search(Adresa)

        Return All.Task.Result

    End Function

    ''' <summary>
    ''' Resolves every address with VratLokalitu and returns new points sorted by Poradie; input
    ''' points with order 2 and 1 come back as 1 and 2.
    ''' </summary>
    Private Function NaplnLokality(BodyPrechodov As List(Of MapaBingBase.PrechodovyBod)) As List(Of MapaBingBase.PrechodovyBod)

        Dim Docasne As New List(Of MapaBingBase.PrechodovyBod)
        Dim Vysledok As New List(Of MapaBingBase.PrechodovyBod)

        For Each Prech In BodyPrechodov
            Docasne.Add(New MapaBingBase.PrechodovyBod With {.Poradie = Prech.Poradie, .Adresa = Prech.Adresa, .Poloha = VratLokalitu(Prech.Adresa, False)})
        Next

        For Each r In From za In Docasne Order By za.Poradie
            Vysledok.Add(r)
        Next

        Return Vysledok

    End Function

    ''' <summary>
    ''' The last checked menu item wins; with several checked, Kombinovana beats Satelitna, and
    ''' Satelitna beats Cesty.
    ''' </summary>
    Private Sub ZmenTypMapy()

        If BarCheckItemCesty.Checked Then MapaTyp = eTypMapa.Cesty
        If BarCheckItemSatelitne.Checked Then MapaTyp = eTypMapa.Satelitna
        If BarCheckItemKombinovane.Checked Then MapaTyp = eTypMapa.Kombinovana

    End Sub

    ''' <summary>
    ''' Fills the result list with one item per found place, each tagged with a holder for the
    ''' pushpin that checking it will draw, and checks the first item.
    ''' </summary>
    Private Sub VyhladatZoznamNaplnit(Polohy As List(Of LocationInformation))

        lstVyhladat.Items.Clear()
        If Polohy Is Nothing Then Exit Sub
        If Polohy.Count = 0 Then Exit Sub

        Dim Polozka As DevExpress.XtraEditors.Controls.CheckedListBoxItem
        Dim VyhladaniePolohaPushPin As VyhladaniePolohaPushPin

        For Each LokVyhladania In Polohy
            VyhladaniePolohaPushPin = New VyhladaniePolohaPushPin With {.Poloha = LokVyhladania, .PushPin = Nothing}
            Polozka = New DevExpress.XtraEditors.Controls.CheckedListBoxItem() With {.Value = LokVyhladania.DisplayName, .Tag = VyhladaniePolohaPushPin}
            lstVyhladat.Items.Add(Polozka)
        Next

        lstVyhladat.Items(0).CheckState = CheckState.Checked
        lstVyhladat.Visible = True

    End Sub

    ''' <summary>
    ''' Full setup, but with editing switched off.
    ''' </summary>
    Public Sub InitAsPanel()

        InitAsForm()
        [ReadOnly] = True

    End Sub

    ''' <summary>
    ''' Preview mode: planning is turned off before init, and the search box and planning switch are
    ''' hidden or locked.
    ''' </summary>
    Public Sub InitAsPreview()

        ZobrazitPlanovanieTrasy = False
        InitAsForm()
        [ReadOnly] = True
        BarCheckItemZobrazitPlanovanie.Enabled = False
        ButtonEditVyhladat.Visible = False

    End Sub

    ''' <summary>
    ''' Selection mode: the select command becomes visible, route settings are locked, and Vyber
    ''' makes BarButtonItemVybrat_ItemClick work.
    ''' </summary>
    Public Sub InitAsVyber()

        ZobrazitPlanovanieTrasy = False
        InitAsForm()
        _vyber = True
        BarButtonItemVybrat.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        BarCheckItemZobrazitPlanovanie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemVynulovatPoradie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarSubItemNastaveniaTrasa.Enabled = False
        BarSubItemNastaveniaDoprava.Enabled = False

    End Sub

    ''' <summary>
    ''' Skips when fit-zoom is switched off, unless Vynutit forces it. A positive ZoomLevel is
    ''' applied first, then the view is fitted to all layer items with 0.4 padding.
    ''' </summary>
    Public Sub MapaFitZoom(Optional ZoomLevel As Double = 0, Optional Vynutit As Boolean = False)
        If VypnutyZoomFitRefresh And Not Vynutit Then Exit Sub
        If ZoomLevel > 0 Then Mapa.ZoomLevel = ZoomLevel
        Mapa.ZoomToFitLayerItems(0.4)
    End Sub

    ''' <summary>
    ''' Every MapPushpin in storage, numbered or not, in storage order; custom elements are left
    ''' out.
    ''' </summary>
    Public ReadOnly Property PushPinZoznamVsetky As List(Of DevExpress.XtraMap.MapPushpin)
        Get
            Dim Vysledok As New List(Of DevExpress.XtraMap.MapPushpin)
            Dim Mark As DevExpress.XtraMap.MapPushpin
            For Each Z In PushPinStorageGUI.Items
                Mark = TryCast(Z, DevExpress.XtraMap.MapPushpin)
                If Mark IsNot Nothing Then Vysledok.Add(Mark)
            Next
            Return Vysledok
        End Get
    End Property

    Public Property ZobrazitPlanovanieTrasy As Boolean
        Get
            Return BarCheckItemZobrazitPlanovanie.Checked
        End Get
        Set(value As Boolean)
            BarCheckItemZobrazitPlanovanie.Checked = value
        End Set
    End Property

    Public Property VypnutyZoomFitRefresh As Boolean
        Get
            Return _vypnutyZoomFitRefresh
        End Get
        Set(value As Boolean)
            _vypnutyZoomFitRefresh = value
        End Set
    End Property

    ''' <summary>
    ''' An unset start (the Date default) reads as the current time, so each read moves forward.
    ''' Setting a value re-chains the point times once init has run.
    ''' </summary>
    Public Property TrasaDatumCasZaciatok As Date
        Get
            If _trasaDatumCasZaciatok = Nothing Then
                Return Now
            Else
                Return _trasaDatumCasZaciatok
            End If
        End Get
        Set(value As Date)
            _trasaDatumCasZaciatok = value
            If InitUzBol Then
                RouteLegyVypocitatCasy()
                PushPinZoznamZmenaProc()
            End If
        End Set
    End Property

    Public ReadOnly Property TrasaDatumCasKoniec As Date
        Get
            Return _trasaDatumCasKoniec
        End Get
    End Property

    Public ReadOnly Property TrasaTrvanie As TimeSpan
        Get
            Return _trasaTrvanie
        End Get
    End Property

    Public ReadOnly Property TrasaVzdialenost As Double
        Get
            Return _trasaVzdialenost
        End Get
    End Property

    Public ReadOnly Property TrasaOdkial As String
        Get
            Return _trasaOdkial
        End Get
    End Property

    Public ReadOnly Property TrasaKam As String
        Get
            Return _trasaKam
        End Get
    End Property

    ''' <summary>
    ''' Locks or unlocks the grid, menus, buttons and search box together; PushPinZoznamZmenaProc
    ''' also reads this value when it sets the buttons.
    ''' </summary>
    Public Property [ReadOnly] As Boolean
        Get
            Return _readOnly
        End Get
        Set(value As Boolean)
            GridPrechodoveBody.Enabled = Not value
            BarButtonItemVynulovatPoradie.Enabled = Not value
            BarButtonItemMapaVycistit.Enabled = Not value
            BarSubItemNastavenia.Enabled = Not value
            cmdTrasaVypocitat.Enabled = Not value
            cmdUp.Enabled = Not value
            cmdDown.Enabled = Not value
            cmdTrasaVymazat.Enabled = Not value
            ButtonEditVyhladat.Enabled = Not value
            _readOnly = value
        End Set
    End Property

    ''' <summary>
    ''' A lighter lock that keeps the grid usable but blocks clearing, deleting, searching and
    ''' pushpin dragging.
    ''' </summary>
    Public Property ReadOnlyPushPins As Boolean
        Get
            Return _readOnlyPushPins
        End Get
        Set(value As Boolean)

            BarButtonItemVynulovatPoradie.Enabled = Not value
            BarButtonItemMapaVycistit.Enabled = Not value

            cmdTrasaVymazat.Enabled = Not value

            ButtonEditVyhladat.Enabled = Not value

            _readOnlyPushPins = value

        End Set
    End Property

    Public ReadOnly Property Vyber As Boolean
        Get
            Return _vyber
        End Get
    End Property

    Public ReadOnly Property lparenform() As System.Windows.Forms.Form
        Get
            Return Me.ParentForm
        End Get
    End Property

    Public ReadOnly Property lpanelName() As String
        Get
            Return Me.Name
        End Get
    End Property

    ''' <summary>
    ''' Dropping a dragged pushpin asks the geocoder what lies under its new position and gives
    ''' scrolling back to the map.
    ''' </summary>
    Private Sub Mapa_MouseUp(sender As Object, e As MouseEventArgs) Handles Mapa.MouseUp
        If Me.ReadOnly Or Me.ReadOnlyPushPins Then Exit Sub

        If Not Me.DraggingPushPin Is Nothing Then
            GeocodeProvider.RequestLocationInformation(DirectCast(Me.DraggingPushPin.Location, GeoPoint))

            Mapa.EnableScrolling = True
            Me.DraggingPushPin = Nothing
        End If
    End Sub

    ''' <summary>
    ''' While dragging, the pushpin follows the cursor in map coordinates.
    ''' </summary>
    Private Sub Mapa_MouseMove(sender As Object, e As MouseEventArgs) Handles Mapa.MouseMove
        If Me.ReadOnly Or Me.ReadOnlyPushPins Then Exit Sub

        If Not Me.DraggingPushPin Is Nothing Then
            Me.DraggingPushPin.Location = Mapa.ScreenPointToCoordPoint(e.Location)
        End If
    End Sub

    Private Sub ButtonEditVyhladat_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEditVyhladat.ButtonClick
        ' Button 0 searches when the box holds a value and button 1 clears the box.
        Select Case e.Button.Index
            Case 0
                If DataSpolFun.MaHodnotu(ButtonEditVyhladat.EditValue) Then
                    VyhladatGUI(ButtonEditVyhladat.EditValue.ToString())
                End If
            Case 1
                ButtonEditVyhladat.EditValue = String.Empty
        End Select
    End Sub

    Private Sub ButtonEditVyhladat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ButtonEditVyhladat.KeyPress
        ' Enter in the search box searches too, under the same non-empty check as the search
        ' button.
        If e.KeyChar = vbCr Then
            If DataSpolFun.MaHodnotu(ButtonEditVyhladat.EditValue) Then
                VyhladatGUI(ButtonEditVyhladat.EditValue.ToString())
            End If
        End If
    End Sub

    Private Sub ButtonEditVyhladat_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEditVyhladat.EditValueChanged
        lstVyhladat.Visible = False
    End Sub

    ''' <summary>
    ''' Checking a result draws its pushpin and keeps it in the item's tag; unchecking removes that
    ''' same pushpin. A lone checked result gets zoom 13 before the fit.
    ''' </summary>
    Private Sub lstVyhladat_ItemCheck(sender As Object, e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles lstVyhladat.ItemCheck
        Dim _VyhladaniePolohaPushPin = TryCast(lstVyhladat.Items(e.Index).Tag, VyhladaniePolohaPushPin)

        If _VyhladaniePolohaPushPin Is Nothing Then Exit Sub

        If e.State = CheckState.Checked Then
            'ulozit pushpin
            _VyhladaniePolohaPushPin.PushPin = PushPinNakreslit(_VyhladaniePolohaPushPin.Poloha, Me.ZobrazitPlanovanieTrasy, ePushPinFarba.Standard)
        Else
            'odstranit pushpin
            PushPinVymazat(_VyhladaniePolohaPushPin.PushPin)
        End If

        If lstVyhladat.Items.GetCheckedValues.Count = 1 Then
            MapaFitZoom(13, False)
        Else
            MapaFitZoom(0, False)
        End If

        MapaRefresh()
    End Sub

    ''' <summary>
    ''' Opens the stop dialog for the focused point, preloaded with its times, stop length, address,
    ''' note and manual flag.
    ''' </summary>
    Private Sub GridViewPrechodoveBody_DoubleClick(sender As Object, e As EventArgs) Handles GridViewPrechodoveBody.DoubleClick
        Dim _PrechodovyBod = TryCast(GridViewPrechodoveBody.GetRow(GridViewPrechodoveBody.FocusedRowHandle), PushPinInformation)

        If _PrechodovyBod Is Nothing Then Exit Sub

        If Me.TypOkna Is Nothing Then
            Me.TypOkna = GetType(PanelMapaBingZastavka)
        End If

        Me.PridanieZastavky = TryCast(Activator.CreateInstance(Me.TypOkna, _PrechodovyBod.CasPrichod, _PrechodovyBod.CasOdchod, _PrechodovyBod.Zastavka, _PrechodovyBod.Adresa, _PrechodovyBod.Poznamka, _PrechodovyBod.ZadanyManualne, Me.oAplikaciaData), PanelMapaBingZastavka)

        Me.PridanieZastavky.ShowDialog()

        If Me.PridanieZastavky.OK Then
            'zmenit
            If Not Me.PridanieZastavky.Adresa Is Nothing AndAlso _PrechodovyBod.Adresa <> Me.PridanieZastavky.Adresa AndAlso _PrechodovyBod.ZadanyManualne Then
                'je iny navrh adresy
                'nechat iba zakladne vlastosti

                'pushpin zrusit
                PushPinVymazat(_PrechodovyBod.PushPin)

                'pouzivatel mohol upravit adresu, preto treba _PrechodovyBod.Adresa aktualizovat
                'musi byt zadana rucne a upravena
                VyhladatGUI(Me.PridanieZastavky.Adresa)
                Me.VypniHladanie = True
            Else
                'rovnaka adresa len zmenene cas a ine vlasnosti
                _PrechodovyBod.CasOdchod = Me.PridanieZastavky.Koniec
                _PrechodovyBod.Zastavka = Me.PridanieZastavky.Zastavka
                _PrechodovyBod.Poznamka = Me.PridanieZastavky.Poznamka
                _PrechodovyBod.Adresa = Me.PridanieZastavky.Adresa
            End If

            'vypocitat cas
            RouteLegyVypocitatCasy()

            PushPinZoznamZmenaProc()
        End If
    End Sub

    Private Sub cmdTrasaVypocitat_Click(sender As Object, e As EventArgs) Handles cmdTrasaVypocitat.Click
        RouteVypocitat()
    End Sub

    Private Sub cmdUp_Click(sender As Object, e As EventArgs) Handles cmdUp.Click
        ListBoxPosunItem(ePosun.Hore)
    End Sub

    Private Sub cmdDown_Click(sender As Object, e As EventArgs) Handles cmdDown.Click
        ListBoxPosunItem(ePosun.Dole)
    End Sub

    ''' <summary>
    ''' Turns the focused grid row's pushpin back into a plain pushpin; it stays on the map.
    ''' </summary>
    Private Sub cmdTrasaVymazat_Click(sender As Object, e As EventArgs) Handles cmdTrasaVymazat.Click
        Dim bod As MapaBingBase.PrechodovyBod = CType(GridViewPrechodoveBody.GetRow(GridViewPrechodoveBody.FocusedRowHandle), MapaBingBase.PrechodovyBod)
        If bod?.PushPin Is Nothing Then Return
        PushPinVymazatBodPrechodu(bod.PushPin)
    End Sub

    ''' <summary>
    ''' Selection needs exactly one pushpin on the map; none or several only show a warning.
    ''' </summary>
    Private Sub BarButtonItemVybrat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVybrat.ItemClick
        If Not Vyber Then Return
        Dim pocet As Integer = PushPinZoznamVsetky.Count
        If pocet = 0 Then
            Info.Vystraha(My.Resources.Nie_je_vybraný_žiadny_bod_na_m)
        ElseIf pocet > 1 Then
            Info.Vystraha(My.Resources.Na_mape_musí_byť_vybraný_iba_j)
        Else
            RaiseEvent VybratPushPin(PushPinZoznamVsetky(0))
        End If
    End Sub

    Private Sub BarCheckItemZobrazitPlanovanie_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemZobrazitPlanovanie.CheckedChanged
        ListBoxZobraz(BarCheckItemZobrazitPlanovanie.Checked)
    End Sub

    ''' <summary>
    ''' Clears all waypoint numbers and the route, then resets the totals.
    ''' </summary>
    Private Sub BarButtonItemVynulovatPoradie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVynulovatPoradie.ItemClick
        PushPinVymazatBodPrechoduVsetky()
        TrasaTextVycisti()
    End Sub

    Private Sub BarButtonItemMapaVycistit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemMapaVycistit.ItemClick
        MapaVymazatVsetko()
    End Sub

    Private Sub BarCheckItemCesty_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemCesty.CheckedChanged
        ZmenTypMapy()
    End Sub

    Private Sub BarCheckItemSatelitne_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemSatelitne.CheckedChanged
        ZmenTypMapy()
    End Sub

    Private Sub BarCheckItemKombinovane_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemKombinovane.CheckedChanged
        ZmenTypMapy()
    End Sub

    Private Sub BarCheckItemRychlost_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemRychlost.CheckedChanged
        ZmenOptimalizaciu()
    End Sub

    Private Sub BarCheckItemVzdialenost_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemVzdialenost.CheckedChanged
        ZmenOptimalizaciu()
    End Sub

    Private Sub BarCheckItemVozidlom_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemVozidlom.CheckedChanged
        ZmenOptimalizaciu()
    End Sub

    Private Sub BarCheckItemPeso_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemPeso.CheckedChanged
        ZmenOptimalizaciu()
    End Sub

    ''' <summary>
    ''' An empty file name is treated as a cancelled save; export errors show a message and are
    ''' otherwise swallowed.
    ''' </summary>
    Private Sub BarButtonItemExport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExport.ItemClick
        Dim subor As String = SpolFun.GetFileName("export.jpg", "jpg", My.Resources.Obrázky_jpg_jpg, "")
        If String.IsNullOrEmpty(subor) Then
            Info.Vystraha(My.Resources.Uloženie_bolo_zrušené)
        Else
            Try
                Mapa.ExportToImage(subor, ImageFormat.Jpeg)
            Catch ex As Exception
                Info.Zakaz(My.Resources.Obrázok_nie_je_možné_uložiť)
            End Try
        End If
    End Sub

    Private Sub BarButtonItemTlac_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTlac.ItemClick
        ' Zoom size mode scales the map to the printed page before the preview opens.
        Mapa.PrintOptions.SizeMode = MapPrintSizeMode.Zoom
        Mapa.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Toggles the clicked pushpin's waypoint state; marking one also turns on the planning panel
    ''' so the new waypoint is visible.
    ''' </summary>
    Private Sub BarButtonItemBodOznacit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBodOznacit.ItemClick
        If PopupPushPin Is Nothing Then Return
        If String.IsNullOrEmpty(PopupPushPin.Text) Then
            PushPinNastavitBodPrechodu(PopupPushPin)
            ZobrazitPlanovanieTrasy = True
        Else
            PushPinVymazatBodPrechodu(PopupPushPin)
        End If
    End Sub

    Private Sub BarButtonItemBodVymazat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBodVymazat.ItemClick
        If PopupPushPin Is Nothing Then Return
        PushPinVymazat(PopupPushPin)
    End Sub

    Private Sub BarButtonItemTrasaVymazat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTrasaVymazat.ItemClick
        If PopupRoute Is Nothing Then Return
        RouteVymazat(PopupRoute)
    End Sub

    ''' <summary>
    ''' Opens an empty stop dialog with the current time in both time fields and the manual flag
    ''' set; on OK the address is searched and VypniHladanie marks the result for VyhladanyBod.
    ''' </summary>
    Private Sub BarButtonItemPridatZastavku_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPridatZastavku.ItemClick
        If TypOkna Is Nothing Then TypOkna = GetType(PanelMapaBingZastavka)
        If Not (TypOkna IsNot Nothing AndAlso oAplikaciaData IsNot Nothing) OrElse ParentForm Is Nothing Then Return
        PridanieZastavky = DirectCast(Activator.CreateInstance(TypOkna, New Object() {Now, Now, Nothing, Nothing, Nothing, True, oAplikaciaData}), PanelMapaBingZastavka)
        PridanieZastavky.ShowDialog()
        If Not PridanieZastavky.OK OrElse PridanieZastavky.Adresa Is Nothing Then Return
        VyhladatGUI(PridanieZastavky.Adresa)
        VypniHladanie = True
    End Sub

    ''' <summary>
    ''' Runs after every search. When a stop dialog asked for it, the dialog values go onto the
    ''' reported point; then times are re-chained, the grid rebuilt, and all pushpins renumbered in
    ''' storage order, which starts a route calculation.
    ''' </summary>
    Private Sub VyhladanyBod(Item As MapaBingBase.PrechodovyBod) Handles Me.Vyhladane
        If VypniHladanie AndAlso PridanieZastavky IsNot Nothing Then
            ButtonEditVyhladat.EditValue = String.Empty
            lstVyhladat.Visible = False
            VypniHladanie = False
            If Item IsNot Nothing Then
                Item.ZadanyManualne = True
                Item.CasOdchod = PridanieZastavky.Koniec
                Item.Zastavka = PridanieZastavky.Zastavka
                Item.Poznamka = PridanieZastavky.Poznamka
                Item.Adresa = PridanieZastavky.Adresa
                Item.ZadanyManualne = True
            End If
        End If
        RouteLegyVypocitatCasy()
        PushPinZoznamZmenaProc()
        PushPinNastavitBodPrechoduVsetky()
    End Sub
#End Region

End Class
