' Handles the map panel's toolbar and pushpin/route popup commands: it switches map type and route
' optimisation, exports the map as JPEG, opens a print preview, marks or unmarks pushpins as route
' waypoints and deletes pins or routes. Adding a stop opens a dialog, starts an address search
' with the entered address and sets VypniHladanie. When the Vyhladane event later delivers the
' found point, the dialog's data is copied onto it. Leg times are then recalculated. PopupPushPin
' and PopupRoute hold the pin or route the popup commands act on. VratLokalituAsync turns the
' event-based OpenStreetMap geocoder into an awaitable call.
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base
Imports DevExpress.XtraMap
Imports DevExpress.XtraBars
Imports System.Net.Mail
Imports Microsoft.VisualBasic
Imports System.Drawing.Imaging
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.Info
Imports ObneDor.Fw.Win.Utils
Imports DevExpress.XtraGrid.Columns
Imports System.IO.Compression
Imports System.Threading.Tasks

Partial Public Class uPanelMapaOSM
    Inherits bXtraUserControl
    Implements IPanelRozlozenia

#Region "----- Mapa -----"
#Region "----- Delegáti -----"

    ''' <summary>
    ''' Signatures of the events the panel raises to its host, covering pushpin and route clicks,
    ''' search and route-calculation progress, waypoint list changes and point selection.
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
    Public Delegate Sub VypocitatRouteHotovoEventHandler(RouteVysledok As BingRouteResult)
    Public Delegate Sub KlikNaPushPinZmenaPoradiaEventHandler()
    Public Delegate Sub PushPinZoznamZmenaEventHandler()
    Public Delegate Sub VybratPushPinEventHandler(PushPin As MapPushpin)
    Public Delegate Sub VyhladaneEventHandler(Bod As MapaBingBase.PrechodovyBod)

#End Region

    ''' <summary>
    ''' Direction values, with 0 meaning no direction chosen.
    ''' </summary>
    Private Enum ePosun As Integer
        Nedefinovane = 0
        Hore = 1
        Dole = 2
    End Enum

    Private Sub cmdTrasaVymazat_Click(sender As Object, e As EventArgs) Handles cmdTrasaVymazat.Click
        ' Reads the waypoint on the grid's focused row. The null-conditional check makes the
        ' button do nothing when no row is focused or the row has no pushpin.
        Dim bod As MapaBingBase.PrechodovyBod = CType(GridViewPrechodoveBody.GetRow(GridViewPrechodoveBody.FocusedRowHandle), MapaBingBase.PrechodovyBod)
        If bod?.PushPin Is Nothing Then Return
        PushPinVymazatBodPrechodu(bod.PushPin)
    End Sub

    Private Sub BarButtonItemVybrat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVybrat.ItemClick
        ' Works only in selection mode and needs exactly one pin on the map. With 0 or 2 pins a
        ' warning is shown; with 1 pin that pin is raised through VybratPushPin.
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

    Private Sub BarCheckItemZobrazitPlanovanie_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemZobrazitPlanovanie.CheckedChanged
        ListBoxZobraz(BarCheckItemZobrazitPlanovanie.Checked)
    End Sub

    Private Sub BarButtonItemVynulovatPoradie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVynulovatPoradie.ItemClick
        ' Clears the waypoint marking of every pin first, then clears the route text, so no stale
        ' route description is left behind.
        PushPinVymazatBodPrechoduVsetky()
        TrasaTextVycisti()
    End Sub

    Private Sub BarButtonItemMapaVycistit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMapaVycistit.ItemClick
        MapaVymazatVsetko()
    End Sub

    Private Sub BarCheckItemCesty_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemCesty.CheckedChanged
        ' The three map-type items share ZmenTypMapy, so the map type is re-evaluated whichever
        ' item changed.
        ZmenTypMapy()
    End Sub

    Private Sub BarCheckItemSatelitne_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemSatelitne.CheckedChanged
        ZmenTypMapy()
    End Sub

    Private Sub BarCheckItemKombinovane_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemKombinovane.CheckedChanged
        ZmenTypMapy()
    End Sub

    Private Sub BarCheckItemRychlost_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemRychlost.CheckedChanged
        ' The speed/distance and vehicle/walking items likewise all go through ZmenOptimalizaciu.
        ZmenOptimalizaciu()
    End Sub

    Private Sub BarCheckItemVzdialenost_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemVzdialenost.CheckedChanged
        ZmenOptimalizaciu()
    End Sub

    Private Sub BarCheckItemVozidlom_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemVozidlom.CheckedChanged
        ZmenOptimalizaciu()
    End Sub

    Private Sub BarCheckItemPeso_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemPeso.CheckedChanged
        ZmenOptimalizaciu()
    End Sub

    Private Sub BarButtonItemExport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemExport.ItemClick
        ' An empty file name means the save dialog was cancelled.
        Dim subor As String = SpolFun.GetFileName("export.jpg", "jpg", My.Resources.Obrázky_jpg_jpg, "")
        If String.IsNullOrEmpty(subor) Then
            Info.Vystraha(My.Resources.Uloženie_bolo_zrušené)
        Else
            Try
                ' Any failure while writing the image is reported to the user and not rethrown.
                Mapa.ExportToImage(subor, ImageFormat.Jpeg)
            Catch ex As Exception
                Info.Zakaz(My.Resources.Obrázok_nie_je_možné_uložiť)
            End Try
        End If
    End Sub

    Private Sub BarButtonItemTlac_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTlac.ItemClick
        ' Zoom size mode scales the map to fit the printed page.
        Mapa.PrintOptions.SizeMode = MapPrintSizeMode.Zoom
        Mapa.ShowPrintPreview()
    End Sub

    Private Sub BarButtonItemBodOznacit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemBodOznacit.ItemClick
        If PopupPushPin Is Nothing Then Return
        ' A pin's text serves as its waypoint marker. Empty text means it is not yet a waypoint,
        ' so the command marks it and shows the planning list; otherwise it unmarks it.
        If String.IsNullOrEmpty(PopupPushPin.Text) Then
            PushPinNastavitBodPrechodu(PopupPushPin)
            ZobrazitPlanovanieTrasy = True
        Else
            PushPinVymazatBodPrechodu(PopupPushPin)
        End If
    End Sub

    Private Sub BarButtonItemBodVymazat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemBodVymazat.ItemClick
        If PopupPushPin Is Nothing Then Return
        PushPinVymazat(PopupPushPin)
    End Sub

    Private Sub BarButtonItemTrasaVymazat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTrasaVymazat.ItemClick
        If PopupRoute Is Nothing Then Return
        RouteVymazat(PopupRoute)
    End Sub

    Private Sub BarButtonItemPridatZastavku_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPridatZastavku.ItemClick
        ' The dialog type may be preset, for example to a derived class, and falls back to
        ' PanelMapaBingZastavka.
        If TypOkna Is Nothing Then TypOkna = GetType(PanelMapaBingZastavka)
        ' The dialog needs application data and a parent form; without either the command does
        ' nothing.
        If Not (TypOkna IsNot Nothing AndAlso oAplikaciaData IsNot Nothing) OrElse ParentForm Is Nothing Then Return
        ' Creates the dialog by reflection with start and end set to now, three empty arguments,
        ' True and the application data. The dialog type must have a constructor matching these
        ' arguments, or CreateInstance throws.
        PridanieZastavky = DirectCast(Activator.CreateInstance(TypOkna, New Object() {Now, Now, Nothing, Nothing, Nothing, True, oAplikaciaData}), PanelMapaBingZastavka)
        PridanieZastavky.ShowDialog()
        ' A cancelled dialog or one without an address ends the command without searching.
        If Not PridanieZastavky.OK OrElse PridanieZastavky.Adresa Is Nothing Then Return
        VyhladatGUI(PridanieZastavky.Adresa)
        ' Set only after VyhladatGUI returns. The stop data is copied only if Vyhladane is raised
        ' after this point.
        VypniHladanie = True
    End Sub

    Private Sub VyhladanyBod(Item As MapaBingBase.PrechodovyBod) Handles Me.Vyhladane
        ' Applies only to a search started by the add-stop command. It clears the search box,
        ' hides the result list and resets the flag, so later ordinary searches are not treated as
        ' stops.
        If VypniHladanie AndAlso PridanieZastavky IsNot Nothing Then
            ButtonEditVyhladat.EditValue = String.Empty
            lstVyhladat.Visible = False
            VypniHladanie = False
            If Item IsNot Nothing Then
                Item.ZadanyManualne = True
                ' The dialog's end time becomes the point's departure time; the note, stop and
                ' address are taken from the dialog as well.
                Item.CasOdchod = PridanieZastavky.Koniec
                Item.Zastavka = PridanieZastavky.Zastavka
                Item.Poznamka = PridanieZastavky.Poznamka
                Item.Adresa = PridanieZastavky.Adresa
                Item.ZadanyManualne = True
            End If
        End If
        ' Runs for every found point, whether or not it came from the add-stop dialog. It
        ' recalculates leg times, notifies about the list change and re-marks all waypoints.
        RouteLegyVypocitatCasy()
        PushPinZoznamZmenaProc()
        PushPinNastavitBodPrechoduVsetky()
    End Sub

    ''' <summary>
    ''' Pairs a geocoded location with the pushpin created for it.
    ''' </summary>
    Private Class VyhladaniePolohaPushPin
        Public Poloha As LocationInformation
        Public PushPin As MapPushpin
    End Class

    Public Async Function VratLokalituAsync(Adresa As String, Optional RekurzivneVolanie As Boolean = False) As Task(Of LocationInformation)
        ' The TaskCompletionSource lets the caller await a search that reports its result through
        ' an event.
        Dim poloha = New TaskCompletionSource(Of LocationInformation)()

        Dim search As New OsmSearchDataProvider()
        AddHandler search.SearchCompleted, Sub(s, e)
                                               ' Yields the first search result, or Nothing when
                                               ' the request failed or returned no results.
                                               ' TrySetResult does not throw if the event fires
                                               ' more than once.
                                               If e.RequestResult.ResultCode = RequestResultCode.Success AndAlso e.RequestResult.SearchResults.Count > 0 Then
                                                   poloha.TrySetResult(e.RequestResult.SearchResults(0))
                                               Else
                                                   poloha.TrySetResult(Nothing)
                                               End If
                                           End Sub

        ' The handler is attached before the search starts, so a result that arrives quickly is
        ' not lost.
        search.Search(Adresa)

        ' Completes only when SearchCompleted has fired and set the result.
        Return Await poloha.Task
    End Function
#End Region
End Class
