Imports System.ComponentModel
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraMap
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class MapaOSM

    Private Const constHladanie As String = "Mapy - moment, prebieha vyhľadávanie"
    Private Const constHladanieTrasa As String = "Mapy - moment, prebieha výpočet trasy"
    Private Const constHladanieHotovo As String = "Mapy"

    Private ReadOnly Property AWE As AplikaciaWinEcoSun
    Private ReadOnly Property ADE As AplikaciaDataEcosun

    Private ReadOnly Pozicia As LayFormulara.LayoutFormOknoPoziciaBase

    Sub New(pAplikaciaWin As AplikaciaWinEcoSun, Optional pParentForm As Form = Nothing)
        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' Pridajte akékoľvek inicializácie po volaní InitializeComponent().

        If pParentForm IsNot Nothing Then Me.Icon = pParentForm.Icon

        ' pAplikaciaWin must not be Nothing, because the next line reads AWE.AplikaciaDataEcoSun.
        _AWE = pAplikaciaWin
        ' V tejto funkcii použite ADE
        _ADE = AWE.AplikaciaDataEcoSun

        ' Needs ADE, so it must come after _ADE is assigned.
        Pozicia = New LayFormulara.LayoutFormOknoPoziciaBase(Me, ADE)

    End Sub

    Private Sub MapaBing_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The window position saved in FormClosing is restored here.
        Pozicia.NacitajAplikuj()

    End Sub

    Private Sub MapaBing_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        Pozicia.Uloz()

    End Sub

    Public Sub OrganizacieZobrazit(pOrganizacie As List(Of tOrganizacia))

        Dim lInformations As New List(Of LocationInformationSun)
        Dim lOrgBezSuradnic As New List(Of tOrganizacia)

        PanelMapaBing.InitAsPreview()
        Me.Show()

        ' create info for pushpin for each address that has GPS location
        For Each vOrg In pOrganizacie
            ' A Nothing result means no GPS location. That organization then goes to the warning
            ' list instead of getting a pin.
            Dim vInfo = tTrasa.VratPolohuOrganizacia(vOrg)

            If vInfo IsNot Nothing Then
                lInformations.Add(vInfo)
            Else
                lOrgBezSuradnic.Add(vOrg)
            End If
        Next

        PanelMapaBing.VlastnyPushPinNakreslitFitZoom(lInformations)

        ' ak ma nejake Organizacia, ktore nemaju GPS suradnice tak ich vylistujeme
        If lOrgBezSuradnic.Count > 0 Then
            Info.ListInicializacia("Mapa", My.Resources.Pro_MapaAzure_OrganizacieBezGPSSuradnicNaFakturacnejAdrese, True, Integer.MinValue, Integer.MaxValue)
            For Each vOrg In lOrgBezSuradnic
                Info.ListRiadokPridat(ErrorType.Warning, vOrg.Nazov, vOrg.NazovSidlo)
            Next
            Info.ListShowDialog(False)
        End If

    End Sub

    ''' <summary>
    ''' vyhľadá a ukáže adresu na mape
    ''' </summary>
    ''' <param name="Adresa">adresa, ktorú chceme ukázať na mape</param>
    ''' <remarks></remarks>
    Public Sub AdresaZobrazit(Adresa As tAdresa)

        PanelMapaBing.InitAsPreview()
        Me.Show()

        ' A Nothing Adresa also takes the search branch and is passed to VratAdresuPreHladanie as
        ' Nothing.
        If Adresa?.Suradnica IsNot Nothing Then
            'ak ma gps suradnicu, tak rovno vykreslime uzemie, kam sa chceme pozriet 
            PanelMapaBing.PushPinNakreslitFitZoom(tTrasa.VratPolohu(Adresa.Suradnica), False)
        Else
            ' vyhľadáme adresu
            PanelMapaBing.VyhladatGUI(tAdresa.VratAdresuPreHladanie(Adresa))
        End If

    End Sub

    ''' <summary>
    ''' vypočíta a zobrazí trasu medzi dvoma bodmi
    ''' </summary>
    ''' <param name="AdresaOd">odkiaľ uvažujeme s cestou</param>
    ''' <param name="AdresaKam">kam chceme ísť</param>
    ''' <remarks></remarks>
    Public Sub TrasaZobrazit(AdresaOd As String, AdresaKam As String)

        PanelMapaBing.ZobrazitPlanovanieTrasy = True
        ' The route start is today at midnight, not the current time.
        PanelMapaBing.TrasaDatumCasZaciatok = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        PanelMapaBing.InitAsForm()
        Me.Show()

        PanelMapaBing.VyhladatRoute(AdresaOd, AdresaKam)

    End Sub

    Public Sub AdresaVybrat(Adresa As tAdresa)

        PanelMapaBing.InitAsVyber()

        ' A Nothing Adresa also takes the search branch and is passed to VratAdresuPreHladanie as
        ' Nothing.
        If Adresa?.Suradnica IsNot Nothing Then
            'ak ma gps suradnicu, tak rovno vykreslime uzemie, kam sa chceme pozriet 
            PanelMapaBing.PushPinNakreslitFitZoom(tTrasa.VratPolohu(Adresa.Suradnica), False)
        Else
            ' vyhľadáme adresu
            PanelMapaBing.VyhladatGUI(tAdresa.VratAdresuPreHladanie(Adresa))
        End If

        ' Modal, so this returns only after the form closes. The caller can then read
        ' VybranyPushPin. The pin or search is started before the dialog opens.
        Me.ShowDialog()

    End Sub

    Private Sub uPanelMapaBing_VyhladatZaciatok() Handles PanelMapaBing.VyhladatZaciatok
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

    ''' <summary>
    ''' Route search and route calculation share the same busy title. Either Hotovo event resets it.
    ''' </summary>
    Private Sub PanelMapaBing_VypocitatRouteZaciatok() Handles PanelMapaBing.VypocitatRouteZaciatok
        Me.Text = constHladanieTrasa
    End Sub

    Private Sub uPanelMapaBing_VypocitatRouteHotovo(RouteVysledok As BingRouteResult) Handles PanelMapaBing.VypocitatRouteHotovo
        Me.Text = constHladanieHotovo
    End Sub

    Private Sub PanelMapaBing_VybratPushPin(PushPin As MapPushpin) Handles PanelMapaBing.VybratPushPin
        _vybranyPushPin = PushPin
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stays Nothing unless the user picks a pin. It is set only by the VybratPushPin handler,
    ''' which also closes the form.
    ''' </summary>
    Public ReadOnly Property VybranyPushPin As MapPushpin

End Class
