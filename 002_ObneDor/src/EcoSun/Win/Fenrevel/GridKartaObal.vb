' Shows packaging cards in a master grid, with lazily built detail tabs for movements, images,
' variants, packaging balances, attachments, a note and components. The form reads the
' production-module visibility flag in the constructor, and the Load handler later uses it through
' the tab handlers. Load creates the unit of work and a server collection of tKartaObal, then
' makes the main panel the parent grid. Each detail tab attaches to that panel as a child when the
' tab control first initialises the page. Option Compare Text makes the tab-name matching in
' PageInit case-insensitive.
Option Compare Text

Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridKartaObal
    Inherits bXtraFormEcoSun
    Implements iFormText

#Region "VlastnostiaPremenne"
    Private lPomocnyObjekt As New PomocnyObjektKarty
    Private uow As UnitOfWorkEcoSun
    Private kartaCollection As XPServerCollectionSourceSun
    ''' <summary>
    ''' Read once in InitGrid; it decides whether the Komponenty tab is visible and whether "KOMP"
    ''' windows are closed along with this form.
    ''' </summary>
    Dim ljevyroba As Boolean
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Obaly
#End Region

#Region "KonstruktoryaDst"
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' Runs after InitializeComponent because it sets a property on the designer-created main
        ' panel.
        InitGrid()
    End Sub
#End Region

#Region "Inicializacne"
    ' Inicializácia grid panelu
    Private Sub InitGrid()
        UPanelGridKarta.DC_Postfix = "OBAL"
        ljevyroba = AplikaciaData.DajViditelnost("FenrevelModulyVyroba")
    End Sub
#End Region

    Public Sub UrobNadpisRot() Implements iFormText.UrobNadpisRot
        MyBase.UrobNadpisRot("Obaly", False)
    End Sub

    Private Sub GridKarta_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Stops the designer from creating a unit of work and touching application data.
        If Systemove.IsDesignMode Then Exit Sub
        UrobNadpisRot()
        UPanelGridKarta.NedavatMesiacDoTextu = True
        uow = New UnitOfWorkEcoSun(AplikaciaData)
        uow.ParamObjekt = New ParametreObdobiaPreUow(AplikaciaData.ROT.Obdobie, 12)
        ' A CenyNaKarte object passed in by the caller is reused, so the grid keeps the caller's
        ' price settings; any other value, including Nothing, gets a fresh CenyNaKarte(False).
        If TypeOf GridFormParam.ParametrePreVyber Is CenyNaKarte Then
            uow.PomocnyObjekt = GridFormParam.ParametrePreVyber
        Else : uow.PomocnyObjekt = New CenyNaKarte(False)
        End If
        ' This field is also used by the Poznamka tab, which binds its editor to this collection.
        kartaCollection = New XPServerCollectionSourceSun(uow, GetType(tKartaObal))
        ' The highlight and restore calls below come after InitAsParent because they work on the
        ' grid it sets up.
        UPanelGridKarta.InitAsParent(kartaCollection, GetType(EditKatalogKarta), AplikaciaWin, lPomocnyObjekt)
        UPanelGridKarta.ZvyraznitNeplatneKarty()
        UPanelGridKarta.ZvyraznitMinusStav()
        UPanelGridKarta.ZvyraznitMinusDispStav()
        UPanelGridKarta.ObnovNacitanyFocusedRow()
        UPanelGridKarta.ObnovNacitanyPrvyRiadokIndex()
        BXtraTabPageVarianty.PageVisible = AplikaciaData.DajViditelnost("FenrevelModulyVarianty")
        ' Any access level other than write switches the grid to sale-only mode, including a
        ' read-only level.
        If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("SHOP_KARTYEDITFNC") <> ePristup.Zapisovat Then
            UPanelGridKarta.ZapniLenRezimPredaja()
        End If
    End Sub
    ''' <summary>
    ''' Vypiname a zapinaeme prizemne taby podla pred definovanych prav
    ''' </summary>
    Private Sub XtraTabControl1_InitVisibility(tabControl As Fw.Win.bXtraTabControl) Handles BXtraTabControlKomponenty.InitVisibility
        tabSaldoObalov.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyObaly")
        ' Both the variants and components tabs stay hidden under a Mini licence, even when their
        ' module setting is visible.
        BXtraTabPageVarianty.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyVarianty") And Not Licencie.Mini
        BXtraTabPageKomponenty.Visibility = ljevyroba And Not Licencie.Mini
    End Sub
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControlKomponenty.PageInit
        ' Each case creates its panel, adds it to the page and links it to the master grid through
        ' the named member. A page name that matches no case gets no content.
        Select Case page.Name
            Case BXtraTabPagePohyby.Name
                Dim lPanel = New uPanelGridKartaPohyby
                page.AddPanel(lPanel, LayNew)
                lPanel.DC_Postfix = "OBALSKL"
                ' The child panel follows the master's current row through "PolozkyFS". The flags
                ' after this call turn off new-record, double-click and edit actions, so the tab
                ' is view-only.
                lPanel.InitAsChildPanel(Me.UPanelGridKarta, "PolozkyFS", Nothing, Me.AplikaciaWin, False, False)
                lPanel.NechcemNovyDvojklik = True
                lPanel.NieBaseGridDvojklik = True
                lPanel.OpravaDisabled = True
                lPanel.NechcemEditEnter = True
                lPanel.jePrezeraciMod = True

            Case BXtraTabPageObrazky.Name
                ' 2008.08.06 zavedenie obrazkovej stranky
                Dim lObrazkovy = New PanelPreObrazky
                ' The helper is attached to the master panel before InitAsPanelObrazkov is called
                ' on it, so the image panel is tied to the current card.
                Me.UPanelGridKarta.oFwObrazkovyHelper = New ObrazkovyHelperKarty(Me.AplikaciaWin, Me.UPanelGridKarta, Nothing, False, GetType(ObneDor.EcoSun.Data.tKarta))
                page.AddUserControl(lObrazkovy, Nothing)
                Me.UPanelGridKarta.oFwObrazkovyHelper.InitAsPanelObrazkov(lObrazkovy, "Karty", "Obalovvá karta", True, Me.AplikaciaWin.AplikaciaData.NastaveniaFw.Global.CestaPreObrazky, CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.CestaPreEditorHTML, 6)

            Case BXtraTabPageVarianty.Name
                Dim lPanel As New uPanelGridKartaVariant
                page.AddPanel(lPanel, LayNew)
                lPanel.NechcemNovyDvojklik = True
                lPanel.NieBaseGridDvojklik = True
                lPanel.OpravaDisabled = True
                lPanel.NechcemEditEnter = True
                lPanel.VypniEdit = True
                lPanel.DC_Postfix = "VAR"
                lPanel.jePrezeraciMod = True
                ' Unlike the movements tab, this tab sets its view-only flags before linking to
                ' the master.
                lPanel.InitAsChildPanel(Me.UPanelGridKarta, "Varianty", Nothing, Me.AplikaciaWin, False, False)

            Case tabSaldoObalov.Name
                Dim lPanel As New uPanelGrid
                page.AddPanel(lPanel, LayNew)
                lPanel.DC_Postfix = "obal_saldo"
                lPanel.InitAsChildPanel(Me.UPanelGridKarta, "StavyOrganizacie", Nothing, Me.AplikaciaWin, False, False)
                lPanel.NechcemNovyDvojklik = True
                lPanel.NieBaseGridDvojklik = True
                lPanel.OpravaDisabled = True
                lPanel.NechcemEditEnter = True
                lPanel.jePrezeraciMod = True

            Case TabPagePrilohy.Name
                Dim UPanelGridPrilohy = New uPanelGridFileEcoSun
                page.AddPanel(UPanelGridPrilohy, LayNew)
                UPanelGridPrilohy.PomObjectType = GetType(tPrilohaRocna)
                UPanelGridPrilohy.InitAsChildPanel(Me.UPanelGridKarta, "Prilohy", Nothing, Me.AplikaciaWin, False, False)

            Case BXtraTabPagePoznamka.Name
                Dim lRTF = New RTFpanel()
                page.AddUserControl(lRTF, Nothing)
                ' The editor shows the catalogue note of the focused card through the
                ' "Katalog.Poznamka" path.
                lRTF.InitAsGridChild(Me.UPanelGridKarta, kartaCollection, "Katalog.Poznamka", Me.AplikaciaWin)


            Case BXtraTabPageKomponenty.Name
                Dim lPanel As New uPanelGridKartaKomponent
                page.AddPanel(lPanel, LayNew)
                lPanel.DC_Postfix = "SKL"
                ' Only this tab passes an edit form type, so components are the only detail that
                ' can be edited here.
                lPanel.InitAsChildPanel(Me.UPanelGridKarta, "Komponenty", GetType(EditKartaKomponent), Me.AplikaciaWin, False, False)
        End Select
    End Sub
    Private Sub GridKartaObal_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        ' "KOMP" windows are closed only when production modules are visible.
        If ljevyroba Then
            AplikaciaWin.PozatvarajOkna("KOMP")
        End If
    End Sub
End Class
End Namespace
