Imports ObneDor.Fw.Base
Imports DevExpress.XtraMap
Imports DevExpress.XtraEditors
Imports System.Collections.Generic
Imports ObneDor.Fw.Data
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class uPanelMapaOSM
    Inherits bXtraUserControl
    Implements IPanelRozlozenia

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True. A call from the finalizer
        ' passes False and must not touch other managed objects. components stays Nothing when the
        ' designer created no container items, so it needs the Nothing check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on both paths, so the base control's own cleanup is never skipped.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BarButtonItemTlac As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImageTilesLayer1 As DevExpress.XtraMap.ImageLayer
    Friend WithEvents OpenStreetMapDataProvider1 As DevExpress.XtraMap.OpenStreetMapDataProvider
    Friend WithEvents BarButtonItemPridatZastavku As DevExpress.XtraBars.BarButtonItem

    ' konštatica pre počet opakovaní hľadania, ak nenájde pokračuje hľadať
    Private Const constHladanieOpakovanie As Integer = 3

    Private Const constZoom As Integer = 13

    ' pre vyhladavanie adries
    ' pre vyhladavanie miest a krajin

    ' layeris s mapovymi objektami
    ' vrstva na hladanie polohy z adresy
    Private GeocodeLayer As InformationLayer
    ' vrstva kde sa naplanuju objekty ako cestovne prikazy, nakladky a ine miesta ...
    Private RouteLayer As InformationLayer
    ' vrstva vyhladavych adries
    Private SearchLayer As InformationLayer
    ' layer z lat long ktore sa zobrazia ako cervene hviezdicky
    Private PushPinLayerGUI As VectorItemsLayer
    Private PushPinStorageGUI As MapItemStorage
    ' layer a storage pre zakreslenie trasy a sipok do layera z latlong
    Private RouteLayerGUI As VectorItemsLayer
    Private RouteStorageGUI As MapItemStorage

    ' ci uz je to v inicializovane
    Private InitUzBol As Boolean = False

    ' privatne premmene pre manipulaciu s pushpinmi
    ' aktualny prechytavany pushpin
    Private DraggingPushPin As MapPushpin
    ' okno na ktorom sa vola popup menu
    Private PopupPushPin As MapPushpin
    Private PopupRoute As MapPolyline
    ' lat long z okna na ktorom sa zacalo ta`hat citadlo
    Private StartGeoPoint As New GeoPoint With {.Latitude = 48.716, .Longitude = 19.364}
    ' zoznam prechodovych bodov pre generovanie route a grid vo vybranom poradi
    Private ZoznamPrechodoveBody As List(Of MapaBingBase.PrechodovyBod)

    ' počítadlá pre rekurziu
    Private PocitadloRekurziaSearch As Integer
    ' počítadlá pre rekurziu
    Private PocitadloRekurziaSearchLambda As Integer

    ''' <summary>
    ''' Has no initializer, so it is Nothing until a caller assigns it.
    ''' </summary>
    Public oSunMapaGridHelper As SunMapaGridHelper

    ''' <summary>
    ''' Only code in this class can raise these events; derived classes and other callers can only
    ''' subscribe to them.
    ''' </summary>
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

    ''' <summary>
    ''' Starts at zero for each new panel instance.
    ''' </summary>
    Private _PocitadloPushPin As Integer = 0
    Private _vypnutyZoomFitRefresh As Boolean = False
    ''' <summary>
    ''' Until something sets them, both times hold DateTime.MinValue, the duration is TimeSpan.Zero
    ''' and the distance is 0.
    ''' </summary>
    Private _trasaDatumCasZaciatok As DateTime
    Private _trasaDatumCasKoniec As DateTime
    Private _trasaTrvanie As TimeSpan
    Private _trasaVzdialenost As Double
    Private _trasaOdkial As String
    Private _trasaKam As String
    ''' <summary>
    ''' All three flags start False for a new panel instance.
    ''' </summary>
    Private _readOnly As Boolean = False
    Private _readOnlyPushPins As Boolean = False
    Private _vyber As Boolean = False

    ''' <summary>
    ''' Both public fields have no initializer and are Nothing until a caller assigns them.
    ''' </summary>
    Public TypOkna As Type
    Public Criteria As DevExpress.Data.Filtering.CriteriaOperator

    ''' <summary>
    ''' Has no initializer, so it starts False.
    ''' </summary>
    Private VypniHladanie As Boolean
    ''' <summary>
    ''' Stays Nothing until a value is assigned, so code reading it must allow for Nothing.
    ''' </summary>
    Private PridanieZastavky As PanelMapaBingZastavka = Nothing

    ''' <summary>
    ''' Every WithEvents control field is Nothing until InitializeComponent assigns it, so nothing
    ''' in the constructor may use a control before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
