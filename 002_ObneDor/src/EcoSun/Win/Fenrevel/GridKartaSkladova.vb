' Shows the grid of warehouse stock cards, builds the detail tabs under it only when each tab is
' first opened, and adds admin tools that set up or recompute purchase records on cards. The
' constructors add the purchases tab, cache the production-module flag and, if enabled, attach the
' category tree. Load then creates the shared unit of work, binds the main panel to a card
' collection, preselects a central warehouse and adds the purchase buttons last. PageInit fills
' each tab by matching its page name, with child panels hanging off the main panel. Option Compare
' Text makes this file's string comparisons case-insensitive, including that page-name Select
' Case.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' The form is the parent of every child panel created in PageInit, and those panels follow the
''' card focused in UPanelGridKarta.
''' </summary>
Public Class GridKartaSkladova
    Inherits bXtraFormEcoSun
    Implements iFormText

    ''' <summary>
    ''' Built in code rather than by the designer, so PageInit finds it by the literal name set in
    ''' InitTabNakupy.
    ''' </summary>
    Private tabNakupy As bXtraTabPage
    ''' <summary>
    ''' Handed to the main panel in InitAsParent during Load.
    ''' </summary>
    Private lPomocnyObjekt As New PomocnyObjektKarty
    ''' <summary>
    ''' Created in Load and shared by NastavCentralnySklad, the VN and Karty tabs in PageInit, and
    ''' NakupyAktivacia, so none of these can work before Load has run.
    ''' </summary>
    Dim uow As UnitOfWorkEcoSun
    Dim kartaCollection As XPServerCollectionSourceSun
    Dim query As IQueryable
    ''' <summary>
    ''' Cached visibility of the production module; it controls the Komponenty and VN tabs and
    ''' whether KOMP windows are closed when the form closes.
    ''' </summary>
    Dim ljevyroba As Boolean

    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Karta 'modul karta sa otvara vždy, aj keď je schovaný v App.xml

    ''' <summary>
    ''' Both constructors run the same sequence: designer setup, then InitGrid, then the category
    ''' tree, because NastartujKategorie needs the designer's layout controls.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        InitGrid()
        NastartujKategorie()
    End Sub

    ''' <summary>
    ''' Same as the other constructor, but passes the form parameters to the base; Load reads
    ''' ParametrePreVyber from them.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        InitGrid()
        NastartujKategorie()
    End Sub
    ''' <summary>
    ''' Does nothing unless the global category-tree setting is on; only then does
    ''' ObjektKategorieHelper exist, which Load later calls through a null-conditional.
    ''' </summary>
    Private Sub NastartujKategorie()
        If Not CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.PouzivatKategorieStromKatalog Then
            Exit Sub
        End If
        UPanelGridKarta.PovolDragDropNaPaneli = True
        UPanelGridKarta.ObjektKategorieHelper = New ObjektKategorie(UPanelGridKarta, Me, LayoutControlItem1, BLayoutControl1, "")
        CType(UPanelGridKarta.ObjektKategorieHelper, ObjektKategorie).NajdiKategoriaStrom()
    End Sub

    ''' <summary>
    ''' The purchases tab is added here so that it is already in the tab control when PageInit and
    ''' the visibility logic run.
    ''' </summary>
    Private Sub InitGrid()
        InitTabNakupy()

        ljevyroba = Me.AplikaciaData.DajViditelnost("FenrevelModulyVyroba")
        ' When the shared application type is Karta, the module lock is switched from its default
        ' Karta to Oasis.
        If AplikaciaDataEcoSun.SpolocneAppBase.Typ = eAplikaciaTyp.Karta Then
            ModulLock = eAplikaciaTyp.Oasis
        End If
    End Sub

    ''' <summary>
    ''' Appended after the designer's pages; its content is created only later, in PageInit.
    ''' </summary>
    Private Sub InitTabNakupy()
        tabNakupy = New bXtraTabPage()
        tabNakupy.Name = "tabNakupy"
        tabNakupy.Text = "Nákupy a rezervácie"
        BXtraTabControl1.TabPages.Add(tabNakupy)
    End Sub

    ''' <summary>
    ''' Called at the end of Load; it sets the tab visibility from the global setting and the
    ''' licence, and only admins get the three purchase buttons.
    ''' </summary>
    Private Sub InitFunkcieNakupy()
        tabNakupy.Visibility = (AplikaciaDataEcoSun.Nastavenia.GlobalOasis.EvidovatNakupy AndAlso Not Licencie.Mini)
        ' Non-admins return here with the tab visibility set but no buttons added.
        If Not AplikaciaDataEcoSun.IsAdminSkupina Then Return

        Dim bbZaviest As New DevExpress.XtraBars.BarButtonItem(UPanelGridKarta.BarManagerGrid, "Zaviesť nákupy na karte")
        UPanelGridKarta.BarSubItemFunkcieBase.AddItem(bbZaviest)
        AddHandler bbZaviest.ItemClick, AddressOf ZavedNakupyClick

        Dim bbVsetky As New DevExpress.XtraBars.BarButtonItem(UPanelGridKarta.BarManagerGrid, "Zaviesť nákupy na všetkých kartách")
        UPanelGridKarta.BarSubItemFunkcieBase.AddItem(bbVsetky)
        AddHandler bbVsetky.ItemClick, AddressOf ZavedNakupyNaVsetkychClick

        Dim bbPrepocitat As New DevExpress.XtraBars.BarButtonItem(UPanelGridKarta.BarManagerGrid, "Overiť / prepočítať nákupy karty")
        UPanelGridKarta.BarSubItemFunkcieBase.AddItem(bbPrepocitat)
        AddHandler bbPrepocitat.ItemClick, AddressOf PrepocitajClick

        ' Forces the functions submenu to show so that the added buttons can be reached.
        UPanelGridKarta.BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        UPanelGridKarta.SchovajToolbar(True)
    End Sub

    Private Sub GridKarta_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        UrobNadpisRot()

        UPanelGridKarta.NedavatMesiacDoTextu = False
        ' Grid setup runs with drawing suspended; it is resumed before the purchase buttons are
        ' added.
        ModuleSuspendDrawing.SuspendDrawing(Me)
        uow = New UnitOfWorkEcoSun(AplikaciaData)
        ' The shared unit of work gets period parameters from the current ROT period before
        ' anything queries through it.
        uow.ParamObjekt = New ParametreObdobiaPreUow(AplikaciaData.ROT.Obdobie, 12)

        ' A CenyNaKarte passed in by the caller is kept so that its flags can stop the warehouse
        ' preselection; any other parameter object is replaced by a new CenyNaKarte(False).
        If (GridFormParam.ParametrePreVyber IsNot Nothing) AndAlso TypeOf GridFormParam.ParametrePreVyber Is CenyNaKarte Then
            uow.PomocnyObjekt = GridFormParam.ParametrePreVyber
        Else
            uow.PomocnyObjekt = New CenyNaKarte(False)
        End If

        ' The collection starts with a fixed criterion on Oid; the panel receives it in
        ' InitAsParent and drives what is loaded from then on.
        kartaCollection = New XPServerCollectionSourceSun(uow, GetType(tKartaSkladova), CriteriaOperator.Parse("Oid=?", Guid.Empty), False)


        UPanelGridKarta.InitAsParent(kartaCollection, GetType(EditKatalogKarta), Me.AplikaciaWin, lPomocnyObjekt)

        ' Must run after InitAsParent, because it uses the panel's warehouse selector.
        NastavCentralnySklad()


        UPanelGridKarta.ZvyraznitNeplatneKarty()
        UPanelGridKarta.ZvyraznitMinusStav()
        UPanelGridKarta.ZvyraznitMinusDispStav()
        UPanelGridKarta.ZvyraznitMinusMJ()
        UPanelGridKarta.ObnovNacitanyFocusedRow()
        UPanelGridKarta.ObnovNacitanyPrvyRiadokIndex()
        ' Present only when NastartujKategorie created the helper.
        UPanelGridKarta.ObjektKategorieHelper?.PoLoade()
        ' Any access level other than Povolen for SHOP_KARTYEDITFNC puts the panel into sales-only
        ' mode.
        If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("SHOP_KARTYEDITFNC") <> ePristup.Povolen Then
            UPanelGridKarta.ZapniLenRezimPredaja()
        End If
        ModuleSuspendDrawing.ResumeDrawing(Me)

        InitFunkcieNakupy()

    End Sub

    ''' <summary>
    ''' Pri normálnom otvorení formulára predvolí prvý dostupný centrálny sklad
    ''' </summary>
    Private Sub NastavCentralnySklad()
        ' Acts only when the AZ flag is set and the form mode is Nedefinovany; every other mode
        ' keeps the warehouse it was given.
        If Not AplikaciaDataEcoSun.SpolocneAppDataEcoSun.AZ OrElse Not RezimFormu = eFormRezim.Nedefinovany Then
            Return
        End If
        Dim lPartnersklad = TryCast(uow.PomocnyObjekt, CenyNaKarte)
        ' A caller that forbids changing the warehouse, or that suppresses grid settings, keeps
        ' its own warehouse choice.
        If lPartnersklad IsNot Nothing AndAlso (lPartnersklad.ZakazZmenySkladu OrElse lPartnersklad.PotlacitNastavenieGridu) Then
            Exit Sub
        End If
        ' Central warehouses are ordered by number, so the lowest-numbered one that qualifies
        ' wins.
        Dim SkladList = (From Sklad In New XPQuery(Of tSklad)(uow)
                         Where Sklad.SkladCentraly
                         Order By Sklad.Cislo).Select(Function(Sklad) Sklad.Oid).ToList
        ' Skips central warehouses the selector does not offer; for example, with central
        ' warehouses numbered 2 and 5 and only 5 in Zoznam, 5 is chosen.
        Dim oidPrvehoCentralnehoSkladu As Guid = SkladList.FirstOrDefault(Function(Oid) UPanelGridKarta.VyberSkladuHelper.Zoznam.ContainsKey(Oid))
        ' FirstOrDefault returns the default Guid when no central warehouse is offered, and in
        ' that case the selection is left unchanged.
        If oidPrvehoCentralnehoSkladu <> Guid.Empty Then
            UPanelGridKarta.VyberSkladuHelper.NastavVybranySklad(oidPrvehoCentralnehoSkladu)
        End If
    End Sub


    Public Overridable Sub UrobNadpisRot() Implements iFormText.UrobNadpisRot
        MyBase.UrobNadpisRot("Skladové karty", False)
    End Sub


    ''' <summary>
    ''' Each tab is shown when its module is visible and the licence is not Mini; the reservations
    ''' tab checks only the module.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(ByVal tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPageVarianty.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyVarianty") And Not Licencie.Mini
        tabZakazky.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyZapozicky") And Not Licencie.Mini
        tabVyrobCisla.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyVyrCisla") And Not Licencie.Mini
        BXtraTabPageKomponenty.Visibility = ljevyroba And Not Licencie.Mini
        BXtraTabPageVN.Visibility = ljevyroba And Not Licencie.Mini
        tabStavNV.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyRozsirenaVyroba") And Not Licencie.Mini

        tabVyrobnePrikazy.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyRozsirenaVyroba") And Not Licencie.Mini

        tabSarze.Visibility = AplikaciaData.DajViditelnost("FenrevelModulySarze") And Not Licencie.Mini
        ' And binds tighter than Or, so this reads (module And Not Mini) Or Pelvino. With
        ' Pelvino the positions tab shows even under a Mini licence or with the module hidden.
        tabPozicie.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyViacnasobnePozicie") And Not Licencie.Mini Or AplikaciaData.SpolocneAppData.Pelvino
        ' No Mini check here, so this tab depends only on the module's visibility.
        BXtraTabPageRezervacie.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyObj")
        BXtraTabPageCenniky.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyCPCD") And Not Licencie.Mini
        ' This reads as (module And Not Mini) Or Not Nove24, so without Nove24 the parameters tab
        ' shows whatever the module and licence say.
        BXtraTabPageParametre.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyParametre") And Not Licencie.Mini Or Not Licencie.Nove24
        BXtraTabPageCenovePonuky.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyCPCD") And Not Licencie.Mini
    End Sub

    ''' <summary>
    ''' Builds a tab's content by page name; cases not listed leave the page empty.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            ' Matches the Name given in InitTabNakupy.
            Case "tabNakupy"

                Dim lPanelNakupy As New NakupyKartaPanel
                page.AddUserControl(lPanelNakupy, Nothing)
                lPanelNakupy.InitPanely(UPanelGridKarta, Me.AplikaciaWin)

            Case BXtraTabPagePohyby.Name
                ' Users whose VidietMarzu access is Zakazany get an empty movements tab.
                If Me.AplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Zakazany Then Exit Sub

                Dim FwPanelGridPohyby As New uPanelGridKartaPohyby
                page.AddPanel(FwPanelGridPohyby, LayNew)
                FwPanelGridPohyby.DC_Postfix = "SKL"
                FwPanelGridPohyby.NechcemNovyDvojklik = True
                FwPanelGridPohyby.NieBaseGridDvojklik = True
                FwPanelGridPohyby.OpravaDisabled = True
                FwPanelGridPohyby.NechcemEditEnter = True
                FwPanelGridPohyby.jePrezeraciMod = True
                ' The flags above are set before InitAsChildPanel so that the panel starts as
                ' read-only with double-click and edit disabled.
                FwPanelGridPohyby.InitAsChildPanel(UPanelGridKarta, "PolozkyFS", Nothing, Me.AplikaciaWin, False, False)
                FwPanelGridPohyby.uzNabehol = True
                FwPanelGridPohyby.SchovajToolbar(False)


            Case BXtraTabPageRezervacie.Name
                Dim FwPanelGridPohyby As New uPanelGrid
                page.AddPanel(FwPanelGridPohyby, LayNew)
                FwPanelGridPohyby.DC_Postfix = "POV"
                FwPanelGridPohyby.NechcemNovyDvojklik = True
                FwPanelGridPohyby.NieBaseGridDvojklik = True
                FwPanelGridPohyby.OpravaDisabled = True
                FwPanelGridPohyby.NechcemEditEnter = True
                FwPanelGridPohyby.jePrezeraciMod = True
                FwPanelGridPohyby.InitAsChildPanel(UPanelGridKarta, "RezervacieOBJ", Nothing, Me.AplikaciaWin, False, False)
                FwPanelGridPohyby.SchovajToolbar(False)

            Case tabKontrahovane.Name
                Dim FwPanelGridPohyby As New uPanelGrid
                page.AddPanel(FwPanelGridPohyby, LayNew)
                FwPanelGridPohyby.DC_Postfix = "POK"
                FwPanelGridPohyby.NechcemNovyDvojklik = True
                FwPanelGridPohyby.NieBaseGridDvojklik = True
                FwPanelGridPohyby.OpravaDisabled = True
                FwPanelGridPohyby.NechcemEditEnter = True
                FwPanelGridPohyby.jePrezeraciMod = True
                FwPanelGridPohyby.InitAsChildPanel(UPanelGridKarta, "KontrahovaneOBJ", Nothing, Me.AplikaciaWin, False, False)
                FwPanelGridPohyby.SchovajToolbar(False)

            Case BXtraTabPageObrazky.Name
                Dim lPanel As New PanelPreObrazky
                ' The picture helper is stored on the main panel so that it follows that panel's
                ' focused card.
                UPanelGridKarta.oFwObrazkovyHelper = New ObrazkovyHelperKarty(AplikaciaWin, UPanelGridKarta, Nothing, False, GetType(tKarta))
                page.AddUserControl(lPanel, Nothing)
                UPanelGridKarta.oFwObrazkovyHelper.InitAsPanelObrazkov(lPanel, "Karty", "Skladová karta", True, AplikaciaWin.AplikaciaData.NastaveniaFw.Global.CestaPreObrazky, CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.CestaPreEditorHTML, 6)
            Case BXtraTabPageVarianty.Name
                Dim lPanel As New uPanelGridKartaVariant
                page.AddPanel(lPanel, LayNew)
                lPanel.NechcemNovyDvojklik = True
                lPanel.NieBaseGridDvojklik = True
                lPanel.OpravaDisabled = True
                lPanel.NechcemEditEnter = True
                lPanel.VypniEdit = True
                lPanel.jePrezeraciMod = True
                lPanel.DC_Postfix = "VAR"
                lPanel.InitAsChildPanel(UPanelGridKarta, "Varianty", Nothing, Me.AplikaciaWin, False, False)

            Case BXtraTabPagePoznamka.Name
                Dim lPanelPoznamka As New RTFpanel
                page.AddUserControl(lPanelPoznamka, Nothing)
                ' Binds the rich-text editor to the Katalog.Poznamka member of the main card
                ' collection.
                lPanelPoznamka.InitAsGridChild(UPanelGridKarta, kartaCollection, "Katalog.Poznamka", AplikaciaWin)

            Case TabPagePrilohy.Name
                Dim lPanelPrilohy As New uPanelGridFileEcoSun
                page.AddPanel(lPanelPrilohy, LayNew)
                ' Attachments are stored with the year-bound attachment type.
                lPanelPrilohy.PomObjectType = GetType(tPrilohaRocna)
                lPanelPrilohy.InitAsChildPanel(UPanelGridKarta, "Prilohy", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageKomponenty.Name
                Dim lPanelKomponenty As New uPanelGridKartaKomponent
                page.AddPanel(lPanelKomponenty, LayNew)
                lPanelKomponenty.DC_Postfix = "SKL"
                lPanelKomponenty.InitAsChildPanel(UPanelGridKarta, "Komponenty", GetType(EditKartaKomponent), Me.AplikaciaWin, False, False)
            Case BXtraTabPageVN.Name
                ' The edit form type depends on which shared application flag is set.
                Dim FwPanelGridVN As New uPanelGridVykonovaNorma
                Dim TypEditPanela As Type = Nothing

                ' Nortevik is checked first, so it wins if both flags are set.
                If uow.AplikaciaData.SpolocneAppData.Nortevik Then
                    TypEditPanela = GetType(EditVykonovaNormaNORTEVIK)
                ElseIf uow.AplikaciaData.SpolocneAppData.Rallevik Then
                    TypEditPanela = GetType(EditVykonovaNormaRallevik)
                Else
                    TypEditPanela = GetType(EditVykonovaNorma)
                End If

                page.AddPanel(FwPanelGridVN, LayNew)
                FwPanelGridVN.InitAsChildPanel(UPanelGridKarta, "VykonovaNorma", TypEditPanela, Me.AplikaciaWin, False, False)

            Case tabZakazky.Name
                Dim FwPanelGridPohyby As New uPanelGrid
                page.AddPanel(FwPanelGridPohyby, LayNew)
                FwPanelGridPohyby.DC_Postfix = "zakazky"
                FwPanelGridPohyby.ZakazEdit = True
                FwPanelGridPohyby.jePrezeraciMod = True
                FwPanelGridPohyby.InitAsChildPanel(UPanelGridKarta, "StavyPripadov", Nothing, Me.AplikaciaWin, False, False)
            Case tabStavNV.Name
                Dim FwPanelGridPohyby As New uPanelGrid
                page.AddPanel(FwPanelGridPohyby, LayNew)
                FwPanelGridPohyby.DC_Postfix = "sklad"
                FwPanelGridPohyby.ZakazEdit = True
                FwPanelGridPohyby.jePrezeraciMod = True
                FwPanelGridPohyby.InitAsChildPanel(UPanelGridKarta, "StavyVyrobnyPrikaz", Nothing, Me.AplikaciaWin, False, False)
            Case tabVyrobnePrikazy.Name
                Dim FwPanelGridPohyby As New uPanelGrid
                page.AddPanel(FwPanelGridPohyby, LayNew)
                FwPanelGridPohyby.DC_Postfix = "VP"
                FwPanelGridPohyby.ZakazEdit = True
                FwPanelGridPohyby.jePrezeraciMod = True
                FwPanelGridPohyby.InitAsChildPanel(UPanelGridKarta, "VyrobnePrikazy", Nothing, Me.AplikaciaWin, False, False)

            Case tabVyrobCisla.Name
                Dim lPanelSumarVyrCis As New uPanelGridVyrobneCislaSumar
                ' Must be set before InitAsChildPanel so that the summary grid starts in child
                ' mode.
                lPanelSumarVyrCis.RezimGriduVyrCis = uPanelGridVyrobneCislaSumar.eRezimGriduVyrCis.Child
                page.AddPanel(lPanelSumarVyrCis, LayNew)
                lPanelSumarVyrCis.InitAsChildPanel(UPanelGridKarta, "VyrobneCislaSumar", Nothing, Me.AplikaciaWin, True, False)

            Case tabSarze.Name
                Dim FwPanelGridSar As New uPanelGridSarza
                page.AddPanel(FwPanelGridSar, LayNew)
                FwPanelGridSar.InitAsChildPanel(UPanelGridKarta, "StavySarze", GetType(EditSarzaPocStav), Me.AplikaciaWin, False, False)

            Case tabPozicie.Name
                Dim lPanelSkladovePozicie As New uPanelGridSkladovePozicie
                page.AddPanel(lPanelSkladovePozicie, LayNew)
                lPanelSkladovePozicie.InitAsChildPanel(UPanelGridKarta, "StavySkladovePozicie", GetType(EditKartaPoziciaPocStav), Me.AplikaciaWin, False, False)

            Case BXtraTabPageCenniky.Name
                Dim FwPanelGrid As New uPanelGrid
                page.AddPanel(FwPanelGrid, LayNew)
                ' Hides the edit buttons and opens the price-list grid in read-only browsing mode.
                FwPanelGrid.SkrytAZakazatEditTlacitka()
                FwPanelGrid.jePrezeraciMod = True
                FwPanelGrid.InitAsChildPanel(UPanelGridKarta, "Cenniky", Nothing, Me.AplikaciaWin, False, False)

            Case BXtraTabPageCenovePonuky.Name
                Dim FwPanelGrid As New uPanelGrid
                page.AddPanel(FwPanelGrid, LayNew)
                FwPanelGrid.SkrytAZakazatEditTlacitka()
                FwPanelGrid.jePrezeraciMod = True
                FwPanelGrid.InitAsChildPanel(UPanelGridKarta, "CenovePonuky", Nothing, Me.AplikaciaWin, False, False)

            Case BXtraTabPageParametre.Name
                Dim FwPanelGrid As New uPanelGridParameterPolozka
                page.AddPanel(FwPanelGrid, LayNew)
                FwPanelGrid.InitAsChildPanel(UPanelGridKarta, "Parametre", Nothing, Me.AplikaciaWin, False, False)
                ' These flags and InitColumns are applied after InitAsChildPanel has already run.
                FwPanelGrid.NechcemNovyDvojklik = True
                FwPanelGrid.NieBaseGridDvojklik = True
                FwPanelGrid.InitColumns()

            Case BXtraTabPageKarty.Name
                ' Overwrites the shared unit of work's helper object chosen during Load, including
                ' one passed in through the form parameters.
                Dim lPomocnyObjektCeny As New CenyNaKarte(False)
                uow.PomocnyObjekt = lPomocnyObjektCeny

                Dim lPanelKatalog As New uPanelGridKarta
                page.AddPanel(lPanelKatalog, LayNew)
                lPanelKatalog.DC_Postfix = "Katalog"
                lPanelKatalog.PomObjectType = GetType(tKarta)
                ' The catalog view hides its second warehouse selector and cannot create or delete
                ' cards.
                lPanelKatalog.BarEditItemSklad2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                lPanelKatalog.VypniNovy()
                lPanelKatalog.VymazDisabled = True
                lPanelKatalog.BarButtonItemNovaKartaZKatalogu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                lPanelKatalog.InitAsChildPanel(UPanelGridKarta, "SkladoveKarty", Nothing, Me.AplikaciaWin, False, False)
                ' Restores the panel's saved layout from its settings file after it has been
                ' initialised.
                lPanelKatalog.RestoreControls(lPanelKatalog.XmlNastavenieFileName)


        End Select
    End Sub

    ''' <summary>
    ''' When the production module is visible, open KOMP windows are closed together with this form.
    ''' </summary>
    Private Sub GridKartaSkladova_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        If ljevyroba Then
            AplikaciaWin.PozatvarajOkna("KOMP")
        End If
    End Sub

    ' --- Nákupy ---------------------------------------------------------------------------------

    ''' <summary>
    ''' Zavedie nákupy na karte: Áno = zo skutočných pohybov roka, Nie = ako počiatočný zostatok.
    ''' </summary>
    Private Sub ZavedNakupyClick(ByVal s As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Returns without action when no row is focused or the focused row is not a tKarta.
        Dim karta As tKarta = TryCast(UPanelGridKarta.Data.GetFocusedDataObject(UPanelGridKarta.GridView), tKarta)
        If karta Is Nothing Then Return
        Dim vysledok As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(Me,
                                                                                  "Áno: zrekonštruovať nákupy z pohybov aktuálneho roka." & vbCrLf &
                                                                                  "Nie: zaviesť označený neidentifikovaný počiatočný zostatok." & vbCrLf &
                                                                                  "Počas zavedenia nesmie do karty zapisovať iné pracovisko.", "Zavedenie nákupov", MessageBoxButtons.YesNoCancel)
        ' Yes rebuilds from the current year's movements, No records an opening balance, and
        ' Cancel exits.
        If vysledok = DialogResult.Cancel Then Return
        Try
            ' The card is reloaded by Oid in its own unit of work, so the work commits apart from
            ' the grid's session; an exception before CommitChanges leaves it uncommitted.
            Using uowKarta As New UnitOfWorkEcoSun(AplikaciaData)
                Dim tkarta1 As tKarta = uowKarta.GetObjectByKey(Of tKarta)(karta.Oid)
                If vysledok = DialogResult.Yes Then
                    NakupySluzba.ZavedZHistorie(tkarta1, Date.Today)
                Else
                    NakupySluzba.ZavedPociatocny(tkarta1, Date.Today)
                End If
                uowKarta.CommitChanges()
            End Using
            ' The grid's copy of the card is reloaded from its own session so that the committed
            ' changes show.
            karta.Uow.Reload(karta)
            UPanelGridKarta.RefreshGrid()
        Catch ex As Exception
            Info.Vystraha(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Jednou operáciou zavedie nákupy na všetkých vhodných skladových kartách; priebeh sa ukazuje
    ''' progress barom a súhrn v dialógu.
    ''' </summary>
    Private Sub ZavedNakupyNaVsetkychClick(ByVal s As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim vysledok As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(Me,
                                                                                  "Zvolený spôsob sa použije pre všetky vhodné karty." & vbCrLf &
                                                                                  "Áno: zrekonštruovať nákupy z pohybov aktuálneho roka." & vbCrLf &
                                                                                  "Nie: zaviesť označený neidentifikovaný počiatočný zostatok." & vbCrLf &
                                                                                  "Počas zavedenia nesmie do kariet zapisovať iné pracovisko.", "Zavedenie nákupov na všetkých kartách", MessageBoxButtons.YesNoCancel)
        If vysledok = DialogResult.Cancel Then Return
        Try
            ' Tracks whether the progress dialog was opened, so Finally closes it only in that
            ' case.
            Dim zostavenyDlgProgressBar As Boolean = False
            Dim sprava As String
            Try
                ' The shared worker does the work; the callback opens the splash on its first call
                ' (hotovo = 0) and updates it on later calls.
                sprava = GridKartaSkladova.ZavedNakupyNaVsetkychKartach(AplikaciaData, vysledok = DialogResult.Yes, Date.Today,
                                                                        Sub(hotovo, celkom, popis)
                                                                            If hotovo = 0 Then
                                                                                zostavenyDlgProgressBar = True
                                                                                ' Math.Max keeps the range at least 1; with no cards
                                                                                ' the splash gets range 1 and the text "0 / 0".
                                                                                AplikaciaWin.SplashInit(Math.Max(1, celkom), "Zavedenie nákupov na všetkých kartách", String.Format("0 / {0}", celkom), "", True, False)
                                                                            Else
                                                                                AplikaciaWin.ProgressBarUpdate(String.Format("{0} / {1} – {2}", hotovo, celkom, popis), hotovo, False)
                                                                            End If
                                                                        End Sub)
            Finally
                If zostavenyDlgProgressBar Then AplikaciaWin.ProgressBarClose()
            End Try
            UPanelGridKarta.RefreshGrid()
            DevExpress.XtraEditors.XtraMessageBox.Show(Me, sprava, "Zavedenie nákupov na všetkých kartách", MessageBoxButtons.OK)
        Catch ex As Exception
            ' The grid is refreshed on failure too, because each card is committed separately and
            ' earlier cards may already have changed.
            UPanelGridKarta.RefreshGrid()
            Info.Vystraha(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prepočíta nákupy označenej karty.
    ''' </summary>
    Private Sub PrepocitajClick(ByVal s As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Uses the same focused-card lookup and own-unit-of-work pattern as ZavedNakupyClick, but
        ' asks no question.
        Dim karta As tKarta = TryCast(UPanelGridKarta.Data.GetFocusedDataObject(UPanelGridKarta.GridView), tKarta)
        If karta Is Nothing Then Return
        Try
            Using uowKarta As New UnitOfWorkEcoSun(AplikaciaData)
                NakupySluzba.Prepocitaj(uowKarta.GetObjectByKey(Of tKarta)(karta.Oid))
                uowKarta.CommitChanges()
            End Using
            karta.Uow.Reload(karta)
            UPanelGridKarta.RefreshGrid()
        Catch ex As Exception
            Info.Vystraha(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Aktualizuje viditeľnosť záložky „Nákupy a rezervácie" pri každej aktivácii formulára.
    ''' </summary>
    Private Sub NakupyAktivacia(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        ' The guard skips the update until Load has created uow; afterwards the tab follows
        ' NakupySluzba.Zapnute instead of the setting read in InitFunkcieNakupy.
        If tabNakupy IsNot Nothing AndAlso uow IsNot Nothing Then
            tabNakupy.Visibility = (NakupySluzba.Zapnute(uow) AndAlso Not Licencie.Mini)
        End If
    End Sub

    Private Shared Function ZavedNakupyNaVsetkychKartach(aplikacia As AplikaciaData, zHistorie As Boolean, datum As Date,
    Optional priebeh As Action(Of Integer, Integer, String) = Nothing) As String
        ' The caller's Catch shows this message as a warning.
        If Not aplikacia.IsAdminSkupina Then Throw New UnauthorizedAccessException("Zavedenie nákupov vyžaduje administrátora.")

        Dim listOid As List(Of Guid)
        Using uowKarty As New UnitOfWorkEcoSun(aplikacia)
            ' Only card Oids are collected, in a short-lived unit of work, ordered by catalog
            ' number and then warehouse number.
            listOid = (From t In New XPQuery(Of tKarta)(uowKarty)
                       Where Not t.NakupyInicializovane AndAlso t.Katalog IsNot Nothing AndAlso
                           t.Katalog.Charakter <> eCharakterKarty.Sluzba
                       Order By t.Katalog.Cislo, t.Sklad.Cislo
                       Select t.Oid).ToList
        End Using

        ' The callback is optional; its first call reports hotovo = 0 with the total count.
        If priebeh Is Nothing Then
        Else
            priebeh(0, listOid.Count, "")
        End If
        Dim hotove As Integer = 0
        Dim zavedene As Integer = 0
        Dim chyby As New List(Of String)
        For Each lOid In listOid
            Dim popis As String = lOid.ToString
            Try
                ' Each card uses its own unit of work and commit, so a failure rolls back only
                ' that card while the loop continues.
                Using uowKarty As New UnitOfWorkEcoSun(aplikacia)
                    Dim karta As tKarta = uowKarty.GetObjectByKey(Of tKarta)(lOid)
                    ' The conditions are checked again on the freshly loaded card, because it may
                    ' have changed since the list was built; skipped cards still pass through
                    ' Finally and are counted in hotove.
                    If karta Is Nothing OrElse karta.NakupyInicializovane OrElse karta.Katalog Is Nothing OrElse
                       karta.Katalog.Charakter = eCharakterKarty.Sluzba Then Continue For

                    ' Until this line the label is the Oid text; a card without a warehouse gives
                    ' an empty part before the slash.
                    popis = $"{karta.Sklad?.Cislo} / {karta.Katalog.Cislo}"
                    ' Cards with zero stock are skipped unless NakupySluzba.MaExternyPrijem
                    ' reports an external receipt.
                    If karta.Stav = 0 AndAlso Not NakupySluzba.MaExternyPrijem(karta) Then Continue For

                    If zHistorie Then
                        NakupySluzba.ZavedZHistorie(karta, datum)
                    Else
                        NakupySluzba.ZavedPociatocny(karta, datum)
                    End If
                    uowKarty.CommitChanges()
                    zavedene += 1
                End Using
            Catch ex As Exception
                ' Each failure is recorded with its label, so one bad card does not stop the rest.
                chyby.Add($"{popis}: {ex.Message}")
            Finally
                ' In Finally, so processed, skipped and failed cards all advance the progress
                ' count.
                hotove += 1
                If priebeh Is Nothing Then
                Else
                    priebeh(hotove, listOid.Count, popis)
                End If
            End Try
        Next

        ' For example, 3 cards set up and 1 failure give "Zavedené karty: 3.", then "Chyby: 1.",
        ' then that card's label and message, each on its own line.
        Dim sprava As String = $"Zavedené karty: {zavedene}.{vbCrLf}Chyby: {chyby.Count}." &
                               If(chyby.Count = 0, "", vbCrLf & String.Join(vbCrLf, chyby))
        Return sprava
    End Function
End Class
End Namespace 'ObneDor.EcoSun.Win.Fenrevel
