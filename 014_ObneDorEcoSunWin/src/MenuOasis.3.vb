' Connects the clicks on the main menu's DevExpress bar items to actions on the main EcoSun MDI
' window. The constructor that takes the window saves a typed reference in MainHlavneOknoEcoSun,
' and every click handler depends on it. Six import buttons each build a fresh Excel importer over
' the application data and run one import type. Most other items pass their click arguments to
' ClickSpustForm, and a few start a quick option by item name or call a bridge with the item's
' Tag. The analytics items respond only in developer mode.
Imports DevExpress.XtraBars

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Partial Public Class MenuOasis
    Inherits ObneDor.Fw.Win.MenuMain

    ''' <summary>
    ''' The base constructor runs first. After InitializeComponent, MainHlavneOkno is cast with
    ''' CType to frmMDIEcoSunMain, so passing any other bMDIMain subtype throws
    ''' InvalidCastException.
    ''' </summary>
    Public Sub New(lMainHlavneOkno As bMDIMain)
        MyBase.New(lMainHlavneOkno)
        InitializeComponent()
        MainHlavneOknoEcoSun = CType(MainHlavneOkno, frmMDIEcoSunMain)
        ' Forces the bar manager to finish initializing now, before the menu is shown, so its
        ' items are ready to be read or changed.
        BarManagerMdi.ForceInitialize()
    End Sub

    ''' <summary>
    ''' This is the designer's constructor. It leaves MainHlavneOknoEcoSun unset, so the click
    ''' handlers below only work on an instance built with the other constructor.
    ''' </summary>
    Public Sub New()
        ' Tento hovor je požadován návrhářem aplikace Windows (x[Form]).
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Gives the base MenuMain the bar manager that the designer created for this menu.
    ''' </summary>
    Public Overrides ReadOnly Property BarManager As BarManager
        Get
            Return BarManagerMdi
        End Get
    End Property

    ''' <summary>
    ''' Each import click builds a new ImportExcelNortevik over AplikaciaDataEcoSun, so no importer
    ''' state carries over between clicks. The six import handlers differ only in the
    ''' TypExcelImportu value they pass.
    ''' </summary>
    Private Sub BarButtonImportOsoby_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonImportOsoby.ItemClick
        Dim lImport As New ImportExcelNortevik(MainHlavneOknoEcoSun.AplikaciaDataEcoSun)
        lImport.ImportXLS(Data.TypExcelImportu.XlsImportOsoby)
    End Sub

    Private Sub BarButtonImportZmeny_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonImportZmeny.ItemClick
        Dim lImport As New ImportExcelNortevik(MainHlavneOknoEcoSun.AplikaciaDataEcoSun)
        lImport.ImportXLS(Data.TypExcelImportu.XlsImportZmeny)
    End Sub

    Private Sub BarButtonImportOperacie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonImportOperacie.ItemClick
        Dim lImport As New ImportExcelNortevik(MainHlavneOknoEcoSun.AplikaciaDataEcoSun)
        lImport.ImportXLS(Data.TypExcelImportu.XlsImportVyrobOperacie)
    End Sub

    Private Sub BarButtonImportArtikle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonImportArtikle.ItemClick
        Dim lImport As New ImportExcelNortevik(MainHlavneOknoEcoSun.AplikaciaDataEcoSun)
        lImport.ImportXLS(Data.TypExcelImportu.XlsImportArtikle)
    End Sub

    Private Sub BarButtonImportNormy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonImportNormy.ItemClick
        Dim lImport As New ImportExcelNortevik(MainHlavneOknoEcoSun.AplikaciaDataEcoSun)
        lImport.ImportXLS(Data.TypExcelImportu.XlsImportNormy)
    End Sub

    ''' <summary>
    ''' The "all" button passes XlsImportVsetky and leaves it to ImportXLS to decide what that
    ''' import covers.
    ''' </summary>
    Private Sub BarButtonImportAll_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonImportAll.ItemClick
        Dim lImport As New ImportExcelNortevik(MainHlavneOknoEcoSun.AplikaciaDataEcoSun)
        lImport.ImportXLS(Data.TypExcelImportu.XlsImportVsetky)
    End Sub

    ''' <summary>
    ''' One handler serves both the OASIS and SHOP items. The item's Tag picks the option passed to
    ''' VolajVolbu. CInt turns a Nothing Tag into 0 and throws InvalidCastException for a
    ''' non-numeric string, so each item's Tag must hold a number.
    ''' </summary>
    Private Sub BarButtonItemVfpWinOASIS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVfpWinOASIS.ItemClick, BarButtonItemVfpWinSHOP.ItemClick
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(Me.MainHlavneOknoEcoSun.AplikaciaWinEcoSun, CInt(e.Item.Tag), Nothing)
    End Sub

    ''' <summary>
    ''' This handler hands the whole click argument to ClickSpustForm, which works out the form from
    ''' e.Item. The three handlers that follow have the same body, so moving an item from one list
    ''' to another changes nothing.
    ''' </summary>
    Private Sub BarOASISEvidenciaObchodniPartneri_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarOASISVstupyDokladyVydajVI.ItemClick, BarOASISVstupyDokladyPrijemPI.ItemClick, BarOASISVstupyDokladyPolozkyFS.ItemClick, BarOASISVstupyDokladyPDFVystavene.ItemClick, BarOASISVstupyDokladyPDFPrijate.ItemClick, BarOASISEvidenciaSkladoveKarty.ItemClick, BarOASISEvidenciaObaly.ItemClick, BarOASISEvidenciaNeskladove.ItemClick, BarOASISEvidenciaKatalog.ItemClick, BarOASISEvidenciaZoznamSkladov.ItemClick, BarOASISCiselnikyOrganizacie.ItemClick, BarOasisEvidenciaZakazky.ItemClick, BarOASISCiselnikySadzbaDPH.ItemClick, BarOASISCiselnikyPlnenieDPH.ItemClick, BarOASISCiselnikMaterialoveSkupiny.ItemClick, BarOASISCiselnikyTypyDokladov.ItemClick, BarOASISCiselnikyCiselneRadyDokladov.ItemClick, BarOASISCiselnikyMerneJednotky.ItemClick, BarOASISCiselnikyPredkontacie.ItemClick, BarOASISEvidenciaPrehladSarzi.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub

    ''' <summary>
    ''' Handled the same way as the list above: the form is resolved from the clicked item inside
    ''' ClickSpustForm.
    ''' </summary>
    Private Sub BarOASIS1ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles _
    BarOASISVstupyDokladyInventura.ItemClick, BarOASISVstupyDokladyObjPrijate.ItemClick, BarOASISVstupyDokladyObjVystavene.ItemClick, BarOASISVstupyDokladyPFVystavene.ItemClick, BarOASISVstupyDokladyPFPrijate.ItemClick, BarOASISVstupyDokladyPolozkyObj.ItemClick, BarOASISVstupyDokladyCPDPonuky.ItemClick, BarOASISVstupyDokladyCPDDopyty.ItemClick, BarOASISEvidenciaKomis.ItemClick, BarOASISEvidenciaRekapitulacia.ItemClick, BarOASISEvidenciaRekapitulaciaCelkom.ItemClick, BarOASISCenniky.ItemClick, BarFenrevelParametreHB.ItemClick, BarFenrevelPrikazyHB.ItemClick, BarOASISPrehladyZakaziek.ItemClick, BarOASISPorovnanie.ItemClick, BarOASISCisZaklTypyDokladov.ItemClick, BarOASISHS.ItemClick, BarOASISCiselnikyKurzovyListok.ItemClick, BarOASISCiselnikyLinky.ItemClick, BarOASISCiselnikyColnySadzobnik.ItemClick, BarOASISCiselnikyDruhyDokladov.ItemClick, BarOASISVstupyRegPokladnica.ItemClick, BarFenrevelUhradyZapoctyVzajomne.ItemClick, BarFenrevelUhradyZapoctyJednostranne.ItemClick, BarButtonItemBiPrehladyFenrevel.ItemClick, BarOASISCiselnikyWebObchod.ItemClick, BarOASISCiselnikySablonaMail.ItemClick, BarOASISPrehladyOdbytOrgMesiac.ItemClick, BarOASISPrehladVykonovPracovnikov.ItemClick, BarOASISVstupyDokladyPelvinoVE.ItemClick, BarOASISVstupyDokladyPelvinoPE.ItemClick, BarOASISZakaznickyCennik.ItemClick, BarOASISCiselnikyPripojenieFTP.ItemClick, BarOASISSkupinaParamer.ItemClick, BarOASISVstupyDokladyVyskladnovanieDORRATIX.ItemClick, BarOASISVstupyDokladyBalenieDORRATIX.ItemClick, BarButtonItemSkladovePozicie.ItemClick, BarButtonItemDoprava.ItemClick, _
    BarOASISCiselnikyObaloveMaterialy.ItemClick, BarOASISVstupyDokladyRozrabkaZalletec.ItemClick, BarOASISVstupyDokladyExpediciaZalletec.ItemClick, BarButtonItemSadzbyDSN.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub

    ''' <summary>
    ''' Same forwarding as above; these items only differ in which handler lists them.
    ''' </summary>
    Private Sub BarOASISDL_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles _
        BarOASISVstupyDokladyVydajOdbytDL.ItemClick, BarOASISVstupyDokladyPrijemNakupDL.ItemClick, BarOASISVyrobneCisla.ItemClick, BarOASISCiselnikyRozvozy.ItemClick, BarOASISUkolovyListok.ItemClick, BarOASISVykonovaNorma.ItemClick, BarOASISVyrobnaOperacia.ItemClick, BarOASISZmena.ItemClick, BarOASISPracovnici.ItemClick, BarOASISCiselnikyMnozstevneZlavy.ItemClick, BarOASISCiselnikyObratoveZlavy.ItemClick, BarOASISCiselnikyTovarOdberaZlavy.ItemClick, BarOASISVyrobneCislaPolozky.ItemClick, _
        BarOASISUkolovyListokSkenovanie.ItemClick, BarOASISUkolovyListokSkenovanieArchiv.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub

    ''' <summary>
    ''' Same forwarding as above for another group of items.
    ''' </summary>
    Private Sub BarOASISFA_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarOASISVstupyDokladyVydajOdbytFaktury.ItemClick, BarOASISVstupyDokladyPrijemNakupFaktury.ItemClick, BarOasisEvidenciaSaldo.ItemClick, BarOasisEvidenciaSaldoPol.ItemClick, BarButtonItemPohladavky.ItemClick, BarButtonItemZavazky.ItemClick, BarOASISVP.ItemClick, BarOASISVPMODO.ItemClick, BarOASISRallevikPlanovanieVyroby.ItemClick, BarOASISPrehladyEkonomPrehlad.ItemClick, BarOASISMedziskladZrenia.ItemClick, BarOASISEvidenciaReklamacie.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub

    Private Sub BarOASISCiselnikyVlastnaFirma_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarOASISCiselnikyVlastnaFirma.ItemClick
        ' NameOf keeps the quick-option key matched to the control name, so renaming the item also
        ' renames the key.
        MainHlavneOknoEcoSun.SpustiRychluVolbu(NameOf(BarOASISCiselnikyVlastnaFirma), Nothing)
    End Sub

    ''' <summary>
    ''' Starts the print quick option under this button's own name. There is no form lookup by click
    ''' arguments here.
    ''' </summary>
    Private Sub BarButtonFenrevelTlac_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonFenrevelTlac.ItemClick
        MainHlavneOknoEcoSun.SpustiRychluVolbu(NameOf(BarButtonFenrevelTlac), Nothing)
    End Sub

    ''' <summary>
    ''' Outside developer mode these six analytics items do nothing when clicked.
    ''' </summary>
    Private Sub BarOASISAnalytika_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarOASISAnalytikaTrzby.ItemClick, BarOASISAnalytikaProdukty.ItemClick, BarOASISAnalytikaPartneri.ItemClick, BarOASISAnalytikaDoklady.ItemClick, BarOASISAnalytikaSklad.ItemClick, BarOASISAnalytikaPredikcie.ItemClick
        If ObneDor.Fw.Base.Systemove.VyvojarskyMod Then
            ' Okna is read through the bMDIMain type and is keyed by item name. If it has no entry
            ' for this item yet, PripravOknaNaMenu fills it first, so that ClickSpustForm can find
            ' the window to open.
            If Not ObneDor.Fw.Win.bMDIMain.Okna.ContainsKey(e.Item.Name) Then
                MainHlavneOknoEcoSun.PripravOknaNaMenu()
            End If
            MainHlavneOknoEcoSun.ClickSpustForm(e)
        End If

    End Sub
End Class
