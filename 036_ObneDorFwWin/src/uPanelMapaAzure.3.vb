' Backs a map panel built on the DevExpress map control and Azure map services: it geocodes
' addresses, keeps a list of waypoint push pins, shows it in a grid and computes a route between
' them. InitAsForm builds the providers, layers and storages once, and the other InitAs methods
' start from it and then lock or hide parts of the UI. Most properties map enum values onto Azure
' provider settings and keep the matching menu check items in step. When pins change,
' PushPinZoznamZmenaProc rebuilds the grid list and button states, and the route summary fields
' are filled by TrasaTextNastav or reset by TrasaTextVycisti.
Imports DevExpress.XtraMap
Imports System.Windows.Forms
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base
Imports DevExpress.XtraPrinting

Partial Public Class uPanelMapaAzure
    Inherits bXtraUserControl
    Implements IPanelRozlozenia

    ''' <summary>
    ''' Vráti zoznam push pinov, ktoré sú v mape.
    ''' </summary>
    Public ReadOnly Property PushPinZoznamVsetky As List(Of DevExpress.XtraMap.MapPushpin)
        Get
            ' Builds a new list on each read, so callers get their own snapshot, which later
            ' changes to the storage do not alter.
            Dim oPP As MapPushpin

            PushPinZoznamVsetky = New List(Of MapPushpin)
            For Each oItem As MapItem In PushPinStorageGUI.Items
                ' The storage can hold map items of other kinds, so only items that cast to
                ' MapPushpin are kept.
                oPP = TryCast(oItem, MapPushpin)
                If Not oPP Is Nothing Then PushPinZoznamVsetky.Add(oPP)
            Next
        End Get
    End Property

#Region " Optimalizacia "
    '======================================================================================================================================================================================================
    Public Property VypocetOptimalizaciaTyp As eTypVypocetOptimalizacia
        Get
            Return _vypocetOptimalizaciaTyp
        End Get
        Set(ByVal value As eTypVypocetOptimalizacia)
            ' The field is stored first, and then the matching menu check item is set so the menu
            ' shows the chosen mode.
            _vypocetOptimalizaciaTyp = value
            Select Case value
                Case eTypVypocetOptimalizacia.NajRichlejsia
                    BarCheckItemRychlost.Checked = True
                Case eTypVypocetOptimalizacia.NajKratsia
                    BarCheckItemVzdialenost.Checked = True
            End Select
        End Set
    End Property
#End Region

#Region " Doprava "
    '======================================================================================================================================================================================================
    Public Property VypocetDopravaTyp As eTypVypocetDoprava
        Get
            ' When no route provider exists yet, this returns the enum's default value and not a
            ' mode read from the options.
            Dim oVypocetDopravaTyp As eTypVypocetDoprava = Nothing
            ' RouteProvider only serves as the "initialized" test here, while the value itself
            ' comes from RouteOptions.
            If RouteProvider Is Nothing Then Return oVypocetDopravaTyp

            ' Only Car and Pedestrian are mapped, so any other travel mode also gives the default
            ' value.
            Select Case RouteOptions.TravelMode
                Case AzureTravelMode.Car
                    oVypocetDopravaTyp = eTypVypocetDoprava.Vozidlo
                Case AzureTravelMode.Pedestrian
                    oVypocetDopravaTyp = eTypVypocetDoprava.Peso
            End Select

            Return oVypocetDopravaTyp
        End Get
        Set(ByVal value As eTypVypocetDoprava)
            ' The setter writes RouteOptions, so InitAsForm must assign RouteOptions before it
            ' first sets this property, and it does.
            If RouteProvider Is Nothing Then Exit Property
            Select Case value
                Case eTypVypocetDoprava.Vozidlo
                    RouteOptions.TravelMode = AzureTravelMode.Car
                    BarCheckItemVozidlom.Checked = True
                Case eTypVypocetDoprava.Peso
                    RouteOptions.TravelMode = AzureTravelMode.Pedestrian
                    BarCheckItemPeso.Checked = True
            End Select
        End Set
    End Property
#End Region

#Region " Mapa "
    '======================================================================================================================================================================================================
    Public Property MapaTyp As eTypMapa
        Get
            Dim oMapaTyp As eTypMapa = Nothing

            ' Returns the enum default while no base map provider exists, and in that case the
            ' setter below does nothing.
            If MapaPodkladProvider Is Nothing Then Return oMapaTyp

            ' Three Azure tilesets map one-to-one to the three map types, and any other tileset
            ' falls back to the default value.
            Select Case MapaPodkladProvider.Tileset
                Case AzureTileset.BaseRoad
                    oMapaTyp = eTypMapa.Cesty
                Case AzureTileset.Imagery
                    oMapaTyp = eTypMapa.Satelitne
                Case AzureTileset.BaseHybridRoad
                    oMapaTyp = eTypMapa.Kombinovane
            End Select

            Return oMapaTyp
        End Get
        Set(ByVal value As eTypMapa)
            If MapaPodkladProvider Is Nothing Then Exit Property

            Select Case value
                Case eTypMapa.Cesty
                    MapaPodkladProvider.Tileset = AzureTileset.BaseRoad
                Case eTypMapa.Satelitne
                    MapaPodkladProvider.Tileset = AzureTileset.Imagery
                Case eTypMapa.Kombinovane
                    MapaPodkladProvider.Tileset = AzureTileset.BaseHybridRoad
            End Select
        End Set
    End Property
#End Region

#Region " Zobrazit trasu "
    '======================================================================================================================================================================================================
    Public Property ZobrazitPlanovanieTrasy As Boolean
        Get
            ' Reads and writes straight through to the menu check item, so the UI state is the
            ' only storage.
            Return BarCheckItemZobrazitPlanovanie.Checked
        End Get
        Set(ByVal value As Boolean)
            BarCheckItemZobrazitPlanovanie.Checked = value
        End Set
    End Property
#End Region

#Region " lForm "
    '======================================================================================================================================================================================================
    Public ReadOnly Property lparenform As Form
        Get
            Return ParentForm
        End Get
    End Property
#End Region

#Region " lPanel "
    '======================================================================================================================================================================================================
    Public ReadOnly Property lpanelName As String
        Get
            Return Name
        End Get
    End Property
#End Region

#Region " SkryvatZoomFit "
    '======================================================================================================================================================================================================
    Public Property VypnutyZoomFitRefresh As Boolean
        Get
            Return _vypnutyZoomFitRefresh
        End Get
        Set(ByVal value As Boolean)
            _vypnutyZoomFitRefresh = value
        End Set
    End Property
#End Region

#Region " TrasaDatumCasZaciatok "
    '======================================================================================================================================================================================================
    Public Property TrasaDatumCasZaciatok As DateTime
        Get
            ' An unset DateTime field equals Nothing (DateTime.MinValue), and in that case the
            ' current time is returned, so the start time follows the clock until it is set.
            If _trasaDatumCasZaciatok = Nothing Then
                Return Now
            Else
                Return _trasaDatumCasZaciatok
            End If
        End Get
        Set(ByVal value As DateTime)
            _trasaDatumCasZaciatok = value
            ' Before InitAsForm has run there are no route legs or list to refresh, so setting the
            ' value only stores it.
            If InitUzBol Then
                RouteLegyVypocitatCasy()
                PushPinZoznamZmenaProc()
            End If
        End Set
    End Property
#End Region

#Region " TrasaDatumCasKoniec "
    '======================================================================================================================================================================================================
    Public ReadOnly Property TrasaDatumCasKoniec As DateTime
        Get
            Return _trasaDatumCasKoniec
        End Get
    End Property
#End Region

#Region " TrasaTrvanie "
    '======================================================================================================================================================================================================

    ''' <summary>
    ''' Vráti trvanie trasy v cajtsponoch
    ''' </summary>
    Public ReadOnly Property TrasaTrvanie As TimeSpan
        Get
            Return _trasaTrvanie
        End Get
    End Property
#End Region

#Region " TrasaVzdialenost "
    '======================================================================================================================================================================================================

    ''' <summary>
    ''' Vráti vzdialenosť trasy v km
    ''' </summary>
    Public ReadOnly Property TrasaVzdialenost As Double
        Get
            Return _trasaVzdialenost
        End Get
    End Property
#End Region

#Region " TrasaOdkial "
    '======================================================================================================================================================================================================

    ''' <summary>
    ''' Vráti východziu adresu trasy
    ''' </summary>
    Public ReadOnly Property TrasaOdkial As String
        Get
            Return _trasaOdkial
        End Get
    End Property
#End Region

#Region " TrasaKam "
    '======================================================================================================================================================================================================

    ''' <summary>
    ''' Vráti cieľovú adresu trasy
    ''' </summary>
    Public ReadOnly Property TrasaKam As String
        Get
            Return _trasaKam
        End Get
    End Property
#End Region

#Region " ReadOnly "
    '======================================================================================================================================================================================================
    Public Property [ReadOnly] As Boolean
        Get
            Return _readOnly
        End Get
        Set(ByVal value As Boolean)
            ' Locks the waypoint grid, the ordering, clearing, search and route buttons, and the
            ' settings menu together, and it unlocks them all the same way.
            GridPrechodoveBody.Enabled = Not value
            BarButtonItemVynulovatPoradie.Enabled = Not value
            BarButtonItemMapaVycistit.Enabled = Not value
            BarSubItemNastavenia.Enabled = Not value
            cmdTrasaVypocitat.Enabled = Not value
            cmdUp.Enabled = Not value
            cmdDown.Enabled = Not value
            cmdTrasaVymazat.Enabled = Not value
            ButtonEditVyhladat.Enabled = Not value
            ' PushPinZoznamZmenaProc later reads this flag to recompute the enabled state of the
            ' route buttons, so it must stay in step with the controls.
            _readOnly = value
        End Set
    End Property
#End Region

#Region " ReadOnlyPushPins "
    '======================================================================================================================================================================================================
    Public Property ReadOnlyPushPins As Boolean
        Get
            Return _readOnlyPushPins
        End Get
        Set(ByVal value As Boolean)
            ' Covers a smaller set than ReadOnly: only actions that add, clear or reorder pins,
            ' while route calculation and the up and down buttons are left alone.
            BarButtonItemVynulovatPoradie.Enabled = Not value
            BarButtonItemMapaVycistit.Enabled = Not value
            cmdTrasaVymazat.Enabled = Not value
            ButtonEditVyhladat.Enabled = Not value
            _readOnlyPushPins = value
        End Set
    End Property
#End Region

#Region " Vyber "
    '======================================================================================================================================================================================================
    Public ReadOnly Property Vyber As Boolean
        Get
            Return _vyber
        End Get
    End Property
#End Region

    Private Sub uPanelMapaBing_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' The helper may never have been created, so disposal is skipped when it is Nothing.
        If oSunMapaGridHelper Is Nothing Then Exit Sub
        oSunMapaGridHelper.Dispose()
    End Sub


#Region " Vyhladat "
    Private Sub VyhladatCore(ByVal Adresa As String, Optional ByVal RekurzivneVolanie As Boolean = False)
        ' Only an outer call resets the retry counter to 3 and raises VyhladatZaciatok, so
        ' recursive retries neither restart the count nor fire the event again.
        If Not RekurzivneVolanie Then
            PocitadloRekurziaSearch = 3
            RaiseEvent VyhladatZaciatok()
        End If
        ' Results arrive through the shared SearchProvider's event, not through a return value,
        ' and the search is biased by StartGeoPoint.
        SearchProvider.Search(Adresa, StartGeoPoint, 10)
    End Sub

    Private Sub NastavSearchProvider(ByVal Provider As DevExpress.XtraMap.AzureSearchDataProvider)
        Provider.AzureKey = constAzureKey
        ' GenerateLayerItems is turned off so the provider does not put its own items on the
        ' layer, and this code handles the results itself.
        Provider.GenerateLayerItems = False
    End Sub
#End Region

    ''' <summary>
    ''' Shows or hides the "working" status item on the bar.
    ''' </summary>
    Private Sub Cakaj(ByVal Zobrazit As Boolean)
        If Zobrazit Then
            BarStaticItemMoment.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarStaticItemMoment.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub


    Private Sub TrasaTextNastav(ByVal Cesta As AzureRouteResult)
        Dim PrechodovyBod As MapaAzureBase.PrechodovyBod
        ' Converts the route summary into kilometres and a TimeSpan, for example 12345 m becomes
        ' 12.345 km and 5400 s becomes 1 h 30 min.
        Dim Vzdialenost As Double = Cesta.Summary.TravelLengthMeters / 1000
        Dim Trvanie As TimeSpan = TimeSpan.FromSeconds(Cesta.Summary.TravelTimeSeconds)

        lblTrasaVzdialenost.Text = String.Format(My.Resources.Cesta_vzdialenosť_0_n1_km, Vzdialenost)
        ' Whole hours come from TotalHours and not Hours, so routes over a day keep counting, for
        ' example 95400 s gives 26 hours and 30 minutes.
        lblTrasaCas.Text = String.Format(My.Resources.Cesta_trvanie_0_n0_1_00, Math.Floor(Trvanie.TotalHours), Trvanie.Minutes)

        _trasaVzdialenost = Vzdialenost
        _trasaTrvanie = Trvanie

        ' Needs at least one pin in PushPinZoznam: the first pin supplies the start address and
        ' the last pin the destination.
        PrechodovyBod = TryCast(PushPinZoznam(0).Information, MapaAzureBase.PrechodovyBod)
        ' A pin whose Information is not a PrechodovyBod leaves the earlier start address in
        ' place.
        If Not PrechodovyBod Is Nothing Then _trasaOdkial = PrechodovyBod.AdresaPushPin
        PrechodovyBod = TryCast(PushPinZoznam(PushPinZoznam.Count - 1).Information, MapaAzureBase.PrechodovyBod)
        If Not PrechodovyBod Is Nothing Then _trasaKam = PrechodovyBod.AdresaPushPin
    End Sub

    ''' <summary>
    ''' Puts the labels back to their zero texts, clears every stored route summary value and the
    ''' drawn route legs, and then refreshes the waypoint list.
    ''' </summary>
    Private Sub TrasaTextVycisti()
        lblTrasaVzdialenost.Text = My.Resources.Resources.Trasa_vzdialenosť_0_km
        lblTrasaCas.Text = My.Resources.Resources.Trasa_trvanie_0_00
        _trasaVzdialenost = 0
        _trasaTrvanie = New TimeSpan(0)
        _trasaOdkial = String.Empty
        _trasaKam = String.Empty
        RouteLegyVymazat()
        PushPinZoznamZmenaProc()
    End Sub

    Private Sub PushPinZoznamZmenaProc()
        Dim PrechodovyBod As MapaAzureBase.PrechodovyBod

        ' The grid is bound to this same list object, so it is cleared and refilled in place, not
        ' replaced, and RefreshData then redraws the grid.
        ZoznamPrechodoveBody.Clear()
        For Each PushPin As MapPushpin In PushPinZoznam
            ' Pins without PrechodovyBod information are left out of the grid, but they still
            ' count toward the button rules below.
            PrechodovyBod = TryCast(PushPin.Information, MapaAzureBase.PrechodovyBod)
            If Not PrechodovyBod Is Nothing Then ZoznamPrechodoveBody.Add(PrechodovyBod)
        Next
        GridViewPrechodoveBody.RefreshData()

        ' At least two pins are needed to compute or reorder a route, and Clear needs at least one
        ' pin and also respects ReadOnlyPushPins.
        cmdTrasaVypocitat.Enabled = PushPinZoznam.Count > 1 And Not [ReadOnly]
        cmdUp.Enabled = PushPinZoznam.Count > 1 And Not [ReadOnly]
        cmdDown.Enabled = PushPinZoznam.Count > 1 And Not [ReadOnly]
        cmdTrasaVymazat.Enabled = PushPinZoznam.Count > 0 And Not [ReadOnly] And Not ReadOnlyPushPins
        RaiseEvent PushPinZoznamZmena()
    End Sub

    Private Sub ListBoxPosunItem(ByVal Ako As ePosun)
        ' With fewer than two waypoints there is nothing to swap with.
        If ZoznamPrechodoveBody.Count < 2 Then Exit Sub

        Dim PrechodovyBodZdroj As MapaAzureBase.PrechodovyBod
        Dim PrechodovyBodCiel As MapaAzureBase.PrechodovyBod
        ' Works in visible indexes so that moving follows the grid's on-screen order, and it then
        ' converts back to row handles to fetch the rows.
        Dim IndexVisibleZdroj As Integer = GridViewPrechodoveBody.GetVisibleIndex(GridViewPrechodoveBody.FocusedRowHandle)
        Dim IndexVisibleCiel As Integer

        Select Case Ako
            Case ePosun.Hore
                IndexVisibleCiel = GridViewPrechodoveBody.GetPrevVisibleRow(IndexVisibleZdroj)
            Case ePosun.Dole
                IndexVisibleCiel = GridViewPrechodoveBody.GetNextVisibleRow(IndexVisibleZdroj)
        End Select

        PrechodovyBodZdroj = GridViewPrechodoveBody.GetRow(GridViewPrechodoveBody.FocusedRowHandle)

        Dim IndexHandleCiel As Integer = GridViewPrechodoveBody.GetVisibleRowHandle(IndexVisibleCiel)
        PrechodovyBodCiel = GridViewPrechodoveBody.GetRow(IndexHandleCiel)

        ' Exits when there is no neighbouring row in the chosen direction or no row is focused.
        If PrechodovyBodZdroj Is Nothing Or PrechodovyBodCiel Is Nothing Then Exit Sub

        Dim PushPinZdroj As MapPushpin = PrechodovyBodZdroj.PushPin
        Dim PushPinCiel As MapPushpin = PrechodovyBodCiel.PushPin

        If PushPinZdroj Is Nothing Or PushPinCiel Is Nothing Then Exit Sub

        ' Only the pin texts are swapped, and the pins keep their positions.
        Dim TextDdocatny As String = PushPinZdroj.Text
        PushPinZdroj.Text = PushPinCiel.Text
        PushPinCiel.Text = TextDdocatny

        GridViewPrechodoveBody.ClearSelection()
        ' Focus and selection move to the target row, so repeated presses keep moving the same
        ' waypoint.
        GridViewPrechodoveBody.FocusedRowHandle = IndexHandleCiel
        GridViewPrechodoveBody.SelectRow(IndexHandleCiel)

        ' The list is rebuilt and the route recomputed before the reorder event fires, so handlers
        ' see the new order and the route request has been made.
        PushPinZoznamZmenaProc()
        RouteVypocitat()
        RaiseEvent KlikNaPushPinZmenaPoradia()
    End Sub

    Private Sub ListBoxZobraz(ByVal Zobrazit As Boolean)
        ' Layout widths come from the parent form, so nothing is resized while the control is not
        ' hosted in a form.
        If ParentForm Is Nothing Then Exit Sub

        GridPrechodoveBody.Visible = Zobrazit
        cmdTrasaVypocitat.Visible = Zobrazit
        cmdUp.Visible = Zobrazit
        cmdDown.Visible = Zobrazit
        cmdTrasaVymazat.Visible = Zobrazit
        lblTrasaVzdialenost.Visible = Zobrazit
        lblTrasaCas.Visible = Zobrazit
        lblTrasaOptimalizacia.Visible = Zobrazit

        ' With the list shown, the map starts to the right of the waypoint grid and takes the rest
        ' of the form's width, and the search box moves with the map.
        If Zobrazit Then
            Mapa.Left = 262
            Mapa.Width = ParentForm.Width - GridPrechodoveBody.Width - 26
            ButtonEditVyhladat.Left = Mapa.Left + constZoom
        Else
            Mapa.Left = 3
            Mapa.Width = ParentForm.Width - 20
            ButtonEditVyhladat.Left = 16
        End If

        ' The search results list is aligned under the search box in either layout.
        lstVyhladat.Left = ButtonEditVyhladat.Left
        lstVyhladat.Width = ButtonEditVyhladat.Width
    End Sub

    Public Function VratLokalitu(ByVal Adresa As String, Optional ByVal RekurzivneVolanie As Boolean = False) As LocationInformation
        Dim Vysledok As LocationInformation = Nothing

        ' Uses its own search provider and handler on each call, so results do not go through the
        ' shared SearchProvider or its handlers.
        Dim SearchProvider As New DevExpress.XtraMap.AzureSearchDataProvider
        SearchProvider.AzureKey = constAzureKey
        AddHandler SearchProvider.SearchCompleted, (Sub(sender As Object, args As AzureSearchCompletedEventArgs)
                                                        If Not args.Cancelled AndAlso args.Information IsNot Nothing AndAlso args.Information.Count > 0 Then
                                                            ' Keeps only the first result. The lambda writes the
                                                            ' captured local, so the check after Search sees a
                                                            ' value only if SearchCompleted has been raised by
                                                            ' then.
                                                            Vysledok = args.Information(0)
                                                        End If
                                                    End Sub)

        ' The outer call shows the wait indicator, sets up to 3 retries in a shared counter and
        ' raises VyhladatZaciatok, while retries skip all three.
        If Not RekurzivneVolanie Then
            Cakaj(True)
            PocitadloRekurziaSearchLambda = 3
            RaiseEvent VyhladatZaciatok()
        End If
        SearchProvider.Search(Adresa, StartGeoPoint, 10)
        ' Each retry lowers the shared counter, so one outer call makes at most four searches, and
        ' it returns Nothing if all of them find nothing.
        If Vysledok Is Nothing And PocitadloRekurziaSearchLambda > 0 Then
            PocitadloRekurziaSearchLambda -= 1
            Vysledok = VratLokalitu(Adresa, True)
        End If
        Return Vysledok
    End Function

    Public Function VratLokalitu2(ByVal Adresa As String, Optional ByVal RekurzivneVolanie As Boolean = False) As LocationInformation
        ' The completion source turns the SearchCompleted event into a value that the method can
        ' wait for.
        Dim vtcs As New TaskCompletionSource(Of LocationInformation)()


        Dim SearchProvider As New DevExpress.XtraMap.AzureSearchDataProvider
        SearchProvider.AzureKey = constAzureKey
        AddHandler SearchProvider.SearchCompleted, (Sub(sender As Object, args As AzureSearchCompletedEventArgs)
                                                        If Not args.Cancelled AndAlso args.Information IsNot Nothing AndAlso args.Information.Count > 0 Then
                                                            ' Completes with the first result only when the
                                                            ' search was not cancelled and returned at least one
                                                            ' location.
                                                            vtcs.SetResult(args.Information(0))
                                                            Return
                                                        End If
                                                    End Sub)

        SearchProvider.Search(Adresa, StartGeoPoint, 10)
        ' Blocks the calling thread until the task completes.
        Return vtcs.Task.Result
    End Function

    ''' <summary>
    ''' Geocodes each waypoint's address into a new PrechodovyBod that keeps Poradie and Adresa, and
    ''' returns the list sorted by Poradie.
    ''' </summary>
    Private Function NaplnLokality(ByVal BodyPrechodov As List(Of MapaAzureBase.PrechodovyBod)) As List(Of MapaAzureBase.PrechodovyBod)
        Dim Vstup As New List(Of MapaAzureBase.PrechodovyBod)
        Dim Vystup As New List(Of MapaAzureBase.PrechodovyBod)

        For Each PrechodovyBod As MapaAzureBase.PrechodovyBod In BodyPrechodov
            ' Each address is looked up with VratLokalitu, so every waypoint may cost up to four
            ' searches and Poloha can be Nothing.
            Vstup.Add(New MapaAzureBase.PrechodovyBod With {.Poradie = PrechodovyBod.Poradie, .Adresa = PrechodovyBod.Adresa, .Poloha = VratLokalitu(PrechodovyBod.Adresa, False)})
        Next
        ' OrderBy is stable, so waypoints with the same Poradie keep their input order.
        For Each PrechodovyBod As MapaAzureBase.PrechodovyBod In Vstup.OrderBy(Function(x) x.Poradie)
            Vystup.Add(PrechodovyBod)
        Next
        Return Vystup
    End Function

#Region " MenuBar "
    Private Sub ZmenTypMapy()
        ' The checks run in order, so if more than one item were checked the last one would win.
        If BarCheckItemCesty.Checked Then MapaTyp = eTypMapa.Cesty
        If BarCheckItemSatelitne.Checked Then MapaTyp = eTypMapa.Satelitne
        If BarCheckItemKombinovane.Checked Then MapaTyp = eTypMapa.Kombinovane
    End Sub

    Private Sub ZmenOptimalizaciu()
        ' Builds the label from two parts, the optimization text and then the travel-mode suffix,
        ' so the optimization checks must run first.
        If BarCheckItemRychlost.Checked Then
            VypocetOptimalizaciaTyp = eTypVypocetOptimalizacia.NajRichlejsia
            lblTrasaOptimalizacia.Text = My.Resources.Trasa_najrýchlejšia
        End If
        If BarCheckItemVzdialenost.Checked Then
            VypocetOptimalizaciaTyp = eTypVypocetOptimalizacia.NajKratsia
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
        ' The route is recomputed only after initialization, because the route objects do not
        ' exist before InitAsForm.
        If InitUzBol Then RouteVypocitat()
    End Sub

#End Region

    Private Sub VyhladatZoznamNaplnit(ByVal Polohy As List(Of LocationInformation))
        ' The list is cleared first, so a Nothing or empty result leaves it empty but does not
        ' make it visible.
        lstVyhladat.Items.Clear()
        If Polohy Is Nothing Then Exit Sub
        If Polohy.Count = 0 Then Exit Sub

        Dim oItem As DevExpress.XtraEditors.Controls.CheckedListBoxItem
        Dim oData As VyhladaniePolohaPushPin

        For Each oVp As DevExpress.XtraMap.LocationInformation In Polohy
            ' Each result is wrapped with no push pin yet, and the display name is shown while the
            ' wrapper is kept in Tag.
            oData = New VyhladaniePolohaPushPin
            oData.Poloha = oVp
            oData.PushPin = Nothing
            oItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            oItem.Value = oVp.DisplayName
            oItem.Tag = oData
            lstVyhladat.Items.Add(oItem)
        Next

        ' The first result is checked by default.
        lstVyhladat.Items(0).CheckState = CheckState.Checked

        lstVyhladat.Visible = True
    End Sub

#Region " InitAs "

    Public Sub InitAsForm()
        ' The InitUzBol guard makes repeated calls harmless, which matters because the InitAs
        ' variants below all call this method.
        If InitUzBol Then Exit Sub

        ' GenerateLayerItems is off on every provider, so the layers only host the providers, and
        ' the visible pins and routes are kept in the GUI storages.
        GeocodeProvider = New DevExpress.XtraMap.AzureGeocodeDataProvider
        GeocodeProvider.AzureKey = constAzureKey
        GeocodeProvider.GenerateLayerItems = False
        GeocodeLayer = New DevExpress.XtraMap.InformationLayer
        GeocodeLayer.Name = "LayerGeocode"
        GeocodeLayer.DataProvider = GeocodeProvider

        RouteProvider = New DevExpress.XtraMap.AzureRouteDataProvider
        RouteProvider.AzureKey = constAzureKey
        RouteProvider.GenerateLayerItems = False
        ' RouteOptions must be set here, before VypocetDopravaTyp is assigned, because its setter
        ' writes TravelMode on this object.
        RouteOptions = New AzureRouteOptions() With {.TravelMode = AzureTravelMode.Car}

        ' These setters also check the matching menu items, so the menu starts out showing fastest
        ' route by car.
        VypocetOptimalizaciaTyp = eTypVypocetOptimalizacia.NajRichlejsia
        VypocetDopravaTyp = eTypVypocetDoprava.Vozidlo

        RouteLayer = New DevExpress.XtraMap.InformationLayer
        RouteLayer.Name = "LayerRoute"
        RouteLayer.DataProvider = RouteProvider

        SearchProvider = New DevExpress.XtraMap.AzureSearchDataProvider
        NastavSearchProvider(SearchProvider)

        SearchLayer = New DevExpress.XtraMap.InformationLayer
        SearchLayer.Name = "LayerSearch"
        SearchLayer.DataProvider = SearchProvider

        PushPinStorageGUI = New DevExpress.XtraMap.MapItemStorage
        PushPinLayerGUI = New DevExpress.XtraMap.VectorItemsLayer
        PushPinLayerGUI.Name = "LayerPushGUI"
        PushPinLayerGUI.Data = PushPinStorageGUI

        RouteStorageGUI = New DevExpress.XtraMap.MapItemStorage
        RouteLayerGUI = New DevExpress.XtraMap.VectorItemsLayer
        RouteLayerGUI.Name = "LayerRouteGUI"
        RouteLayerGUI.Data = RouteStorageGUI

        ' Has an effect only if MapaPodkladProvider already exists, since the setter exits while
        ' it is Nothing.
        MapaTyp = eTypMapa.Cesty

        Mapa.NavigationPanelOptions.Height = 50
        Mapa.NavigationPanelOptions.ShowScrollButtons = False
        Mapa.NavigationPanelOptions.ShowMilesScale = False
        Mapa.NavigationPanelOptions.ShowCoordinates = True

        ' The layers are added in this order, with the GUI route and push pin layers last.
        Mapa.Layers.Add(GeocodeLayer)
        Mapa.Layers.Add(RouteLayer)
        Mapa.Layers.Add(SearchLayer)
        Mapa.Layers.Add(RouteLayerGUI)
        Mapa.Layers.Add(PushPinLayerGUI)

        AzureMapDataProvider1.CacheOptions.DiskFolder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "EcoSun\MapTileCache")
        ' Tile cache entries on disk expire after 168 hours, which is seven days.
        AzureMapDataProvider1.CacheOptions.DiskExpireTime = New TimeSpan(168, 0, 0)
        AzureMapDataProvider1.CacheOptions.DiskLimit = 500
        AzureMapDataProvider1.CacheOptions.MemoryLimit = 64

        ZoznamPrechodoveBody = New List(Of MapaAzureBase.PrechodovyBod)
        ' The grid is bound once to this list instance, which PushPinZoznamZmenaProc then refills
        ' in place.
        GridPrechodoveBody.DataSource = ZoznamPrechodoveBody

        If TypOkna Is Nothing Then BarButtonItemPridatZastavku.Visibility = DevExpress.XtraBars.BarItemVisibility.Never Else BarButtonItemPridatZastavku.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        ' Set last, so the property setters that check InitUzBol did not start route recalculation
        ' during setup.
        InitUzBol = True

    End Sub

    Public Sub InitAsPanel()
        InitAsForm()
        ' Set after InitAsForm so the lock applies to controls that are already set up.
        [ReadOnly] = True
    End Sub

    Public Sub InitAsPreview()
        ' Set before InitAsForm, so the planning option is already off when setup runs.
        ZobrazitPlanovanieTrasy = False
        InitAsForm()
        [ReadOnly] = True
        ' Disabled so the user cannot turn route planning back on in preview.
        BarCheckItemZobrazitPlanovanie.Enabled = False
        ButtonEditVyhladat.Visible = False
    End Sub

    Public Sub InitAsVyber()
        ZobrazitPlanovanieTrasy = False
        InitAsForm()
        ' Marks the panel as being in selection mode, which the Vyber property exposes, and shows
        ' the select button while hiding the planning and reordering items.
        _vyber = True
        BarButtonItemVybrat.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        BarCheckItemZobrazitPlanovanie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemVynulovatPoradie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarSubItemNastaveniaTrasa.Enabled = False
        BarSubItemNastaveniaDoprava.Enabled = False
    End Sub
#End Region

End Class
