' Shows production orders (tVyrobnyPrikaz) in a master grid panel, with detail tabs that follow
' the selected order. On load it creates a unit of work and a server-mode collection source for
' that type, then initializes the master panel UPanelGridVP with it, using EditVyrobnyPrikaz as
' the editor form. The PageInit handler builds each tab's content, mostly child panels tied to
' UPanelGridVP by a relation name. InitVisibility shows or hides tabs from global Oasis settings.
Imports System.Type
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.GuiUtils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data


Namespace EcoSun.Win.Fenrevel
Public Class GridVyrobnyPrikaz

#Region "Variables"
    ''' <summary>
    ''' Created in Load and shared by the master panel and the note tab's RTF panel. It stays
    ''' Nothing until Load has run.
    ''' </summary>
    Private VyrobnePrikazyCollection As XPServerCollectionSourceSun
#End Region


    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Set before InitializeComponent, so the module lock is already in place while the
        ' designer components are built.
        ModulLock = eAplikaciaTyp.Oasis

        InitializeComponent()

    End Sub


    ''' <summary>
    ''' Chains to the first constructor, then stores the opener's parameters and takes the form mode
    ''' from them. lGridFormParametre must not be Nothing, because RezimFormu is read from it.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)

        Me.New(lAplikaciaWin)
        'uloženie parametrov formulára ktorý ho otvoril
        Me.GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu


    End Sub

#Region "Properties"
    Public Overrides Property ModulLock As eAplikaciaTyp

    ''' <summary>
    ''' Returns AplikaciaData as AplikaciaDataEcosun, so InitVisibility can reach the settings under
    ''' Nastavenia.
    ''' </summary>
    Private ReadOnly Property ADE() As ObneDor.EcoSun.Data.AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property

#End Region


    Private Sub GridVyrobnyPrikaz_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        UrobNadpisRot("Výrobné príkazy", True)
        UPanelGridVP.NedavatMesiacDoTextu = True
        ' The unit of work is bound to this form's application data and is owned by the collection
        ' source created next.
        Dim oUnit = New UnitOfWorkEcoSun(Me.AplikaciaData)

        VyrobnePrikazyCollection = New XPServerCollectionSourceSun(oUnit, GetType(tVyrobnyPrikaz))

        UPanelGridVP.InitAsParent(VyrobnePrikazyCollection, GetType(EditVyrobnyPrikaz), AplikaciaWin, False, False)

    End Sub


    ''' <summary>
    ''' Each branch matches one tab page and builds its panel. Child panels get a relation name on
    ''' UPanelGridVP, so they follow the selected order. A page that matches no branch gets no
    ''' content.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit


        If page Is tabPolozky Then

            Dim oPanel As New uPanelGridVpPol
            page.AddPanel(oPanel, LayNew)
            oPanel.ZakazEdit = True
            oPanel.InitAsChildPanel(UPanelGridVP, "PolozkyVP", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabUkoloveListky Then
            Dim oPanel As New uPanelGridUkolovyListok()
            page.AddPanel(oPanel, LayNew)
            oPanel.InitAsChildPanel(UPanelGridVP, "UkoloveListky", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabPohyby Then
            Dim oPanel As New uPanelGrid()
            page.AddPanel(oPanel, LayNew)
            oPanel.DC_Postfix = "VPpol"
            oPanel.ZakazEdit = True
            oPanel.InitAsChildPanel(UPanelGridVP, "PohybyPol", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabDoklady Then

            ' This panel takes GridPanel in its constructor. New, edit and view are turned off, so
            ' it only lists the documents of the "Pohyby" relation.
            Dim oPanel As New uPanelGridDoklVyrobPrikazu(GridPanel)
            page.AddPanel(oPanel, LayNew)
            oPanel.DC_Postfix = "VP"
            oPanel.NovyDisabled = True
            oPanel.OpravaDisabled = True
            oPanel.PozeranieDisabled = True
            oPanel.NechcemNovyDvojklik = True
            oPanel.InitAsChildPanel(UPanelGridVP, "Pohyby", Nothing, AplikaciaWin, False, False)

        ElseIf page Is tabStavy Then

            Dim oPanel As New uPanelGrid()
            page.AddPanel(oPanel, LayNew)
            oPanel.DC_Postfix = "StavyVP"
            oPanel.InitAsChildPanel(UPanelGridVP, "Stavy", Nothing, AplikaciaWin, False, False)
            ' Unlike the other branches, these flags are set after InitAsChildPanel has run.
            oPanel.NechcemNovyDvojklik = True
            oPanel.NieBaseGridDvojklik = True
            oPanel.OpravaDisabled = True
            oPanel.NechcemEditEnter = True

        ElseIf page Is tabBilancia Then

            Dim oPanel As New uPanelKatalogVyrobaSumar()

            page.AddUserControl(oPanel, Nothing)
            oPanel.InitAsGridChild(UPanelGridVP)

        ElseIf page Is BXtraTabPagePoznamka Then
            Dim oPanel As New RTFpanel()
            page.AddUserControl(oPanel, Nothing)
            oPanel.InitAsGridChild(UPanelGridVP, VyrobnePrikazyCollection, "Poznamka", AplikaciaWin)

        ElseIf page Is tabUdalostiDokladu Then
            Dim oPanel As New uPanelGridUdalostDokladu
            page.AddPanel(oPanel, LayNew)
            oPanel.ZakazEdit = True
            oPanel.InitAsChildPanel(UPanelGridVP, "UdalostiDokladu", Nothing, AplikaciaWin, False, False)
            oPanel.SchovajToolbar(False)

        ElseIf page Is tabKomponentare Then
            Dim oPanel As New uPanelDvaGridyVpKomponenty
            page.AddUserControl(oPanel, Nothing)
            ' Forms a two-level chain: order items follow the selected order, and components
            ' follow the selected item, with EditKartaKomponent as their editor.
            oPanel.UPanelGridVpPol.InitAsChildPanel(UPanelGridVP, "PolozkyVP", Nothing, AplikaciaWin, False, False)
            oPanel.UPanelGridKomponenty.InitAsChildPanel(oPanel.UPanelGridVpPol, "Komponenty", GetType(EditKartaKomponent), AplikaciaWin, False, False)

            oPanel.UPanelGridVpPol.jePrezeraciMod = True

        End If

    End Sub


    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility

        ' The status and balance tabs are hidden only when this setting is true. Otherwise their
        ' visibility is left as it was. The components tab always follows VpKomponentare, either
        ' way.
        If ADE.Nastavenia.GlobalOasis.VpPovolitPrijemHVbezPrevodu Then
            tabStavy.Visibility = False
            tabBilancia.Visibility = False
        End If
        tabKomponentare.Visibility = ADE.Nastavenia.GlobalOasis.VpKomponentare
    End Sub


End Class
End Namespace
