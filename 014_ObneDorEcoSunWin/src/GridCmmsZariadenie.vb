' Shows equipment records that have maintenance tracking switched on, in a master grid with tabbed
' detail panels. Load builds the master collection and initialises the master panel. The PageInit
' handler then creates the detail panel for a tab and attaches it to that master panel. The note
' tab also reads MainCollection, so Load must run before that tab is initialised. Activated
' refreshes the master grid whenever RefreshPoActivate is True.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Public Class GridCmmsZariadenie
    Inherits bXtraForm
    ''' <summary>
    ''' Stays Nothing until Load runs; the master panel and the note tab's RTF panel both use this
    ''' same instance.
    ''' </summary>
    Private MainCollection As XPServerCollectionSourceSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Chains to the first constructor so InitializeComponent runs before the parameters and
    ''' RezimFormu are copied in.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' When the flag is False, this activation skips the refresh and only sets the flag, so the
        ' next activation refreshes the grid.
        If Me.RefreshPoActivate = True Then
            Me.UPanelGridZariadenieCMMS.RefreshGrid()
        Else
            Me.RefreshPoActivate = True
        End If
    End Sub

    Private Sub GridCmmsZariadenie_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim lUowTmp = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        ' The parsed DevExpress criterion keeps only tZariadenie rows whose SledovatUdrzbu is
        ' True.
        Me.MainCollection = New XPServerCollectionSourceSun(lUowTmp, GetType(tZariadenie), CriteriaOperator.Parse("SledovatUdrzbu = True"), False)

        ' Every child panel created in PageInit is attached to this master panel.
        Me.UPanelGridZariadenieCMMS.InitAsParent(MainCollection, GetType(EditCmmsZariadenie), Me.AplikaciaWin, False, False)
        ' This flag changes only the window caption here.
        If CType(Me.AplikaciaData, AplikaciaDataEcoSun).SpolocneAppData.Brarotor = True Then
            Me.Text = "Obrazovky"
        End If

    End Sub

    Private Sub GridZariadenie_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Visibility is set on Shown from DajViditelnost, so the tab stays hidden when it returns
        ' False.
        Me.BXtraTabPageVykaz.PageVisible = Me.AplikaciaData.DajViditelnost("CrmModulyVykazyPrac")

    End Sub

    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        ' Tabs are matched by control name; a page whose name matches no case gets no panel.
        Select Case page.Name
            Case Me.BXtraTabPagePoruchy.Name
                Dim panel = New uPanelGridPoruchy()
                page.AddPanel(panel, Me.LayNew)
                ' Each child panel gets the master panel, a property name string and an edit form
                ' type; Nothing is passed where no edit form type is given.
                panel.InitAsChildPanel(Me.UPanelGridZariadenieCMMS, "CmmsPoruchy", GetType(EditPoziadavka), Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPagePlanovanaUdrzba.Name
                Dim panel = New uPanelGridPlanovanieUdrzby()
                page.AddPanel(panel, Me.LayNew)
                panel.InitAsChildPanel(Me.UPanelGridZariadenieCMMS, "CmmsPlanyUdrzby", GetType(EditPlanovanieUdrzby), Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPageVykony.Name
                Dim panel = New uPanelGridVykony()
                page.AddPanel(panel, Me.LayNew)

                panel.InitAsChildPanel(Me.UPanelGridZariadenieCMMS, "CmmsVsetkyVykony", GetType(EditPlanovanieUdrzby), Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPagePoznamka.Name
                ' This panel is added as a user control with no layout, and it is bound to the
                ' master collection's Poznamka field.
                Dim panel = New RTFpanel()
                page.AddUserControl(panel, Nothing)
                panel.InitAsGridChild(Me.UPanelGridZariadenieCMMS, Me.MainCollection, "Poznamka", Me.AplikaciaWin)
            Case Me.BXtraTabPageVykaz.Name
                Dim panel = New uPanelGridPraca()
                page.AddPanel(panel, Me.LayNew)
                panel.InitAsChildPanel(Me.UPanelGridZariadenieCMMS, "Prace", Nothing, Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPagePrilohy.Name
                Dim panel = New uPanelGridFileEcoSun()
                page.AddPanel(panel, Me.LayNew)
                panel.InitAsChildPanel(Me.UPanelGridZariadenieCMMS, "Prilohy", Nothing, Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPagePlanUdrzby.Name
                Dim panel = New uPanelGridDefinicaPlanuUdrzby()
                page.AddPanel(panel, Me.LayNew)
                panel.InitAsChildPanel(Me.UPanelGridZariadenieCMMS, "DefiniciaPlanuUdrzby", GetType(EditDefiniciaPlanuUdrzby), Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPageSmennost1.Name
                Dim panel = New uPanelGridSmennost()
                page.AddPanel(panel, Me.LayNew)
                panel.InitAsChildPanel(Me.UPanelGridZariadenieCMMS, "Smennost", GetType(EditSmennost), Me.AplikaciaWin, False, False)
            Case Me.BXtraTabPageMaterial1.Name
                Dim panel = New uPanelGridMaterial()
                ' DC_Postfix and RokProperty are set before AddPanel and InitAsChildPanel run.
                panel.DC_Postfix = "material"
                panel.RokProperty = "RokPolFS"
                page.AddPanel(panel, Me.LayNew)
                panel.InitAsChildPanel(Me.UPanelGridZariadenieCMMS, "PolFS", Nothing, Me.AplikaciaWin, False, False)
        End Select
    End Sub
End Class
