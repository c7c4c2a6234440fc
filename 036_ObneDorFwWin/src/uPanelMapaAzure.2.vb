' Partial user control that shows a DevExpress map with Azure geocode, route and search providers
' and fills the panel-layout interface. BarManager and PrefixUserDir always return Nothing. The
' base image layer and its Azure provider are looked up by layer key. Pushpins are read from
' PushPinStorageGUI and ordered by the number in their text.
Imports DevExpress.Map
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraMap
Imports DevExpress.XtraMap.Native
Imports ObneDor.Fw.Data

Partial Public Class uPanelMapaAzure
    Inherits bXtraUserControl
    Implements IPanelRozlozenia

    Public Property oAplikaciaData As AplikaciaData
    Public Property NazovPracovnehoPrvku As String Implements IPanelRozlozenia.NazovPracovnehoPrvku
    Public Property oAplikaciaWin As AplikaciaWin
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


#Region " Data "

    Private WithEvents GeocodeProvider As AzureGeocodeDataProvider
    Private WithEvents RouteProvider As AzureRouteDataProvider
    Private WithEvents SearchProvider As AzureSearchDataProvider

    Private ReadOnly Property MapaPodkladLayer As ImageLayer
        Get
            ' CType throws InvalidCastException if the item under this key is not an ImageLayer.
            Return CType(Mapa.Layers("LayerBingMaps"), ImageLayer)
        End Get
    End Property

    Private ReadOnly Property MapaPodkladProvider As AzureMapDataProvider
        Get
            Return CType(MapaPodkladLayer.DataProvider, AzureMapDataProvider)
        End Get
    End Property

#End Region

    Private ReadOnly Property PocitadloPushPin As Integer
        Get
            ' Every read advances the counter: the first read returns 1 and the next returns 2. A
            ' debugger watch on this property also advances it.
            _PocitadloPushPin += 1
            Return _PocitadloPushPin
        End Get
    End Property

    Public ReadOnly Property PushPinZoznam As List(Of MapPushpin)
        Get

            Dim oZoznam1 = New List(Of MapPushpin)
            Dim Zoznam2 = New List(Of MapPushpin)

            ' Items that are not pushpins, and pushpins with empty text, are skipped.
            For Each oIt As MapItem In PushPinStorageGUI.Items
                Dim Zast As MapPushpin = TryCast(oIt, MapPushpin)
                If Zast Is Nothing Then Continue For
                If String.IsNullOrEmpty(Zast.Text) = False Then oZoznam1.Add(Zast)
            Next

            ' CInt makes the sort numeric, so "10" comes after "9". Text that is not a number
            ' throws. OrderBy is stable, so equal numbers keep their storage order.
            For Each oZastavka In oZoznam1.OrderBy(Function(x) CInt(x.Text))
                Zoznam2.Add(oZastavka)
            Next
            Return Zoznam2
        End Get
    End Property

#Region " Spracovanie udalosti z GUI "

#End Region

End Class
