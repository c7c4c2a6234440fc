' Holds the designer-side state of a map user control built on DevExpress XtraMap with an Azure
' Maps data provider. It declares toolbar buttons, an image tile layer, information layers and
' vector item layers, each vector layer paired with a MapItemStorage. Route options, a start
' GeoPoint and Integer counters are set up as fields, along with a set of public events for
' subscribers. The constructor runs InitializeComponent, and Dispose releases the designer
' component container before the base control.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraMap
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.MapaAzureBase
Imports ObneDor.Fw.Data

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class uPanelMapaAzure
    Inherits ObneDor.Fw.Win.bXtraUserControl
    Implements IPanelRozlozenia

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing True) and only if
        ' the designer created the container; a finalizer call skips them.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class is disposed last, so this control's own components are gone before the
        ' base cleanup runs.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BarButtonItemTlac As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImageTilesLayer1 As ImageLayer
    Friend WithEvents AzureMapDataProvider1 As AzureMapDataProvider
    Friend WithEvents BarButtonItemPridatZastavku As DevExpress.XtraBars.BarButtonItem


    ''' <summary>
    ''' Public constant, so other code can read it without an instance.
    ''' </summary>
    Public Const constAzureKey As String = "YOUR_AZURE_MAPS_KEY"

    Private Const constHladanieOpakovanie As Integer = 3
    Private Const constZoom As Integer = 13


    ''' <summary>
    ''' Created once per instance; the travel mode is given as the raw enum value 2 cast to
    ''' AzureTravelMode, not as a named member.
    ''' </summary>
    Private RouteOptions As DevExpress.XtraMap.AzureRouteOptions = New AzureRouteOptions() With {
        .TravelMode = CType(2, DevExpress.XtraMap.AzureTravelMode)
    }

    ''' <summary>
    ''' None of these layer or storage fields is assigned here, so each stays Nothing until code
    ''' sets it.
    ''' </summary>
    Private GeocodeLayer As DevExpress.XtraMap.InformationLayer
    Private RouteLayer As DevExpress.XtraMap.InformationLayer
    Private SearchLayer As DevExpress.XtraMap.InformationLayer
    ''' <summary>
    ''' A VectorItemsLayer shows the items held in its paired MapItemStorage, so each layer field
    ''' goes with the storage field below it.
    ''' </summary>
    Private PushPinLayerGUI As VectorItemsLayer
    Private PushPinStorageGUI As MapItemStorage
    Private RouteLayerGUI As VectorItemsLayer
    Private RouteStorageGUI As MapItemStorage


    Private InitUzBol As Boolean = False
    Private DraggingPushPin As MapPushpin
    Private PopupPushPin As MapPushpin
    Private PopupRoute As MapPolyline
    ''' <summary>
    ''' Built once per instance from fixed latitude and longitude values.
    ''' </summary>
    Private StartGeoPoint As DevExpress.XtraMap.GeoPoint = New GeoPoint() With {
           .Latitude = 48.716,
           .Longitude = 19.364
           }
    ''' <summary>
    ''' Nothing until a list is assigned, so callers must not enumerate it before then.
    ''' </summary>
    Private ZoznamPrechodoveBody As List(Of PrechodovyBod)


    ''' <summary>
    ''' Integer fields start at 0.
    ''' </summary>
    Private PocitadloRekurziaSearch As Integer
    Private PocitadloRekurziaSearchLambda As Integer

    Public oSunMapaGridHelper As SunMapaGridHelper
    Public Event KlikNaPushPin As KlikNaPushPinEventHandler
    Public Event DoubleKlikNaPushPin As DoubleKlikNaPushPinEventHandler
    Public Event KlikNaSuradnice As KlikNaSuradniceEventHandler
    Public Event KlikNaRoute As KlikNaRouteEventHandler
    Public Event KlikNaPushPinZmenaPoradia As KlikNaPushPinZmenaPoradiaEventHandler
    Public Event VypocitatRouteZaciatok As VypocitatRouteZaciatokEventHandler
    Public Event VypocitatRouteHotovo As VypocitatRouteHotovoEventHandler
    Public Event VyhladatZaciatok As VyhladatZaciatokEventHandler
    Public Event VyhladatHotovo As VyhladatHotovoEventHandler
    Public Event VyhladatRouteZaciatok As VyhladatRouteZaciatokEventHandler
    Public Event VyhladatRouteHotovo As VyhladatRouteHotovoEventHandler
    Public Event PushPinZoznamZmena As PushPinZoznamZmenaEventHandler
    Public Event VybratPushPin As VybratPushPinEventHandler
    Public Event Vyhladane As VyhladaneEventHandler
    Private _PocitadloPushPin As Integer = 0

    ''' <summary>
    ''' Starts at the enum member whose underlying value is 0.
    ''' </summary>
    Private _vypocetOptimalizaciaTyp As eTypVypocetOptimalizacia = 0
    Private _vypnutyZoomFitRefresh As Boolean = False


    ''' <summary>
    ''' Until set, the Date fields hold Date.MinValue, the TimeSpan and Double hold zero and the
    ''' Strings hold Nothing.
    ''' </summary>
    Private _trasaDatumCasZaciatok As Date
    Private _trasaDatumCasKoniec As Date
    Private _trasaTrvanie As TimeSpan
    Private _trasaVzdialenost As Double
    Private _trasaOdkial As String
    Private _trasaKam As String

    Private _readOnly As Boolean = False
    Private _readOnlyPushPins As Boolean = False
    Private _vyber As Boolean = False

    Public TypOkna As Type
    Public Criteria As CriteriaOperator
    Private VypniHladanie As Boolean


    ''' <summary>
    ''' Explicitly Nothing until set.
    ''' </summary>
    Private PridanieZastavky As PanelMapaBingZastavka = Nothing

    ''' <summary>
    ''' InitializeComponent must run before any designer-created control or component is used.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub


End Class
