' Shows non-stock item cards in a master grid panel and fills its tabs with detail panels only
' when each tab is first opened. The constructor caches whether production is visible and may
' attach a category tree helper. Load then builds a unit of work, a server-side collection of
' tKartaNeskladova on it, and binds the master panel. InitVisibility hides tabs by module
' visibility and licence, while PageInit creates each tab's panel as a child of UPanelGridKarta.
' Option Compare Text makes the string comparisons here, including the tab-name Select Case,
' case-insensitive.
Option Compare Text

Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Utils.StoredFilters
Imports DevExpress.Utils.Serializing
Imports DevExpress.Utils.WindowsUI
Imports ObneDor.EcoSun.Win
Imports DevExpress.Utils.Filtering
Imports ObneDor.Fw.Data.QueryDataHelpers
Imports ObneDor.EcoSun.Win.Fenrevel
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.Printing.DataAwarePrint
Imports DevExpress.XtraEditors
Imports System.Linq.Expressions
Imports System.ComponentModel
Imports ObneDor.EcoSun.Win.PosPu

Namespace EcoSun.Win.Fenrevel
Public Class GridKartaNeskladova
    Inherits bXtraFormEcoSun
    Implements iFormText
    ''' <summary>
    ''' Helper object handed to the master panel in InitAsParent; it is separate from the unit of
    ''' work's own PomocnyObjekt set in Load.
    ''' </summary>
    Private lPomocnyObjekt As PomocnyObjektKarty = New PomocnyObjektKarty()
    Private uow As UnitOfWorkEcoSun
    Private kartaCollection As XPServerCollectionSourceSun
    ''' <summary>
    ''' Cached production-module visibility, read by the Komponenty tab visibility and by the
    ''' closing handler.
    ''' </summary>
    Private ljevyroba As Boolean
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Fenrevel


    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        ' Runs in the constructor, so ljevyroba is already set before Load or Closing run.
        InitGrid()
        ' Add any initialization after the InitializeComponent() call.
        NastartujKategorie()

    End Sub

    Private Sub InitGrid()
        ljevyroba = Me.AplikaciaData.DajViditelnost("FenrevelModulyVyroba")
    End Sub


    Private Sub NastartujKategorie()
        ' The category tree is attached only when the global setting is on; otherwise
        ' ObjektKategorieHelper is left unset by this form and Load skips PoLoade.
        If DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.PouzivatKategorieStromKatalog Then
            UPanelGridKarta.ObjektKategorieHelper = New ObjektKategorie(UPanelGridKarta, Me, LayoutControlItem1, (Me.BLayoutControl1), "")
            CType(UPanelGridKarta.ObjektKategorieHelper, ObjektKategorie).NajdiKategoriaStrom()

        End If
    End Sub


    Public Sub UrobNadpisRot() Implements iFormText.UrobNadpisRot
        MyBase.UrobNadpisRot("Neskladové položky", False)
    End Sub

    Private Sub GridKarta_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Stops in the designer before any unit of work or data collection is created.
        If Systemove.IsDesignMode Then Return
        UrobNadpisRot()
        UPanelGridKarta.NedavatMesiacDoTextu = True
        uow = New UnitOfWorkEcoSun(Me.AplikaciaData)
        uow.ParamObjekt = New ParametreObdobiaPreUow(Me.AplikaciaData.ROT.Obdobie, 12)
        ' A CenyNaKarte passed in by the caller through ParametrePreVyber is reused; any other
        ' value or Nothing gets a fresh CenyNaKarte(False).
        If TypeOf (GridFormParam.ParametrePreVyber) Is CenyNaKarte Then
            uow.PomocnyObjekt = GridFormParam.ParametrePreVyber
        Else
            uow.PomocnyObjekt = New CenyNaKarte(False)
        End If
        ' Created after ParamObjekt and PomocnyObjekt are set, so the collection's session already
        ' carries the period and price parameters.
        kartaCollection = New XPServerCollectionSourceSun(uow, GetType(tKartaNeskladova))



        UPanelGridKarta.InitAsParent(kartaCollection, GetType(EditKatalogKarta), aplikaciawin, lPomocnyObjekt)
        ' These calls run after InitAsParent, because the panel needs its bound collection before
        ' it can highlight rows and restore focus and scroll position.
        UPanelGridKarta.ZvyraznitNeplatneKarty()
        UPanelGridKarta.ObnovNacitanyFocusedRow()
        UPanelGridKarta.ObnovNacitanyPrvyRiadokIndex()



        If UPanelGridKarta.ObjektKategorieHelper IsNot Nothing Then
            UPanelGridKarta.ObjektKategorieHelper.PoLoade()
        End If

        ' Users without full access to SHOP_KARTYEDITFNC get the master panel in sale-only mode.
        If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("SHOP_KARTYEDITFNC") <> ePristup.Plny Then UPanelGridKarta.ZapniLenRezimPredaja()

    End Sub

    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' Every tab below is hidden under the Mini licence, whatever the module visibility says.
        BXtraTabPageVarianty.Visibility = Me.AplikaciaData.DajViditelnost("FenrevelModulyVarianty") And Not Licencie.Mini
        BXtraTabPageKomponenty.Visibility = ljevyroba And Not Licencie.Mini
        tabSarze.Visibility = Me.AplikaciaData.DajViditelnost("FenrevelModulySarze") And Not Licencie.Mini

        ' And binds tighter than Or, so this reads (visible And Not Mini) Or Not Nove24; with
        ' Nove24 False the tab shows even under Mini or with the module hidden.
        BXtraTabPageParametre.Visibility = Me.AplikaciaData.DajViditelnost("FenrevelModulyParametre") And Not Licencie.Mini Or Not Licencie.Nove24
    End Sub

    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            ' The movements panel is browse-only: new, double-click, edit and Enter-to-edit are
            ' all turned off.
            Case BXtraTabPagePohyby.Name
                Dim grid As New uPanelGridKartaPohyby()
                page.AddPanel(grid, LayNew)
                grid.DC_Postfix = "NESKL"
                grid.InitAsChildPanel(UPanelGridKarta, "PolozkyFS", Nothing, Me.AplikaciaWin, False, False)
                grid.NechcemNovyDvojklik = True
                grid.NieBaseGridDvojklik = True
                grid.OpravaDisabled = True
                grid.NechcemEditEnter = True
                grid.jePrezeraciMod = True

            Case BXtraTabPageObrazky.Name
                Dim panelObrazkov As New PanelPreObrazky()
                ' A new image helper is attached to the master panel each time this page
                ' initialises, typed to tKarta.
                UPanelGridKarta.oFwObrazkovyHelper = New ObrazkovyHelperKarty(Me.AplikaciaWin, UPanelGridKarta, Nothing, False, GetType(tKarta))
                page.AddUserControl(panelObrazkov, Nothing)
                UPanelGridKarta.oFwObrazkovyHelper.InitAsPanelObrazkov(panelObrazkov, "Karty", "Neskladová karta", True, aplikaciaWin.AplikaciaData.NastaveniaFw.Global.CestaPreObrazky, DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.CestaPreEditorHTML, 6)

            Case BXtraTabPageVarianty.Name
                Dim panel As New uPanelGridKartaVariant
                page.AddPanel(panel, LayNew)
                panel.NechcemNovyDvojklik = True
                panel.NieBaseGridDvojklik = True
                panel.OpravaDisabled = True
                panel.NechcemEditEnter = True
                panel.VypniEdit = True
                panel.jePrezeraciMod = True
                panel.DC_Postfix = "VAR"
                panel.InitAsChildPanel(UPanelGridKarta, "Varianty", Nothing, Me.AplikaciaWin, False, False)
            Case TabPagePrilohy.Name
                Dim panel As New uPanelGridFileEcoSun
                page.AddPanel(panel, LayNew)
                panel.PomObjectType = GetType(tPrilohaRocna)
                panel.InitAsChildPanel(UPanelGridKarta, "Prilohy", Nothing, Me.AplikaciaWin, False, False)
            Case BXtraTabPagePoznamka.Name
                Dim panel As New RTFpanel()
                page.AddUserControl(panel, Nothing)
                ' Binds the note editor to Katalog.Poznamka through kartaCollection, so it depends
                ' on Load having already created that collection.
                panel.InitAsGridChild(Me.UPanelGridKarta, kartaCollection, "Katalog.Poznamka", Me.AplikaciaWin)
            Case BXtraTabPageKomponenty.Name
                Dim panel As New uPanelGridKartaKomponent
                page.AddPanel(panel, LayNew)
                panel.DC_Postfix = "SKL"
                panel.InitAsChildPanel(UPanelGridKarta, "Komponenty", GetType(EditKartaKomponent), AplikaciaWin, False, False)
            Case BXtraTabPageParametre.Name
                Dim panel As New uPanelGridParameterPolozka
                page.AddPanel(panel, LayNew)
                panel.InitAsChildPanel(UPanelGridKarta, "Parametre", Nothing, Me.AplikaciaWin, False, False)
                panel.NechcemNovyDvojklik = True
                panel.NieBaseGridDvojklik = True
                ' Columns are built after InitAsChildPanel, once the panel is linked to the
                ' master.
                panel.InitColumns()
            Case tabSarze.Name
                Dim panel As New uPanelGridSarza()
                page.AddPanel(panel, LayNew)
                panel.InitAsChildPanel(UPanelGridKarta, "StavySarze", GetType(EditSarzaPocStav), Me.AplikaciaWin, False, False)
        End Select
    End Sub


    Private Sub GridVE_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Windows registered under KOMP are closed only when production is visible, matching when
        ' the Komponenty tab could have been shown.
        If ljevyroba Then Me.AplikaciaWin.PozatvarajOkna("KOMP")
    End Sub
End Class
End Namespace
