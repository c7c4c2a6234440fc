' Shows a grid of tPrevadzka records in a parent panel, with tabs of equipment grids beneath it
' that are each tied to that parent panel. On load, a unit of work and a server collection source
' over tPrevadzka go to UPanelGridPrevadzka, with EditPrevadzka as its edit form type. Whether
' each tab is shown comes from AplikaciaData.DajViditelnost, looked up by a per-module key. When a
' tab page is initialized, its name picks a panel class, a string key and an edit form type. That
' panel is then added to the page and initialized as a child of UPanelGridPrevadzka.
Imports DevExpress.XtraBars.ViewInfo
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Vtz
Public Class GridPrevadzkaVtz
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' The base class receives the application first, and InitializeComponent runs after it, so the
    ''' designer controls are built only once the base is set up.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Chains to the other constructor so the controls exist before GridFormParam is stored and
    ''' RezimFormu is copied from the passed parameters.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)

        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

    End Sub
    ''' <summary>
    ''' A new unit of work is made on every load, and the collection source is bound to it and typed
    ''' to tPrevadzka.
    ''' </summary>
    Private Sub GridPrevadzkaVtz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim xpss As New ObneDor.Fw.Data.XPServerCollectionSourceSun(uow, GetType(ObneDor.EcoSun.Data.tPrevadzka))

        Me.UPanelGridPrevadzka.InitAsParent(xpss, GetType(EditPrevadzka), AplikaciaWin, False, False)
    End Sub

    ''' <summary>
    ''' Each of the ten tab pages takes its Visibility from its own key; for example,
    ''' BXtraTabPageDraha uses "VtzModulyDraha".
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(ByVal tabControl As ObneDor.Fw.Win.bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        Me.BXtraTabPageDraha.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyDraha")
        Me.BXtraTabPageElektricke.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyElektrickeZariadenia")
        Me.BXtraTabPagePHP.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyPHP")
        Me.BXtraTabPagePlynove.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyPlynoveZariadenia")
        Me.BXtraTabPageTlakove.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyTlakoveZariadenia")
        Me.BXtraTabPageZdvihacie.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyZdvihacieZariadenia")
        Me.BXtraTabPageUzavery.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyPoziarneUzavery")
        Me.BXtraTabPageNadrze.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyPoziarneNadrze")
        Me.BXtraTabPageHydranty.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyNastenneHydranty")
        Me.BXtraTabPageNezaradene.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyNezaradeneZariadenia")
    End Sub

    ''' <summary>
    ''' The unit of work created here is not passed to any of the panels below.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(ByVal page As ObneDor.Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit
        Dim uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        ' page.Name is compared with the designer names of the tab pages, so a page that matches
        ' no case gets no panel.
        Select Case page.Name
            Case BXtraTabPageDraha.Name
                Dim upanel As New uPanelGridZariadenieDraha
                page.AddPanel(upanel, LayNew)
                ' CType throws InvalidCastException if AplikaciaData is not an
                ' AplikaciaDataEcosun. A TypVzhladuVTZ of 0 selects EditDrahaVTZV3, and any other
                ' value selects EditDrahaVTZ.
                If CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.TypVzhladuVTZ = 0 Then
                    upanel.InitAsChildPanel(Me.UPanelGridPrevadzka, "VtzZariadeniaDraha", GetType(EditDrahaVTZV3), AplikaciaWin, False, False)
                Else
                    upanel.InitAsChildPanel(Me.UPanelGridPrevadzka, "VtzZariadeniaDraha", GetType(EditDrahaVTZ), AplikaciaWin, False, False)
                End If

            ' Every case below has the same three steps: create the panel, add it with LayNew,
            ' then link it to UPanelGridPrevadzka with a key and an edit form type.
            Case BXtraTabPageElektricke.Name
                Dim upanel As New uPanelGridZariadenieElektricke
                page.AddPanel(upanel, LayNew)
                upanel.InitAsChildPanel(Me.UPanelGridPrevadzka, "VtzZariadeniaElektricke", GetType(EditElektrickeVTZ), AplikaciaWin, False, False)

            Case BXtraTabPagePHP.Name
                Dim upanel As New uPanelGridZariadeniePHP
                page.AddPanel(upanel, LayNew)
                upanel.InitAsChildPanel(Me.UPanelGridPrevadzka, "VtzZariadeniaPHP", GetType(EditPHP), AplikaciaWin, False, False)

            Case BXtraTabPagePlynove.Name
                Dim upanel As New uPanelGridZariadeniePlynove
                page.AddPanel(upanel, LayNew)
                upanel.InitAsChildPanel(Me.UPanelGridPrevadzka, "VtzZariadeniaPlynove", GetType(EditPlynoveVTZ), AplikaciaWin, False, False)

            Case BXtraTabPageTlakove.Name
                Dim upanel As New uPanelGridZariadenieTlakove
                page.AddPanel(upanel, LayNew)
                upanel.InitAsChildPanel(Me.UPanelGridPrevadzka, "VtzZariadeniaTlakove", GetType(EditTlakoveVTZ), AplikaciaWin, False, False)

            Case BXtraTabPageZdvihacie.Name
                Dim upanel As New uPanelGridZariadenieZdvihacie
                page.AddPanel(upanel, LayNew)
                upanel.InitAsChildPanel(Me.UPanelGridPrevadzka, "VtzZariadeniaZdvihacie", GetType(EditZdvihacieVTZ), AplikaciaWin, False, False)

            Case BXtraTabPageUzavery.Name
                Dim upanel As New uPanelGridPoziarneUzavery
                page.AddPanel(upanel, LayNew)
                upanel.InitAsChildPanel(Me.UPanelGridPrevadzka, "VtzPoziarneUzavery", GetType(EditPoziarnyUzaver), AplikaciaWin, False, False)

            Case BXtraTabPageNadrze.Name
                ' The V3 panel and the V3 edit form are used here whatever TypVzhladuVTZ holds.
                Dim upanel As New uPanelGridPoziarneNadrzeV3
                page.AddPanel(upanel, LayNew)
                upanel.InitAsChildPanel(Me.UPanelGridPrevadzka, "VtzPoziarneNadrze", GetType(EditPoziarnaNadrzV3), AplikaciaWin, False, False)

            Case BXtraTabPageHydranty.Name
                Dim upanel As New uPanelGridZariadenieHydrant
                page.AddPanel(upanel, LayNew)
                upanel.InitAsChildPanel(Me.UPanelGridPrevadzka, "VtzZariadeniaHydrant", GetType(EditHydrant), AplikaciaWin, False, False)

            Case BXtraTabPageNezaradene.Name
                Dim upanel As New uPanelGridZariadenieNezaradene
                page.AddPanel(upanel, LayNew)
                upanel.InitAsChildPanel(Me.UPanelGridPrevadzka, "VtzZariadeniaNezaradene", GetType(EditNezaradene), AplikaciaWin, False, False)

        End Select
    End Sub

End Class
End Namespace
