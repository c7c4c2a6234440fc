' Shows the product catalog as a grid, with detail tabs for the selected catalog record. The
' constructors attach a category-tree helper only when the global setting enables it. The Load
' handler creates one unit of work for the current period and binds a server-mode tKatalog
' collection to the parent grid panel. Each tab page builds its child panel only when it is first
' initialized, and each child binds to a named relation of the parent panel. Option Compare Text
' makes the page-name matching in PageInit case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class GridKatalog
    Inherits bXtraFormEcoSun
    ''' <summary>
    ''' Module code that this form is locked under.
    ''' </summary>
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.FenrevelModulyKatalog

    ''' <summary>
    ''' Shared by the catalog collection and the Karty tab, which stores its CenyNaKarte helper
    ''' here, so it must be created in Load before any tab initializes.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Assigned only in Load; the Poznamka tab binds to it directly.
    ''' </summary>
    Private KatalogCollection As XPServerCollectionSourceSun


    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' Both constructors run this after InitializeComponent because the helper needs the
        ' designer-created panel and layout items.
        NastartujKategorie()
    End Sub

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
        NastartujKategorie()
    End Sub


    Private Sub NastartujKategorie()

        ' When the category tree is turned off, ObjektKategorieHelper stays Nothing, which is why
        ' Load calls PoLoade through the null-conditional operator.
        If CType(AplikaciaData, AplikaciaDataEcoSun).Nastavenia.Global.PouzivatKategorieStromKatalog = False Then Exit Sub
        UPanelGridKatalog.ObjektKategorieHelper = New ObjektKategorie(UPanelGridKatalog, Me, LayoutControlItem1, BLayoutControl1, "0")
        CType(UPanelGridKatalog.ObjektKategorieHelper, ObjektKategorie).NajdiKategoriaStrom()

    End Sub


    Private Sub GridKatalog_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        UrobNadpisRot("Katalóg", True)
        UPanelGridKatalog.NedavatMesiacDoTextu = True

        uow = New UnitOfWorkEcoSun(AplikaciaData)

        ' Period parameters built from the current ROT period are attached to the unit of work
        ' before the collection is created on it.
        Dim Parametre = New ParametreObdobiaPreUow(AplikaciaData.ROT.Obdobie, 12)

        uow.ParamObjekt = Parametre

        KatalogCollection = New XPServerCollectionSourceSun(uow, GetType(tKatalog))

        ' EditKatalogKarta is the form type the parent panel uses to edit catalog records.
        UPanelGridKatalog.InitAsParent(KatalogCollection, GetType(EditKatalogKarta), AplikaciaWin, False, False)
        UPanelGridKatalog.ObjektKategorieHelper?.PoLoade()

        Dim Prist As ePristup = AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("SHOP_KARTYEDITFNC")
        ' Users with read-only access to SHOP_KARTYEDITFNC leave the panel as initialized. Any
        ' other access level switches on ZapniLenRezimPredaja.
        If Prist = ePristup.LenCitanie Then Exit Sub
        UPanelGridKatalog.ZapniLenRezimPredaja()
    End Sub

    Private Sub BXtraTabControl1_InitVisibility(ByVal tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility

        ' A tab is shown only when its module is visible and the licence is not Mini.
        BXtraTabPageVykNorma.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyVyroba") And licencie.Mini = False
        BXtraTabPageVarianty.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyVarianty") And licencie.Mini = False
        BXtraTabPageCenniky.Visibility = licencie.Mini = False
        ' And binds tighter than Or, so this evaluates as (visible And not Mini) Or not Nove24.
        ' For example, a Mini licence with Nove24 False still shows the page.
        BXtraTabPageParametre.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyParametre") And licencie.Mini = False Or licencie.Nove24 = False
    End Sub
    Private Sub XtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        ' Each case adds its panel to the page before InitAsChildPanel and passes the relation
        ' name on the parent panel whose rows it displays.
        Select Case page.Name

            Case BXtraTabPagePohyby.Name
                Dim uPanelGridKartaPohyby1 = New uPanelGridKartaPohyby With {
                    .DC_Postfix = "SKL",
                    .NechcemNovyDvojklik = True,
                    .NieBaseGridDvojklik = True,
                    .OpravaDisabled = True,
                    .NechcemEditEnter = True,
                    .uzNabehol = True}

                page.AddPanel(uPanelGridKartaPohyby1, LayNew)
                ' The flags set in the initializer above are in place before the panel binds to
                ' PolozkyFS.
                uPanelGridKartaPohyby1.InitAsChildPanel(UPanelGridKatalog, "PolozkyFS", Nothing, AplikaciaWin, False, False)
                uPanelGridKartaPohyby1.SchovajToolbar(False)

            Case BXtraTabPageVykNorma.Name
                Dim VyrobaPanel = New uPanelGridVykonovaNorma
                page.AddPanel(VyrobaPanel, LayNew)
                VyrobaPanel.InitAsChildPanel(UPanelGridKatalog, "VykonovaNorma", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageKarty.Name
                Dim CenyNaKarte1 = New CenyNaKarte(False)
                ' Setting this on the shared unit of work before the child binds makes the helper
                ' available to that unit of work's objects.
                uow.PomocnyObjekt = CenyNaKarte1
                Dim upGridKarta1 = New uPanelGridKarta
                page.AddPanel(upGridKarta1, LayNew)
                upGridKarta1.DC_Postfix = "Katalog"
                upGridKarta1.PomObjectType = GetType(tKarta)
                upGridKarta1.BarEditItemSklad2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                upGridKarta1.VypniNovy()
                upGridKarta1.VymazDisabled = True
                upGridKarta1.BarButtonItemNovaKartaZKatalogu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                upGridKarta1.InitAsChildPanel(UPanelGridKatalog, "SkladoveKarty", Nothing, AplikaciaWin, False, False)

                upGridKarta1.RestoreControls(upGridKarta1.XmlNastavenieFileName)
                Dim Prist As ePristup = AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("SHOP_KARTYEDITFNC")
                ' Exit Sub ends the whole PageInit handler here. It is safe only because this is
                ' the last step of the case.
                If Prist = ePristup.LenCitanie Then Exit Sub
                upGridKarta1.ZapniLenRezimPredaja()


            Case TabPagePrilohy.Name
                Dim PanelFileUniverzal = New uPanelGridFileEcoSun
                page.AddPanel(PanelFileUniverzal, LayNew)
                PanelFileUniverzal.PomObjectType = GetType(tPrilohaRocna)
                PanelFileUniverzal.InitAsChildPanel(UPanelGridKatalog, "Prilohy", Nothing, AplikaciaWin, False, False)


            Case BXtraTabPageObrazky.Name
                Dim PanelObrazky = New PanelPreObrazky
                ' The image helper is stored on the parent panel and created before
                ' InitAsPanelObrazkov, which is called through that field.
                UPanelGridKatalog.oFwObrazkovyHelper = New ObrazkovyHelperKarty(AplikaciaWin, UPanelGridKatalog, Nothing, False, GetType(tKatalog))
                page.AddUserControl(PanelObrazky, Nothing)
                UPanelGridKatalog.oFwObrazkovyHelper.InitAsPanelObrazkov(PanelObrazky, "Karty", "Katalogová karta", _
                                                                                     True, AplikaciaWin.AplikaciaData.NastaveniaFw.Global.CestaPreObrazky, _
                                                                                     CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.CestaPreEditorHTML, 6)

            Case BXtraTabPagePoznamka.Name
                Dim poznamkaPanel = New RTFpanel
                page.AddUserControl(poznamkaPanel, Nothing)
                ' Unlike the grid tabs, this panel takes KatalogCollection and the field name
                ' Poznamka rather than a relation name.
                poznamkaPanel.InitAsGridChild(UPanelGridKatalog, KatalogCollection, "Poznamka", AplikaciaWin)

            Case BXtraTabPageVarianty.Name
                Dim VariantyPanel = New uPanelGridKatalogVariant With {.DC_Postfix = "VAR"}
                page.AddPanel(VariantyPanel, LayNew)
                VariantyPanel.InitAsChildPanel(UPanelGridKatalog, "Varianty", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageCenniky.Name
                Dim PanelCenniky = New uPanelGrid
                page.AddPanel(PanelCenniky, LayNew)
                ' Edit buttons are hidden and disabled before binding, so the Cenniky grid is
                ' read-only here.
                PanelCenniky.SkrytAZakazatEditTlacitka()
                PanelCenniky.InitAsChildPanel(UPanelGridKatalog, "Cenniky", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageParametre.Name
                Dim PanelParameter = New uPanelGridParameterPolozka
                page.AddPanel(PanelParameter, LayNew)
                PanelParameter.InitAsChildPanel(UPanelGridKatalog, "Parametre", Nothing, AplikaciaWin, False, False)
                ' These flags are set after InitAsChildPanel, and InitColumns is then called
                ' explicitly on the bound panel.
                PanelParameter.NechcemNovyDvojklik = True
                PanelParameter.NieBaseGridDvojklik = True
                PanelParameter.InitColumns()
        End Select

    End Sub

End Class
End Namespace
