' Manages the pushpins and drawn routes on a DevExpress map control, and reacts to the results of
' the geocode, search and route providers. Pins live in PushPinStorageGUI and route polylines in
' RouteStorageGUI. A non-empty pin Text marks the pin as a route point and is assigned from the
' PocitadloPushPin counter. When a route result arrives, its legs are attached to the
' PrechodovyBod objects held in each pin's Information, and arrival and departure times are then
' derived from them. Most operations that change pins end by calling PushPinZoznamZmenaProc and,
' where the route points change, RouteVypocitat.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports DevExpress.Map
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraMap
Imports Microsoft.VisualBasic.ApplicationServices
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.MapaBingBase
Imports ObneDor.Fw.Data

Partial Public Class uPanelMapaOSM
    Inherits bXtraUserControl
    Implements IPanelRozlozenia

    ''' <summary>
    ''' Draws every location as a pin and then fits the view. The zoom choice counts all pins in
    ''' PushPinStorageGUI, not only the ones just added, so one pin gets 13 and anything else gets
    ''' 0.
    ''' </summary>
    Public Sub PushPinNakreslitFitZoom(Polohy As List(Of DevExpress.XtraMap.LocationInformation), Optional AjAkoBodPrechodu As Boolean = False, Optional Farba As ePushPinFarba = ePushPinFarba.Standard)
        If Polohy Is Nothing Then Exit Sub

        For Each oPoloha In Polohy
            PushPinNakreslit(oPoloha, AjAkoBodPrechodu, Farba)
        Next

        If PushPinStorageGUI.Items.Count = 1 Then
            MapaFitZoom(13, False)
        Else
            MapaFitZoom(0, False)
        End If
    End Sub

    ''' <summary>
    ''' Wraps a single location in a one-item list so it follows the same draw-and-fit path as the
    ''' list overload.
    ''' </summary>
    Public Sub VlastnyPushPinNakreslitFitZoom(Poloha As LocationInformationSun)
        Dim oPolohy As New List(Of LocationInformationSun)
        oPolohy.Add(Poloha)

        VlastnyPushPinNakreslitFitZoom(oPolohy)
    End Sub

    ''' <summary>
    ''' The location's own Text becomes the pin label. The zoom rule is the same as in
    ''' PushPinNakreslitFitZoom.
    ''' </summary>
    Public Sub VlastnyPushPinNakreslitFitZoom(Polohy As List(Of LocationInformationSun))
        If Polohy Is Nothing Then Exit Sub

        For Each oPoloha In Polohy
            VlastnyPushPinNakreslit(oPoloha, oPoloha.Text, String.Empty)
        Next

        If PushPinStorageGUI.Items.Count = 1 Then
            MapaFitZoom(13, False)
        Else
            MapaFitZoom(0, False)
        End If
    End Sub

    Public Sub PushPinFarba(PushPin As MapPushpin, Farba As ePushPinFarba)
        PushPin.Image = MapaBingBase.VratPushPinObrazok(Farba)
    End Sub

    ''' <summary>
    ''' Only pins listed in ZoznamPrechodoveBody are touched. The matching pin gets the requested
    ''' colour and every other listed pin is reset to Standard, so at most one listed pin stays
    ''' highlighted.
    ''' </summary>
    Public Sub PushPinZvyrazniNaTrase(PushPin As MapPushpin, Farba As ePushPinFarba)
        For Each oPrechodovyBod In ZoznamPrechodoveBody
            If Not oPrechodovyBod.PushPin Is Nothing Then
                If oPrechodovyBod.PushPin.Equals(PushPin) Then
                    PushPinFarba(PushPin, Farba)
                Else
                    PushPinFarba(oPrechodovyBod.PushPin, ePushPinFarba.Standard)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' After removing the pin, the list is refreshed and the route is recomputed, so the route
    ''' follows the remaining pins.
    ''' </summary>
    Public Sub PushPinVymazat(PushPin As MapPushpin)
        If PushPin Is Nothing Then Exit Sub

        PushPinStorageGUI.Items.Remove(PushPin)

        PushPinZoznamZmenaProc()

        RouteVypocitat()
    End Sub

    Public Sub PushPinNastavitBodPrechodu(PushPin As MapPushpin)
        ' A non-empty Text is what the right-click menu uses to decide whether a pin is already a
        ' route point.
        PushPin.Text = PocitadloPushPin.ToString()

        PushPinZoznamZmenaProc()

        'vypocitat automaticky aj route
        RouteVypocitat()
    End Sub

    Public Sub PushPinVymazatBodPrechodu(PushPin As MapPushpin)
        PushPin.Text = String.Empty

        PushPinZoznamZmenaProc()

        'vypocitat automaticky aj route
        RouteVypocitat()
    End Sub

    Public Sub PushPinVymazatVsetky()
        PushPinStorageGUI.Items.Clear()

        MapaRefresh()

        PushPinZoznamZmenaProc()
    End Sub

    Public Sub PushPinNastavitBodPrechoduVsetky()
        ' The backing counter is reset first, so each pin gets its text from PocitadloPushPin
        ' starting from a fresh count in storage order.
        _PocitadloPushPin = 0

        For Each oItem In PushPinStorageGUI.Items
            Dim _PushPin As MapPushpin = TryCast(oItem, MapPushpin)
            If Not _PushPin Is Nothing Then
                _PushPin.Text = PocitadloPushPin.ToString()
            End If
        Next

        PushPinZoznamZmenaProc()

        'vypocitat automaticky aj route
        RouteVypocitat()
    End Sub

    Public Sub PushPinVymazatBodPrechoduVsetky()
        ' Legs and times are cleared first, while PushPinZoznam still holds the current pins.
        ' After that every pin text is emptied, the counter is reset and the drawn routes are
        ' removed.
        RouteLegyVymazat()

        For Each oItem In PushPinStorageGUI.Items
            Dim _PushPin As MapPushpin = TryCast(oItem, MapPushpin)
            If Not _PushPin Is Nothing Then
                _PushPin.Text = String.Empty
            End If
        Next

        _PocitadloPushPin = 0

        RouteVymazatVsetky()

        PushPinZoznamZmenaProc()
        RouteVypocitat()
    End Sub

    ''' <summary>
    ''' With fewer than two waypoints, the drawn route, route text and legs are cleared, waiting
    ''' ends and VypocitatRouteHotovo is raised with Nothing. With two or more, the route buttons
    ''' are disabled, and waiting is ended by RouteProvider_RouteCalculated.
    ''' </summary>
    Public Sub RouteVypocitat()
        Dim oPushPinList As New List(Of RouteWaypoint)

        RaiseEvent VypocitatRouteZaciatok()

        Cakaj(True)

        For Each oPushPin In PushPinZoznam
            ' Each waypoint takes its caption from the pin's ToolTipPattern, and the pin Location
            ' must be a GeoPoint for the DirectCast to succeed.
            oPushPinList.Add(New RouteWaypoint(oPushPin.ToolTipPattern, DirectCast(oPushPin.Location, GeoPoint)))
        Next

        If oPushPinList.Count > 1 Then
            cmdTrasaVypocitat.Enabled = False
            cmdUp.Enabled = False
            cmdDown.Enabled = False
            cmdTrasaVymazat.Enabled = False
        Else
            RouteVymazatVsetky()
            TrasaTextVycisti()
            RouteLegyVymazat()

            Cakaj(False)
            RaiseEvent VypocitatRouteHotovo(Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Draws the locations as plain Standard pins and then numbers every pin in storage, which also
    ''' triggers route calculation.
    ''' </summary>
    Public Sub RouteVypocitatNakreslit(Polohy As List(Of DevExpress.XtraMap.LocationInformation))
        If Polohy Is Nothing Then Exit Sub

        For Each oPoloha In Polohy
            PushPinNakreslit(oPoloha, False, ePushPinFarba.Standard)
        Next

        PushPinNastavitBodPrechoduVsetky()
    End Sub

    Public Sub RouteVypocitatNakreslit(PushPins As List(Of MapPushpin))
        If PushPins Is Nothing Then Exit Sub

        If Not PushPins Is Nothing Then
            For Each oPushPin In PushPins
                PushPinStorageGUI.Items.Add(oPushPin)
            Next
        End If

        PushPinNastavitBodPrechoduVsetky()
    End Sub

    ''' <summary>
    ''' Expects a non-null point list. The route is drawn as one blue polyline 5 units wide, and the
    ''' selected width matches so selection does not change its look.
    ''' </summary>
    Public Sub RouteNakreslit(GeoPoints As List(Of GeoPoint))
        Dim RoutePolyline As New MapPolyline()

        RoutePolyline.StrokeWidth = 5
        RoutePolyline.SelectedStrokeWidth = 5
        RoutePolyline.Stroke = System.Drawing.Color.DodgerBlue

        For Each oGeoPoint In GeoPoints
            RoutePolyline.Points.Add(oGeoPoint)
        Next

        RouteStorageGUI.Items.Add(RoutePolyline)

        MapaFitZoom(0, False)
    End Sub

    ''' <summary>
    ''' The route text is cleared together with the polyline, so it never describes a route that is
    ''' no longer drawn.
    ''' </summary>
    Public Sub RouteVymazat(Route As MapPolyline)
        RouteStorageGUI.Items.Remove(Route)

        'vymazat stary text s trasou
        TrasaTextVycisti()
    End Sub

    ''' <summary>
    ''' Needs exactly one leg fewer than there are pins. The index starts at -2 and is raised before
    ''' each test, so the first pin gets -1 and no leg. Example with 3 pins and 2 legs: the pins get
    ''' no leg, Legs(0) and Legs(1). On a count mismatch it returns False and assigns nothing.
    ''' </summary>
    Private Function RouteLegyPriradit(Legs As List(Of BingRouteLeg)) As Boolean
        Const FIRST_LEG_INDEX = -2
        Dim oPrechodovyBod As PrechodovyBod = Nothing
        Dim LegIndex = FIRST_LEG_INDEX

        If Legs.Count + 1 <> PushPinZoznam.Count Then
            SpolFun.DebugPrint($"RouteLegyPriradit(): Legs.Count = {Legs.Count}, Me.PushPinZoznam.Count = {PushPinZoznam.Count}")
            Return False
        End If

        For Each oPushPin In PushPinZoznam
            oPrechodovyBod = TryCast(oPushPin.Information, PrechodovyBod)

            ' The index advances for every pin, including pins whose Information is not a
            ' PrechodovyBod, so legs stay aligned with pin positions.
            LegIndex += 1

            If Not oPrechodovyBod Is Nothing And LegIndex >= 0 Then
                oPrechodovyBod.Leg = Legs(LegIndex)
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Walks the pins in order and builds the times. The first point has no arrival, departs at
    ''' TrasaDatumCasZaciatok and has distance 0. Each later point arrives at the previous departure
    ''' plus its leg time, departs after Zastavka extra minutes, and adds its leg distance. Example:
    ''' start 8:00, a 30-minute leg and Zastavka 10 give arrival 8:30 and departure 8:40.
    ''' </summary>
    Private Sub RouteLegyVypocitatCasy()
        Dim curPrechodoveBod As PrechodovyBod = Nothing
        Dim oPredosly As PrechodovyBod = Nothing
        Dim chybaNeprirad As Boolean = False

        For Each oPushPin In PushPinZoznam
            curPrechodoveBod = TryCast(oPushPin.Information, PrechodovyBod)

            If Not curPrechodoveBod Is Nothing Then
                curPrechodoveBod.CasTrasaZaciatok = Me.TrasaDatumCasZaciatok

                If oPredosly Is Nothing Then
                    curPrechodoveBod.CasPrichod = Nothing
                    curPrechodoveBod.CasOdchod = curPrechodoveBod.CasTrasaZaciatok
                    curPrechodoveBod.Vzdialenost = 0
                Else
                    If Not curPrechodoveBod.Leg Is Nothing Then
                        curPrechodoveBod.CasPrichod = oPredosly.CasOdchod + curPrechodoveBod.Leg.Time
                        curPrechodoveBod.CasOdchod = curPrechodoveBod.CasPrichod.AddMinutes(curPrechodoveBod.Zastavka)
                        curPrechodoveBod.Vzdialenost = oPredosly.Vzdialenost + curPrechodoveBod.Leg.Distance
                    Else
                        chybaNeprirad = True
                    End If
                End If

                oPredosly = curPrechodoveBod
            End If
        Next

        ' The last point is the end of the route, so its departure is cleared.
        If Not oPredosly Is Nothing Then
            oPredosly.CasOdchod = Nothing
        End If

        ' If any later point had no leg, the partial times are not kept and all legs and times are
        ' cleared.
        If chybaNeprirad Then
            SpolFun.DebugPrint(My.Resources.RouteLegyVypocitatCasy_chyba)
            RouteLegyVymazat()
        End If
    End Sub

    Private Sub RouteLegyVymazat()
        Dim oPrechodovyBod As PrechodovyBod = Nothing

        For Each oPushPin In PushPinZoznam
            oPrechodovyBod = TryCast(oPushPin.Information, PrechodovyBod)

            If Not oPrechodovyBod Is Nothing Then
                oPrechodovyBod.Leg = Nothing
                oPrechodovyBod.CasPrichod = Nothing
                oPrechodovyBod.CasOdchod = Nothing
                oPrechodovyBod.Vzdialenost = 0
            End If
        Next
    End Sub

    Public Sub RouteVymazatVsetky()
        RouteStorageGUI.Items.Clear()
        MapaRefresh()
    End Sub

    ''' <summary>
    ''' Resets the counter, both storages, the search text and the route text, so the next pin
    ''' starts a fresh numbering.
    ''' </summary>
    Public Sub MapaVymazatVsetko()
        Me._PocitadloPushPin = 0
        PushPinStorageGUI.Items.Clear()
        RouteStorageGUI.Items.Clear()

        ButtonEditVyhladat.EditValue = String.Empty

        TrasaTextVycisti()

        MapaRefresh()

        PushPinZoznamZmenaProc()
    End Sub

    Public Sub Vyhladat(Adresa As String)
        VyhladatCore(Adresa, False)
    End Sub

    ''' <summary>
    ''' Waiting is switched on here and switched off in the provider result handlers. Setting
    ''' EditValue also fires EditValueChanged, which hides lstVyhladat.
    ''' </summary>
    Public Sub VyhladatGUI(Adresa As String)
        Cakaj(True)
        ButtonEditVyhladat.EditValue = Adresa

        Vyhladat(Adresa)
    End Sub

    Public Sub VyhladatRoute(AdresaOd As String, AdresaKam As String)
        Dim _ZoznamPrechodoveBody As New List(Of PrechodovyBod)

        Dim model As New List(Of DevExpress.XtraMap.LocationInformation)

        Cakaj(True)

        RaiseEvent VyhladatRouteZaciatok()

        ' The two addresses are numbered 1 and 2 in start-to-destination order, and NaplnLokality
        ' then resolves their positions.
        _ZoznamPrechodoveBody.Add(New PrechodovyBod With {.Poradie = 1, .Adresa = AdresaOd})
        _ZoznamPrechodoveBody.Add(New PrechodovyBod With {.Poradie = 2, .Adresa = AdresaKam})

        _ZoznamPrechodoveBody = NaplnLokality(_ZoznamPrechodoveBody)

        ' These exits sit after the lookup and after VyhladatRouteZaciatok has been raised, so no
        ' Hotovo event follows them.
        If Me.ParentForm Is Nothing Then Exit Sub

        If Not Me.Visible Then Exit Sub

        For Each oPrechodovyBod In _ZoznamPrechodoveBody
            If Not oPrechodovyBod.Poloha Is Nothing Then
                model.Add(oPrechodovyBod.Poloha)
            End If
        Next

        ' Only addresses that got a position count. At least two are needed to draw them as route
        ' points and compute a route; otherwise listeners receive Nothing.
        If model.Count > 1 Then
            For Each oPoloha In model
                PushPinNakreslit(oPoloha, True, ePushPinFarba.Standard)
            Next

            RouteVypocitat()
            Cakaj(False)

            RaiseEvent VyhladatRouteHotovo(model)
        Else
            Cakaj(False)

            RaiseEvent VyhladatRouteHotovo(Nothing)
        End If
    End Sub

    ''' <summary>
    ''' UserState carries the pin when the request came from a pin. Without a pin, the first result
    ''' becomes a new pin and KlikNaSuradnice is raised.
    ''' </summary>
    Private Sub GeocodeProvider_LocationInformationReceived(sender As Object, e As LocationInformationReceivedEventArgs) Handles GeocodeProvider.LocationInformationReceived
        Dim oPoloha As LocationInformation
        Dim _PushPin = TryCast(e.UserState, MapPushpin)

        If Me.ParentForm Is Nothing Then Exit Sub

        If Not Me.Visible Then Exit Sub

        ' In read-only mode this exits before Cakaj(False), so waiting stays as it was.
        If Me.ReadOnly Or Me.ReadOnlyPushPins Then Exit Sub

        Cakaj(False)

        If e.Cancelled Then Exit Sub

        ' When the geocoder finds nothing, a pin is returned to its stored position through
        ' PushPinObnovitPolohu instead of keeping the dropped spot.
        If e.Result.Locations.Length = 0 Then
            If Not _PushPin Is Nothing Then
                PushPinObnovitPolohu(_PushPin)
            End If

            Exit Sub
        End If

        oPoloha = e.Result.Locations(0)

        If Not _PushPin Is Nothing Then
            PushPinAktualizovat(_PushPin, oPoloha)
        Else
            PushPinNakreslit(oPoloha, Me.ZobrazitPlanovanieTrasy, ePushPinFarba.Standard)

            RaiseEvent KlikNaSuradnice(oPoloha)
        End If
    End Sub

    ''' <summary>
    ''' Only the first route result is used. The old polylines are removed before anything is drawn.
    ''' If the legs do not match the pins, nothing is drawn and the legs are cleared, but listeners
    ''' still receive the result.
    ''' </summary>
    Private Sub RouteProvider_RouteCalculated(sender As Object, e As BingRouteCalculatedEventArgs)
        Dim _BingRouteResult As BingRouteResult

        If Me.ParentForm Is Nothing Then Exit Sub

        If Not Me.Visible Then Exit Sub

        RouteVymazatVsetky()

        If e.CalculationResult.RouteResults.Count = 0 Then
            _BingRouteResult = Nothing
        Else
            _BingRouteResult = e.CalculationResult.RouteResults(0)

            If RouteLegyPriradit(_BingRouteResult.Legs) Then
                RouteNakreslit(_BingRouteResult.RoutePath)

                RouteLegyVypocitatCasy()

                TrasaTextNastav(_BingRouteResult)
            Else
                RouteLegyVymazat()
            End If

            PushPinZoznamZmenaProc()
        End If

        Cakaj(False)

        RaiseEvent VypocitatRouteHotovo(_BingRouteResult)
    End Sub

    Private Sub SearchProvider_SearchCompleted(sender As Object, e As BingSearchCompletedEventArgs) Handles SearchProvider.SearchCompleted
        Dim model As New List(Of LocationInformation)

        If Me.ParentForm Is Nothing Then Exit Sub

        If Not Me.Visible Then Exit Sub

        If e.Cancelled Then Exit Sub

        If Not e.RequestResult.SearchResults Is Nothing AndAlso e.RequestResult.SearchResults.Count > 0 Then
            For Each oSearchResult In e.RequestResult.SearchResults
                model.Add(oSearchResult)
            Next
        End If

        If model.Count > 0 Then
            VyhladatZoznamNaplnit(model)
        Else
            model = Nothing
        End If

        Cakaj(False)

        RaiseEvent VyhladatHotovo(model)

        If PushPinZoznam.Count > 0 Then
            ' Passes the last pin's PrechodovyBod, which is Nothing when its Information is of
            ' another type.
            RaiseEvent Vyhladane(TryCast(PushPinZoznam(PushPinZoznam.Count - 1).Information, PrechodovyBod))
        End If
    End Sub

    Private Sub Mapa_MapItemClick(sender As Object, e As MapItemClickEventArgs) Handles Mapa.MapItemClick
        Dim oMapPushPin = TryCast(e.Item, MapPushpin)
        Dim oMapPointer = TryCast(e.Item, MapPointer)
        Dim oMapPolyline = TryCast(e.Item, MapPolyline)

        If oMapPushPin Is Nothing AndAlso oMapPointer Is Nothing AndAlso oMapPolyline Is Nothing Then Exit Sub

        ' Left click only raises events. Right click opens the pin or route context menu for
        ' editable maps, and marks the event handled.
        Select Case e.MouseArgs.Button
            Case Windows.Forms.MouseButtons.Left
                If Not oMapPushPin Is Nothing Then
                    RaiseEvent KlikNaPushPin(oMapPushPin)
                End If

                If Not oMapPointer Is Nothing Then
                    RaiseEvent KlikNaPushPin(oMapPointer)
                End If

                If Not oMapPolyline Is Nothing Then
                    RaiseEvent KlikNaRoute(oMapPolyline)
                End If

            Case Windows.Forms.MouseButtons.Right
                If Me.ReadOnly OrElse Me.ReadOnlyPushPins Then Exit Sub

                ' The popup targets are cleared first, so a menu never acts on an item from an
                ' earlier click.
                Me.PopupPushPin = Nothing
                Me.PopupRoute = Nothing

                If Not oMapPushPin Is Nothing Then
                    ' The caption offers marking as a route point when the pin Text is empty, and
                    ' unmarking otherwise.
                    If String.IsNullOrEmpty(oMapPushPin.Text) Then
                        BarButtonItemBodOznacit.Caption = My.Resources.Označiť_ako_bod_trasy
                    Else
                        BarButtonItemBodOznacit.Caption = My.Resources.Odznačiť_bod_trasy
                    End If

                    Me.PopupPushPin = oMapPushPin
                    Me.PopupMenuPushPin.ShowPopup(Control.MousePosition)
                End If

                If Not oMapPolyline Is Nothing Then
                    Me.PopupRoute = oMapPolyline
                    Me.PopupMenuRoute.ShowPopup(Control.MousePosition)
                End If

                e.Handled = True
        End Select
    End Sub

    Private Sub Mapa_MapItemDoubleClick(sender As Object, e As MapItemClickEventArgs) Handles Mapa.MapItemDoubleClick
        Dim oMapPushPin = TryCast(e.Item, MapPushpin)
        Dim oMapPointer = TryCast(e.Item, MapPointer)
        Dim oMapPolyline = TryCast(e.Item, MapPolyline)

        If oMapPushPin Is Nothing AndAlso oMapPointer Is Nothing AndAlso oMapPolyline Is Nothing Then Exit Sub

        Select Case e.MouseArgs.Button
            Case Windows.Forms.MouseButtons.Left
                If Not oMapPointer Is Nothing Then
                    RaiseEvent DoubleKlikNaPushPin(oMapPointer)
                End If

            Case Windows.Forms.MouseButtons.Right
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Keyboard focus is moved to the search box whenever the map itself receives it.
    ''' </summary>
    Private Sub Mapa_GotFocus(sender As Object, e As EventArgs) Handles Mapa.GotFocus
        ButtonEditVyhladat.Focus()
    End Sub

    Private Sub Mapa_MouseDown(sender As Object, e As MouseEventArgs) Handles Mapa.MouseDown
        Dim _PushPin As MapPushpin = Nothing
        Dim _MapHitInfo As MapHitInfo

        If Me.ReadOnly Or Me.ReadOnlyPushPins Then Exit Sub

        ' Detect hits against map items
        _MapHitInfo = Mapa.CalcHitInfo(e.Location)

        ' Only a left press on a pin starts a drag. Map scrolling is turned off so mouse moves
        ' reposition the pin instead of panning the map.
        If _MapHitInfo.InMapPushpin And e.Button = Windows.Forms.MouseButtons.Left Then
            Dim i As Integer
            For i = 0 To _MapHitInfo.HitObjects.Count - 1
                _PushPin = TryCast(_MapHitInfo.HitObjects(i), MapPushpin)

                If Not _PushPin Is Nothing Then
                    Mapa.EnableScrolling = False
                    Me.DraggingPushPin = _PushPin
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub Mapa_MouseUp(sender As Object, e As MouseEventArgs) Handles Mapa.MouseUp
        If Me.ReadOnly Or Me.ReadOnlyPushPins Then Exit Sub

        If Not Me.DraggingPushPin Is Nothing Then
            ' Dropping the pin asks the geocoder for its new position, and the answer arrives in
            ' GeocodeProvider_LocationInformationReceived. Scrolling is then restored and the drag
            ' ends.
            GeocodeProvider.RequestLocationInformation(DirectCast(Me.DraggingPushPin.Location, GeoPoint))

            Mapa.EnableScrolling = True
            Me.DraggingPushPin = Nothing
        End If
    End Sub

    Private Sub Mapa_MouseMove(sender As Object, e As MouseEventArgs) Handles Mapa.MouseMove
        If Me.ReadOnly Or Me.ReadOnlyPushPins Then Exit Sub

        If Not Me.DraggingPushPin Is Nothing Then
            ' The pin follows the cursor by converting the screen point to map coordinates on
            ' every move.
            Me.DraggingPushPin.Location = Mapa.ScreenPointToCoordPoint(e.Location)
        End If
    End Sub

    Private Sub ButtonEditVyhladat_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEditVyhladat.ButtonClick
        ' Button 0 searches when the box holds a value, and button 1 clears the text.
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
        ' Enter runs the same search as button 0.
        If e.KeyChar = vbCr Then
            If DataSpolFun.MaHodnotu(ButtonEditVyhladat.EditValue) Then
                VyhladatGUI(ButtonEditVyhladat.EditValue.ToString())
            End If
        End If
    End Sub

    Private Sub ButtonEditVyhladat_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEditVyhladat.EditValueChanged
        lstVyhladat.Visible = False
    End Sub

    Private Sub lstVyhladat_ItemCheck(sender As Object, e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles lstVyhladat.ItemCheck
        Dim _VyhladaniePolohaPushPin = TryCast(lstVyhladat.Items(e.Index).Tag, VyhladaniePolohaPushPin)

        If _VyhladaniePolohaPushPin Is Nothing Then Exit Sub

        ' Checking draws a pin and stores it in the item's Tag object, so unchecking can remove
        ' that same pin.
        If e.State = CheckState.Checked Then
            'ulozit pushpin
            _VyhladaniePolohaPushPin.PushPin = PushPinNakreslit(_VyhladaniePolohaPushPin.Poloha, Me.ZobrazitPlanovanieTrasy, ePushPinFarba.Standard)
        Else
            'odstranit pushpin
            PushPinVymazat(_VyhladaniePolohaPushPin.PushPin)
        End If

        ' One checked result gets zoom 13 and any other count gets 0.
        If lstVyhladat.Items.GetCheckedValues.Count = 1 Then
            MapaFitZoom(13, False)
        Else
            MapaFitZoom(0, False)
        End If

        MapaRefresh()
    End Sub

    Private Sub GridViewPrechodoveBody_DoubleClick(sender As Object, e As EventArgs) Handles GridViewPrechodoveBody.DoubleClick
        Dim _PrechodovyBod = TryCast(GridViewPrechodoveBody.GetRow(GridViewPrechodoveBody.FocusedRowHandle), PrechodovyBod)

        If _PrechodovyBod Is Nothing Then Exit Sub

        ' Defaults to PanelMapaBingZastavka. Any replacement type needs a constructor that takes
        ' these seven arguments in this order.
        If Me.TypOkna Is Nothing Then
            Me.TypOkna = GetType(PanelMapaBingZastavka)
        End If

        Me.PridanieZastavky = TryCast(Activator.CreateInstance(Me.TypOkna, _PrechodovyBod.CasPrichod, _PrechodovyBod.CasOdchod, _PrechodovyBod.Zastavka, _PrechodovyBod.Adresa, _PrechodovyBod.Poznamka, _PrechodovyBod.ZadanyManualne, Me.oAplikaciaData), PanelMapaBingZastavka)

        Me.PridanieZastavky.ShowDialog()

        ' A changed, non-empty address on a manually entered point replaces the pin with a new
        ' search. Otherwise only departure, stop, note and address are copied back from the
        ' dialog.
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
                ' Set after the new search has been started.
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

            ' Times are recomputed before the list is refreshed, so the changed stop length moves
            ' all later arrivals and departures.
            PushPinZoznamZmenaProc()
        End If
    End Sub

    Private Sub cmdTrasaVypocitat_Click(sender As Object, e As EventArgs) Handles cmdTrasaVypocitat.Click
        RouteVypocitat()
    End Sub

    ''' <summary>
    ''' Up and down reorder the route points through ListBoxPosunItem.
    ''' </summary>
    Private Sub cmdUp_Click(sender As Object, e As EventArgs) Handles cmdUp.Click
        ListBoxPosunItem(ePosun.Hore)
    End Sub

    Private Sub cmdDown_Click(sender As Object, e As EventArgs) Handles cmdDown.Click
        ListBoxPosunItem(ePosun.Dole)
    End Sub

End Class
