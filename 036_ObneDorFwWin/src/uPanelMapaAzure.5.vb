' Handles user interaction on the map panel. This covers dragging pushpins with the mouse,
' double-clicks on map items, the address search box and its result list, the waypoint grid,
' toolbar commands, and turning an address into a location through an Azure search. A drag relies
' on one call order: MouseDown stores DraggingPushPin and turns map scrolling off, MouseMove moves
' that pin, and MouseUp asks for the pin's new location and clears the state. To add or edit a
' stop, the code opens the dialog type TypOkna, keeps it in PridanieZastavky and sets
' VypniHladanie before it starts a search. VyhladanyBod then copies the dialog's values into the
' point the search finds. The state shared across handlers is DraggingPushPin, PridanieZastavky,
' VypniHladanie, PopupPushPin and PopupRoute.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraMap
Imports DevExpress.XtraMap.Native
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.MapaAzureBase
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.ComponentModel

Partial Public Class uPanelMapaAzure
    Inherits bXtraUserControl
    Implements IPanelRozlozenia

    ''' <summary>
    ''' Links one search result to the pushpin drawn for it. It is stored as the Tag of a
    ''' lstVyhladat item, so checking or unchecking that item can draw or remove the matching pin.
    ''' PushPin stays Nothing until the item is first checked.
    ''' </summary>
    Private Class VyhladaniePolohaPushPin
        Public Poloha As LocationInformation
        Public PushPin As MapPushpin
    End Class
    ''' <summary>
    ''' Signature of the Vyhladane event, which VyhladanyBod handles in this file.
    ''' </summary>
    Public Delegate Sub VyhladaneEventHandler(Bod As PrechodovyBod)

    ''' <summary>
    ''' Only a left double-click on a MapPointer raises DoubleKlikNaPushPin. Bod and Route are used
    ''' only to ignore clicks on other kinds of map item.
    ''' </summary>
    Private Sub Mapa_MapItemDoubleClick(sender As Object, e As MapItemClickEventArgs) Handles Mapa.MapItemDoubleClick
        Dim Bod As MapPushpin
        Dim PushPin As MapPointer
        Dim Route As MapPolyline

        Bod = TryCast(e.Item, MapPushpin)
        PushPin = TryCast(e.Item, MapPointer)
        Route = TryCast(e.Item, MapPolyline)

        If Bod Is Nothing AndAlso PushPin Is Nothing AndAlso Route Is Nothing Then
            Return
        End If


        Select Case e.MouseArgs.Button
            Case MouseButtons.Left

                If Not PushPin Is Nothing Then
                    RaiseEvent DoubleKlikNaPushPin(PushPin)
                End If
            Case MouseButtons.Right
                ' Marking a right double-click as handled keeps the map from running its own
                ' default handling for it.
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Focus moves to the search box whenever the map gets it, so typed keys such as Enter reach
    ''' ButtonEditVyhladat_KeyPress.
    ''' </summary>
    Private Sub Mapa_GotFocus(sender As Object, e As EventArgs) Handles Mapa.GotFocus
        ButtonEditVyhladat.Focus()
    End Sub

    ''' <summary>
    ''' Starts a pushpin drag from the first MapPushpin among the hit objects. Scrolling is turned
    ''' off so that the following mouse moves drag the pin instead of panning the map. MouseMove and
    ''' MouseUp act only while DraggingPushPin is set here.
    ''' </summary>
    Private Sub Mapa_MouseDown(sender As Object, e As MouseEventArgs) Handles Mapa.MouseDown
        Dim HitInfo As MapHitInfo
        Dim Bod As MapPushpin = Nothing

        If [ReadOnly] Or ReadOnlyPushPins Then
            Return
        End If
        HitInfo = Mapa.CalcHitInfo(e.Location)
        If HitInfo.InMapPushpin And e.Button = MouseButtons.Left Then
            For I As Integer = 0 To HitInfo.HitObjects.Count - 1
                Bod = TryCast(HitInfo.HitObjects(I), MapPushpin)
                If Not Bod Is Nothing Then
                    Mapa.EnableScrolling = False
                    DraggingPushPin = Bod
                    Exit For
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Ends a drag. The geocode provider is asked about the pin's final position, and its answer
    ''' comes back through the provider's own callback, not this method. Scrolling comes back on,
    ''' and DraggingPushPin is cleared so later mouse moves no longer move the pin.
    ''' </summary>
    Private Sub Mapa_MouseUp(sender As Object, e As MouseEventArgs) Handles Mapa.MouseUp
        If [ReadOnly] Or ReadOnlyPushPins Then
            Return
        End If
        If Not DraggingPushPin Is Nothing Then
            GeocodeProvider.RequestLocationInformation(CType(DraggingPushPin.Location, GeoPoint))
            Mapa.EnableScrolling = True
            DraggingPushPin = Nothing
        End If
    End Sub
    Private Sub Mapa_MouseMove(sender As Object, e As MouseEventArgs) Handles Mapa.MouseMove
        If [ReadOnly] Or ReadOnlyPushPins Then
            Return
        End If
        If Not DraggingPushPin Is Nothing Then
            ' Converts the cursor's screen position to map coordinates on every move, so the pin
            ' follows the mouse.
            DraggingPushPin.Location = Mapa.ScreenPointToCoordPoint(e.Location)
        End If
    End Sub

    ''' <summary>
    ''' Button index 0 searches for the box's text, but only when it has a value. Index 1 empties
    ''' the box, which also hides the result list through EditValueChanged.
    ''' </summary>
    Private Sub ButtonEditVyhladat_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEditVyhladat.ButtonClick
        Select Case e.Button.Index
            Case 0
                If DataSpolFun.MaHodnotu(ButtonEditVyhladat.EditValue) Then
                    VyhladatGUI(ButtonEditVyhladat.EditValue.ToString)
                End If
            Case 1
                ButtonEditVyhladat.EditValue = String.Empty
        End Select
    End Sub

    Private Sub ButtonEditVyhladat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ButtonEditVyhladat.KeyPress
        ' Enter (character 13) runs the same search as button 0.
        If e.KeyChar = Chr(13) Then
            If DataSpolFun.MaHodnotu(ButtonEditVyhladat.EditValue) Then
                VyhladatGUI(ButtonEditVyhladat.EditValue.ToString)
            End If
        End If
    End Sub

    Private Sub ButtonEditVyhladat_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEditVyhladat.EditValueChanged
        ' Any change to the text hides the result list, so results from an earlier search are not
        ' shown next to new text.
        lstVyhladat.Visible = False
    End Sub

    ''' <summary>
    ''' Checking a result draws an orange pin for it and keeps that pin in the item's Tag.
    ''' Unchecking removes that same pin. Zoom 13 is used when exactly one value is checked and 0
    ''' otherwise. For example, a list with two checked results calls MapaFitZoom(0, False).
    ''' </summary>
    Private Sub lstVyhladat_ItemCheck(sender As Object, e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles lstVyhladat.ItemCheck
        Dim VyhladaniePolohaPushPin As VyhladaniePolohaPushPin = TryCast(lstVyhladat.Items(e.Index).Tag, VyhladaniePolohaPushPin)

        If VyhladaniePolohaPushPin Is Nothing Then
            Return
        End If
        If e.State = CheckState.Checked Then
            VyhladaniePolohaPushPin.PushPin = PushPinNakreslit(VyhladaniePolohaPushPin.Poloha, ZobrazitPlanovanieTrasy, ePushPinFarba.Oranzova)
        Else
            PushPinVymazat(VyhladaniePolohaPushPin.PushPin)
        End If
        If lstVyhladat.Items.GetCheckedValues.Count = 1 Then
            MapaFitZoom(13, False)
        Else
            MapaFitZoom(0, False)
        End If
        MapaRefresh()
    End Sub
    ''' <summary>
    ''' Edits the focused waypoint in a dialog filled with its current values. The seven arguments
    ''' must match a constructor of TypOkna, because Activator picks the constructor from them.
    ''' Nothing changes if the dialog is not confirmed.
    ''' </summary>
    Private Sub GridViewPrechodoveBody_DoubleClick(sender As Object, e As EventArgs) Handles GridViewPrechodoveBody.DoubleClick
        Dim Bod As PrechodovyBod

        Bod = TryCast(GridViewPrechodoveBody.GetRow(GridViewPrechodoveBody.FocusedRowHandle), PrechodovyBod)
        If Bod Is Nothing Then
            Return
        End If
        If TypOkna Is Nothing Then
            TypOkna = GetType(PanelMapaBingZastavka)
        End If
        PridanieZastavky = TryCast(Activator.CreateInstance(TypOkna,
                                                            Bod.CasPrichod,
                                                            Bod.CasOdchod,
                                                            Bod.Zastavka,
                                                            Bod.Adresa,
                                                            Bod.Poznamka,
                                                            Bod.ZadanyManualne,
                                                            oAplikaciaData),
                                   PanelMapaBingZastavka)
        PridanieZastavky.ShowDialog()
        If Not PridanieZastavky.OK Then Return
        ' A new address on a manually entered point replaces the point. The old pin is removed and
        ' a search is started, and VypniHladanie makes VyhladanyBod copy the dialog values into
        ' the point that is found. In every other case the four fields are updated in place, and
        ' CasPrichod is not written back.
        If Not PridanieZastavky.Adresa Is Nothing AndAlso Bod.Adresa <> PridanieZastavky.Adresa AndAlso Bod.ZadanyManualne Then
            PushPinVymazat(Bod.PushPin)
            VyhladatGUI(PridanieZastavky.Adresa)
            VypniHladanie = True
        Else
            Bod.CasOdchod = PridanieZastavky.Koniec
            Bod.Zastavka = PridanieZastavky.Zastavka
            Bod.Poznamka = PridanieZastavky.Poznamka
            Bod.Adresa = PridanieZastavky.Adresa
        End If
        ' Arrival and departure times are recalculated after either branch, so the grid reflects
        ' the edited departure time.
        RouteLegyVypocitatCasy()
        PushPinZoznamZmenaProc()
    End Sub
    Private Sub cmdTrasaVypocitat_Click(sender As Object, e As EventArgs) Handles cmdTrasaVypocitat.Click
        RouteVypocitat()
    End Sub

    ''' <summary>
    ''' Direction passed to ListBoxPosunItem by the up and down buttons.
    ''' </summary>
    Private Enum ePosun
        Nedefinovane
        Hore
        Dole
    End Enum
    Private Sub cmdUp_Click(sender As Object, e As EventArgs) Handles cmdUp.Click
        ListBoxPosunItem(ePosun.Hore)
    End Sub

    Private Sub cmdDown_Click(sender As Object, e As EventArgs) Handles cmdDown.Click
        ListBoxPosunItem(ePosun.Dole)
    End Sub

    Private Sub cmdTrasaVymazat_Click(sender As Object, e As EventArgs) Handles cmdTrasaVymazat.Click
        Dim Bod As PrechodovyBod

        ' The null-conditional check also returns when no row is focused, because GetRow then
        ' gives Nothing.
        Bod = CType(GridViewPrechodoveBody.GetRow(GridViewPrechodoveBody.FocusedRowHandle), PrechodovyBod)
        If Bod?.PushPin Is Nothing Then
            Return
        End If
        PushPinVymazatBodPrechodu(Bod.PushPin)
    End Sub

    Private Sub BarButtonItemVybrat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVybrat.ItemClick
        Dim PocetPushPinov As Integer

        ' Selecting works only when Vyber is on, and needs exactly one pin in PushPinZoznamVsetky.
        ' Zero pins or more than one pin each show their own warning.
        If Not Vyber Then
            Return
        End If
        PocetPushPinov = PushPinZoznamVsetky.Count
        If PocetPushPinov = 0 Then
            Info.Vystraha(My.Resources.Nie_je_vybraný_žiadny_bod_na_m)
        ElseIf PocetPushPinov > 1 Then
            Info.Vystraha(My.Resources.Na_mape_musí_byť_vybraný_iba_j)
        Else
            RaiseEvent VybratPushPin(PushPinZoznamVsetky(0))
        End If
    End Sub

    Private Sub BarCheckItemZobrazitPlanovanie_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemZobrazitPlanovanie.CheckedChanged
        ListBoxZobraz(BarCheckItemZobrazitPlanovanie.Checked)
    End Sub

    Private Sub BarButtonItemVynulovatPoradie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVynulovatPoradie.ItemClick
        ' Resetting the order clears the waypoint marks on all pins and clears the route text.
        PushPinVymazatBodPrechoduVsetky()
        TrasaTextVycisti()
    End Sub

    Private Sub BarButtonItemMapaVycistit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMapaVycistit.ItemClick
        MapaVymazatVsetko()
    End Sub

    Private Sub BarCheckItemCesty_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemCesty.CheckedChanged
        ' The three map-type toggles all call ZmenTypMapy.
        ZmenTypMapy()
    End Sub

    Private Sub BarCheckItemSatelitne_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemSatelitne.CheckedChanged
        ZmenTypMapy()
    End Sub

    Private Sub BarCheckItemKombinovane_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemKombinovane.CheckedChanged
        ZmenTypMapy()
    End Sub

    Private Sub BarCheckItemRychlost_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemRychlost.CheckedChanged
        ' The four route-optimization toggles all call ZmenOptimalizaciu.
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
        Dim Subor As String

        Subor = SpolFun.GetFileName("export.jpg", "jpg", My.Resources.Obrázky_jpg_jpg, "")
        ' An empty file name means the save dialog was cancelled. Export errors show a message,
        ' and the exception details are discarded.
        If String.IsNullOrEmpty(Subor) Then
            Info.Vystraha(My.Resources.Uloženie_bolo_zrušené)
        Else
            Try
                Mapa.ExportToImage(Subor, ImageFormat.Jpeg)
            Catch ex As Exception
                Info.Zakaz(My.Resources.Obrázok_nie_je_možné_uložiť)
            End Try
        End If
    End Sub

    Private Sub BarButtonItemTlac_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTlac.ItemClick
        ' Zoom size mode scales the map to the printed page before the preview opens.
        Mapa.PrintOptions.SizeMode = MapPrintSizeMode.Zoom
        Mapa.ShowPrintPreview()
    End Sub

    Private Sub BarButtonItemBodOznacit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemBodOznacit.ItemClick
        If PopupPushPin Is Nothing Then
            Return
        End If

        ' A pin with empty Text is treated as not yet a waypoint, so it is marked and route
        ' planning is shown. A pin with Text is unmarked instead.
        If String.IsNullOrEmpty(PopupPushPin.Text) Then
            PushPinNastavitBodPrechodu(PopupPushPin)
            ZobrazitPlanovanieTrasy = True
        Else
            PushPinVymazatBodPrechodu(PopupPushPin)
        End If
    End Sub

    Private Sub BarButtonItemBodVymazat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemBodVymazat.ItemClick
        If PopupPushPin Is Nothing Then
            Return
        End If

        PushPinVymazat(PopupPushPin)
    End Sub

    Private Sub BarButtonItemTrasaVymazat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTrasaVymazat.ItemClick
        If PopupRoute Is Nothing Then
            Return
        End If

        RouteVymazat(PopupRoute)
    End Sub

    ''' <summary>
    ''' Adds a new stop through the dialog. It starts with the current time for both times, no stop,
    ''' address or note, and is flagged as manual. It needs oAplikaciaData and a parent form. A
    ''' confirmed dialog with an address starts a search, and VyhladanyBod fills the point that is
    ''' found. A confirmed dialog without an address does nothing.
    ''' </summary>
    Private Sub BarButtonItemPridatZastavku_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPridatZastavku.ItemClick

        If TypOkna Is Nothing Then
            TypOkna = GetType(PanelMapaBingZastavka)
        End If
        If Not TypOkna Is Nothing AndAlso Not oAplikaciaData Is Nothing Then
            If Me.ParentForm Is Nothing Then
                Return
            End If
            PridanieZastavky = TryCast(Activator.CreateInstance(TypOkna,
                                                                Now,
                                                                Now,
                                                                Nothing,
                                                                Nothing,
                                                                Nothing,
                                                                True,
                                                                oAplikaciaData),
                                       PanelMapaBingZastavka)
            PridanieZastavky.ShowDialog()
            If PridanieZastavky.OK Then
                If PridanieZastavky.Adresa IsNot Nothing Then
                    VyhladatGUI(PridanieZastavky.Adresa)
                    VypniHladanie = True
                    Return
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs after every Vyhladane event. The dialog's values are copied only when VypniHladanie was
    ''' set by a stop dialog. The flag is then reset, so later ordinary searches do not pick up old
    ''' dialog values. The times, the list-change processing and the waypoint marks are refreshed in
    ''' every case.
    ''' </summary>
    Private Sub VyhladanyBod(Item As PrechodovyBod) Handles Me.Vyhladane
        If VypniHladanie AndAlso PridanieZastavky IsNot Nothing Then
            ButtonEditVyhladat.EditValue = String.Empty
            lstVyhladat.Visible = False
            VypniHladanie = False
            If Not Item Is Nothing Then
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

    ''' <summary>
    ''' Wraps the event-based Azure search in a task. A new provider is created for each call, and
    ''' the handler is attached before Search so the completion cannot be missed. The task's result
    ''' is the first search result near StartGeoPoint, or Nothing when the request fails or finds
    ''' nothing. TrySetResult ignores any repeated completion after the first.
    ''' </summary>
    Public Async Function VratLokalituAsync(Adresa As String, Optional RekurzivneVolanie As Boolean = False) As Task(Of LocationInformation)
        Dim Vysledok As New TaskCompletionSource(Of LocationInformation)
        Dim Hladanie As New AzureSearchDataProvider

        Hladanie.AzureKey = constAzureKey
        AddHandler Hladanie.SearchCompleted, Sub(s As Object, e As AzureSearchCompletedEventArgs)
                                                 If e.RequestResult.ResultCode = RequestResultCode.Success AndAlso e.RequestResult.SearchResults.Count > 0 Then
                                                     Vysledok.TrySetResult(e.RequestResult.SearchResults(0))
                                                 Else
                                                     Vysledok.TrySetResult(Nothing)
                                                 End If
                                             End Sub
        Hladanie.Search(Adresa, StartGeoPoint, 10)
        Return Await Vysledok.Task
    End Function

    ''' <summary>
    ''' Signatures for the panel's events. DoubleKlikNaPushPin and VybratPushPin are raised in this
    ''' file.
    ''' </summary>
    Public Delegate Sub DoubleKlikNaPushPinEventHandler(PushPin As MapPointer)
    Public Delegate Sub KlikNaPushPinEventHandler(PushPin As MapPointer)
    Public Delegate Sub KlikNaPushPinZmenaPoradiaEventHandler()
    Public Delegate Sub KlikNaRouteEventHandler(Route As MapPolyline)
    Public Delegate Sub KlikNaSuradniceEventHandler(Poloha As LocationInformation)
    Public Delegate Sub PushPinZoznamZmenaEventHandler()
    Public Delegate Sub VybratPushPinEventHandler(PushPin As MapPushpin)
    Public Delegate Sub VyhladatHotovoEventHandler(Polohy As List(Of LocationInformation))
    Public Delegate Sub VyhladatRouteHotovoEventHandler(Polohy As List(Of LocationInformation))
    Public Delegate Sub VyhladatRouteZaciatokEventHandler()
    Public Delegate Sub VyhladatZaciatokEventHandler()
    Public Delegate Sub VypocitatRouteHotovoEventHandler(RouteVysledok As AzureRouteResult)
    Public Delegate Sub VypocitatRouteZaciatokEventHandler()

End Class
