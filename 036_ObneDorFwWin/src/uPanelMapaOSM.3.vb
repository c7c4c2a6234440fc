' Implements an interactive map panel built on the DevExpress XtraMap control with an
' OpenStreetMap-style tile background, geocoding and search, pushpins and a waypoint list shown in
' a grid with route totals. InitAsForm (or one of the InitAs wrappers) has to run first, because
' it creates the providers, layers and item storage that every drawing, search and route method
' relies on. Pushpins are added to PushPinStorageGUI, and after each change PushPinZoznamZmenaProc
' rebuilds ZoznamPrechodoveBody from the waypoint objects attached to the pins and re-enables the
' route buttons. TrasaTextNastav and TrasaTextVycisti keep the distance, time and endpoint fields
' that the read-only Trasa properties expose, and the ReadOnly and ReadOnlyPushPins flags switch
' the editing controls.
Imports System.IO
Imports System.Drawing.Imaging
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.Map
Imports DevExpress.Dashboard
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraCharts
Imports DevExpress.XtraMap
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base

Partial Public Class uPanelMapaOSM
    Inherits bXtraUserControl
    Implements IPanelRozlozenia

    ''' <summary>
    ''' Runs when the control is disposed and releases the grid helper only if one was created.
    ''' </summary>
    Private Sub uPanelMapaBing_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If oSunMapaGridHelper Is Nothing Then Exit Sub
        oSunMapaGridHelper.Dispose()
    End Sub

    ''' <summary>
    ''' The search result is not returned here but delivered through SearchProvider's events. Only
    ''' the outer call resets the retry counter to 3 and raises VyhladatZaciatok, so a retry that
    ''' passes RekurzivneVolanie = True keeps counting down and does not signal a new search.
    ''' </summary>
    Private Sub VyhladatCore(Adresa As String, Optional RekurzivneVolanie As Boolean = False)

        If Not RekurzivneVolanie Then
            PocitadloRekurziaSearch = 3
            RaiseEvent VyhladatZaciatok()
        End If

        SearchProvider.Search(Adresa)

    End Sub

    Private Sub NastavSearchProvider(Provider As OsmSearchDataProvider)

        Provider.GenerateLayerItems = False 'IMPORTANT

        ' Limits each search to at most ten candidates, which is how many rows
        ' VyhladatZoznamNaplnit can add to lstVyhladat.
        Provider.ResultsCount = 10

    End Sub

    ''' <summary>
    ''' Shows or hides the bar item that acts as a busy indicator.
    ''' </summary>
    Private Sub Cakaj(Zobrazit As Boolean)

        If Zobrazit Then
            BarStaticItemMoment.Visibility = BarItemVisibility.Always
        Else
            BarStaticItemMoment.Visibility = BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Requires at least one pin in PushPinZoznam, because the start and end addresses are read
    ''' from the first and last pins.
    ''' </summary>
    Private Sub TrasaTextNastav(Cesta As BingRouteResult)
        'Pozn: Cesta ma aj Distance v kilometroch! Viac by som ako display nedaval
        lblTrasaVzdialenost.Text = String.Format(My.Resources.Cesta_vzdialenosť_0_n1_km, Cesta.Distance)
        ' Prints whole hours followed by the minutes remainder, so days fold into hours. For
        ' example, 1 day 2 h 5 min gives TotalHours 26.08, which prints as 26 and 05.
        lblTrasaCas.Text = String.Format(My.Resources.Cesta_trvanie_0_n0_1_00, Math.Floor(Cesta.Time.TotalHours), Cesta.Time.Minutes)

        _trasaVzdialenost = Cesta.Distance
        _trasaTrvanie = Cesta.Time

        Dim Bod As MapaBingBase.PrechodovyBod

        Bod = TryCast(PushPinZoznam(0).Information, MapaBingBase.PrechodovyBod)
        ' Pins that carry no waypoint object leave the previous start or end address in place.
        If Bod IsNot Nothing Then _trasaOdkial = Bod.AdresaPushPin
        Bod = TryCast(PushPinZoznam(PushPinZoznam.Count - 1).Information, MapaBingBase.PrechodovyBod)
        If Bod IsNot Nothing Then _trasaKam = Bod.AdresaPushPin

    End Sub

    ''' <summary>
    ''' Resets the labels and the summary fields behind TrasaVzdialenost, TrasaTrvanie, TrasaOdkial
    ''' and TrasaKam to zero or empty, removes the route legs, then rebuilds the waypoint list so
    ''' the button states match.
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

    Private Sub PushPinZoznamZmenaProc() 'Ako keď sa v zozname zmení poradie

        ' The list is rebuilt from scratch in PushPinZoznam order. Grid row order therefore always
        ' follows pin order, and pins without a waypoint object are left out.
        ZoznamPrechodoveBody.Clear()

        Dim Bod As MapaBingBase.PrechodovyBod

        For Each Za In PushPinZoznam
            Bod = TryCast(Za.Information, MapaBingBase.PrechodovyBod)
            If Bod IsNot Nothing Then ZoznamPrechodoveBody.Add(Bod)
        Next

        GridViewPrechodoveBody.RefreshData()

        ' Calculating and reordering a route needs at least two pins, while deleting needs only
        ' one but is also blocked by ReadOnlyPushPins. With one pin and both flags off, calculate,
        ' up and down are disabled and delete stays enabled.
        cmdTrasaVypocitat.Enabled = PushPinZoznam.Count > 1 And Not [ReadOnly]
        cmdUp.Enabled = PushPinZoznam.Count > 1 And Not [ReadOnly]
        cmdDown.Enabled = PushPinZoznam.Count > 1 And Not [ReadOnly]
        cmdTrasaVymazat.Enabled = PushPinZoznam.Count > 0 And Not [ReadOnly] And Not ReadOnlyPushPins

        RaiseEvent PushPinZoznamZmena()

    End Sub

    Private Sub ListBoxPosunItem(Ako As ePosun)

        ' Reordering needs a neighbour row, so a list of zero or one waypoint is left unchanged.
        If ZoznamPrechodoveBody.Count < 2 Then Exit Sub

        Dim PrveViditelne = GridViewPrechodoveBody.GetVisibleIndex(GridViewPrechodoveBody.FocusedRowHandle)
        Dim DruheViditelne As Integer
        Select Case Ako
            ' The focused row is moved to its visible index so the previous or next visible row
            ' can be found, and that index is then turned back into a row handle.
            Case ePosun.Hore : DruheViditelne = GridViewPrechodoveBody.GetPrevVisibleRow(PrveViditelne)
            Case ePosun.Dole : DruheViditelne = GridViewPrechodoveBody.GetNextVisibleRow(PrveViditelne)
        End Select

        Dim Prvy = CType(GridViewPrechodoveBody.GetRow(GridViewPrechodoveBody.FocusedRowHandle), MapaBingBase.PrechodovyBod)
        Dim DruhyHandle = GridViewPrechodoveBody.GetVisibleRowHandle(DruheViditelne)
        Dim Druhy = CType(GridViewPrechodoveBody.GetRow(DruhyHandle), MapaBingBase.PrechodovyBod)
        ' Exits without changes when either row has no waypoint object, for example when there is
        ' no neighbour in the chosen direction.
        If Prvy Is Nothing Or Druhy Is Nothing Then Exit Sub

        Dim P1 = Prvy.PushPin
        Dim P2 = Druhy.PushPin
        If P1 Is Nothing Or P2 Is Nothing Then Exit Sub

        Dim AdresaSave = P1.Text
        ' Only the two pin labels are swapped. Pin locations and the waypoint objects attached to
        ' them stay where they are.
        P1.Text = P2.Text : P2.Text = AdresaSave 'Iba PushPin text

        GridViewPrechodoveBody.ClearSelection()
        ' Focus and selection move to the neighbour row, so pressing the same button again keeps
        ' moving the same label.
        GridViewPrechodoveBody.FocusedRowHandle = DruhyHandle
        GridViewPrechodoveBody.SelectRow(DruhyHandle)

        PushPinZoznamZmenaProc()
        RouteVypocitat()

        RaiseEvent KlikNaPushPinZmenaPoradia()

    End Sub

    Private Sub ListBoxZobraz(Zobrazit As Boolean)

        ' The map width is computed from the parent form's width, so nothing is changed until the
        ' control is placed on a form.
        If Me.ParentForm Is Nothing Then Exit Sub

        GridPrechodoveBody.Visible = Zobrazit
        cmdTrasaVypocitat.Visible = Zobrazit
        cmdUp.Visible = Zobrazit
        cmdDown.Visible = Zobrazit
        cmdTrasaVymazat.Visible = Zobrazit
        lblTrasaVzdialenost.Visible = Zobrazit
        lblTrasaCas.Visible = Zobrazit
        lblTrasaOptimalizacia.Visible = Zobrazit

        If Zobrazit Then
            ' With the list shown, the map starts to the right of the grid. For example, a form
            ' width of 1000 and a grid width of 250 give a map 724 wide at left 262.
            Me.Mapa.Left = 262
            Me.Mapa.Width = Me.ParentForm.Width - Me.GridPrechodoveBody.Width - 26
            Me.ButtonEditVyhladat.Left = Mapa.Left + Me.constZoom
        Else
            Me.Mapa.Left = 3
            Me.Mapa.Width = Me.ParentForm.Width - 20
            Me.ButtonEditVyhladat.Left = 16
        End If

        ' The search results list is aligned under the search box, whichever layout was chosen.
        Me.lstVyhladat.Left = Me.ButtonEditVyhladat.Left
        Me.lstVyhladat.Width = Me.ButtonEditVyhladat.Width

    End Sub

    Public Function VratLokalitu(Adresa As String, Optional RekurzivneVolanie As Boolean = False) As DevExpress.XtraMap.LocationInformation

        Dim Loc As LocationInformation = Nothing

        ' A separate provider is created per call, so this lookup does not touch SearchProvider or
        ' its result list.
        Dim WebGeo As New DevExpress.XtraMap.OsmSearchDataProvider
        AddHandler WebGeo.SearchCompleted, Sub(s, e)
                                               If TypeOf e.Information Is IEnumerable(Of LocationInformation) Then
                                                   ' When the result is a collection, only its first
                                                   ' location is kept.
                                                   Loc = CType(e.Information, IEnumerable(Of LocationInformation))(0)
                                               Else
                                                   Loc = CType(e.Information, LocationInformation)
                                               End If
                                           End Sub

        If Not RekurzivneVolanie Then
            ' The busy indicator is switched on here and is not switched off in this method.
            Cakaj(True)
            PocitadloRekurziaSearchLambda = 3
            RaiseEvent VyhladatZaciatok()
        End If
        WebGeo.Search(Adresa)

        ' If the handler has not set Loc by the time Search returns, the method calls itself up to
        ' three more times. It counts down the shared PocitadloRekurziaSearchLambda, which only
        ' the outer call resets to 3.
        If Loc Is Nothing And PocitadloRekurziaSearchLambda > 0 Then
            PocitadloRekurziaSearchLambda -= 1
            Loc = VratLokalitu(Adresa, True)
        End If

        VratLokalitu = Loc

    End Function

    Public Function VratLokalitu2(Adresa As String, Optional RekurzivneVolanie As Boolean = False) As DevExpress.XtraMap.LocationInformation

        ' The handler completes the task, and Task.Result blocks the caller until that happens.
        ' Unlike VratLokalitu there is no retry counter, busy indicator or start event.
        Dim All As New TaskCompletionSource(Of LocationInformation)()

        Dim WebGeo As New DevExpress.XtraMap.OsmSearchDataProvider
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


    Private Function NaplnLokality(BodyPrechodov As List(Of MapaBingBase.PrechodovyBod)) As List(Of MapaBingBase.PrechodovyBod)

        Dim Docasne As New List(Of MapaBingBase.PrechodovyBod)
        Dim Vysledok As New List(Of MapaBingBase.PrechodovyBod)

        For Each Prech In BodyPrechodov
            ' Each address is geocoded one after another through VratLokalitu as a fresh outer
            ' call, so the retry counter resets and VyhladatZaciatok is raised once per waypoint.
            Docasne.Add(New MapaBingBase.PrechodovyBod With {.Poradie = Prech.Poradie, .Adresa = Prech.Adresa, .Poloha = VratLokalitu(Prech.Adresa, False)})
        Next

        ' The copies are returned sorted by Poradie. LINQ ordering is stable, so waypoints with
        ' the same Poradie keep their input order.
        For Each r In From za In Docasne Order By za.Poradie
            Vysledok.Add(r)
        Next

        Return Vysledok

    End Function

    Private Sub ZmenTypMapy()

        ' The checks run in sequence, so if more than one item is checked, the last checked one in
        ' this order wins.
        If BarCheckItemCesty.Checked Then MapaTyp = eTypMapa.Normal
        If BarCheckItemSatelitne.Checked Then MapaTyp = eTypMapa.Satelit
        If BarCheckItemKombinovane.Checked Then MapaTyp = eTypMapa.SatelitKombinovane

    End Sub

    Private Sub ZmenOptimalizaciu()

        ' Route recalculation is skipped until InitAsForm has created the route storage and
        ' layers.
        If InitUzBol Then RouteVypocitat()

    End Sub

    Private Sub VyhladatZoznamNaplnit(Polohy As List(Of LocationInformation))

        lstVyhladat.Items.Clear()
        ' An empty or null result clears the list and leaves it in its current visibility.
        If Polohy Is Nothing Then Exit Sub
        If Polohy.Count = 0 Then Exit Sub

        Dim Polozka As CheckedListBoxItem
        Dim VyhladaniePolohaPushPin As VyhladaniePolohaPushPin

        For Each LokVyhladania In Polohy
            ' Each row shows the location's display name, and its Tag carries the location with no
            ' pushpin assigned yet.
            VyhladaniePolohaPushPin = New VyhladaniePolohaPushPin With {.Poloha = LokVyhladania, .PushPin = Nothing}
            Polozka = New CheckedListBoxItem() With {.Value = LokVyhladania.DisplayName, .Tag = VyhladaniePolohaPushPin}
            lstVyhladat.Items.Add(Polozka)
        Next

        ' The first result is checked in advance and the list is shown.
        lstVyhladat.Items(0).CheckState = CheckState.Checked
        lstVyhladat.Visible = True

    End Sub

#Region "INIT MAPA"

    Public Sub InitAsForm()

        ' InitAsForm runs only once, so later calls, including those from the InitAs wrappers,
        ' skip this setup.
        If InitUzBol Then Exit Sub

        'GEOCODE
        GeocodeProvider = New OsmGeocodeDataProvider()
        GeocodeProvider.GenerateLayerItems = False 'Lebo: Another ItemStorage is already associated with MapDataAdapter
        GeocodeLayer = New InformationLayer With {.Name = "LayerGeocode"}
        GeocodeLayer.DataProvider = GeocodeProvider

        'SEARCH
        SearchProvider = New OsmSearchDataProvider()
        ' Turning off layer item generation lets search results arrive only through the provider's
        ' events, and the search layer draws nothing by itself.
        NastavSearchProvider(SearchProvider)
        SearchLayer = New InformationLayer With {.Name = "LayerSearch"}
        SearchLayer.DataProvider = SearchProvider

        'PUSHPIN - volne nakreslene v Mape
        PushPinStorageGUI = New MapItemStorage
        PushPinLayerGUI = New VectorItemsLayer With {.Name = "LayerPushGUI"}
        PushPinLayerGUI.Data = PushPinStorageGUI

        'ROUTE - volne nakreslene v Mape
        RouteStorageGUI = New MapItemStorage
        RouteLayerGUI = New VectorItemsLayer With {.Name = "LayerRouteGUI"}
        RouteLayerGUI.Data = RouteStorageGUI

        'PODKLAD
        Dim MapBackground As New OpenStreetMapDataProvider With {
           .TileUriTemplate = "https://cartodb-basemaps-{0}.global.ssl.fastly.net/light_all/{1}/{2}/{3}.png"
        }
        MapaPodkladLayer.DataProvider = MapBackground

        'MAPA PARAMETRE
        MapaTyp = eTypMapa.Normal
        Mapa.NavigationPanelOptions.Height = 50
        Mapa.NavigationPanelOptions.ShowScrollButtons = False
        Mapa.NavigationPanelOptions.ShowMilesScale = False
        Mapa.NavigationPanelOptions.ShowCoordinates = True

        ' The geocode, search and GUI pushpin layers are stacked above the background layer in
        ' this order.
        Mapa.Layers.Add(GeocodeLayer)
        Mapa.Layers.Add(SearchLayer)
        Mapa.Layers.Add(PushPinLayerGUI)

        ' The grid binds to this list instance. PushPinZoznamZmenaProc refills it in place and
        ' calls RefreshData instead of assigning a new list.
        ZoznamPrechodoveBody = New List(Of MapaBingBase.PrechodovyBod)
        GridPrechodoveBody.DataSource = ZoznamPrechodoveBody

        If TypOkna Is Nothing Then
            ' The add-stop button is offered only when TypOkna has been assigned.
            BarButtonItemPridatZastavku.Visibility = BarItemVisibility.Never
        Else
            BarButtonItemPridatZastavku.Visibility = BarItemVisibility.Always
        End If

        Dim lbl As New Label
        lbl.Text = "© OpenStreetMap contributors"
        lbl.BackColor = Color.FromArgb(200, System.Drawing.Color.White)
        lbl.AutoSize = True
        ' The attribution label is positioned once from the map height at this moment and brought
        ' to front so it draws over the map.
        lbl.Location = New Point(5, Mapa.Height - 35)
        Controls.Add(lbl)
        lbl.BringToFront()

        InitUzBol = True

    End Sub

    Public Sub InitAsPanel()

        InitAsForm()
        ' Read-only is applied after initialization, because InitAsForm does not change it.
        [ReadOnly] = True

    End Sub

    Public Sub InitAsPreview()

        ' This property is set before InitAsForm. If the control was already initialized,
        ' InitAsForm returns early and only the lines after it take effect.
        ZobrazitPlanovanieTrasy = False
        InitAsForm()
        [ReadOnly] = True
        BarCheckItemZobrazitPlanovanie.Enabled = False
        ButtonEditVyhladat.Visible = False

    End Sub

    Public Sub InitAsVyber()

        ZobrazitPlanovanieTrasy = False
        InitAsForm()
        ' Selection mode is exposed through Vyber, shows the select button and hides the route
        ' planning and reordering tools.
        _vyber = True
        BarButtonItemVybrat.Visibility = BarItemVisibility.Always
        BarCheckItemZobrazitPlanovanie.Visibility = BarItemVisibility.Never
        BarButtonItemVynulovatPoradie.Visibility = BarItemVisibility.Never
        BarSubItemNastaveniaTrasa.Enabled = False
        BarSubItemNastaveniaDoprava.Enabled = False

    End Sub

#End Region

#Region "PUSHPIN"

    Public Sub MapaFitZoom(Optional ZoomLevel As Double = 0, Optional Vynutit As Boolean = False)
        ' Vynutit overrides the VypnutyZoomFitRefresh suppression flag. A zoom level is only
        ' applied when it is greater than zero, and 0.4 is passed as the padding factor for
        ' fitting all layer items.
        If VypnutyZoomFitRefresh And Not Vynutit Then Exit Sub
        If ZoomLevel > 0 Then Mapa.ZoomLevel = ZoomLevel
        Mapa.ZoomToFitLayerItems(0.4)
    End Sub

    Public Sub MapaRefresh()
        If VypnutyZoomFitRefresh Then Exit Sub
        Mapa.Refresh()
    End Sub

    Public Function VratMapaObrazok() As MemoryStream

        Dim Result As New MemoryStream
        Try
            Mapa.ExportToImage(Result, ImageFormat.Jpeg)
        Catch ex As Exception
            ' Any export failure returns Nothing instead of a stream, so callers must check the
            ' result.
            Result = Nothing
        End Try

        VratMapaObrazok = Result

    End Function

    Public Function VlastnyPushPinNakreslit(Poloha As LocationInformation, Text As String, Tooltip As String) As MapCustomElement

        VlastnyPushPinNakreslit = Nothing
        ' When there is no location, nothing is drawn and Nothing is returned, which applies to
        ' every drawing overload below.
        If Poloha Is Nothing Then Exit Function

        VlastnyPushPinNakreslit = MapaBingBase.VratVlastnyPushPin(Poloha, Text, Tooltip)

        ' Custom elements go into the same storage as pushpins, but PushPinZoznamVsetky leaves
        ' them out because they are not MapPushpin instances.
        PushPinStorageGUI.Items.Add(VlastnyPushPinNakreslit)

    End Function

    Public Function FarebnyPushPinNakreslit(Poloha As LocationInformation, Text As String, Tooltip As String, Farba As Color) As MapCustomElement

        FarebnyPushPinNakreslit = Nothing
        If Poloha Is Nothing Then Exit Function

        FarebnyPushPinNakreslit = MapaBingBase.VratVlastnyPushPin(Poloha, Text, Tooltip, Farba)

        PushPinStorageGUI.Items.Add(FarebnyPushPinNakreslit)

    End Function

    Public Function FarebnyPushPinNakreslit(Poloha As LocationInformation, Text As String, Tooltip As String, Farba As Color, Cislo As Integer) As MapCustomElement

        FarebnyPushPinNakreslit = Nothing
        If Poloha Is Nothing Then Exit Function

        FarebnyPushPinNakreslit = MapaBingBase.VratVlastnyPushPin(Poloha, Text, Tooltip, Farba, Cislo)

        PushPinStorageGUI.Items.Add(FarebnyPushPinNakreslit)

    End Function

    Public Function FarebnyPushPinNakreslit(Poloha As LocationInformation, Text As String, Tooltip As String, Farby As List(Of Color)) As MapCustomElement

        FarebnyPushPinNakreslit = Nothing
        If Poloha Is Nothing Then Exit Function

        FarebnyPushPinNakreslit = MapaBingBase.VratVlastnyPushPin(Poloha, Text, Tooltip, Farby)

        PushPinStorageGUI.Items.Add(FarebnyPushPinNakreslit)

    End Function

    Public Function PushPinNakreslit(Poloha As LocationInformation, Optional AjAkoBodPrechodu As Boolean = False, Optional Farba As ePushPinFarba = ePushPinFarba.Normalna) As DevExpress.XtraMap.MapPushpin

        PushPinNakreslit = Nothing
        If Poloha Is Nothing Then Exit Function

        PushPinNakreslit = MapaBingBase.VratPushPin(Poloha, Farba)

        PushPinStorageGUI.Items.Add(PushPinNakreslit)

        ' PushPinNastavitBodPrechodu is called only on request, so a pin drawn without it does not
        ' show up as a waypoint in the grid.
        If AjAkoBodPrechodu Then PushPinNastavitBodPrechodu(PushPinNakreslit)

    End Function

    Public Sub PushPinAktualizovat(PushPin As MapPushpin, Poloha As LocationInformation)

        If PushPin Is Nothing Or Poloha Is Nothing Then Exit Sub

        Dim Prechod As MapaBingBase.PrechodovyBod = TryCast(PushPin.Information, MapaBingBase.PrechodovyBod)
        If Not Prechod Is Nothing Then
            ' The waypoint stores the new position and a back-reference to its pin, which
            ' ListBoxPosunItem uses to reach the pin from a grid row.
            Prechod.Poloha = Poloha
            Prechod.PushPin = PushPin
        End If

        PushPin.Location = Poloha.Location
        PushPin.ToolTipPattern = Poloha.DisplayName

        PushPinZoznamZmenaProc() 'Ked si hodil PushPinNakreslit a nemal vyplnene polohu
        RouteVypocitat() 'Ked si hodil PushPinNakreslit a nemal vyplnene polohu

    End Sub

    Private Sub PushPinObnovitPolohu(PushPin As MapPushpin)

        If PushPin Is Nothing Then Exit Sub

        Dim Prechod As MapaBingBase.PrechodovyBod = TryCast(PushPin.Information, MapaBingBase.PrechodovyBod)
        If Prechod Is Nothing Then Exit Sub

        ' Moves the pin back to the location stored in its waypoint. Pins without a waypoint
        ' object are left where they are.
        PushPin.Location = Prechod.Poloha.Location

    End Sub

    Public Sub PushPinNakreslitFitZoom(Poloha As LocationInformation, Optional AjAkoBodPrechodu As Boolean = False, Optional Farba As ePushPinFarba = ePushPinFarba.Normalna)
        ' Wraps a single location in a list and hands it to the list overload.
        Dim Dav As New List(Of LocationInformation)
        Dav.Add(Poloha)
        PushPinNakreslitFitZoom(Dav, AjAkoBodPrechodu, Farba)
    End Sub

#End Region

    ''' <summary>
    ''' Returns a new list on each read, holding only the MapPushpin items from the GUI storage.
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

    Public Property MapaTyp As eTypMapa
        Get
            Dim Vysledok As eTypMapa = eTypMapa.Normal
            If MapaPodkladProvider Is Nothing Then Return Vysledok
            Return eTypMapa.Normal
        End Get
        Set(Value As eTypMapa)
            If MapaPodkladProvider Is Nothing Then Exit Property
        End Set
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

    Public Property TrasaDatumCasZaciatok As Date
        Get
            ' An unset value equals Date.MinValue, so the getter then returns the current time,
            ' which changes from one read to the next.
            If _trasaDatumCasZaciatok = Nothing Then
                Return Now
            Else
                Return _trasaDatumCasZaciatok
            End If
        End Get
        Set(value As Date)
            _trasaDatumCasZaciatok = value
            ' After initialization, setting a start time recomputes the leg times and refreshes
            ' the waypoint list.
            If InitUzBol Then
                RouteLegyVypocitatCasy()
                PushPinZoznamZmenaProc()
            End If
        End Set
    End Property

    Public ReadOnly Property TrasaDatumCasKoniec As Date
        Get
            ' Returns the end time computed elsewhere. TrasaTextVycisti does not reset it.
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

    Public Property [ReadOnly] As Boolean
        Get
            Return _readOnly
        End Get
        Set(value As Boolean)
            ' Disables every editing control together. PushPinZoznamZmenaProc later recomputes
            ' four of these buttons from the pin count, so their state can change on the next list
            ' change.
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

    Public Property ReadOnlyPushPins As Boolean
        Get
            Return _readOnlyPushPins
        End Get
        Set(value As Boolean)

            ' These controls are also set by ReadOnly, so whichever setter runs last decides their
            ' state. For example, ReadOnly = True followed by ReadOnlyPushPins = False enables the
            ' search box again.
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

#Region "  Chybajuce metody rozhrania IPanelRozlozenia"
    ''' <summary>
    ''' This property and lpanelName are not bound to IPanelRozlozenia through Implements.
    ''' </summary>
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
    Public ReadOnly Property BarManager As DevExpress.XtraBars.BarManager Implements IPanelRozlozenia.BarManager
        Get
            ' Callers that go through IPanelRozlozenia receive Nothing for both the bar manager
            ' and the user directory prefix.
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property PrefixUserDir As String Implements IPanelRozlozenia.PrefixUserDir
        Get
            Return Nothing
        End Get
    End Property
#End Region

End Class
