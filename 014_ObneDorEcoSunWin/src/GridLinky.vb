''' <summary>
''' Shows a parent grid of tLinka records, a child grid tied to the parent through "Suradnice", and
''' a Bing map panel, all sharing one EcoSunMapaGridHelper. Outside design mode, loading builds the
''' data source, wires the panels, hands the helper to grid and map, and fills the map; a second
''' Load handler starts a timer that reloads the map once.
''' </summary>
Public Class GridLinky
    Dim lEcoSunMapaGridHelper As EcoSunMapaGridHelper

    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub GridLinky_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub
        Dim lUow As EcoSun.Data.UnitOfWorkEcoSun = New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim lsource As Fw.Data.XPServerCollectionSourceSun = New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(EcoSun.Data.tLinka))

        lEcoSunMapaGridHelper = New EcoSunMapaGridHelper(UPanelGridLinky, UPanelMapaBing1)
        ' Route start is midnight of the current day, so opening at 14:30 gives today 00:00.
        UPanelMapaBing1.TrasaDatumCasZaciatok = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0) 'dnešny deň, dnešny rok
        UPanelGridLinky.InitAsParent(lsource, GetType(EditLinky), AplikaciaWin, False, False)
        UPanelGridTrasa.InitAsChildPanel(UPanelGridLinky, "Suradnice", Nothing, AplikaciaWin, False, False)
        UPanelMapaBing1.InitAsPanel()

        ' Grid and map hold the same helper instance, set before the map data is loaded.
        UPanelGridLinky.oSunMapaGridHelper = lEcoSunMapaGridHelper
        UPanelMapaBing1.oSunMapaGridHelper = UPanelGridLinky.oSunMapaGridHelper

        lEcoSunMapaGridHelper.NacitajDataDoMapy()
    End Sub

    Private Sub EditLinky_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub
        BTimer1.Enabled = True


    End Sub
    Private Sub BTimer1_Tick(sender As Object, e As EventArgs) Handles BTimer1.Tick
        ' Disabling first makes the timer one-shot.
        BTimer1.Enabled = False
        lEcoSunMapaGridHelper.NacitajDataDoMapy()
    End Sub

End Class
