' A map window that shows a list of organizations, a single address or a route on the embedded map
' panel, or lets the user pick a location. Each public entry method first puts PanelMapaBing into
' a mode (preview, form or selection), then shows the window and passes in coordinates or search
' text. The panel's events only update the window caption while a search or route calculation
' runs. The pushpin selection event stores the chosen pin and closes the window. The window
' position is loaded on Load and saved on FormClosing through Pozicia.
Imports DevExpress.XtraMap

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.LayFormulara

Public Class MapaAzure

	''' <summary>
	''' Captions shown while a search runs, while a route is being calculated, and once either has
	''' finished.
	''' </summary>
	Const constHladanie As String = "Mapy - moment, prebieha vyhľadávanie"
	Const constHladanieTrasa As String = "Mapy - moment, prebieha výpočet trasy"
	Const constHladanieHotovo As String = "Mapy"

	Private ReadOnly Property AWE As AplikaciaWinEcoSun
	Private ReadOnly Property ADE As AplikaciaDataEcosun
	Private ReadOnly Pozicia As LayoutFormOknoPoziciaBase

	''' <summary>
	''' Set only by the VybratPushPin handler, so it stays Nothing if the window is closed any other
	''' way.
	''' </summary>
	Public ReadOnly Property VybranyPushPin As MapPushpin

	Public Sub New(pAplikaciaWin As AplikaciaWinEcoSun, Optional pParentForm As Form = Nothing)

		InitializeComponent()
		If pParentForm IsNot Nothing Then
			Me.Icon = pParentForm.Icon
		End If

		Me._AWE = pAplikaciaWin
		Me._ADE = Me.AWE.AplikaciaDataEcoSun

		' Created once here and shared by the Load and FormClosing handlers, which restore and
		' save the window position.
		Me.Pozicia = New LayoutFormOknoPoziciaBase(Me, Me.ADE)

	End Sub

#Region "Formular a Grid"

	Private Sub MapaBing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Me.Pozicia.NacitajAplikuj()
	End Sub

	Private Sub MapaBing_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
		Me.Pozicia.Uloz()
	End Sub

	''' <summary>
	''' Organizations whose position cannot be resolved are collected rather than dropped. After the
	''' other pins are drawn, they are listed by name and seat name in a warning dialog.
	''' </summary>
	Public Sub OrganizacieZobrazit(pOrganizacie As List(Of tOrganizacia))

		Dim PolohyNaNakreslenie As New List(Of LocationInformationSun)
		Dim OrganizacieBezSuranice As New List(Of tOrganizacia)

		'  init bez pGridView 
		Me.PanelMapaBing.InitAsPreview()

		' Shown non-modally before any pins are drawn, so the method returns while the window
		' stays open.
		Me.Show()

		For Each Organizacia In pOrganizacie
			Dim Poloha = tTrasa.VratPolohuOrganizacia(Organizacia)
			If Poloha IsNot Nothing Then
				PolohyNaNakreslenie.Add(Poloha)
			Else
				OrganizacieBezSuranice.Add(Organizacia)
			End If
		Next

		Me.PanelMapaBing.VlastnyPushPinNakreslitFitZoom(PolohyNaNakreslenie)

		If OrganizacieBezSuranice.Count > 0 Then

			Info.ListInicializacia("Mapa", My.Resources.Pro_MapaAzure_OrganizacieBezGPSSuradnicNaFakturacnejAdrese, True)
			For Each Organizacia In OrganizacieBezSuranice
				Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning, Organizacia.Nazov, Organizacia.NazovSidlo)
			Next

			Info.ListShowDialog()

		End If

	End Sub

#End Region

#Region "Zobrazenie pre Preview"

	Public Sub AdresaZobrazit(Adresa As tAdresa)

		Me.PanelMapaBing.InitAsPreview()

		Me.Show()

		' A stored coordinate takes priority. Only when the address or its coordinate is Nothing
		' does the panel search by the text built from the address.
		If (Adresa?.Suradnica) IsNot Nothing Then
			Me.PanelMapaBing.PushPinNakreslitFitZoom(tTrasa.VratPolohu(Adresa.Suradnica))
		Else
			Me.PanelMapaBing.VyhladatGUI(tAdresa.VratAdresuPreHladanie(Adresa))
		End If

	End Sub

	Public Sub TrasaZobrazit(AdresaOd As String, AdresaKam As String)

		Me.PanelMapaBing.ZobrazitPlanovanieTrasy = True
		' The route starts at midnight of the current day, e.g. calling at 14:30 gives 00:00 of
		' that same date.
		Me.PanelMapaBing.TrasaDatumCasZaciatok = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)

		Me.PanelMapaBing.InitAsForm()

		Me.Show()

		Me.PanelMapaBing.VyhladatRoute(AdresaOd, AdresaKam)

	End Sub

#End Region

#Region "Vyber"

	Public Sub AdresaVybrat(Adresa As tAdresa)

		' Unlike the preview methods, the pin or search is set up before ShowDialog, which blocks
		' until the window closes.
		Me.PanelMapaBing.InitAsVyber()

		If (Adresa?.Suradnica) IsNot Nothing Then
			Me.PanelMapaBing.PushPinNakreslitFitZoom(tTrasa.VratPolohu(Adresa.Suradnica))
		Else
			Me.PanelMapaBing.VyhladatGUI(tAdresa.VratAdresuPreHladanie(Adresa))
		End If

		Me.ShowDialog()

	End Sub

#End Region

#Region "Mapa - Event"

	Private Sub uPanelMapaBing_VyhladatZaciatok() Handles PanelMapaBing.VyhladatZaciatok
		Me.Text = constHladanie
	End Sub

	''' <summary>
	''' The Hotovo handlers ignore their results and only restore the plain caption.
	''' </summary>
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

	Private Sub uPanelMapaBing_VypocitatRouteHotovo(RouteVysledok As AzureRouteResult) Handles PanelMapaBing.VypocitatRouteHotovo
		Me.Text = constHladanieHotovo
	End Sub

	Private Sub PanelMapaBing_VybratPushPin(PushPin As MapPushpin) Handles PanelMapaBing.VybratPushPin
		' Stored before Close so the caller of AdresaVybrat can read it once ShowDialog returns.
		Me._VybranyPushPin = PushPin
		Me.Close()
	End Sub

#End Region

End Class
