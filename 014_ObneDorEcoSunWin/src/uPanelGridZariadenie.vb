' A grid panel for devices (tZariadenie) that sets up the toolbar, print reports and tab
' visibility in PoInit and re-raises grid data and focus changes as its own events. Service
' buttons walk every device in the panel's Uow: one recomputes task dates, and one finds a billing
' address with no coordinate and fills it in. AktualizujSuradnice blocks on VratLokalituAsync,
' which wraps the DevExpress Azure search event in a task, then stores the result as a tSuradnica
' and commits the address's own unit of work.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraMap
Imports Google.Apis.Calendar.v3.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class uPanelGridZariadenie
    Public Overrides Sub SetBarBackgroundColor()
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorZariadenie
    End Sub
    Public Overrides Sub posliEmailom()
        frmMDIEcoSunMain.posliEmailomObject(oAplikaciaWin, GridView)
    End Sub
    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick
        frmMDIEcoSunMain.ZobrazStromObjektu(Me, oAplikaciaWin, Nothing, False)
    End Sub
    ''' <summary>
    ''' Set once the label reports are registered, so that repeated PoInit calls add the two
    ''' PrintReports entries only once.
    ''' </summary>
    Dim uzPridaval As Boolean = False
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        BarButtonItemMail.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        BarButtonItemHromadnaZmena.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        If uzPridaval = False Then
            uzPridaval = True
            PrintReports.Add("Štítky_Zariadení_38_x_25", New ObjektTlace("rptStitokCRMZariadenia38_x_25", True, True))
            PrintReports.Add("Štítky_Zariadení_A4", New ObjektTlace("rptStitokCRMZariadeniaA4", True, True))
        End If

        ' The meter import button stays hidden outside toolbar customizing unless the Xerox flag
        ' in the shared app data is set.
        If oAplikaciaWin.AplikaciaData.SpolocneAppData.Xerox = False Then
            BarButtonItemPocitdla.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        End If
    End Sub

    Public Overrides Sub HromadnaZmena()
        Dim fHromadnaZmenaZariadenie As New HromadnaZmenaZariadenie(Me)
        fHromadnaZmenaZariadenie.ShowDialog()
    End Sub
    Private Sub uPanelGridPrevadzka_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode = False Then
            NastavTreeBarItems(My.Resources.Strom_zariadenia, 5)
        End If
    End Sub

    ''' <summary>
    ''' The koho argument is ignored: the base method is called with a fixed tab key, and only when
    ''' the main form's menu text is "crm" in any letter case.
    ''' </summary>
    Public Overrides Sub NastavViditelnostZalozky(koho As String)
        If Not IsNothing(AplikaciaWin.MainForm.MenuText) AndAlso AplikaciaWin.MainForm.MenuText.ToLower = "crm" Then
            MyBase.NastavViditelnostZalozky("CrmModulyZariadenia")
        End If
    End Sub
    ''' <summary>
    ''' ZmenaRiadku fires when the grid gets a new data source, and ZmenaPozicieRiadku fires when
    ''' the focused row moves.
    ''' </summary>
    Public Event ZmenaRiadku(PanelGrid As uPanelGridZariadenie)
    Public Event ZmenaPozicieRiadku(PanelGrid As uPanelGridZariadenie)

    Private Sub GridView_DataSourceChanged(sender As Object, e As EventArgs) Handles GridView.DataSourceChanged
        RaiseEvent ZmenaRiadku(Me)
    End Sub
    Private Sub GridView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        RaiseEvent ZmenaPozicieRiadku(Me)
    End Sub

    Private Sub SERVIS_AktualizaciaDatumovUloh()
        Dim kolekciaUow As New Dictionary(Of Integer, UnitOfWorkEcoSun)
        ' The query runs twice, once for Count and once for the loop, so the total used for
        ' progress comes from a separate read.
        Dim ZariadeniaPoPocte As IEnumerable(Of tZariadenie) = From zar In New DevExpress.Xpo.XPQuery(Of tZariadenie)(Uow) Select zar

        Dim pocetZariadeniZmenenych As Integer = 0
        Dim pocetVsetkychVstupov As Integer = ZariadeniaPoPocte.Count
        Dim pocetx As Integer = 0

        For Each zar In ZariadeniaPoPocte

            pocetx += 1
            ' VB "/" divides as a floating-point number, so device 3 of 8 shows "37.50%". With no
            ' devices the loop never runs, so it never divides by zero.
            Info.Wait(((pocetx / pocetVsetkychVstupov) * 100).ToString("n2") & "%")
            If zar.IsDeleted Then

                Continue For
            End If


            zar.AktualizujUlohy(Nothing)
            pocetZariadeniZmenenych += 1
        Next
        Info.WaitClear()
        ' Every non-deleted device is counted, so the commit and refresh are skipped only when all
        ' devices are deleted or there are none.
        If pocetZariadeniZmenenych > 0 Then
            Uow.CommitChanges()
            RefreshGrid()
        End If

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        SERVIS_AktualizaciaDatumovUloh()
    End Sub

    Private Sub BarButtonItemPocitdla_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPocitdla.ItemClick
        Dim importPocitadla As New ImportExcel(oAplikaciaData)
        importPocitadla.ImportXLSPocitadla()
    End Sub

    Private Sub BarButtonItemAktualizovatSuradnice_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAktualizovatSuradnice.ItemClick

        Dim kolekcia = (From d In Uow.Query(Of tZariadenie) Select d).ToList

        Dim adresa As tAdresa = Nothing

        For Each z As tZariadenie In kolekcia

            ' Prefers the billing address of the device's Prevadzka and falls back to the
            ' Organizacia's. Devices with neither are skipped.
            adresa = If(z?.Prevadzka?.FakturacnaAdresa IsNot Nothing, z?.Prevadzka?.FakturacnaAdresa, z?.Organizacia?.FakturacnaAdresa)
            If adresa Is Nothing Then
                Continue For
            End If
            ' Only addresses without a coordinate are looked up, so running this again leaves
            ' addresses that already have one alone.
            If adresa.Suradnica Is Nothing Then
                AktualizujSuradnice(adresa)
            End If

        Next
    End Sub
    Public Sub AktualizujSuradnice(adresa As tAdresa)
        If adresa Is Nothing Then
            Return
        End If
        ' Errors from the lookup, the coordinate creation or the commit are caught here, so the
        ' calling loop goes on with the next device.
        Try

            ' Blocks until the search event completes the task. A null result leaves the address
            ' unchanged.
            Dim lokalita As LocationInformation = VratLokalituAsync(adresa.CelaAdresa, False).Result

            If lokalita IsNot Nothing Then
                ' The coordinate is created in the address's own unit of work, and that unit is
                ' committed instead of the panel's Uow.
                Dim poloha As tSuradnica = tTrasa.VratSuradnicu(lokalita, adresa.Uow)
                adresa.Suradnica = poloha

                CType(adresa.Uow, UnitOfWorkSun).CommitChanges()

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Zistí Azure Maps API, geografické súradnice pre vyhľadanie lokality, ktoré bude zodpovedať na danej adresy.
    ''' </summary>
    Public Async Function VratLokalituAsync(Adresa As String, Optional RekurzivneVolanie As Boolean = False) As Task(Of LocationInformation)
        Dim currentLocation As GeoPoint = New GeoPoint With {.Latitude = 48.716, .Longitude = 19.364}

        ' Turns the event-based search into an awaitable task. The handler completes it with the
        ' first hit, or with Nothing when the search fails or finds nothing.
        Dim TaskCompletionSource As New TaskCompletionSource(Of LocationInformation)
        'inicializácia Vyhľadávania ZdrojovejBázy
        Dim Objektstyle As AzureSearchDataProvider = New AzureSearchDataProvider
        'AzureKey z azure account portal
        Objektstyle.AzureKey = "<AZURE_MAPS_KEY>"
        'Vyskúša Vyhľadávanie Informácií o Lokalite prevedie z adresy na súradnice
        AddHandler Objektstyle.SearchCompleted, Sub(s As Object, e As AzureSearchCompletedEventArgs)
                                                    ' TrySetResult, unlike SetResult, does not throw if
                                                    ' the event is raised again after the task is
                                                    ' already complete.
                                                    If e.RequestResult.ResultCode = DevExpress.XtraMap.RequestResultCode.Success AndAlso e.RequestResult.SearchResults.Count > 0 Then
                                                        TaskCompletionSource.TrySetResult(e.RequestResult.SearchResults(0))
                                                    Else
                                                        TaskCompletionSource.TrySetResult(Nothing)
                                                    End If
                                                End Sub
        ' The fixed GeoPoint is passed as the search's reference location, and at most 5 results
        ' are requested.
        Objektstyle.Search(Adresa, currentLocation, 5)

        Dim ll As LocationInformation = Await TaskCompletionSource.Task
        Return ll

    End Function

End Class
