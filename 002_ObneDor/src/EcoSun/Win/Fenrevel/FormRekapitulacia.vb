' Shows a recapitulation tab on a base overview form, built from a card or catalog plus an
' optional selection of types and warehouses. The constructors only store the selections. OnLoad
' adds the tab, and DoPageInitialization later creates the panel for it. ObnovKartu does nothing
' until that panel exists, so refreshes that come before the tab is initialized are skipped.
Option Compare Text

Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraSpreadsheet.Commands
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormRekapitulacia
    Inherits FormPrehladyBase

    ''' <summary>
    ''' This must match page.Name in DoPageInitialization, because that is the only link between the
    ''' tab added in OnLoad and the panel built for it.
    ''' </summary>
    Private Const REKAPITULACIA_TAB_NAME As String = "BXtraTabPageRekapitulacia"

    Private vybraneTypy As Object()
    Private vybraneSklady As Generic.List(Of tSklad)
    ''' <summary>
    ''' Stays Nothing until the tab page is initialized, and ObnovKartu relies on that to skip early
    ''' refreshes.
    ''' </summary>
    Private panelRekapitulacia As uPanelSkladRekapitulacia

    Public Sub New(lAppWin As AplikaciaWin, lKarta As tKarta, lVybraneTypy As Object(), lVybraneSklady As Generic.List(Of tSklad), lupanel As uPanelGrid)
        MyBase.New(lAppWin, lKarta, lupanel)

        ' Toto volanie je potrebné pre Návrhára.
        Me.InitializeComponent()

        ' Pridajte všetok inicializačný kód po volaní InitializeComponent().
        vybraneTypy = lVybraneTypy
        vybraneSklady = lVybraneSklady
    End Sub

    ''' <summary>
    ''' Leaves vybraneSklady as Nothing, so DoPageInitialization uses the card-and-types panel
    ''' whenever Karta is set.
    ''' </summary>
    Public Sub New(lAppWin As AplikaciaWin, lKarta As tKarta, lVybraneTypy As Object(), lupanel As uPanelGrid)
        MyBase.New(lAppWin, lKarta, lupanel)

        ' Toto volanie je potrebné pre Návrhára.
        Me.InitializeComponent()

        ' Pridajte všetok inicializačný kód po volaní InitializeComponent().
        vybraneTypy = lVybraneTypy
    End Sub

    ''' <summary>
    ''' Stores neither types nor warehouses, so DoPageInitialization falls back to the catalog panel
    ''' when Karta is Nothing.
    ''' </summary>
    Public Sub New(lAppWin As AplikaciaWin, lKatalog As tKatalog, lupanel As uPanelGrid)
        MyBase.New(lAppWin, lKatalog, lupanel)

        ' Toto volanie je potrebné pre Návrhára.
        Me.InitializeComponent()

        ' Pridajte všetok inicializačný kód po volaní InitializeComponent().
    End Sub

    Protected Overrides Sub OnLoad(e As System.EventArgs)
        MyBase.OnLoad(e)

        BLayoutControlItem3.ContentVisible = False
        BLayoutControlItem4.ContentVisible = False

        ' The Loaded check stops the tab from being added a second time if OnLoad runs again.
        If Not (Me.DesignMode) AndAlso Not (Me.Loaded) Then
            Me.AddTabToTabControl("Rekapitulácia", REKAPITULACIA_TAB_NAME)
            Me.SetActiveTabPage(0)
        End If

    End Sub


    Public Overrides Sub ObnovKartu()
        If panelRekapitulacia IsNot Nothing Then

            MyBase.ObnovKartu()
            panelRekapitulacia.NastavZmenuKarty(Karta)

        End If
    End Sub

    Protected Overrides Sub DoPageInitialization(page As bXtraTabPage)
        Select Case page.Name

            Case REKAPITULACIA_TAB_NAME
                ' Takes the first case that fits: warehouses with card, then card with types only,
                ' otherwise catalog.
                If vybraneSklady IsNot Nothing AndAlso Karta IsNot Nothing Then
                    panelRekapitulacia = New uPanelSkladRekapitulacia(Karta, AplikaciaWin, Me, vybraneTypy, vybraneSklady)
                ElseIf Karta IsNot Nothing Then
                    panelRekapitulacia = New uPanelSkladRekapitulacia(Karta, AplikaciaWin, Me, vybraneTypy)
                Else
                    panelRekapitulacia = New uPanelSkladRekapitulacia(Katalog, AplikaciaWin, Me)
                End If
                page.AddPanel(panelRekapitulacia, ParentLayNew)
                Formatter.NastavFormatHodnotamPanelu(panelRekapitulacia)

        End Select

        ' Runs for every page passed in, not only the recapitulation tab.
        HodnotyNacitajVsetky()
    End Sub

End Class
End Namespace
