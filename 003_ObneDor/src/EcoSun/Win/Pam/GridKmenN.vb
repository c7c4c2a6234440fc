' Shows a grid of employee records (tPamKmen) filtered by the user's criteria, with detail grids
' on tab pages that are built the first time each page initializes. Load creates one unit of work
' that the master collection uses, and FormClosed disposes it. Every detail panel is bound as a
' child of the master panel. The employment panel is also the parent of the wage-item panel, so it
' must exist before the nested tab control can build that page. Refreshing the master cascades
' through both levels of children.
Imports System.Windows.Forms
Imports DevExpress.XtraTab
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class GridKmenN
    Inherits bXtraForm

#Region "Deklaracie"
    '--- Deklaracie premennych ---
    Dim uow As UnitOfWorkEcosunPam = Nothing
    Dim MainCollection As XPServerCollectionSourceSun   'Hlavná kolekcia
    ''' <summary>
    ''' Kept as a field because the nested tab handler and the refresh handler both need it. It
    ''' stays Nothing until the employment page is initialized.
    ''' </summary>
    Private PanelPracovnePomery As uPanelGridPracovnyPomer
#End Region

#Region "Konštruktor a Load"

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Call InitializeComponent()
    End Sub

    ''' <summary>
    ''' Takes the form mode from the supplied parameters rather than leaving the default.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub
    Private Sub GridKmen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' In design mode the application settings are not consulted, so the certificates tab stays
        ' visible.
        If Not Systemove.IsDesignMode Then
            Call ZobrazenieOsvedcenia()
        End If

        uow = New UnitOfWorkEcosunPam(AplikaciaData)
        Dim lKolekcia As XPServerCollectionSourceSun
        ' The master collection lists tPamKmen records limited by criteria that the user filter
        ' joins onto a Nothing base criteria.
        lKolekcia = New XPServerCollectionSourceSun(uow, GetType(tPamKmen), PamHsUzivatelFilter.SpojSCriteriaKmena(uow, Nothing), False)

        UPanelGridKmenZamestnanci.InitAsParent(lKolekcia, GetType(EditKmen2), AplikaciaWin, False, False)

        ' Builds the employment page directly during Load, so PanelPracovnePomery exists for the
        ' nested tab control and for refresh.
        TabControlZamestnanci_PageInit(tabPracovnePomery)
    End Sub

    Private Sub ZobrazenieOsvedcenia()
        Dim myAplikaciaData As AplikaciaDataEcosun = DirectCast(AplikaciaData, AplikaciaDataEcosun)
        If Not myAplikaciaData.Nastavenia.GlobalPam.ZobrazovatOsvedcenia Then
            tabOsvedcenia.Visibility = False
        End If
    End Sub

    ''' <summary>
    ''' Chooses the panel by page name. A page whose name matches none of the branches gets no
    ''' panel. Each panel is bound to the master grid under a relation name, with the edit form used
    ''' for its rows.
    ''' </summary>
    Private Sub TabControlZamestnanci_PageInit(ByVal page As bXtraTabPage) Handles TabControlZamestnanci.PageInit
        If page.Name = tabPracovnePomery.Name Then
            PanelPracovnePomery = New uPanelGridPracovnyPomer
            PanelPracovnePomery.InitAsChildPanel(UPanelGridKmenZamestnanci, "PracovnePomery", GetType(EditPracovnyPomer2), AplikaciaWin, False, False)

            ' Filter criteria are applied only after the panel has been bound to its parent.
            PamHsUzivatelFilter.NastavCriteriaPracovnehoPomeru(PanelPracovnePomery)

            ' Earlier PageInit calls for the nested control did nothing while the field was
            ' Nothing, so the selected subpage is built here.
            TabControlPracovnePomery_PageInit(TabControlPracovnePomery.SelectedTabPage)
            PanelPracovnePomery.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            PanelPracovnePomery.BarCheckItemFilterAktivny.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            page.AddPanel(PanelPracovnePomery, LayNew)
        ElseIf page.Name = tabAdresy.Name Then
            Dim lPanelAdresy As New uPanelGridAdresa
            lPanelAdresy.InitAsChildPanel(UPanelGridKmenZamestnanci, "Adresy", GetType(EditAdresa), AplikaciaWin, False, False)
            lPanelAdresy.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            page.AddPanel(lPanelAdresy, LayNew)
        ElseIf page.Name = tabRodinniPrislusnici.Name Then
            Dim lPanelRodinniPrislusnici As New uPanelGridRodinnyPrislusnici

            lPanelRodinniPrislusnici.InitAsChildPanel(UPanelGridKmenZamestnanci, "Rodina", GetType(EditRodinnyPrislusnik), AplikaciaWin, False, False)
            page.AddPanel(lPanelRodinniPrislusnici, LayNew)
        ElseIf page.Name = tabZrazky.Name Then
            Dim lPanelZrazky As New uPanelGridZrazky

            lPanelZrazky.InitAsChildPanel(UPanelGridKmenZamestnanci, "Zrazky", GetType(EditZrazky), AplikaciaWin, False, False)
            page.AddPanel(lPanelZrazky, LayNew)
        ElseIf page.Name = tabOsvedcenia.Name Then
            Dim lPanelOsvedcenia As New uPanelGridOsvedcenieOsoba
            lPanelOsvedcenia.InitAsChildPanel(UPanelGridKmenZamestnanci, "OsvedcenieOsoba", GetType(EditOsvedcenie), AplikaciaWin, False, False)
            page.AddPanel(lPanelOsvedcenia, LayNew)
        ElseIf page.Name = tabPrilohy.Name Then
            Dim lPanelPrilohy As New uPanelGridFileEcoSun()
            ' Attachments get no edit form type, unlike the other panels.
            lPanelPrilohy.InitAsChildPanel(UPanelGridKmenZamestnanci, "Prilohy", Nothing, AplikaciaWin, False, False)
            lPanelPrilohy.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            page.AddPanel(lPanelPrilohy, LayNew)

            ' The grid's own sorting is cleared so it does not override the collection's ordering,
            ' which puts the newest attachment first. MoveFirst then focuses that row.
            lPanelPrilohy.GridView.SortInfo.ClearSorting()

            Dim prilohySorting As DevExpress.Xpo.SortingCollection = New DevExpress.Xpo.SortingCollection
            prilohySorting.Add(New DevExpress.Xpo.SortProperty($"{ NameOf(ObneDor.Fw.Data.tPrilohaNpBase.DatumPridania)}", DevExpress.Xpo.DB.SortingDirection.Descending))
            ' This cast fails if the panel's data source is not an XPCollectionSun.
            CType(lPanelPrilohy.DataSource, XPCollectionSun).Sorting = prilohySorting

            lPanelPrilohy.GridView.MoveFirst()
        End If
    End Sub

    Private Sub TabControlPracovnePomery_PageInit(ByVal page As bXtraTabPage) Handles TabControlPracovnePomery.PageInit
        ' Wage items need the employment panel as their parent, so nothing is built until it
        ' exists.
        If PanelPracovnePomery IsNot Nothing Then
            If page.Name = tabMzdovePolozky.Name Then
                Dim MainPanel As New uPanelGridMzdovePlozky
                page.AddPanel(MainPanel, LayNew)
                MainPanel.InitAsChildPanel(PanelPracovnePomery, "ZakladneMzdovePolozky", GetType(EditMzdovePolozky), AplikaciaWin, False, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The master panel refreshes only its direct children, so the employment panel's own children
    ''' (wage items) are refreshed separately.
    ''' </summary>
    Private Sub RefresovanieGridov() Handles UPanelGridKmenZamestnanci.RefreshChildData
        UPanelGridKmenZamestnanci.Data.RefreshChildPanelsData()
        If PanelPracovnePomery IsNot Nothing Then
            PanelPracovnePomery.Data.RefreshChildPanelsData()
        End If
    End Sub

#End Region

#Region "Záver zobrazenia"
    Private Sub GridKmen_FormClosed(sender As Object, e As Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        uow.Dispose()
    End Sub

    ''' <summary>
    ''' Ignores the requested permission and always checks the single PAM agenda access right.
    ''' </summary>
    Public Overrides Function KontrolujOpravnenie(lAkeOpravnenie As String) As Boolean
        Return MyBase.KontrolujOpravnenie("PristupAgendaPAM")
    End Function


    Private Sub TabControlZamestnanci_Selected(sender As Object, e As TabPageEventArgs) Handles TabControlZamestnanci.Selected
        ' The wage-items layout item is visible only while the first employee tab is selected.
        If e.PageIndex = 0 Then
            LCMzdovePolozky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LCMzdovePolozky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub GridKmen_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Selects the employment tab and then applies the same visibility rule as the Selected
        ' handler, since setting the tab here may not raise that event.
        TabControlPracovnePomery.SelectedTabPage.TabIndex = 0
        tabPracovnePomery.Select()
        TabControlZamestnanci.SelectedTabPageIndex = tabPracovnePomery.TabIndex

        If TabControlZamestnanci.SelectedTabPage.TabIndex = 0 Then
            LCMzdovePolozky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LCMzdovePolozky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

#End Region

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Layout upgrades are handed to the base form's reset routine.
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
