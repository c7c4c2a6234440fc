' Shows contract records (Data.tZmluva) in a master grid panel and hangs detail tabs off the
' selected row. Load creates a unit of work if the caller supplied none. It then builds one of two
' collection kinds, chosen by the SOLLEREN flag, filtered by Criteria, and binds it to
' uPanelGridZmluvy with EditZmluva as the edit form. When the tab control raises PageInit for a
' page, a matching child panel is created and tied to uPanelGridZmluvy. InitVisibility decides
' which optional tabs appear.
Imports ObneDor.Fw.Win

Public Class GridZmluvy
    Inherits Fw.Win.bXtraForm

    ''' <summary>
    ''' Server-mode source, built by Load only when SOLLEREN is false.
    ''' </summary>
    Private MainCollection As Fw.Data.XPServerCollectionSourceSun
    ''' <summary>
    ''' In-memory collection, built by Load only when SOLLEREN is true, so at most one of these two
    ''' fields is set.
    ''' </summary>
    Private MainCollection2 As Fw.Data.XPCollectionSun
    ''' <summary>
    ''' Returns whichever collection Load created, chosen by the same SOLLEREN flag. Before Load runs,
    ''' both are Nothing, so the RTF tabs below depend on Load having run first.
    ''' </summary>
    Private ReadOnly Property MainCollectionBase
        Get
            If AplikaciaData.SpolocneAppData.SOLLEREN Then
                Return MainCollection2
            Else
                Return MainCollection
            End If
        End Get
    End Property

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.new(lAplikaciaWin)
        InitializeComponent()

    End Sub
    Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Load creates a unit of work only when this is still Nothing, so a caller that assigns it
    ''' beforehand has the form load contracts through that same unit of work.
    ''' </summary>
    Public uow As Data.UnitOfWorkEcoSun
    ''' <summary>
    ''' Passed unchanged to whichever collection Load builds and read nowhere else, so it must be
    ''' set before Load to filter the master grid.
    ''' </summary>
    Public Criteria As DevExpress.Data.Filtering.CriteriaOperator

    Private Sub GridProjekt_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Skipped in the designer so that opening the form there creates no unit of work or data
        ' collections.
        If Not Fw.Base.Systemove.IsDesignMode Then


            If uow Is Nothing Then uow = New Data.UnitOfWorkEcoSun(AplikaciaData)
            ' This SOLLEREN check must match the one in MainCollectionBase, or the tabs would bind to
            ' an empty field.
            If AplikaciaData.SpolocneAppData.SOLLEREN Then
                ' The empty SortProperty array gives the collection no sort order.
                MainCollection2 = New Fw.Data.XPCollectionSun(uow, GetType(Data.tZmluva), Criteria, New DevExpress.Xpo.SortProperty() {})
                uPanelGridZmluvy.InitAsParent(MainCollection2, GetType(EditZmluva), AplikaciaWin, False, False)
            Else
                MainCollection = New Fw.Data.XPServerCollectionSourceSun(uow, GetType(Data.tZmluva), Criteria, False)
                uPanelGridZmluvy.InitAsParent(MainCollection, GetType(EditZmluva), AplikaciaWin, False, False)

            End If

        End If
    End Sub

    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        ' Each branch creates a panel, adds it to the page and initialises it as a child of
        ' uPanelGridZmluvy with a member name string and an edit form type, or Nothing where no
        ' edit form is given.
        If page Is tabPredmety Then
            Dim uPanelNavrhZmluv = New uPanelGridNavrhyZmluvPredmety()
            page.AddPanel(uPanelNavrhZmluv, LayNew)
            uPanelNavrhZmluv.InitAsChildPanel(uPanelGridZmluvy, "Predmety", GetType(EditZmluvaPredmet), AplikaciaWin)
        ElseIf page Is tabPolozky Then
            Dim uPanelNavrhZmluvPolozky = New uPanelGridNavrhyZmluvPolozky()
            page.AddPanel(uPanelNavrhZmluvPolozky, LayNew)
            uPanelNavrhZmluvPolozky.InitAsChildPanel(uPanelGridZmluvy, "Polozky", GetType(EditZmluvaPolozka), AplikaciaWin)


        ElseIf page Is BXtraTabPagePolozkyNavrhu Then
            Dim uPanelNavrhZmluvPolozky = New uPanelGridNavrhyZmluvPolozky()
            page.AddPanel(uPanelNavrhZmluvPolozky, LayNew)
            uPanelNavrhZmluvPolozky.DC_Postfix = "Navrh"
            uPanelNavrhZmluvPolozky.InitAsChildPanel(uPanelGridZmluvy, "PolozkyNavrhu", GetType(EditNavrhZmluvyPolozka), AplikaciaWin)


        ElseIf page Is tabPocitadla Then
            Dim uPanelGridPocitadla = New uPanelGrid()
            page.AddPanel(uPanelGridPocitadla, LayNew)
            ' NovyDisabled is set here before InitAsChildPanel, while the Dodatky branch sets it
            ' after.
            uPanelGridPocitadla.NovyDisabled = True
            uPanelGridPocitadla.Dc_postfix = "Zml"
            uPanelGridPocitadla.InitAsChildPanel(uPanelGridZmluvy, "Pocitadla", GetType(EditPocitadlo), AplikaciaWin)

        ElseIf page Is tabFa Then
            ' All four settings, including FaSkl = FA, are applied before the panel is added and
            ' initialised.
            Dim uPanelFa As New uPanelGridRokVE
            uPanelFa.RokProperty = "RokVE"
            uPanelFa.Name = "UPanelGridVE"
            uPanelFa.DC_Postfix = "VEFA"
            uPanelFa.FaSkl = Data.eFaSkl.FA
            page.AddPanel(uPanelFa, LayNew)
            uPanelFa.InitAsChildPanel(uPanelGridZmluvy, "Faktury", Nothing, AplikaciaWin)

        ElseIf page Is tabPrilohy Then
            Dim uPanelGridFileEcoSun = New uPanelGridFileEcoSun()
            page.AddPanel(uPanelGridFileEcoSun, LayNew)
            uPanelGridFileEcoSun.InitAsChildPanel(uPanelGridZmluvy, "Prilohy", Nothing, AplikaciaWin)


        ElseIf page Is tabPoznamka Then
            ' Unlike the grid tabs, an RTF panel also receives the master collection from
            ' MainCollectionBase and a field name, so this branch depends on Load having built
            ' that collection.
            Dim RTFpanel = New Fw.Win.RTFpanel()
            page.AddUserControl(RTFpanel, Nothing)
            RTFpanel.InitAsGridChild(uPanelGridZmluvy, MainCollectionBase, "Poznamka", AplikaciaWin)

        ElseIf page Is BXtraTabPageZlucene Then
            Dim uPanelNavrhuZmluv = New Fw.Win.uPanelGrid()
            page.AddPanel(uPanelNavrhuZmluv, LayNew)
            uPanelNavrhuZmluv.InitAsChildPanel(uPanelGridZmluvy, "ZluceneZmluvy", Nothing, AplikaciaWin)
            uPanelNavrhuZmluv.ZapniLenPrezeranie()

        ElseIf page Is BXtraTabPageTexty Then
            Dim uPanelZmluvaTexty = New uPanelZmluvaTexty()
            page.AddUserControl(uPanelZmluvaTexty, Nothing)
            ' The upper and lower editors get different field names but the same SablonaKluc,
            ' "Hlavicka", which is set after InitAsGridChild.
            uPanelZmluvaTexty.RtFpanelVrchny.InitAsGridChild(uPanelGridZmluvy, MainCollectionBase, "TextVrchny", AplikaciaWin)
            uPanelZmluvaTexty.RtFpanelSpodny.InitAsGridChild(uPanelGridZmluvy, MainCollectionBase, "TextSpodny", AplikaciaWin)
            uPanelZmluvaTexty.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            uPanelZmluvaTexty.RtFpanelSpodny.SablonaKluc = "Hlavicka"
        ElseIf page Is BXtraTabPageDodatky Then
            ' Nests another instance of this same grid panel type under the master panel, with
            ' EditZmluva as its edit form and NovyDisabled applied after initialisation.
            Dim uPanel = New uPanelGridZmluvy()
            page.AddPanel(uPanel, LayNew)
            uPanel.InitAsChildPanel(uPanelGridZmluvy, "Dodatky", GetType(EditZmluva), AplikaciaWin)
            uPanel.NovyDisabled = True

        ElseIf page Is BXtraTabPageTextyDodatku Then
            Dim uPanelZmluvaTexty = New uPanelZmluvaTexty()
            page.AddUserControl(uPanelZmluvaTexty, Nothing)
            uPanelZmluvaTexty.RtFpanelVrchny.InitAsGridChild(uPanelGridZmluvy, MainCollectionBase, "DodatokText", AplikaciaWin)
            uPanelZmluvaTexty.RtFpanelSpodny.InitAsGridChild(uPanelGridZmluvy, MainCollectionBase, "ZaverecnyText", AplikaciaWin)
            uPanelZmluvaTexty.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            uPanelZmluvaTexty.RtFpanelSpodny.SablonaKluc = "Hlavicka"

        ElseIf page Is BXtraTabPageKontakty Then
            Dim RTFpanel = New Fw.Win.RTFpanel()
            page.AddUserControl(RTFpanel, Nothing)
            RTFpanel.InitAsGridChild(uPanelGridZmluvy, MainCollectionBase, "Kontakty", AplikaciaWin)

        ElseIf page Is BXtraTabPageAktPolozky Then
            Dim uPanelNavrhZmluvPolozky = New uPanelGridNavrhyZmluvPolozky()
            page.AddPanel(uPanelNavrhZmluvPolozky, LayNew)
            uPanelNavrhZmluvPolozky.DC_Postfix = "AktPolozky"
            ' Of the item tabs, only this one sets PomObjectType, here to Data.tZmluvaPolozka.
            uPanelNavrhZmluvPolozky.PomObjectType = GetType(Data.tZmluvaPolozka)
            uPanelNavrhZmluvPolozky.InitAsChildPanel(uPanelGridZmluvy, "AktualneCenPolozky", GetType(EditZmluvaPolozka), AplikaciaWin)

        ElseIf page Is tabZakazky Then
            Dim uPanelGridZakazky = New uPanelGrid With {.DC_Postfix = "Zml"}
            page.AddPanel(uPanelGridZakazky, LayNew)
            ' Only this branch passes the extra True argument to InitAsChildPanel, and
            ' BarButtonItemHromadnaZmena is disabled only after initialisation.
            uPanelGridZakazky.InitAsChildPanel(uPanelGridZmluvy, "ZakazkaPrehlad", Nothing, AplikaciaWin, True)
            uPanelGridZakazky.BarButtonItemHromadnaZmena.Enabled = False


        End If
    End Sub


    Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility

        ' The counters tab is shown only when the Xerox flag is true.
        tabPocitadla.Visibility = AplikaciaData.SpolocneAppData.Xerox

        ' All three conditions must hold: the form is not read-only, the "Zakazky" visibility
        ' setting is on, and the user has "Zákazky" access. A read-only form therefore always
        ' hides the tab, and PageVisible is then given the same value.
        tabZakazky.Visibility = (Not RezimFormu = eFormRezim.readonly) AndAlso AplikaciaData.DajViditelnost("Zakazky") AndAlso frmMDIEcoSunMain.UzivatelPristupS("Zákazky", AplikaciaData)
        tabZakazky.PageVisible = tabZakazky.Visibility
    End Sub

End Class
