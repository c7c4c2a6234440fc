' Shows tKartaKomis records in a grid panel, backed by a server-side collection on its own unit of
' work. The Load handler builds that unit of work with period parameters and a CenyNaKarte helper.
' It then binds the parent grid, turns on row highlighting and restores the saved focused row and
' first visible row. Tab pages are built in PageInit, each bound as a child of UPanelGridKarta, so
' they depend on Load having run first. Users without write access to the card editing function
' get the grid in sale-only mode.
Option Compare Text

Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridKartaKomis
    Implements iFormText

  Private lPomocnyObjekt As New PomocnyObjektKarty
  ''' <summary>
  ''' Created in Load and used by kartaCollection, so it must exist before the collection is built.
  ''' </summary>
  Private uow As UnitOfWorkEcoSun
  Private kartaCollection As XPServerCollectionSourceSun

  'ModulLock
  Public Overrides Property ModulLock As eAplikaciaTyp

  Public Sub New(lAplikaciaWin As AplikaciaWin)
    MyBase.New(lAplikaciaWin)

    ModulLock = eAplikaciaTyp.Oasis
    InitializeComponent()

  End Sub

  'inicializacia gridu
  Private Sub InitGrid()
    UPanelGridKarta.DC_Postfix = "KOMIS"
  End Sub

  Public Sub UrobNadpisRot() Implements iFormText.UrobNadpisRot
    MyBase.UrobNadpisRot("Komis", False)
  End Sub

  Private Sub GridKarta_Load(sender As Object, e As EventArgs) Handles Me.Load

    ' Stops here in the designer, so no unit of work or data source is created at design time.
    If Systemove.IsDesignMode Then
      Exit Sub
    End If

    UrobNadpisRot()
    UPanelGridKarta.NedavatMesiacDoTextu = True

    ' The unit of work needs its period parameters and helper object before kartaCollection is
    ' built from it a few lines below.
    uow = New UnitOfWorkEcoSun(AplikaciaData)
    uow.ParamObjekt = New ParametreObdobiaPreUow(AplikaciaData.ROT.Obdobie, eRok.Rok12)
    ' A CenyNaKarte passed in by the caller through the form parameters is reused; any other
    ' value, including Nothing, is replaced by a new CenyNaKarte(False).
    If TypeOf GridFormParam.ParametrePreVyber Is CenyNaKarte Then
      uow.PomocnyObjekt = GridFormParam.ParametrePreVyber
    Else
      uow.PomocnyObjekt = New CenyNaKarte(False)
    End If
    kartaCollection = New XPServerCollectionSourceSun(uow, GetType(tKartaKomis))

    UPanelGridKarta.InitAsParent(kartaCollection, GetType(EditKatalogKarta), AplikaciaWin, lPomocnyObjekt)
    UPanelGridKarta.ZvyraznitNeplatneKarty()
    UPanelGridKarta.ZvyraznitMinusStav()
    UPanelGridKarta.ZvyraznitMinusDispStav()

    ' After binding, these restore the previously loaded focused row and first row index of the
    ' grid.
    UPanelGridKarta.ObnovNacitanyFocusedRow()
    UPanelGridKarta.ObnovNacitanyPrvyRiadokIndex()


    BXtraTabPageVarianty.PageVisible = AplikaciaData.DajViditelnost("FenrevelModulyVarianty")

    ' Any access level other than Zapisovat, including read-only, switches the grid to sale-only
    ' mode.
    If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("SHOP_KARTYEDITFNC") <> ePristup.Zapisovat Then
      UPanelGridKarta.ZapniLenRezimPredaja()
    End If


  End Sub


  ''' <summary>
  ''' Each case creates the panel for one page and ties it to UPanelGridKarta, so it relies on the
  ''' parent grid and kartaCollection set up in Load.
  ''' </summary>
  Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
    Select Case page.Name
      Case BXtraTabPagePohyby.Name
        Dim uPanelPohyby As New uPanelGridKartaPohyby
        page.AddPanel(uPanelPohyby, LayNew)
        uPanelPohyby.DC_Postfix = "KOMISSKL"
        ' Movement rows come from the PolozkyFS relation of the focused card; the flags that
        ' follow make the panel view-only, with double-click and Enter editing off.
        uPanelPohyby.InitAsChildPanel(UPanelGridKarta, "PolozkyFS", Nothing, AplikaciaWin, False, False)
        uPanelPohyby.NechcemNovyDvojklik = True
        uPanelPohyby.NieBaseGridDvojklik = True 'toto proste musim zakazat
        uPanelPohyby.OpravaDisabled = True
        uPanelPohyby.NechcemEditEnter = True
        uPanelPohyby.jePrezeraciMod = True

      Case BXtraTabPageObrazky.Name
        'obrazky
        Dim PanelPreObrazky As New PanelPreObrazky

        UPanelGridKarta.oFwObrazkovyHelper = New ObrazkovyHelperKarty(AplikaciaWin, UPanelGridKarta, Nothing, False, GetType(tKarta))
        page.AddUserControl(PanelPreObrazky, Nothing)

        UPanelGridKarta.oFwObrazkovyHelper.InitAsPanelObrazkov(PanelPreObrazky, "Karty", "Komisná karta", True, AplikaciaWin.AplikaciaData.NastaveniaFw.Global.CestaPreObrazky, CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.CestaPreEditorHTML, 6)

      Case BXtraTabPageVarianty.Name
        Dim uPanelVariant As New uPanelGridKartaVariant
        page.AddPanel(uPanelVariant, LayNew)
        uPanelVariant.NechcemNovyDvojklik = True
        uPanelVariant.NieBaseGridDvojklik = True 'toto proste musim zakazat
        uPanelVariant.OpravaDisabled = True
        uPanelVariant.NechcemEditEnter = True
        uPanelVariant.VypniEdit = True
        uPanelVariant.jePrezeraciMod = True
        uPanelVariant.DC_Postfix = "VAR"
        ' Variants come from the Varianty relation and, like movements, are view-only with editing
        ' switched off.
        uPanelVariant.InitAsChildPanel(UPanelGridKarta, "Varianty", Nothing, AplikaciaWin, False, False)

      Case TabPagePrilohy.Name
        Dim uPanelPrilohyRocne As New uPanelGridFileEcoSun
        page.AddPanel(uPanelPrilohyRocne, LayNew)

        uPanelPrilohyRocne.PomObjectType = GetType(tPrilohaRocna)
        uPanelPrilohyRocne.InitAsChildPanel(UPanelGridKarta, "Prilohy", Nothing, AplikaciaWin, False, False)

      'poznamka
      Case BXtraTabPagePoznamka.Name
        Dim RTfPanel1 As New RTFpanel
        page.AddUserControl(RTfPanel1, Nothing)
        ' The note editor binds to the Katalog.Poznamka path of kartaCollection, not to a child
        ' relation of the parent grid.
        RTfPanel1.InitAsGridChild(UPanelGridKarta, kartaCollection, "Katalog.Poznamka", AplikaciaWin)

    End Select
  End Sub

  Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility

    ' Unlike the check in Load, the variant tab is also hidden under the Mini licence, even when
    ' the setting allows it.
    BXtraTabPageVarianty.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyVarianty") And Not Licencie.Mini
  End Sub


End Class
End Namespace
