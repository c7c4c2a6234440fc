' Declares the state of a map user control built on DevExpress XtraMap, with Bing data providers
' for imagery, geocoding, routing and search. Fields hold the information and vector layers with
' their item storages, the map items tied to dragging and popups, and figures for a route such as
' start and end time, duration, distance and places. Events let the hosting code react to clicks
' on pins, coordinates and routes, to searches and route calculations starting and finishing, and
' to changes of the pin list. The constructor runs InitializeComponent, and Dispose releases the
' component container before the base control.
Imports DevExpress.Map
Imports ObneDor.Fw.Base
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.Pdf

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class uPanelMapaBing
    Inherits bXtraUserControl
    Implements IPanelRozlozenia

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call, not when disposing is False,
        ' and a Nothing container is skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base control is disposed in every case, after the container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BarButtonItemTlac As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImageTilesLayer1 As DevExpress.XtraMap.ImageLayer
    Friend WithEvents BingMapDataProvider1 As DevExpress.XtraMap.BingMapDataProvider
    Friend WithEvents BarButtonItemPridatZastavku As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Being a public Const, its value is compiled into every class that reads it.
    ''' </summary>
    Public Const constBingKey As String = "YOUR_BING_MAPS_KEY"
    Const constHladanieOpakovanie As Integer = 3

    ''' <summary>
    ''' Fixed zoom level 13; in XtraMap a higher level shows a smaller area in more detail.
    ''' </summary>
    Const constZoom As Integer = 13

    Friend WithEvents GeocodeProvider As DevExpress.XtraMap.BingGeocodeDataProvider
    Friend WithEvents RouteProvider As DevExpress.XtraMap.BingRouteDataProvider
    Friend WithEvents SearchProvider As DevExpress.XtraMap.BingSearchDataProvider

    Dim GeocodeLayer As DevExpress.XtraMap.InformationLayer
    Dim RouteLayer As DevExpress.XtraMap.InformationLayer
    Dim SearchLayer As DevExpress.XtraMap.InformationLayer
    Dim PushPinLayerGUI As DevExpress.XtraMap.VectorItemsLayer
    Dim PushPinStorageGUI As DevExpress.XtraMap.MapItemStorage
    Dim RouteLayerGUI As DevExpress.XtraMap.VectorItemsLayer
    Dim RouteStorageGUI As DevExpress.XtraMap.MapItemStorage
    Dim InitUzBol As Boolean = False

    Dim DraggingPushPin As DevExpress.XtraMap.MapPushpin
    Dim PopupPushPin As DevExpress.XtraMap.MapPushpin
    Dim PopupRoute As DevExpress.XtraMap.MapPolyline

    ''' <summary>
    ''' Default map centre in decimal degrees, latitude 48.716 and longitude 19.364.
    ''' </summary>
    Dim StartGeoPoint As New DevExpress.XtraMap.GeoPoint() With {.Latitude = 48.716, .Longitude = 19.364}

    Dim ZoznamPrechodoveBody As List(Of MapaBingBase.PrechodovyBod)

    Dim PocitadloRekurziaSearch As Integer ' Celkovy pocet opakovani
    Dim PocitadloRekurziaSearchLambda As Integer ' Pocitadlo opakovani v ramci jedneho prejdeneho radku

    Public oSunMapaGridHelper As SunMapaGridHelper

    Event KlikNaPushPin As KlikNaPushPinEventHandler
    Event DoubleKlikNaPushPin As DoubleKlikNaPushPinEventHandler
    Event KlikNaSuradnice As KlikNaSuradniceEventHandler
    Event KlikNaRoute As KlikNaRouteEventHandler

    Event KlikNaPushPinZmenaPoradia As KlikNaPushPinZmenaPoradiaEventHandler

    Event VypocitatRouteZaciatok As VypocitatRouteZaciatokEventHandler
    Event VypocitatRouteHotovo As VypocitatRouteHotovoEventHandler

    Event VyhladatZaciatok As VyhladatZaciatokEventHandler
    Event VyhladatHotovo As VyhladatHotovoEventHandler
    Event VyhladatRouteZaciatok As VyhladatRouteZaciatokEventHandler
    Event VyhladatRouteHotovo As VyhladatRouteHotovoEventHandler

    Event PushPinZoznamZmena As PushPinZoznamZmenaEventHandler

    Event VybratPushPin As VybratPushPinEventHandler

    Event Vyhladane As VyhladaneEventHandler

    Private _PocitadloPushPin As Integer = 0

    Private _vypnutyZoomFitRefresh As Boolean = False

    ''' <summary>
    ''' Date and TimeSpan fields start at their zero values and Double at 0 until set.
    ''' </summary>
    Private _trasaDatumCasZaciatok As Date
    Private _trasaDatumCasKoniec As Date
    Private _trasaTrvanie As TimeSpan
    Private _trasaVzdialenost As Double
    Private _trasaOdkial As String
    Private _trasaKam As String

    Private _readOnly As Boolean = False
    Private _readOnlyPushPins As Boolean = False
    Public TypOkna As Type
    Public Criteria As DevExpress.Data.Filtering.CriteriaOperator
    Private VypniHladanie As Boolean

    ''' <summary>
    ''' Stays Nothing until a stop panel is assigned.
    ''' </summary>
    Private PridanieZastavky As PanelMapaBingZastavka = Nothing

    Private _vyber As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents fields exist before anything uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
