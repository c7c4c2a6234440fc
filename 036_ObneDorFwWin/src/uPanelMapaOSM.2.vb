' Partial user control that gives access to a map's base image layer and its OpenStreetMap
' provider, holds OSM geocode and search providers with event hooks, and numbers and lists
' pushpins. PushPinZoznam reads the items of PushPinStorageGUI, keeps only pushpins that have
' text, and orders them by that text as integers. PocitadloPushPin changes state on every read.
Partial Public Class uPanelMapaOSM
    Inherits ObneDor.Fw.Win.bXtraUserControl
    Implements IPanelRozlozenia


#Region "IPanelRozlozenia implementacia"

    ''' <summary>
    ''' Aplikacne data formulara
    ''' </summary>
    Public Property oAplikaciaData As Data.AplikaciaData

    Public Property NazovPracovnehoPrvku As String Implements IPanelRozlozenia.NazovPracovnehoPrvku

    Public Property oAplikaciaWin As AplikaciaWin

#End Region

    Private WithEvents GeocodeProvider As DevExpress.XtraMap.OsmGeocodeDataProvider
    Private WithEvents SearchProvider As DevExpress.XtraMap.OsmSearchDataProvider

    Private ReadOnly Property MapaPodkladLayer As DevExpress.XtraMap.ImageLayer
        Get
            ' CType throws an InvalidCastException if the layer under key "LayerBingMaps" is not
            ' an ImageLayer.
            Return CType(Me.Mapa.Layers("LayerBingMaps"), DevExpress.XtraMap.ImageLayer)
        End Get
    End Property
    Private ReadOnly Property MapaPodkladProvider As DevExpress.XtraMap.OpenStreetMapDataProvider
        Get
            Return CType(MapaPodkladLayer.DataProvider, DevExpress.XtraMap.OpenStreetMapDataProvider)
        End Get
    End Property

    Private ReadOnly Property PocitadloPushPin As Integer
        Get
            ' Every Get increments before returning, so reads from a zero counter yield 1, 2, 3.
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
                    ' Pushpins with null or empty text are skipped, which keeps them out of the
                    ' numeric sort below.
                    If Not String.IsNullOrEmpty(oPushpin.Text) Then
                        oPushPinZoznam.Add(oPushpin)
                    End If
                End If
            Next

            ' Each text must convert with CInt, or the sort throws; numeric order puts "2" before
            ' "10".
            For Each oPushpin In oPushPinZoznam.OrderBy(Function(x) CInt(x.Text))
                oPushPinZoznamOrdered.Add(oPushpin)
            Next

            Dim oRetZoznam As List(Of DevExpress.XtraMap.MapPushpin)

            oRetZoznam = oPushPinZoznamOrdered

            Return (oRetZoznam)
        End Get
    End Property


End Class
