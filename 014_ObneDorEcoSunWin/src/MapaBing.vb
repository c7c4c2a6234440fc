' Opens a map window in one of four modes: showing organizations, showing one address, planning a
' route, or picking a location. Each public entry point first puts the embedded map panel into a
' mode, then shows the window, then gives the panel its points or its search. The panel's start
' and finish events for searches and route calculations switch the window title between a busy
' text and a plain one. Picking a pushpin stores it in VybranyPushPin and closes the window.
' Window placement is restored on Load and saved on FormClosing.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraMap
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class MapaBing

    Private Const constHladanie As String = "Mapy - moment, prebieha vyhľadávanie"
    Private Const constHladanieTrasa As String = "Mapy - moment, prebieha výpočet trasy"
    Private Const constHladanieHotovo As String = "Mapy"


    Private ReadOnly Property AWE As AplikaciaWinEcoSun
    Private ReadOnly Property ADE As AplikaciaDataEcosun

    ''' <summary>
    ''' Ties the window's saved placement to the data layer; it is created in the constructor so it
    ''' exists before the Load and FormClosing handlers use it.
    ''' </summary>
    Private ReadOnly Pozicia As Fw.Win.LayFormulara.LayoutFormOknoPoziciaBase


    ''' <summary>
    ''' Set only by the panel's VybratPushPin event, so it stays Nothing if the window is closed in
    ''' any other way.
    ''' </summary>
    Private _vybranyPushPin As MapPushpin
    Public ReadOnly Property VybranyPushPin As MapPushpin
        Get
            Return _vybranyPushPin
        End Get
    End Property


    Public Sub New(pAplikaciaWin As AplikaciaWinEcoSun, Optional ByVal pParentForm As Form = Nothing)
        InitializeComponent()

        If pParentForm IsNot Nothing Then Me.Icon = pParentForm.Icon

        _AWE = pAplikaciaWin
        _ADE = AWE.AplikaciaDataEcoSun

        Pozicia = New Fw.Win.LayFormulara.LayoutFormOknoPoziciaBase(Me, ADE)
    End Sub


    Private Sub MapaBing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Pozicia.NacitajAplikuj()
    End Sub


    Private Sub MapaBing_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Pozicia.Uloz()
    End Sub


    Public Sub OrganizacieZobrazit(pOrganizacie As List(Of tOrganizacia))
        Dim PolohyFound As New List(Of Fw.Base.LocationInformationSun)
        Dim PolohyNotFound As New List(Of tOrganizacia)

        ' The panel mode is set before Show so the window first appears in preview mode.
        PanelMapaBing.InitAsPreview()
        Me.Show()

        ' Organizations whose position lookup returns Nothing are set aside and listed as warnings
        ' after the map is drawn.
        For Each itOrganizacia In pOrganizacie
            Dim PoziciaOrganizacie = tTrasa.VratPolohuOrganizacia(itOrganizacia)
            If PoziciaOrganizacie IsNot Nothing Then
                PolohyFound.Add(PoziciaOrganizacie)
            Else
                PolohyNotFound.Add(itOrganizacia)
            End If
        Next

        ' Draws every found position and fits the zoom to them. For example, with three
        ' organizations of which one has no position, two pins are drawn and one warning row
        ' follows.
        PanelMapaBing.VlastnyPushPinNakreslitFitZoom(PolohyFound)

        ' The warning dialog opens only when at least one organization had no position.
        If PolohyNotFound.Count > 0 Then
            Info.ListInicializacia("Mapa", My.Resources.Pro_MapaAzure_OrganizacieBezGPSSuradnicNaFakturacnejAdrese, True, Integer.MinValue, Integer.MaxValue)
            For Each itOrganizacia In PolohyNotFound
                Info.ListRiadokPridat(ErrorType.Warning, itOrganizacia.Nazov, itOrganizacia.NazovSidlo)
            Next
            Info.ListShowDialog(False)
        End If
    End Sub


    Public Sub AdresaZobrazit(Adresa As tAdresa)
        PanelMapaBing.InitAsPreview()
        Me.Show()

        ' A stored coordinate is drawn directly. Otherwise the panel searches by address text,
        ' including when Adresa itself is Nothing.
        If Adresa?.Suradnica IsNot Nothing Then
            PanelMapaBing.PushPinNakreslitFitZoom(tTrasa.VratPolohu(Adresa.Suradnica))
        Else
            PanelMapaBing.VyhladatGUI(tAdresa.VratAdresuPreHladanie(Adresa))
        End If
    End Sub


    Public Sub TrasaZobrazit(AdresaOd As String, AdresaKam As String)
        PanelMapaBing.ZobrazitPlanovanieTrasy = True
        ' The route start is midnight of the current day.
        PanelMapaBing.TrasaDatumCasZaciatok = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        PanelMapaBing.InitAsForm()
        Me.Show()
        ' The route search starts only after the window is visible, so the title handlers below
        ' can show its progress.
        PanelMapaBing.VyhladatRoute(AdresaOd, AdresaKam)
    End Sub


    Public Sub AdresaVybrat(Adresa As tAdresa)
        ' The pin or search is set up before ShowDialog, because ShowDialog blocks until the
        ' window closes; after it returns, the caller reads VybranyPushPin.
        PanelMapaBing.InitAsVyber()
        If Adresa?.Suradnica IsNot Nothing Then
            PanelMapaBing.PushPinNakreslitFitZoom(tTrasa.VratPolohu(Adresa.Suradnica))
        Else
            PanelMapaBing.VyhladatGUI(tAdresa.VratAdresuPreHladanie(Adresa))
        End If

        Me.ShowDialog()
    End Sub


    Private Sub uPanelMapaBing_VyhladatZaciatok() Handles PanelMapaBing.VyhladatZaciatok
        ' Each start event sets a busy title, and each finished event restores the plain title.
        Me.Text = constHladanie
    End Sub


    Private Sub uPanelMapaBing_VyhladatHotovo(Polohy As List(Of LocationInformation)) Handles PanelMapaBing.VyhladatHotovo
        Me.Text = constHladanieHotovo
    End Sub


    Private Sub uPanelMapaBing_VyhladatRouteZaciatok() Handles PanelMapaBing.VyhladatRouteZaciatok
        Me.Text = constHladanieTrasa
    End Sub


    Private Sub uPanelMapaBing_VyhladatRouteHotovo(Polohy As List(Of LocationInformation)) Handles PanelMapaBing.VyhladatRouteHotovo
        Me.Text = constHladanieHotovo
    End Sub


    Private Sub PanelMapaBing_VypocitatRouteZaciatok() Handles PanelMapaBing.VypocitatRouteZaciatok
        Me.Text = constHladanieTrasa
    End Sub


    Private Sub uPanelMapaBing_VypocitatRouteHotovo(RouteVysledok As BingRouteResult) Handles PanelMapaBing.VypocitatRouteHotovo
        Me.Text = constHladanieHotovo
    End Sub


    Private Sub PanelMapaBing_VybratPushPin(PushPin As MapPushpin) Handles PanelMapaBing.VybratPushPin
        ' The pin is stored before Close, so it is already set when ShowDialog returns to the
        ' caller.
        _vybranyPushPin = PushPin
        Me.Close()
    End Sub
End Class
