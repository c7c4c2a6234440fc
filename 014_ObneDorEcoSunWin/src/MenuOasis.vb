Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Partial Public Class MenuOasis
    Inherits ObneDor.Fw.Win.MenuMain


#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuOasis))
        Me.BarNadpisOASIS = New DevExpress.XtraBars.BarStaticItem()
        Me.BarOASISVstupy = New DevExpress.XtraBars.BarSubItem()
        Me.BarOASISVstupyFaktury = New DevExpress.XtraBars.BarSubItem()
        Me.BarOASISVstupyDokladyVydajOdbytFaktury = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyPrijemNakupFaktury = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPohladavky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZavazky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupySkladPohyby = New DevExpress.XtraBars.BarSubItem()
        Me.BarOASISVstupyDokladyVydajOdbytDL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyPrijemNakupDL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyVydajVI = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyPrijemPI = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyInventura = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyRegPokladnica = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyPelvinoVE = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyPelvinoPE = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyVyskladnovanieDORRATIX = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyBalenieDORRATIX = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyRozrabkaZalletec = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyExpediciaZalletec = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyPolozkyFS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyPDF = New DevExpress.XtraBars.BarSubItem()
        Me.BarOASISVstupyDokladyPDFVystavene = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyPDFPrijate = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyObjPF = New DevExpress.XtraBars.BarSubItem()
        Me.BarOASISVstupyDokladyObjPrijate = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyObjVystavene = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyPFVystavene = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyPFPrijate = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyPolozkyObj = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyCPD = New DevExpress.XtraBars.BarSubItem()
        Me.BarOASISVstupyDokladyCPDPonuky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVstupyDokladyCPDDopyty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVyroba = New DevExpress.XtraBars.BarSubItem()
        Me.BarOASISVP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVPMODO = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISUkolovyListok = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISUkolovyListokSkenovanie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISUkolovyListokSkenovanieArchiv = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVykonovaNorma = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVyrobnaOperacia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISRallevikPlanovanieVyroby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISZmena = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISPracovnici = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemImport = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonImportOsoby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonImportZmeny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonImportOperacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonImportArtikle = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonImportNormy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonImportAll = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISMedziskladZrenia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISEvidencia = New DevExpress.XtraBars.BarSubItem()
        Me.BarOASISEvidenciaKatalog = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISEvidenciaSkladoveKarty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISEvidenciaNeskladove = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISEvidenciaObaly = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISEvidenciaKomis = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISEvidenciaZoznamSkladov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCenniky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISZakaznickyCennik = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISEvidenciaRekapitulacia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISEvidenciaPrehladSarzi = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVyrobneCisla = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISVyrobneCislaPolozky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemHBFenrevel = New DevExpress.XtraBars.BarSubItem()
        Me.BarFenrevelPrikazyHB = New DevExpress.XtraBars.BarButtonItem()
        Me.BarFenrevelUhradyZapoctyVzajomne = New DevExpress.XtraBars.BarButtonItem()
        Me.BarFenrevelUhradyZapoctyJednostranne = New DevExpress.XtraBars.BarButtonItem()
        Me.BarFenrevelParametreHB = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCiselnikyOrganizacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOasisEvidenciaZakazky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISEvidenciaReklamacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISEvidenciaRekapitulaciaCelkom = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOasisEvidenciaSaldo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOasisEvidenciaSaldoPol = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCiselnikyRozvozy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISDPH = New DevExpress.XtraBars.BarSubItem()
        Me.BarOASISCiselnikySadzbaDPH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCiselnikyPlnenieDPH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISPrehlady = New DevExpress.XtraBars.BarSubItem()
        Me.BarOASISPrehladyEkonomPrehlad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISAnalytikaTrzby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISAnalytikaProdukty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISAnalytikaPartneri = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISAnalytikaDoklady = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISAnalytikaSklad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISAnalytikaPredikcie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISObchodnePrehlady = New DevExpress.XtraBars.BarSubItem()
        Me.BarOASISPrehladOdbytu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISPrehladNakupu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBiPrehladyFenrevel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISPrehladyZakaziek = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISPrehladyOdbytOrgMesiac = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISPrehladVykonovPracovnikov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISPrehladyFifoWelbenex = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISPrehladyPodkladyNaMzdy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVykazOvereniaFMD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISPorovnanie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISUzavierky = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonRocnaInicializacia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRocnaAktualizacia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZKR = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRocnaUzavriet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemLockMesiace = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCiselniky = New DevExpress.XtraBars.BarSubItem()
        Me.BarOASISCiselnikyTypyDokladov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCisZaklTypyDokladov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCiselnikyCiselneRadyDokladov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDoprava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemZlavy = New DevExpress.XtraBars.BarSubItem()
        Me.BarOASISCiselnikyTovarOdberaZlavy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCiselnikyObratoveZlavy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCiselnikyMnozstevneZlavy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCiselnikMaterialoveSkupiny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCiselnikyMerneJednotky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSkladovePozicie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISSkupinaParamer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCiselnikyObaloveMaterialy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSadzbyDSN = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISHS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCiselnikyColnySadzobnik = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCiselnikyKurzovyListok = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemRozvozy = New DevExpress.XtraBars.BarSubItem()
        Me.BarOASISCiselnikyLinky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCiselnikyPreprava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCiselnikyWebObchod = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCiselnikyPripojenieFTP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCiselnikySablonaMail = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCiselnikyVlastnaFirma = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISNastavenia = New DevExpress.XtraBars.BarSubItem()
        Me.BarOASISCiselnikyPredkontacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOasisImport = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemEcosunXmlImportExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVfpWinOASIS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVfpWinSHOP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportZALDENIA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonFenrevelImpExcelNast = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemXLS2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemIneImporty = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemIneImportyISDOC = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyEdiFaktury = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemLIRAprijemka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyHeliosFD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyPohoda = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemEdiFakturyVystavene = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyMRPfakturaVystavena = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPohoda = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMoney = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKrosOmega = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportIneSuperfaktura = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportIneShoptet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOberon = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemIneImportyEdiObjednavky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAbraObjednavkyDosle = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTELRITIAObjednavkyDosle = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCYDATOObjednavkyDosle = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemQualeNiaObjednavkyDosle = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEDIFACT = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportIneObjdOBRAREL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem5 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemIneImportyMrpObjednavka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem4 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemIneImportyJJ = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyJJprevodky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyJJGB = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyFenvaria = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyTallatra = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyObsalia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportySeldaria = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyWelvaTor = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyXstation = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyMelneRio = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyMelneRioCsv = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyZatazenka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyPelvino = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyFlox = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportIneCora = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyEKS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyISPadmin = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyTorravio = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyLorvezoFa = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZatazenkaAlnovel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIneImportyPelmevex = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTerminalEanImportDokladov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem15 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonFenrevelTlac = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISCiselnikyDruhyDokladov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISUctovanie = New DevExpress.XtraBars.BarSubItem()
        Me.BarOASISUctovanieGenerovanie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarOASISUctovaniePrehladDavky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMenuOASISExt = New DevExpress.XtraBars.Bar()
        Me.BarOASISTerminalEan = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemTerminalEanSynchronizacia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTerminalEanExportCiselnikov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManagerMdi = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarOASISEvidenciaPrehladyDSN = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDanovePriznanieDSN = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarNadpisOASIS
        '
        Me.BarNadpisOASIS.Caption = "OASIS"
        Me.BarNadpisOASIS.Id = 9
        Me.BarNadpisOASIS.Name = "BarNadpisOASIS"
        Me.BarNadpisOASIS.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarOASISVstupy
        '
        Me.BarOASISVstupy.Caption = "Doklady"
        Me.BarOASISVstupy.Id = 10
        Me.BarOASISVstupy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyFaktury), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupySkladPohyby), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyPolozkyFS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyPDF, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyObjPF), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyCPD), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVyroba, True)})
        Me.BarOASISVstupy.Name = "BarOASISVstupy"
        '
        'BarOASISVstupyFaktury
        '
        Me.BarOASISVstupyFaktury.Caption = "Faktúry"
        Me.BarOASISVstupyFaktury.Id = 11
        Me.BarOASISVstupyFaktury.ImageOptions.Image = My.Resources.Resources.faktury
        Me.BarOASISVstupyFaktury.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyVydajOdbytFaktury), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyPrijemNakupFaktury), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPohladavky, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZavazky)})
        Me.BarOASISVstupyFaktury.Name = "BarOASISVstupyFaktury"
        '
        'BarOASISVstupyDokladyVydajOdbytFaktury
        '
        Me.BarOASISVstupyDokladyVydajOdbytFaktury.Caption = "Faktúry vystavené"
        Me.BarOASISVstupyDokladyVydajOdbytFaktury.Id = 12
        Me.BarOASISVstupyDokladyVydajOdbytFaktury.ImageOptions.Image = My.Resources.Resources.vefa
        Me.BarOASISVstupyDokladyVydajOdbytFaktury.Name = "BarOASISVstupyDokladyVydajOdbytFaktury"
        '
        'BarOASISVstupyDokladyPrijemNakupFaktury
        '
        Me.BarOASISVstupyDokladyPrijemNakupFaktury.Caption = "Faktúry prijaté"
        Me.BarOASISVstupyDokladyPrijemNakupFaktury.Id = 14
        Me.BarOASISVstupyDokladyPrijemNakupFaktury.ImageOptions.Image = My.Resources.Resources.pefa
        Me.BarOASISVstupyDokladyPrijemNakupFaktury.Name = "BarOASISVstupyDokladyPrijemNakupFaktury"
        '
        'BarButtonItemPohladavky
        '
        Me.BarButtonItemPohladavky.Caption = "Pohľadávky FV"
        Me.BarButtonItemPohladavky.Id = 496
        Me.BarButtonItemPohladavky.ImageOptions.Image = My.Resources.Resources.saldokonto
        Me.BarButtonItemPohladavky.Name = "BarButtonItemPohladavky"
        '
        'BarButtonItemZavazky
        '
        Me.BarButtonItemZavazky.Caption = "Záväzky FD"
        Me.BarButtonItemZavazky.Id = 497
        Me.BarButtonItemZavazky.ImageOptions.Image = My.Resources.Resources.saldokonto
        Me.BarButtonItemZavazky.Name = "BarButtonItemZavazky"
        '
        'BarOASISVstupySkladPohyby
        '
        Me.BarOASISVstupySkladPohyby.Caption = "Skladové pohyby"
        Me.BarOASISVstupySkladPohyby.Id = 13
        Me.BarOASISVstupySkladPohyby.ImageOptions.Image = My.Resources.Resources.SkladPohyb
        Me.BarOASISVstupySkladPohyby.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyVydajOdbytDL), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyPrijemNakupDL), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyVydajVI, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyPrijemPI), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyInventura, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyRegPokladnica), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyPelvinoVE, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyPelvinoPE), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyVyskladnovanieDORRATIX), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyBalenieDORRATIX), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyRozrabkaZalletec, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyExpediciaZalletec)})
        Me.BarOASISVstupySkladPohyby.Name = "BarOASISVstupySkladPohyby"
        '
        'BarOASISVstupyDokladyVydajOdbytDL
        '
        Me.BarOASISVstupyDokladyVydajOdbytDL.Caption = "Dodacie listy vystavené"
        Me.BarOASISVstupyDokladyVydajOdbytDL.Id = 273
        Me.BarOASISVstupyDokladyVydajOdbytDL.ImageOptions.Image = My.Resources.Resources.vedl
        Me.BarOASISVstupyDokladyVydajOdbytDL.Name = "BarOASISVstupyDokladyVydajOdbytDL"
        '
        'BarOASISVstupyDokladyPrijemNakupDL
        '
        Me.BarOASISVstupyDokladyPrijemNakupDL.Caption = "Dodacie listy prijaté"
        Me.BarOASISVstupyDokladyPrijemNakupDL.Id = 274
        Me.BarOASISVstupyDokladyPrijemNakupDL.ImageOptions.Image = My.Resources.Resources.pedl
        Me.BarOASISVstupyDokladyPrijemNakupDL.Name = "BarOASISVstupyDokladyPrijemNakupDL"
        '
        'BarOASISVstupyDokladyVydajVI
        '
        Me.BarOASISVstupyDokladyVydajVI.Caption = "Interný výdaj"
        Me.BarOASISVstupyDokladyVydajVI.Id = 265
        Me.BarOASISVstupyDokladyVydajVI.ImageOptions.Image = My.Resources.Resources.vi
        Me.BarOASISVstupyDokladyVydajVI.Name = "BarOASISVstupyDokladyVydajVI"
        '
        'BarOASISVstupyDokladyPrijemPI
        '
        Me.BarOASISVstupyDokladyPrijemPI.Caption = "Interný príjem"
        Me.BarOASISVstupyDokladyPrijemPI.Id = 266
        Me.BarOASISVstupyDokladyPrijemPI.ImageOptions.Image = My.Resources.Resources.pi
        Me.BarOASISVstupyDokladyPrijemPI.Name = "BarOASISVstupyDokladyPrijemPI"
        '
        'BarOASISVstupyDokladyInventura
        '
        Me.BarOASISVstupyDokladyInventura.Caption = "Inventúra"
        Me.BarOASISVstupyDokladyInventura.Id = 387
        Me.BarOASISVstupyDokladyInventura.ImageOptions.Image = My.Resources.Resources.Inventura
        Me.BarOASISVstupyDokladyInventura.Name = "BarOASISVstupyDokladyInventura"
        '
        'BarOASISVstupyRegPokladnica
        '
        Me.BarOASISVstupyRegPokladnica.Caption = "Registračná pokladnica"
        Me.BarOASISVstupyRegPokladnica.Id = 498
        Me.BarOASISVstupyRegPokladnica.ImageOptions.Image = My.Resources.Resources.ecr
        Me.BarOASISVstupyRegPokladnica.Name = "BarOASISVstupyRegPokladnica"
        '
        'BarOASISVstupyDokladyPelvinoVE
        '
        Me.BarOASISVstupyDokladyPelvinoVE.Caption = "Výdajky pre DORRATIX"
        Me.BarOASISVstupyDokladyPelvinoVE.Id = 538
        Me.BarOASISVstupyDokladyPelvinoVE.ImageOptions.Image = My.Resources.Resources.vedl
        Me.BarOASISVstupyDokladyPelvinoVE.Name = "BarOASISVstupyDokladyPelvinoVE"
        '
        'BarOASISVstupyDokladyPelvinoPE
        '
        Me.BarOASISVstupyDokladyPelvinoPE.Caption = "Príjemky pre DORRATIX"
        Me.BarOASISVstupyDokladyPelvinoPE.Id = 539
        Me.BarOASISVstupyDokladyPelvinoPE.ImageOptions.Image = My.Resources.Resources.pefa
        Me.BarOASISVstupyDokladyPelvinoPE.Name = "BarOASISVstupyDokladyPelvinoPE"
        '
        'BarOASISVstupyDokladyVyskladnovanieDORRATIX
        '
        Me.BarOASISVstupyDokladyVyskladnovanieDORRATIX.Caption = "Vyskladňovanie s DORRATIX"
        Me.BarOASISVstupyDokladyVyskladnovanieDORRATIX.Id = 553
        Me.BarOASISVstupyDokladyVyskladnovanieDORRATIX.ImageOptions.Image = My.Resources.Resources.vedl
        Me.BarOASISVstupyDokladyVyskladnovanieDORRATIX.Name = "BarOASISVstupyDokladyVyskladnovanieDORRATIX"
        '
        'BarOASISVstupyDokladyBalenieDORRATIX
        '
        Me.BarOASISVstupyDokladyBalenieDORRATIX.Caption = "Balenie s DORRATIX"
        Me.BarOASISVstupyDokladyBalenieDORRATIX.Id = 554
        Me.BarOASISVstupyDokladyBalenieDORRATIX.ImageOptions.Image = My.Resources.Resources.pefa
        Me.BarOASISVstupyDokladyBalenieDORRATIX.Name = "BarOASISVstupyDokladyBalenieDORRATIX"
        '
        'BarOASISVstupyDokladyRozrabkaZalletec
        '
        Me.BarOASISVstupyDokladyRozrabkaZalletec.Caption = "Rozrábka"
        Me.BarOASISVstupyDokladyRozrabkaZalletec.Id = 575
        Me.BarOASISVstupyDokladyRozrabkaZalletec.ImageOptions.Image = My.Resources.Resources.pefa
        Me.BarOASISVstupyDokladyRozrabkaZalletec.Name = "BarOASISVstupyDokladyRozrabkaZalletec"
        '
        'BarOASISVstupyDokladyExpediciaZalletec
        '
        Me.BarOASISVstupyDokladyExpediciaZalletec.Caption = "Expedícia"
        Me.BarOASISVstupyDokladyExpediciaZalletec.Id = 576
        Me.BarOASISVstupyDokladyExpediciaZalletec.ImageOptions.Image = My.Resources.Resources.vedl
        Me.BarOASISVstupyDokladyExpediciaZalletec.Name = "BarOASISVstupyDokladyExpediciaZalletec"
        '
        'BarOASISVstupyDokladyPolozkyFS
        '
        Me.BarOASISVstupyDokladyPolozkyFS.Caption = "Položky dokladov"
        Me.BarOASISVstupyDokladyPolozkyFS.Id = 267
        Me.BarOASISVstupyDokladyPolozkyFS.ImageOptions.Image = My.Resources.Resources.polzoznam
        Me.BarOASISVstupyDokladyPolozkyFS.Name = "BarOASISVstupyDokladyPolozkyFS"
        '
        'BarOASISVstupyPDF
        '
        Me.BarOASISVstupyPDF.Caption = "Preddavkové faktúry"
        Me.BarOASISVstupyPDF.Id = 277
        Me.BarOASISVstupyPDF.ImageOptions.Image = My.Resources.Resources.pdf
        Me.BarOASISVstupyPDF.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyPDFVystavene), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyPDFPrijate)})
        Me.BarOASISVstupyPDF.Name = "BarOASISVstupyPDF"
        '
        'BarOASISVstupyDokladyPDFVystavene
        '
        Me.BarOASISVstupyDokladyPDFVystavene.Caption = "Preddavkové faktúry vystavené"
        Me.BarOASISVstupyDokladyPDFVystavene.Id = 281
        Me.BarOASISVstupyDokladyPDFVystavene.ImageOptions.Image = My.Resources.Resources.pdfv
        Me.BarOASISVstupyDokladyPDFVystavene.Name = "BarOASISVstupyDokladyPDFVystavene"
        '
        'BarOASISVstupyDokladyPDFPrijate
        '
        Me.BarOASISVstupyDokladyPDFPrijate.Caption = "Preddavkové faktúry prijaté"
        Me.BarOASISVstupyDokladyPDFPrijate.Id = 282
        Me.BarOASISVstupyDokladyPDFPrijate.ImageOptions.Image = My.Resources.Resources.pdfd
        Me.BarOASISVstupyDokladyPDFPrijate.Name = "BarOASISVstupyDokladyPDFPrijate"
        '
        'BarOASISVstupyObjPF
        '
        Me.BarOASISVstupyObjPF.Caption = "Objednávky a predfaktúry"
        Me.BarOASISVstupyObjPF.Id = 276
        Me.BarOASISVstupyObjPF.ImageOptions.Image = My.Resources.Resources.objednavky
        Me.BarOASISVstupyObjPF.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyObjPrijate), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyObjVystavene), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyPFVystavene, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyPFPrijate), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyPolozkyObj, True)})
        Me.BarOASISVstupyObjPF.Name = "BarOASISVstupyObjPF"
        '
        'BarOASISVstupyDokladyObjPrijate
        '
        Me.BarOASISVstupyDokladyObjPrijate.Caption = "Objednávky prijaté"
        Me.BarOASISVstupyDokladyObjPrijate.Id = 278
        Me.BarOASISVstupyDokladyObjPrijate.ImageOptions.Image = My.Resources.Resources.objd
        Me.BarOASISVstupyDokladyObjPrijate.Name = "BarOASISVstupyDokladyObjPrijate"
        '
        'BarOASISVstupyDokladyObjVystavene
        '
        Me.BarOASISVstupyDokladyObjVystavene.Caption = "Objednávky vystavené"
        Me.BarOASISVstupyDokladyObjVystavene.Id = 280
        Me.BarOASISVstupyDokladyObjVystavene.ImageOptions.Image = My.Resources.Resources.objv
        Me.BarOASISVstupyDokladyObjVystavene.Name = "BarOASISVstupyDokladyObjVystavene"
        '
        'BarOASISVstupyDokladyPFVystavene
        '
        Me.BarOASISVstupyDokladyPFVystavene.Caption = "Predfaktúry vystavené"
        Me.BarOASISVstupyDokladyPFVystavene.Id = 285
        Me.BarOASISVstupyDokladyPFVystavene.ImageOptions.Image = My.Resources.Resources.pfv
        Me.BarOASISVstupyDokladyPFVystavene.Name = "BarOASISVstupyDokladyPFVystavene"
        '
        'BarOASISVstupyDokladyPFPrijate
        '
        Me.BarOASISVstupyDokladyPFPrijate.Caption = "Predfaktúry prijaté"
        Me.BarOASISVstupyDokladyPFPrijate.Id = 286
        Me.BarOASISVstupyDokladyPFPrijate.ImageOptions.Image = My.Resources.Resources.pfd
        Me.BarOASISVstupyDokladyPFPrijate.Name = "BarOASISVstupyDokladyPFPrijate"
        '
        'BarOASISVstupyDokladyPolozkyObj
        '
        Me.BarOASISVstupyDokladyPolozkyObj.Caption = "Položky objednávok"
        Me.BarOASISVstupyDokladyPolozkyObj.Id = 415
        Me.BarOASISVstupyDokladyPolozkyObj.ImageOptions.Image = My.Resources.Resources.polzoznam
        Me.BarOASISVstupyDokladyPolozkyObj.Name = "BarOASISVstupyDokladyPolozkyObj"
        '
        'BarOASISVstupyCPD
        '
        Me.BarOASISVstupyCPD.Caption = "Ponuky a dopyty"
        Me.BarOASISVstupyCPD.Id = 279
        Me.BarOASISVstupyCPD.ImageOptions.Image = My.Resources.Resources.cpd
        Me.BarOASISVstupyCPD.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyCPDPonuky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupyDokladyCPDDopyty)})
        Me.BarOASISVstupyCPD.Name = "BarOASISVstupyCPD"
        '
        'BarOASISVstupyDokladyCPDPonuky
        '
        Me.BarOASISVstupyDokladyCPDPonuky.Caption = "Cenové ponuky"
        Me.BarOASISVstupyDokladyCPDPonuky.Id = 283
        Me.BarOASISVstupyDokladyCPDPonuky.ImageOptions.Image = My.Resources.Resources.cp
        Me.BarOASISVstupyDokladyCPDPonuky.Name = "BarOASISVstupyDokladyCPDPonuky"
        '
        'BarOASISVstupyDokladyCPDDopyty
        '
        Me.BarOASISVstupyDokladyCPDDopyty.Caption = "Cenové dopyty"
        Me.BarOASISVstupyDokladyCPDDopyty.Id = 284
        Me.BarOASISVstupyDokladyCPDDopyty.ImageOptions.Image = My.Resources.Resources.cd
        Me.BarOASISVstupyDokladyCPDDopyty.Name = "BarOASISVstupyDokladyCPDDopyty"
        '
        'BarOASISVyroba
        '
        Me.BarOASISVyroba.Caption = "Výroba"
        Me.BarOASISVyroba.Id = 362
        Me.BarOASISVyroba.ImageOptions.Image = My.Resources.Resources.groupfieldscollection_16x16
        Me.BarOASISVyroba.ImageOptions.LargeImage = My.Resources.Resources.groupfieldscollection_32x32
        Me.BarOASISVyroba.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVPMODO), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISUkolovyListok), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISUkolovyListokSkenovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISUkolovyListokSkenovanieArchiv), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVykonovaNorma), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVyrobnaOperacia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISRallevikPlanovanieVyroby), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISZmena), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISPracovnici), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemImport, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISMedziskladZrenia)})
        Me.BarOASISVyroba.Name = "BarOASISVyroba"
        '
        'BarOASISVP
        '
        Me.BarOASISVP.Caption = "Výrobné príkazy"
        Me.BarOASISVP.Id = 508
        Me.BarOASISVP.ImageOptions.Image = My.Resources.Resources.showoutlineformpivottable_16x16
        Me.BarOASISVP.ImageOptions.LargeImage = My.Resources.Resources.showoutlineformpivottable_32x32
        Me.BarOASISVP.Name = "BarOASISVP"
        '
        'BarOASISVPMODO
        '
        Me.BarOASISVPMODO.Caption = "Výrobné príkazy pre DORRATIX"
        Me.BarOASISVPMODO.Id = 544
        Me.BarOASISVPMODO.ImageOptions.Image = My.Resources.Resources.showoutlineformpivottable_16x16
        Me.BarOASISVPMODO.Name = "BarOASISVPMODO"
        '
        'BarOASISUkolovyListok
        '
        Me.BarOASISUkolovyListok.Caption = "Mzdové (úkolové) lístky"
        Me.BarOASISUkolovyListok.Id = 360
        Me.BarOASISUkolovyListok.ImageOptions.Image = My.Resources.Resources.namemanager_16x16
        Me.BarOASISUkolovyListok.ImageOptions.LargeImage = My.Resources.Resources.namemanager_32x32
        Me.BarOASISUkolovyListok.Name = "BarOASISUkolovyListok"
        '
        'BarOASISUkolovyListokSkenovanie
        '
        Me.BarOASISUkolovyListokSkenovanie.Caption = "Mzdové (úkolové) lístky skenovanie"
        Me.BarOASISUkolovyListokSkenovanie.Id = 597
        Me.BarOASISUkolovyListokSkenovanie.ImageOptions.Image = My.Resources.Resources.namemanager_16x16
        Me.BarOASISUkolovyListokSkenovanie.Name = "BarOASISUkolovyListokSkenovanie"
        '
        'BarOASISUkolovyListokSkenovanieArchiv
        '
        Me.BarOASISUkolovyListokSkenovanieArchiv.Caption = "Mzdové (úkolové) lístky skenovanie - archív"
        Me.BarOASISUkolovyListokSkenovanieArchiv.Id = 599
        Me.BarOASISUkolovyListokSkenovanieArchiv.ImageOptions.Image = My.Resources.Resources.namemanager_16x16
        Me.BarOASISUkolovyListokSkenovanieArchiv.Name = "BarOASISUkolovyListokSkenovanieArchiv"
        '
        'BarOASISVykonovaNorma
        '
        Me.BarOASISVykonovaNorma.Caption = "Výkonové normy"
        Me.BarOASISVykonovaNorma.Id = 361
        Me.BarOASISVykonovaNorma.ImageOptions.Image = My.Resources.Resources.vykonova_norma
        Me.BarOASISVykonovaNorma.Name = "BarOASISVykonovaNorma"
        '
        'BarOASISVyrobnaOperacia
        '
        Me.BarOASISVyrobnaOperacia.Caption = "Výrobné operácie"
        Me.BarOASISVyrobnaOperacia.Id = 364
        Me.BarOASISVyrobnaOperacia.ImageOptions.Image = My.Resources.Resources.vyrobna_operacia
        Me.BarOASISVyrobnaOperacia.Name = "BarOASISVyrobnaOperacia"
        '
        'BarOASISRallevikPlanovanieVyroby
        '
        Me.BarOASISRallevikPlanovanieVyroby.Caption = "Plánovanie výroby"
        Me.BarOASISRallevikPlanovanieVyroby.Id = 549
        Me.BarOASISRallevikPlanovanieVyroby.ImageOptions.Image = My.Resources.Resources.Notepad
        Me.BarOASISRallevikPlanovanieVyroby.Name = "BarOASISRallevikPlanovanieVyroby"
        '
        'BarOASISZmena
        '
        Me.BarOASISZmena.Caption = "Zmeny"
        Me.BarOASISZmena.Id = 363
        Me.BarOASISZmena.ImageOptions.Image = My.Resources.Resources.Zmena
        Me.BarOASISZmena.Name = "BarOASISZmena"
        '
        'BarOASISPracovnici
        '
        Me.BarOASISPracovnici.Caption = "Pracovníci"
        Me.BarOASISPracovnici.Id = 481
        Me.BarOASISPracovnici.ImageOptions.Image = My.Resources.Resources.employees
        Me.BarOASISPracovnici.Name = "BarOASISPracovnici"
        '
        'BarSubItemImport
        '
        Me.BarSubItemImport.Caption = "Import"
        Me.BarSubItemImport.Id = 369
        Me.BarSubItemImport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonImportOsoby), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonImportZmeny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonImportOperacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonImportArtikle), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonImportNormy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonImportAll)})
        Me.BarSubItemImport.Name = "BarSubItemImport"
        '
        'BarButtonImportOsoby
        '
        Me.BarButtonImportOsoby.Caption = "Import osoby"
        Me.BarButtonImportOsoby.Id = 370
        Me.BarButtonImportOsoby.Name = "BarButtonImportOsoby"
        '
        'BarButtonImportZmeny
        '
        Me.BarButtonImportZmeny.Caption = "Import zmeny"
        Me.BarButtonImportZmeny.Id = 371
        Me.BarButtonImportZmeny.Name = "BarButtonImportZmeny"
        '
        'BarButtonImportOperacie
        '
        Me.BarButtonImportOperacie.Caption = "Import vyrob. operácií"
        Me.BarButtonImportOperacie.Id = 372
        Me.BarButtonImportOperacie.Name = "BarButtonImportOperacie"
        '
        'BarButtonImportArtikle
        '
        Me.BarButtonImportArtikle.Caption = "Import artiklov"
        Me.BarButtonImportArtikle.Id = 373
        Me.BarButtonImportArtikle.Name = "BarButtonImportArtikle"
        '
        'BarButtonImportNormy
        '
        Me.BarButtonImportNormy.Caption = "Import normy"
        Me.BarButtonImportNormy.Id = 374
        Me.BarButtonImportNormy.Name = "BarButtonImportNormy"
        '
        'BarButtonImportAll
        '
        Me.BarButtonImportAll.Caption = "Import všetkých číselníkov"
        Me.BarButtonImportAll.Id = 375
        Me.BarButtonImportAll.Name = "BarButtonImportAll"
        '
        'BarOASISMedziskladZrenia
        '
        Me.BarOASISMedziskladZrenia.Caption = "Medzisklad výroby - zrenie"
        Me.BarOASISMedziskladZrenia.Id = 568
        Me.BarOASISMedziskladZrenia.ImageOptions.Image = My.Resources.Resources.sklad
        Me.BarOASISMedziskladZrenia.Name = "BarOASISMedziskladZrenia"
        '
        'BarOASISEvidencia
        '
        Me.BarOASISEvidencia.Caption = "&Evidencia"
        Me.BarOASISEvidencia.Id = 21
        Me.BarOASISEvidencia.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISEvidenciaKatalog), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISEvidenciaSkladoveKarty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISEvidenciaNeskladove), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISEvidenciaObaly), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISEvidenciaKomis), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISEvidenciaZoznamSkladov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCenniky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISZakaznickyCennik), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISEvidenciaRekapitulacia, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISEvidenciaPrehladSarzi), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVyrobneCisla), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVyrobneCislaPolozky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemHBFenrevel, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikyOrganizacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOasisEvidenciaZakazky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISEvidenciaReklamacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISEvidenciaPrehladyDSN), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDanovePriznanieDSN)})
        Me.BarOASISEvidencia.Name = "BarOASISEvidencia"
        '
        'BarOASISEvidenciaKatalog
        '
        Me.BarOASISEvidenciaKatalog.Caption = "Katalóg"
        Me.BarOASISEvidenciaKatalog.Id = 39
        Me.BarOASISEvidenciaKatalog.ImageOptions.Image = My.Resources.Resources.katalog
        Me.BarOASISEvidenciaKatalog.Name = "BarOASISEvidenciaKatalog"
        '
        'BarOASISEvidenciaSkladoveKarty
        '
        Me.BarOASISEvidenciaSkladoveKarty.Caption = "Skladové karty"
        Me.BarOASISEvidenciaSkladoveKarty.Id = 22
        Me.BarOASISEvidenciaSkladoveKarty.ImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.BarOASISEvidenciaSkladoveKarty.Name = "BarOASISEvidenciaSkladoveKarty"
        '
        'BarOASISEvidenciaNeskladove
        '
        Me.BarOASISEvidenciaNeskladove.Caption = "Neskladové položky"
        Me.BarOASISEvidenciaNeskladove.Id = 91
        Me.BarOASISEvidenciaNeskladove.ImageOptions.Image = My.Resources.Resources.SkladNeskl
        Me.BarOASISEvidenciaNeskladove.Name = "BarOASISEvidenciaNeskladove"
        '
        'BarOASISEvidenciaObaly
        '
        Me.BarOASISEvidenciaObaly.Caption = "Obaly"
        Me.BarOASISEvidenciaObaly.Id = 38
        Me.BarOASISEvidenciaObaly.ImageOptions.Image = My.Resources.Resources.SkladObal
        Me.BarOASISEvidenciaObaly.Name = "BarOASISEvidenciaObaly"
        '
        'BarOASISEvidenciaKomis
        '
        Me.BarOASISEvidenciaKomis.Caption = "Komisné karty"
        Me.BarOASISEvidenciaKomis.Id = 389
        Me.BarOASISEvidenciaKomis.ImageOptions.Image = My.Resources.Resources.SkladKomis
        Me.BarOASISEvidenciaKomis.Name = "BarOASISEvidenciaKomis"
        '
        'BarOASISEvidenciaZoznamSkladov
        '
        Me.BarOASISEvidenciaZoznamSkladov.Caption = "Sklady"
        Me.BarOASISEvidenciaZoznamSkladov.Id = 40
        Me.BarOASISEvidenciaZoznamSkladov.ImageOptions.Image = My.Resources.Resources.sklad
        Me.BarOASISEvidenciaZoznamSkladov.Name = "BarOASISEvidenciaZoznamSkladov"
        '
        'BarOASISCenniky
        '
        Me.BarOASISCenniky.Caption = "Cenníky, akcie, letáky"
        Me.BarOASISCenniky.Id = 349
        Me.BarOASISCenniky.ImageOptions.Image = My.Resources.Resources.cennik
        Me.BarOASISCenniky.Name = "BarOASISCenniky"
        '
        'BarOASISZakaznickyCennik
        '
        Me.BarOASISZakaznickyCennik.Caption = "Zákaznícky cenník"
        Me.BarOASISZakaznickyCennik.Id = 540
        Me.BarOASISZakaznickyCennik.ImageOptions.Image = My.Resources.Resources.cennik
        Me.BarOASISZakaznickyCennik.Name = "BarOASISZakaznickyCennik"
        '
        'BarOASISEvidenciaRekapitulacia
        '
        Me.BarOASISEvidenciaRekapitulacia.Caption = "Rekapitulácia skladu"
        Me.BarOASISEvidenciaRekapitulacia.Id = 440
        Me.BarOASISEvidenciaRekapitulacia.ImageOptions.Image = My.Resources.Resources.sklad
        Me.BarOASISEvidenciaRekapitulacia.Name = "BarOASISEvidenciaRekapitulacia"
        '
        'BarOASISEvidenciaPrehladSarzi
        '
        Me.BarOASISEvidenciaPrehladSarzi.Caption = "Prehľad šarží"
        Me.BarOASISEvidenciaPrehladSarzi.Id = 541
        Me.BarOASISEvidenciaPrehladSarzi.ImageOptions.Image = My.Resources.Resources.sklad
        Me.BarOASISEvidenciaPrehladSarzi.Name = "BarOASISEvidenciaPrehladSarzi"
        '
        'BarOASISVyrobneCisla
        '
        Me.BarOASISVyrobneCisla.Caption = "Výrobné čísla"
        Me.BarOASISVyrobneCisla.Id = 368
        Me.BarOASISVyrobneCisla.ImageOptions.Image = My.Resources.Resources.barcode_16x16
        Me.BarOASISVyrobneCisla.ImageOptions.LargeImage = My.Resources.Resources.barcode_32x32
        Me.BarOASISVyrobneCisla.Name = "BarOASISVyrobneCisla"
        '
        'BarOASISVyrobneCislaPolozky
        '
        Me.BarOASISVyrobneCislaPolozky.Caption = "Výrobné čísla položkovite"
        Me.BarOASISVyrobneCislaPolozky.Id = 546
        Me.BarOASISVyrobneCislaPolozky.ImageOptions.Image = My.Resources.Resources.barcode_16x16
        Me.BarOASISVyrobneCislaPolozky.Name = "BarOASISVyrobneCislaPolozky"
        '
        'BarSubItemHBFenrevel
        '
        Me.BarSubItemHBFenrevel.Caption = "Úhrady a zápočty"
        Me.BarSubItemHBFenrevel.Id = 354
        Me.BarSubItemHBFenrevel.ImageOptions.Image = My.Resources.Resources.asset
        Me.BarSubItemHBFenrevel.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarFenrevelPrikazyHB), New DevExpress.XtraBars.LinkPersistInfo(Me.BarFenrevelUhradyZapoctyVzajomne), New DevExpress.XtraBars.LinkPersistInfo(Me.BarFenrevelUhradyZapoctyJednostranne), New DevExpress.XtraBars.LinkPersistInfo(Me.BarFenrevelParametreHB)})
        Me.BarSubItemHBFenrevel.Name = "BarSubItemHBFenrevel"
        Me.BarSubItemHBFenrevel.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarFenrevelPrikazyHB
        '
        Me.BarFenrevelPrikazyHB.Caption = "Príkazy na úhradu"
        Me.BarFenrevelPrikazyHB.Id = 356
        Me.BarFenrevelPrikazyHB.ImageOptions.Image = My.Resources.Resources.asset_ok
        Me.BarFenrevelPrikazyHB.Name = "BarFenrevelPrikazyHB"
        '
        'BarFenrevelUhradyZapoctyVzajomne
        '
        Me.BarFenrevelUhradyZapoctyVzajomne.Caption = "Vzájomné zápočty"
        Me.BarFenrevelUhradyZapoctyVzajomne.Id = 499
        Me.BarFenrevelUhradyZapoctyVzajomne.ImageOptions.Image = My.Resources.Resources.zapocet2
        Me.BarFenrevelUhradyZapoctyVzajomne.Name = "BarFenrevelUhradyZapoctyVzajomne"
        '
        'BarFenrevelUhradyZapoctyJednostranne
        '
        Me.BarFenrevelUhradyZapoctyJednostranne.Caption = "Jednostranné zápočty"
        Me.BarFenrevelUhradyZapoctyJednostranne.Id = 500
        Me.BarFenrevelUhradyZapoctyJednostranne.ImageOptions.Image = My.Resources.Resources.zapocet1
        Me.BarFenrevelUhradyZapoctyJednostranne.Name = "BarFenrevelUhradyZapoctyJednostranne"
        '
        'BarFenrevelParametreHB
        '
        Me.BarFenrevelParametreHB.Caption = "Parametre homebankingu"
        Me.BarFenrevelParametreHB.Id = 355
        Me.BarFenrevelParametreHB.ImageOptions.Image = My.Resources.Resources.asset_info
        Me.BarFenrevelParametreHB.Name = "BarFenrevelParametreHB"
        '
        'BarOASISCiselnikyOrganizacie
        '
        Me.BarOASISCiselnikyOrganizacie.Caption = "Organizácie"
        Me.BarOASISCiselnikyOrganizacie.Id = 459
        Me.BarOASISCiselnikyOrganizacie.ImageOptions.Image = My.Resources.Resources.BO_Organization
        Me.BarOASISCiselnikyOrganizacie.Name = "BarOASISCiselnikyOrganizacie"
        '
        'BarOasisEvidenciaZakazky
        '
        Me.BarOasisEvidenciaZakazky.Caption = "Zákazky"
        Me.BarOasisEvidenciaZakazky.Id = 469
        Me.BarOasisEvidenciaZakazky.ImageOptions.Image = My.Resources.Resources.zakazka
        Me.BarOasisEvidenciaZakazky.Name = "BarOasisEvidenciaZakazky"
        '
        'BarOASISEvidenciaReklamacie
        '
        Me.BarOASISEvidenciaReklamacie.Caption = "Reklamácie"
        Me.BarOASISEvidenciaReklamacie.Id = 579
        Me.BarOASISEvidenciaReklamacie.ImageOptions.Image = My.Resources.Resources.reklamacia
        Me.BarOASISEvidenciaReklamacie.Name = "BarOASISEvidenciaReklamacie"
        '
        'BarOASISEvidenciaRekapitulaciaCelkom
        '
        Me.BarOASISEvidenciaRekapitulaciaCelkom.Caption = "Rekapitulácia celkom"
        Me.BarOASISEvidenciaRekapitulaciaCelkom.Id = 441
        Me.BarOASISEvidenciaRekapitulaciaCelkom.ImageOptions.Image = My.Resources.Resources.sklad
        Me.BarOASISEvidenciaRekapitulaciaCelkom.Name = "BarOASISEvidenciaRekapitulaciaCelkom"
        Me.BarOASISEvidenciaRekapitulaciaCelkom.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarOasisEvidenciaSaldo
        '
        Me.BarOasisEvidenciaSaldo.Caption = "Saldokonto"
        Me.BarOasisEvidenciaSaldo.Id = 335
        Me.BarOasisEvidenciaSaldo.ImageOptions.Image = My.Resources.Resources.saldokonto
        Me.BarOasisEvidenciaSaldo.Name = "BarOasisEvidenciaSaldo"
        Me.BarOasisEvidenciaSaldo.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarOasisEvidenciaSaldoPol
        '
        Me.BarOasisEvidenciaSaldoPol.Caption = "Saldo položkové"
        Me.BarOasisEvidenciaSaldoPol.Id = 388
        Me.BarOasisEvidenciaSaldoPol.ImageOptions.Image = My.Resources.Resources.saldopol
        Me.BarOasisEvidenciaSaldoPol.Name = "BarOasisEvidenciaSaldoPol"
        Me.BarOasisEvidenciaSaldoPol.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarOASISCiselnikyRozvozy
        '
        Me.BarOASISCiselnikyRozvozy.Caption = "Rozvozy"
        Me.BarOASISCiselnikyRozvozy.Id = 380
        Me.BarOASISCiselnikyRozvozy.ImageOptions.Image = My.Resources.Resources.delivery_location
        Me.BarOASISCiselnikyRozvozy.Name = "BarOASISCiselnikyRozvozy"
        '
        'BarOASISDPH
        '
        Me.BarOASISDPH.Caption = "DPH"
        Me.BarOASISDPH.Id = 41
        Me.BarOASISDPH.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikySadzbaDPH, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikyPlnenieDPH)})
        Me.BarOASISDPH.Name = "BarOASISDPH"
        '
        'BarOASISCiselnikySadzbaDPH
        '
        Me.BarOASISCiselnikySadzbaDPH.Caption = "Sadzba DPH"
        Me.BarOASISCiselnikySadzbaDPH.Id = 50
        Me.BarOASISCiselnikySadzbaDPH.ImageOptions.Image = My.Resources.Resources.SadzbaDPH
        Me.BarOASISCiselnikySadzbaDPH.Name = "BarOASISCiselnikySadzbaDPH"
        '
        'BarOASISCiselnikyPlnenieDPH
        '
        Me.BarOASISCiselnikyPlnenieDPH.Caption = "Plnenie DPH"
        Me.BarOASISCiselnikyPlnenieDPH.Id = 51
        Me.BarOASISCiselnikyPlnenieDPH.ImageOptions.Image = My.Resources.Resources.DphPlnenie
        Me.BarOASISCiselnikyPlnenieDPH.Name = "BarOASISCiselnikyPlnenieDPH"
        '
        'BarOASISPrehlady
        '
        Me.BarOASISPrehlady.Caption = "Prehľady"
        Me.BarOASISPrehlady.Id = 44
        Me.BarOASISPrehlady.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISPrehladyEkonomPrehlad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISAnalytikaTrzby), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISAnalytikaProdukty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISAnalytikaPartneri), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISAnalytikaDoklady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISAnalytikaSklad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISAnalytikaPredikcie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISObchodnePrehlady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBiPrehladyFenrevel), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.BarOASISPrehladyZakaziek, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISPrehladyOdbytOrgMesiac), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISPrehladVykonovPracovnikov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISPrehladyFifoWelbenex, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISPrehladyPodkladyNaMzdy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVykazOvereniaFMD)})
        Me.BarOASISPrehlady.Name = "BarOASISPrehlady"
        '
        'BarOASISPrehladyEkonomPrehlad
        '
        Me.BarOASISPrehladyEkonomPrehlad.Caption = "Ekonomický prehľad"
        Me.BarOASISPrehladyEkonomPrehlad.Id = 550
        Me.BarOASISPrehladyEkonomPrehlad.ImageOptions.Image = My.Resources.Resources.Navigation_Item_Dashboard
        Me.BarOASISPrehladyEkonomPrehlad.Name = "BarOASISPrehladyEkonomPrehlad"
        '
        'BarOASISAnalytikaTrzby
        '
        Me.BarOASISAnalytikaTrzby.Caption = "Tržby a ziskovosť"
        Me.BarOASISAnalytikaTrzby.Id = 600
        Me.BarOASISAnalytikaTrzby.ImageOptions.Image = My.Resources.Resources.Navigation_Item_Dashboard
        Me.BarOASISAnalytikaTrzby.Name = "BarOASISAnalytikaTrzby"
        Me.BarOASISAnalytikaTrzby.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarOASISAnalytikaProdukty
        '
        Me.BarOASISAnalytikaProdukty.Caption = "Produkty, sezónnosť a ceny"
        Me.BarOASISAnalytikaProdukty.Id = 601
        Me.BarOASISAnalytikaProdukty.ImageOptions.Image = My.Resources.Resources.Navigation_Item_Dashboard
        Me.BarOASISAnalytikaProdukty.Name = "BarOASISAnalytikaProdukty"
        Me.BarOASISAnalytikaProdukty.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarOASISAnalytikaPartneri
        '
        Me.BarOASISAnalytikaPartneri.Caption = "Odberatelia a dodávatelia"
        Me.BarOASISAnalytikaPartneri.Id = 602
        Me.BarOASISAnalytikaPartneri.ImageOptions.Image = My.Resources.Resources.Navigation_Item_Dashboard
        Me.BarOASISAnalytikaPartneri.Name = "BarOASISAnalytikaPartneri"
        Me.BarOASISAnalytikaPartneri.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarOASISAnalytikaDoklady
        '
        Me.BarOASISAnalytikaDoklady.Caption = "Doklady, objednávky a ponuky"
        Me.BarOASISAnalytikaDoklady.Id = 603
        Me.BarOASISAnalytikaDoklady.ImageOptions.Image = My.Resources.Resources.Navigation_Item_Dashboard
        Me.BarOASISAnalytikaDoklady.Name = "BarOASISAnalytikaDoklady"
        Me.BarOASISAnalytikaDoklady.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarOASISAnalytikaSklad
        '
        Me.BarOASISAnalytikaSklad.Caption = "Zásoby a skladové pohyby"
        Me.BarOASISAnalytikaSklad.Id = 604
        Me.BarOASISAnalytikaSklad.ImageOptions.Image = My.Resources.Resources.Navigation_Item_Dashboard
        Me.BarOASISAnalytikaSklad.Name = "BarOASISAnalytikaSklad"
        Me.BarOASISAnalytikaSklad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarOASISAnalytikaPredikcie
        '
        Me.BarOASISAnalytikaPredikcie.Caption = "Predikcie a scenáre"
        Me.BarOASISAnalytikaPredikcie.Id = 605
        Me.BarOASISAnalytikaPredikcie.ImageOptions.Image = My.Resources.Resources.Navigation_Item_Dashboard
        Me.BarOASISAnalytikaPredikcie.Name = "BarOASISAnalytikaPredikcie"
        Me.BarOASISAnalytikaPredikcie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarOASISObchodnePrehlady
        '
        Me.BarOASISObchodnePrehlady.Caption = "Obchodné prehľady"
        Me.BarOASISObchodnePrehlady.Id = 562
        Me.BarOASISObchodnePrehlady.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISPrehladOdbytu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISPrehladNakupu)})
        Me.BarOASISObchodnePrehlady.Name = "BarOASISObchodnePrehlady"
        '
        'BarOASISPrehladOdbytu
        '
        Me.BarOASISPrehladOdbytu.Caption = "Prehľad odbytu"
        Me.BarOASISPrehladOdbytu.Id = 564
        Me.BarOASISPrehladOdbytu.Name = "BarOASISPrehladOdbytu"
        '
        'BarOASISPrehladNakupu
        '
        Me.BarOASISPrehladNakupu.Caption = "Prehľad nákupu"
        Me.BarOASISPrehladNakupu.Id = 565
        Me.BarOASISPrehladNakupu.Name = "BarOASISPrehladNakupu"
        '
        'BarButtonItemBiPrehladyFenrevel
        '
        Me.BarButtonItemBiPrehladyFenrevel.Caption = resources.GetString("BarButtonItemBiPrehladyFenrevel.Caption")
        Me.BarButtonItemBiPrehladyFenrevel.Id = 504
        Me.BarButtonItemBiPrehladyFenrevel.ImageOptions.Image = My.Resources.Resources.chartselectdata_16x16
        Me.BarButtonItemBiPrehladyFenrevel.Name = "BarButtonItemBiPrehladyFenrevel"
        '
        'BarOASISPrehladyZakaziek
        '
        Me.BarOASISPrehladyZakaziek.Caption = "Prehľady zákaziek"
        Me.BarOASISPrehladyZakaziek.Id = 462
        Me.BarOASISPrehladyZakaziek.Name = "BarOASISPrehladyZakaziek"
        Me.BarOASISPrehladyZakaziek.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarOASISPrehladyOdbytOrgMesiac
        '
        Me.BarOASISPrehladyOdbytOrgMesiac.Caption = "Prehľad odbytu po organizáciách a mesiacoch"
        Me.BarOASISPrehladyOdbytOrgMesiac.Id = 518
        Me.BarOASISPrehladyOdbytOrgMesiac.Name = "BarOASISPrehladyOdbytOrgMesiac"
        '
        'BarOASISPrehladVykonovPracovnikov
        '
        Me.BarOASISPrehladVykonovPracovnikov.Caption = "Prehľad výkonov pracovníkov"
        Me.BarOASISPrehladVykonovPracovnikov.Id = 525
        Me.BarOASISPrehladVykonovPracovnikov.Name = "BarOASISPrehladVykonovPracovnikov"
        '
        'BarOASISPrehladyFifoWelbenex
        '
        Me.BarOASISPrehladyFifoWelbenex.Caption = "Prehľady FIFO"
        Me.BarOASISPrehladyFifoWelbenex.Id = 531
        Me.BarOASISPrehladyFifoWelbenex.Name = "BarOASISPrehladyFifoWelbenex"
        '
        'BarOASISPrehladyPodkladyNaMzdy
        '
        Me.BarOASISPrehladyPodkladyNaMzdy.Caption = "Podklady na mzdy"
        Me.BarOASISPrehladyPodkladyNaMzdy.Id = 536
        Me.BarOASISPrehladyPodkladyNaMzdy.Name = "BarOASISPrehladyPodkladyNaMzdy"
        '
        'BarButtonItemVykazOvereniaFMD
        '
        Me.BarButtonItemVykazOvereniaFMD.Caption = "Výkaz overenia FMD"
        Me.BarButtonItemVykazOvereniaFMD.Id = 561
        Me.BarButtonItemVykazOvereniaFMD.Name = "BarButtonItemVykazOvereniaFMD"
        '
        'BarOASISPorovnanie
        '
        Me.BarOASISPorovnanie.Caption = "Porovnanie zákaziek a produktivity"
        Me.BarOASISPorovnanie.Id = 473
        Me.BarOASISPorovnanie.Name = "BarOASISPorovnanie"
        Me.BarOASISPorovnanie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarOASISUzavierky
        '
        Me.BarOASISUzavierky.Caption = "Uzávierky"
        Me.BarOASISUzavierky.Id = 45
        Me.BarOASISUzavierky.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonRocnaInicializacia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRocnaAktualizacia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZKR, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRocnaUzavriet, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemLockMesiace)})
        Me.BarOASISUzavierky.Name = "BarOASISUzavierky"
        '
        'BarButtonRocnaInicializacia
        '
        Me.BarButtonRocnaInicializacia.Caption = "Inicializacia nového roku"
        Me.BarButtonRocnaInicializacia.Id = 442
        Me.BarButtonRocnaInicializacia.Name = "BarButtonRocnaInicializacia"
        '
        'BarButtonItemRocnaAktualizacia
        '
        Me.BarButtonItemRocnaAktualizacia.Caption = "Aktualizacia ročných dát"
        Me.BarButtonItemRocnaAktualizacia.Id = 502
        Me.BarButtonItemRocnaAktualizacia.Name = "BarButtonItemRocnaAktualizacia"
        '
        'BarButtonItemZKR
        '
        Me.BarButtonItemZKR.Caption = "Závierkové kurzové rozdiely faktúr"
        Me.BarButtonItemZKR.Id = 509
        Me.BarButtonItemZKR.Name = "BarButtonItemZKR"
        '
        'BarButtonItemRocnaUzavriet
        '
        Me.BarButtonItemRocnaUzavriet.Caption = "Uzavri rok"
        Me.BarButtonItemRocnaUzavriet.Id = 503
        Me.BarButtonItemRocnaUzavriet.Name = "BarButtonItemRocnaUzavriet"
        '
        'BarButtonItemLockMesiace
        '
        Me.BarButtonItemLockMesiace.Caption = "Zamknutie období"
        Me.BarButtonItemLockMesiace.Id = 505
        Me.BarButtonItemLockMesiace.Name = "BarButtonItemLockMesiace"
        '
        'BarOASISCiselniky
        '
        Me.BarOASISCiselniky.Caption = "Číselníky"
        Me.BarOASISCiselniky.Id = 46
        Me.BarOASISCiselniky.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikyTypyDokladov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCisZaklTypyDokladov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikyCiselneRadyDokladov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDoprava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemZlavy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikMaterialoveSkupiny, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikyMerneJednotky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSkladovePozicie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISSkupinaParamer), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikyObaloveMaterialy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSadzbyDSN), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISHS, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikyColnySadzobnik), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikyKurzovyListok), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemRozvozy), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarOASISCiselnikyPreprava, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikyWebObchod, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikyPripojenieFTP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikySablonaMail), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikyVlastnaFirma, True)})
        Me.BarOASISCiselniky.Name = "BarOASISCiselniky"
        '
        'BarOASISCiselnikyTypyDokladov
        '
        Me.BarOASISCiselnikyTypyDokladov.Caption = "Typy dokladov"
        Me.BarOASISCiselnikyTypyDokladov.Id = 47
        Me.BarOASISCiselnikyTypyDokladov.ImageOptions.Image = My.Resources.Resources.TypyDokladov
        Me.BarOASISCiselnikyTypyDokladov.Name = "BarOASISCiselnikyTypyDokladov"
        '
        'BarOASISCisZaklTypyDokladov
        '
        Me.BarOASISCisZaklTypyDokladov.Caption = "Typy pohybov"
        Me.BarOASISCisZaklTypyDokladov.Id = 358
        Me.BarOASISCisZaklTypyDokladov.ImageOptions.Image = My.Resources.Resources.TypyDokladov
        Me.BarOASISCisZaklTypyDokladov.Name = "BarOASISCisZaklTypyDokladov"
        '
        'BarOASISCiselnikyCiselneRadyDokladov
        '
        Me.BarOASISCiselnikyCiselneRadyDokladov.Caption = "Číselné rady dokladov"
        Me.BarOASISCiselnikyCiselneRadyDokladov.Id = 48
        Me.BarOASISCiselnikyCiselneRadyDokladov.ImageOptions.Image = My.Resources.Resources.CisRad
        Me.BarOASISCiselnikyCiselneRadyDokladov.Name = "BarOASISCiselnikyCiselneRadyDokladov"
        '
        'BarButtonItemDoprava
        '
        Me.BarButtonItemDoprava.Caption = "Číselník dopravy"
        Me.BarButtonItemDoprava.Id = 556
        Me.BarButtonItemDoprava.ImageOptions.Image = My.Resources.Resources.delivery_new
        Me.BarButtonItemDoprava.Name = "BarButtonItemDoprava"
        '
        'BarSubItemZlavy
        '
        Me.BarSubItemZlavy.Caption = "Zľavy"
        Me.BarSubItemZlavy.Id = 578
        Me.BarSubItemZlavy.ImageOptions.Image = My.Resources.Resources.zlavy
        Me.BarSubItemZlavy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikyTovarOdberaZlavy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikyObratoveZlavy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikyMnozstevneZlavy)})
        Me.BarSubItemZlavy.Name = "BarSubItemZlavy"
        '
        'BarOASISCiselnikyTovarOdberaZlavy
        '
        Me.BarOASISCiselnikyTovarOdberaZlavy.Caption = "Tovarovo-odberateľské zľavy"
        Me.BarOASISCiselnikyTovarOdberaZlavy.Id = 367
        Me.BarOASISCiselnikyTovarOdberaZlavy.ImageOptions.Image = My.Resources.Resources.zlava_tovarova
        Me.BarOASISCiselnikyTovarOdberaZlavy.Name = "BarOASISCiselnikyTovarOdberaZlavy"
        '
        'BarOASISCiselnikyObratoveZlavy
        '
        Me.BarOASISCiselnikyObratoveZlavy.Caption = "Obratové zľavy"
        Me.BarOASISCiselnikyObratoveZlavy.Id = 366
        Me.BarOASISCiselnikyObratoveZlavy.ImageOptions.Image = My.Resources.Resources.zlava_obratova
        Me.BarOASISCiselnikyObratoveZlavy.Name = "BarOASISCiselnikyObratoveZlavy"
        '
        'BarOASISCiselnikyMnozstevneZlavy
        '
        Me.BarOASISCiselnikyMnozstevneZlavy.Caption = "Množstevné zľavy"
        Me.BarOASISCiselnikyMnozstevneZlavy.Id = 365
        Me.BarOASISCiselnikyMnozstevneZlavy.ImageOptions.Image = My.Resources.Resources.zlava_mnozstevna
        Me.BarOASISCiselnikyMnozstevneZlavy.Name = "BarOASISCiselnikyMnozstevneZlavy"
        '
        'BarOASISCiselnikMaterialoveSkupiny
        '
        Me.BarOASISCiselnikMaterialoveSkupiny.Caption = "Tovarové skupiny"
        Me.BarOASISCiselnikMaterialoveSkupiny.Id = 214
        Me.BarOASISCiselnikMaterialoveSkupiny.ImageOptions.Image = My.Resources.Resources.ts
        Me.BarOASISCiselnikMaterialoveSkupiny.Name = "BarOASISCiselnikMaterialoveSkupiny"
        '
        'BarOASISCiselnikyMerneJednotky
        '
        Me.BarOASISCiselnikyMerneJednotky.Caption = "Merné jednotky"
        Me.BarOASISCiselnikyMerneJednotky.Id = 215
        Me.BarOASISCiselnikyMerneJednotky.ImageOptions.Image = My.Resources.Resources.mj
        Me.BarOASISCiselnikyMerneJednotky.Name = "BarOASISCiselnikyMerneJednotky"
        '
        'BarButtonItemSkladovePozicie
        '
        Me.BarButtonItemSkladovePozicie.Caption = "Skladové pozície"
        Me.BarButtonItemSkladovePozicie.Id = 555
        Me.BarButtonItemSkladovePozicie.ImageOptions.Image = My.Resources.Resources.sklad
        Me.BarButtonItemSkladovePozicie.Name = "BarButtonItemSkladovePozicie"
        '
        'BarOASISSkupinaParamer
        '
        Me.BarOASISSkupinaParamer.Caption = "Skupiny parametrov"
        Me.BarOASISSkupinaParamer.Id = 545
        Me.BarOASISSkupinaParamer.ImageOptions.Image = My.Resources.Resources.showoutlineformpivottable_16x16
        Me.BarOASISSkupinaParamer.Name = "BarOASISSkupinaParamer"
        '
        'BarOASISCiselnikyObaloveMaterialy
        '
        Me.BarOASISCiselnikyObaloveMaterialy.Caption = "Obalové materiály"
        Me.BarOASISCiselnikyObaloveMaterialy.Id = 570
        Me.BarOASISCiselnikyObaloveMaterialy.ImageOptions.Image = My.Resources.Resources.SkladObal
        Me.BarOASISCiselnikyObaloveMaterialy.Name = "BarOASISCiselnikyObaloveMaterialy"
        '
        'BarButtonItemSadzbyDSN
        '
        Me.BarButtonItemSadzbyDSN.Caption = "Sadzby DSN"
        Me.BarButtonItemSadzbyDSN.Id = 599
        Me.BarButtonItemSadzbyDSN.Name = "BarButtonItemSadzbyDSN"
        '
        'BarOASISHS
        '
        Me.BarOASISHS.Caption = "Hospodárske strediská"
        Me.BarOASISHS.Id = 357
        Me.BarOASISHS.ImageOptions.Image = My.Resources.Resources.HS
        Me.BarOASISHS.Name = "BarOASISHS"
        '
        'BarOASISCiselnikyColnySadzobnik
        '
        Me.BarOASISCiselnikyColnySadzobnik.Caption = "Colný sadzobník"
        Me.BarOASISCiselnikyColnySadzobnik.Id = 452
        Me.BarOASISCiselnikyColnySadzobnik.ImageOptions.Image = My.Resources.Resources.ColnySadzobnik
        Me.BarOASISCiselnikyColnySadzobnik.Name = "BarOASISCiselnikyColnySadzobnik"
        '
        'BarOASISCiselnikyKurzovyListok
        '
        Me.BarOASISCiselnikyKurzovyListok.Caption = "Kurzový lístok"
        Me.BarOASISCiselnikyKurzovyListok.Id = 338
        Me.BarOASISCiselnikyKurzovyListok.ImageOptions.Image = My.Resources.Resources.KurzListok
        Me.BarOASISCiselnikyKurzovyListok.Name = "BarOASISCiselnikyKurzovyListok"
        '
        'BarSubItemRozvozy
        '
        Me.BarSubItemRozvozy.Caption = "Rozvozy"
        Me.BarSubItemRozvozy.Id = 577
        Me.BarSubItemRozvozy.ImageOptions.Image = My.Resources.Resources.delivery_location
        Me.BarSubItemRozvozy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikyRozvozy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikyLinky)})
        Me.BarSubItemRozvozy.Name = "BarSubItemRozvozy"
        '
        'BarOASISCiselnikyLinky
        '
        Me.BarOASISCiselnikyLinky.Caption = "Linky rozvozov"
        Me.BarOASISCiselnikyLinky.Id = 376
        Me.BarOASISCiselnikyLinky.ImageOptions.Image = My.Resources.Resources.linky
        Me.BarOASISCiselnikyLinky.Name = "BarOASISCiselnikyLinky"
        '
        'BarOASISCiselnikyPreprava
        '
        Me.BarOASISCiselnikyPreprava.Caption = "Požiadavky na prepravu"
        Me.BarOASISCiselnikyPreprava.Id = 596
        Me.BarOASISCiselnikyPreprava.ImageOptions.SvgImage = CType(resources.GetObject("BarOASISCiselnikyPreprava.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarOASISCiselnikyPreprava.Name = "BarOASISCiselnikyPreprava"
        '
        'BarOASISCiselnikyWebObchod
        '
        Me.BarOASISCiselnikyWebObchod.Caption = "Napojenie na webové obchody"
        Me.BarOASISCiselnikyWebObchod.Id = 506
        Me.BarOASISCiselnikyWebObchod.ImageOptions.Image = My.Resources.Resources.WebObchod
        Me.BarOASISCiselnikyWebObchod.Name = "BarOASISCiselnikyWebObchod"
        '
        'BarOASISCiselnikyPripojenieFTP
        '
        Me.BarOASISCiselnikyPripojenieFTP.Caption = "FTP pripojenia"
        Me.BarOASISCiselnikyPripojenieFTP.Id = 543
        Me.BarOASISCiselnikyPripojenieFTP.ImageOptions.Image = My.Resources.Resources.bolocalization_16x16
        Me.BarOASISCiselnikyPripojenieFTP.Name = "BarOASISCiselnikyPripojenieFTP"
        '
        'BarOASISCiselnikySablonaMail
        '
        Me.BarOASISCiselnikySablonaMail.Caption = "Šablóny emailov"
        Me.BarOASISCiselnikySablonaMail.Id = 510
        Me.BarOASISCiselnikySablonaMail.ImageOptions.Image = My.Resources.Resources.Mail_Template
        Me.BarOASISCiselnikySablonaMail.Name = "BarOASISCiselnikySablonaMail"
        '
        'BarOASISCiselnikyVlastnaFirma
        '
        Me.BarOASISCiselnikyVlastnaFirma.Caption = "Vlastná organizácia"
        Me.BarOASISCiselnikyVlastnaFirma.Id = 482
        Me.BarOASISCiselnikyVlastnaFirma.ImageOptions.Image = My.Resources.Resources.BO_Organization
        Me.BarOASISCiselnikyVlastnaFirma.Name = "BarOASISCiselnikyVlastnaFirma"
        '
        'BarOASISNastavenia
        '
        Me.BarOASISNastavenia.Caption = "Nastavenia"
        Me.BarOASISNastavenia.Id = 52
        Me.BarOASISNastavenia.Name = "BarOASISNastavenia"
        Me.BarOASISNastavenia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarOASISCiselnikyPredkontacie
        '
        Me.BarOASISCiselnikyPredkontacie.Caption = "Predkontácie"
        Me.BarOASISCiselnikyPredkontacie.Id = 89
        Me.BarOASISCiselnikyPredkontacie.ImageOptions.Image = My.Resources.Resources.Predkontacie
        Me.BarOASISCiselnikyPredkontacie.Name = "BarOASISCiselnikyPredkontacie"
        '
        'BarOasisImport
        '
        Me.BarOasisImport.Caption = "Import"
        Me.BarOasisImport.Id = 196
        Me.BarOasisImport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEcosunXmlImportExport, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVfpWinOASIS, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVfpWinSHOP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportZALDENIA), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFenrevelImpExcelNast), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemXLS2, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemIneImporty, True)})
        Me.BarOasisImport.Name = "BarOasisImport"
        '
        'BarButtonItemEcosunXmlImportExport
        '
        Me.BarButtonItemEcosunXmlImportExport.Caption = "Ecosun XML Export/Import"
        Me.BarButtonItemEcosunXmlImportExport.Id = 591
        Me.BarButtonItemEcosunXmlImportExport.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEcosunXmlImportExport.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemEcosunXmlImportExport.Name = "BarButtonItemEcosunXmlImportExport"
        '
        'BarButtonItemVfpWinOASIS
        '
        Me.BarButtonItemVfpWinOASIS.Caption = "Import z VFP WinOasisu"
        Me.BarButtonItemVfpWinOASIS.Id = 390
        Me.BarButtonItemVfpWinOASIS.ImageOptions.Image = My.Resources.Resources.ImportOasis
        Me.BarButtonItemVfpWinOASIS.Name = "BarButtonItemVfpWinOASIS"
        Me.BarButtonItemVfpWinOASIS.Tag = "7"
        '
        'BarButtonItemVfpWinSHOP
        '
        Me.BarButtonItemVfpWinSHOP.Caption = "Import z VFP WinShopu"
        Me.BarButtonItemVfpWinSHOP.Id = 398
        Me.BarButtonItemVfpWinSHOP.ImageOptions.Image = My.Resources.Resources.ImportShop
        Me.BarButtonItemVfpWinSHOP.Name = "BarButtonItemVfpWinSHOP"
        Me.BarButtonItemVfpWinSHOP.Tag = "8"
        Me.BarButtonItemVfpWinSHOP.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemImportZALDENIA
        '
        Me.BarButtonItemImportZALDENIA.Caption = "Import z MSSQL pre ZALDENIA"
        Me.BarButtonItemImportZALDENIA.Id = 507
        Me.BarButtonItemImportZALDENIA.ImageOptions.Image = CType(resources.GetObject("BarButtonItemImportZALDENIA.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemImportZALDENIA.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemImportZALDENIA.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemImportZALDENIA.Name = "BarButtonItemImportZALDENIA"
        '
        'BarButtonFenrevelImpExcelNast
        '
        Me.BarButtonFenrevelImpExcelNast.Caption = "Import z Excelu s nastavením"
        Me.BarButtonFenrevelImpExcelNast.Id = 454
        Me.BarButtonFenrevelImpExcelNast.ImageOptions.Image = My.Resources.Resources.exporttoxlsx_16x16
        Me.BarButtonFenrevelImpExcelNast.Name = "BarButtonFenrevelImpExcelNast"
        Me.BarButtonFenrevelImpExcelNast.Tag = "0"
        Me.BarButtonFenrevelImpExcelNast.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemXLS2
        '
        Me.BarButtonItemXLS2.Caption = "Importy z Excelu"
        Me.BarButtonItemXLS2.Id = 501
        Me.BarButtonItemXLS2.ImageOptions.Image = My.Resources.Resources.exporttoxlsx_16x16
        Me.BarButtonItemXLS2.Name = "BarButtonItemXLS2"
        Me.BarButtonItemXLS2.Tag = "10"
        '
        'BarSubItemIneImporty
        '
        Me.BarSubItemIneImporty.Caption = "Iné importy"
        Me.BarSubItemIneImporty.Id = 511
        Me.BarSubItemIneImporty.ImageOptions.Image = CType(resources.GetObject("BarSubItemIneImporty.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemIneImporty.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemIneImporty.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemIneImporty.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem4)})
        Me.BarSubItemIneImporty.Name = "BarSubItemIneImporty"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Faktúry/DL došlé "
        Me.BarSubItem2.Id = 587
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyISDOC), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyEdiFaktury), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemLIRAprijemka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyHeliosFD), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyPohoda)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'BarButtonItemIneImportyISDOC
        '
        Me.BarButtonItemIneImportyISDOC.Caption = "ISDOC"
        Me.BarButtonItemIneImportyISDOC.Id = 569
        Me.BarButtonItemIneImportyISDOC.Name = "BarButtonItemIneImportyISDOC"
        '
        'BarButtonItemIneImportyEdiFaktury
        '
        Me.BarButtonItemIneImportyEdiFaktury.Caption = "EDI"
        Me.BarButtonItemIneImportyEdiFaktury.Id = 519
        Me.BarButtonItemIneImportyEdiFaktury.Name = "BarButtonItemIneImportyEdiFaktury"
        '
        'BarButtonItemLIRAprijemka
        '
        Me.BarButtonItemLIRAprijemka.Caption = "EDI (LIRA)"
        Me.BarButtonItemLIRAprijemka.Id = 572
        Me.BarButtonItemLIRAprijemka.Name = "BarButtonItemLIRAprijemka"
        '
        'BarButtonItemIneImportyHeliosFD
        '
        Me.BarButtonItemIneImportyHeliosFD.Caption = "Helios"
        Me.BarButtonItemIneImportyHeliosFD.Id = 567
        Me.BarButtonItemIneImportyHeliosFD.Name = "BarButtonItemIneImportyHeliosFD"
        '
        'BarButtonItemIneImportyPohoda
        '
        Me.BarButtonItemIneImportyPohoda.Caption = "Pohoda"
        Me.BarButtonItemIneImportyPohoda.Id = 598
        Me.BarButtonItemIneImportyPohoda.Name = "BarButtonItemIneImportyPohoda"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "Faktúry/DL vystavené"
        Me.BarSubItem3.Id = 588
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEdiFakturyVystavene), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyMRPfakturaVystavena), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPohoda), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMoney), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKrosOmega), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportIneSuperfaktura), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportIneShoptet), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOberon)})
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'BarButtonItemEdiFakturyVystavene
        '
        Me.BarButtonItemEdiFakturyVystavene.Caption = "EDI"
        Me.BarButtonItemEdiFakturyVystavene.Id = 527
        Me.BarButtonItemEdiFakturyVystavene.Name = "BarButtonItemEdiFakturyVystavene"
        '
        'BarButtonItemIneImportyMRPfakturaVystavena
        '
        Me.BarButtonItemIneImportyMRPfakturaVystavena.Caption = "MRP"
        Me.BarButtonItemIneImportyMRPfakturaVystavena.Id = 574
        Me.BarButtonItemIneImportyMRPfakturaVystavena.Name = "BarButtonItemIneImportyMRPfakturaVystavena"
        '
        'BarButtonItemPohoda
        '
        Me.BarButtonItemPohoda.Caption = "Pohoda"
        Me.BarButtonItemPohoda.Id = 520
        Me.BarButtonItemPohoda.Name = "BarButtonItemPohoda"
        '
        'BarButtonItemMoney
        '
        Me.BarButtonItemMoney.Caption = "Money S3"
        Me.BarButtonItemMoney.Id = 524
        Me.BarButtonItemMoney.Name = "BarButtonItemMoney"
        '
        'BarButtonItemKrosOmega
        '
        Me.BarButtonItemKrosOmega.Caption = "Kros Omega"
        Me.BarButtonItemKrosOmega.Id = 542
        Me.BarButtonItemKrosOmega.Name = "BarButtonItemKrosOmega"
        '
        'BarButtonItemImportIneSuperfaktura
        '
        Me.BarButtonItemImportIneSuperfaktura.Caption = "Superfaktúra"
        Me.BarButtonItemImportIneSuperfaktura.Id = 535
        Me.BarButtonItemImportIneSuperfaktura.Name = "BarButtonItemImportIneSuperfaktura"
        '
        'BarButtonItemImportIneShoptet
        '
        Me.BarButtonItemImportIneShoptet.Caption = "Shoptet"
        Me.BarButtonItemImportIneShoptet.Id = 557
        Me.BarButtonItemImportIneShoptet.Name = "BarButtonItemImportIneShoptet"
        '
        'BarButtonItemOberon
        '
        Me.BarButtonItemOberon.Caption = "Oberon"
        Me.BarButtonItemOberon.Id = 592
        Me.BarButtonItemOberon.Name = "BarButtonItemOberon"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Objednávky došlé"
        Me.BarSubItem1.Id = 585
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyEdiObjednavky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAbraObjednavkyDosle), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTELRITIAObjednavkyDosle), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemCYDATOObjednavkyDosle), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemQualeNiaObjednavkyDosle), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEDIFACT), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportIneObjdOBRAREL)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItemIneImportyEdiObjednavky
        '
        Me.BarButtonItemIneImportyEdiObjednavky.Caption = "EDI"
        Me.BarButtonItemIneImportyEdiObjednavky.Id = 517
        Me.BarButtonItemIneImportyEdiObjednavky.Name = "BarButtonItemIneImportyEdiObjednavky"
        '
        'BarButtonItemAbraObjednavkyDosle
        '
        Me.BarButtonItemAbraObjednavkyDosle.Caption = "ABRA"
        Me.BarButtonItemAbraObjednavkyDosle.Id = 580
        Me.BarButtonItemAbraObjednavkyDosle.Name = "BarButtonItemAbraObjednavkyDosle"
        '
        'BarButtonItemTELRITIAObjednavkyDosle
        '
        Me.BarButtonItemTELRITIAObjednavkyDosle.Caption = "TELRITIA"
        Me.BarButtonItemTELRITIAObjednavkyDosle.Id = 581
        Me.BarButtonItemTELRITIAObjednavkyDosle.Name = "BarButtonItemTELRITIAObjednavkyDosle"
        '
        'BarButtonItemCYDATOObjednavkyDosle
        '
        Me.BarButtonItemCYDATOObjednavkyDosle.Caption = "CYDATO"
        Me.BarButtonItemCYDATOObjednavkyDosle.Id = 583
        Me.BarButtonItemCYDATOObjednavkyDosle.Name = "BarButtonItemCYDATOObjednavkyDosle"
        '
        'BarButtonItemQualeNiaObjednavkyDosle
        '
        Me.BarButtonItemQualeNiaObjednavkyDosle.Caption = "QUALENIA"
        Me.BarButtonItemQualeNiaObjednavkyDosle.Id = 582
        Me.BarButtonItemQualeNiaObjednavkyDosle.Name = "BarButtonItemQualeNiaObjednavkyDosle"
        '
        'BarButtonItemEDIFACT
        '
        Me.BarButtonItemEDIFACT.Caption = "Edifact"
        Me.BarButtonItemEDIFACT.Id = 593
        Me.BarButtonItemEDIFACT.Name = "BarButtonItemEDIFACT"
        '
        'BarButtonItemImportIneObjdOBRAREL
        '
        Me.BarButtonItemImportIneObjdOBRAREL.Caption = "OBRAREL CSV"
        Me.BarButtonItemImportIneObjdOBRAREL.Id = 594
        Me.BarButtonItemImportIneObjdOBRAREL.Name = "BarButtonItemImportIneObjdOBRAREL"
        '
        'BarSubItem5
        '
        Me.BarSubItem5.Caption = "Objednávky vystavené"
        Me.BarSubItem5.Id = 590
        Me.BarSubItem5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyMrpObjednavka)})
        Me.BarSubItem5.Name = "BarSubItem5"
        '
        'BarButtonItemIneImportyMrpObjednavka
        '
        Me.BarButtonItemIneImportyMrpObjednavka.Caption = "MRP"
        Me.BarButtonItemIneImportyMrpObjednavka.Id = 551
        Me.BarButtonItemIneImportyMrpObjednavka.Name = "BarButtonItemIneImportyMrpObjednavka"
        '
        'BarSubItem4
        '
        Me.BarSubItem4.Caption = "Zákaznícke importy"
        Me.BarSubItem4.Id = 589
        Me.BarSubItem4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyJJ), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyJJprevodky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyJJGB), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyFenvaria), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyTallatra), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyObsalia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportySeldaria), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyWelvaTor), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyXstation), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyMelneRio), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyMelneRioCsv), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyZatazenka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyPelvino), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyFlox), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportIneCora), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyEKS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyISPadmin), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyTorravio), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyLorvezoFa), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZatazenkaAlnovel), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemIneImportyPelmevex)})
        Me.BarSubItem4.Name = "BarSubItem4"
        '
        'BarButtonItemIneImportyJJ
        '
        Me.BarButtonItemIneImportyJJ.Caption = "J&&J automotive"
        Me.BarButtonItemIneImportyJJ.Id = 512
        Me.BarButtonItemIneImportyJJ.Name = "BarButtonItemIneImportyJJ"
        '
        'BarButtonItemIneImportyJJprevodky
        '
        Me.BarButtonItemIneImportyJJprevodky.Caption = "J&&J prevodky"
        Me.BarButtonItemIneImportyJJprevodky.Id = 529
        Me.BarButtonItemIneImportyJJprevodky.Name = "BarButtonItemIneImportyJJprevodky"
        '
        'BarButtonItemIneImportyJJGB
        '
        Me.BarButtonItemIneImportyJJGB.Caption = "J&&J GB"
        Me.BarButtonItemIneImportyJJGB.Id = 552
        Me.BarButtonItemIneImportyJJGB.Name = "BarButtonItemIneImportyJJGB"
        '
        'BarButtonItemIneImportyFenvaria
        '
        Me.BarButtonItemIneImportyFenvaria.Caption = "Fenvaria"
        Me.BarButtonItemIneImportyFenvaria.Id = 513
        Me.BarButtonItemIneImportyFenvaria.Name = "BarButtonItemIneImportyFenvaria"
        '
        'BarButtonItemIneImportyTallatra
        '
        Me.BarButtonItemIneImportyTallatra.Caption = "Tallatra"
        Me.BarButtonItemIneImportyTallatra.Id = 514
        Me.BarButtonItemIneImportyTallatra.Name = "BarButtonItemIneImportyTallatra"
        '
        'BarButtonItemIneImportyObsalia
        '
        Me.BarButtonItemIneImportyObsalia.Caption = "Obsalia"
        Me.BarButtonItemIneImportyObsalia.Id = 515
        Me.BarButtonItemIneImportyObsalia.Name = "BarButtonItemIneImportyObsalia"
        '
        'BarButtonItemIneImportySeldaria
        '
        Me.BarButtonItemIneImportySeldaria.Caption = "Seldaria"
        Me.BarButtonItemIneImportySeldaria.Id = 547
        Me.BarButtonItemIneImportySeldaria.Name = "BarButtonItemIneImportySeldaria"
        '
        'BarButtonItemIneImportyWelvaTor
        '
        Me.BarButtonItemIneImportyWelvaTor.Caption = "Real - K"
        Me.BarButtonItemIneImportyWelvaTor.Id = 526
        Me.BarButtonItemIneImportyWelvaTor.Name = "BarButtonItemIneImportyWelvaTor"
        '
        'BarButtonItemIneImportyXstation
        '
        Me.BarButtonItemIneImportyXstation.Caption = "X-station"
        Me.BarButtonItemIneImportyXstation.Id = 548
        Me.BarButtonItemIneImportyXstation.Name = "BarButtonItemIneImportyXstation"
        '
        'BarButtonItemIneImportyMelneRio
        '
        Me.BarButtonItemIneImportyMelneRio.Caption = "MelneRio XML"
        Me.BarButtonItemIneImportyMelneRio.Id = 528
        Me.BarButtonItemIneImportyMelneRio.Name = "BarButtonItemIneImportyMelneRio"
        '
        'BarButtonItemIneImportyMelneRioCsv
        '
        Me.BarButtonItemIneImportyMelneRioCsv.Caption = "MelneRio CSV"
        Me.BarButtonItemIneImportyMelneRioCsv.Id = 595
        Me.BarButtonItemIneImportyMelneRioCsv.Name = "BarButtonItemIneImportyMelneRioCsv"
        '
        'BarButtonItemIneImportyZatazenka
        '
        Me.BarButtonItemIneImportyZatazenka.Caption = "Zaťaženka Dobrota"
        Me.BarButtonItemIneImportyZatazenka.Id = 530
        Me.BarButtonItemIneImportyZatazenka.Name = "BarButtonItemIneImportyZatazenka"
        '
        'BarButtonItemIneImportyPelvino
        '
        Me.BarButtonItemIneImportyPelvino.Caption = "Pelvino"
        Me.BarButtonItemIneImportyPelvino.Id = 532
        Me.BarButtonItemIneImportyPelvino.Name = "BarButtonItemIneImportyPelvino"
        '
        'BarButtonItemIneImportyFlox
        '
        Me.BarButtonItemIneImportyFlox.Caption = "Flox"
        Me.BarButtonItemIneImportyFlox.Id = 533
        Me.BarButtonItemIneImportyFlox.Name = "BarButtonItemIneImportyFlox"
        '
        'BarButtonItemImportIneCora
        '
        Me.BarButtonItemImportIneCora.Caption = "Cora"
        Me.BarButtonItemImportIneCora.Id = 534
        Me.BarButtonItemImportIneCora.Name = "BarButtonItemImportIneCora"
        '
        'BarButtonItemIneImportyEKS
        '
        Me.BarButtonItemIneImportyEKS.Caption = "EKS"
        Me.BarButtonItemIneImportyEKS.Id = 537
        Me.BarButtonItemIneImportyEKS.Name = "BarButtonItemIneImportyEKS"
        '
        'BarButtonItemIneImportyISPadmin
        '
        Me.BarButtonItemIneImportyISPadmin.Caption = "ISP admin"
        Me.BarButtonItemIneImportyISPadmin.Id = 558
        Me.BarButtonItemIneImportyISPadmin.Name = "BarButtonItemIneImportyISPadmin"
        '
        'BarButtonItemIneImportyTorravio
        '
        Me.BarButtonItemIneImportyTorravio.Caption = "Torravio"
        Me.BarButtonItemIneImportyTorravio.Id = 559
        Me.BarButtonItemIneImportyTorravio.Name = "BarButtonItemIneImportyTorravio"
        '
        'BarButtonItemIneImportyLorvezoFa
        '
        Me.BarButtonItemIneImportyLorvezoFa.Caption = "Lorvezo Faktúry"
        Me.BarButtonItemIneImportyLorvezoFa.Id = 560
        Me.BarButtonItemIneImportyLorvezoFa.Name = "BarButtonItemIneImportyLorvezoFa"
        '
        'BarButtonItemZatazenkaAlnovel
        '
        Me.BarButtonItemZatazenkaAlnovel.Caption = "Príjemka Alnovel"
        Me.BarButtonItemZatazenkaAlnovel.Id = 571
        Me.BarButtonItemZatazenkaAlnovel.Name = "BarButtonItemZatazenkaAlnovel"
        '
        'BarButtonItemIneImportyPelmevex
        '
        Me.BarButtonItemIneImportyPelmevex.Caption = "Pelmevex"
        Me.BarButtonItemIneImportyPelmevex.Id = 573
        Me.BarButtonItemIneImportyPelmevex.Name = "BarButtonItemIneImportyPelmevex"
        Me.BarButtonItemIneImportyPelmevex.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemTerminalEanImportDokladov
        '
        Me.BarButtonItemTerminalEanImportDokladov.Caption = "Import dokladov"
        Me.BarButtonItemTerminalEanImportDokladov.Id = 516
        Me.BarButtonItemTerminalEanImportDokladov.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTerminalEanImportDokladov.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemTerminalEanImportDokladov.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemTerminalEanImportDokladov.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemTerminalEanImportDokladov.Name = "BarButtonItemTerminalEanImportDokladov"
        '
        'BarSubItem15
        '
        Me.BarSubItem15.Caption = "Tlač"
        Me.BarSubItem15.Id = 269
        Me.BarSubItem15.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFenrevelTlac)})
        Me.BarSubItem15.Name = "BarSubItem15"
        Me.BarSubItem15.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonFenrevelTlac
        '
        Me.BarButtonFenrevelTlac.Caption = "Výstupy a tlače"
        Me.BarButtonFenrevelTlac.Id = 270
        Me.BarButtonFenrevelTlac.ImageOptions.Image = My.Resources.Resources.Print
        Me.BarButtonFenrevelTlac.Name = "BarButtonFenrevelTlac"
        Me.BarButtonFenrevelTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarOASISCiselnikyDruhyDokladov
        '
        Me.BarOASISCiselnikyDruhyDokladov.Caption = "Druhy účt. dokladov"
        Me.BarOASISCiselnikyDruhyDokladov.Id = 444
        Me.BarOASISCiselnikyDruhyDokladov.ImageOptions.Image = My.Resources.Resources.DruhyDokladov
        Me.BarOASISCiselnikyDruhyDokladov.Name = "BarOASISCiselnikyDruhyDokladov"
        '
        'BarOASISUctovanie
        '
        Me.BarOASISUctovanie.Caption = "Účtovanie"
        Me.BarOASISUctovanie.Id = 448
        Me.BarOASISUctovanie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISUctovanieGenerovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISUctovaniePrehladDavky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikyPredkontacie, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselnikyDruhyDokladov)})
        Me.BarOASISUctovanie.Name = "BarOASISUctovanie"
        '
        'BarOASISUctovanieGenerovanie
        '
        Me.BarOASISUctovanieGenerovanie.Caption = "Generovanie účtovnej dávky"
        Me.BarOASISUctovanieGenerovanie.Id = 449
        Me.BarOASISUctovanieGenerovanie.ImageOptions.Image = My.Resources.Resources.GenerovanieDavky
        Me.BarOASISUctovanieGenerovanie.Name = "BarOASISUctovanieGenerovanie"
        '
        'BarOASISUctovaniePrehladDavky
        '
        Me.BarOASISUctovaniePrehladDavky.Caption = "Prehľad účtovnej dávky"
        Me.BarOASISUctovaniePrehladDavky.Id = 450
        Me.BarOASISUctovaniePrehladDavky.ImageOptions.Image = My.Resources.Resources.uctovnaDavka
        Me.BarOASISUctovaniePrehladDavky.Name = "BarOASISUctovaniePrehladDavky"
        '
        'BarMenuOASISExt
        '
        Me.BarMenuOASISExt.BarName = "OASIS"
        Me.BarMenuOASISExt.DockCol = 0
        Me.BarMenuOASISExt.DockRow = 0
        Me.BarMenuOASISExt.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMenuOASISExt.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarNadpisOASIS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISVstupy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISEvidencia, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISDPH), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISPrehlady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISUzavierky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISUctovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISCiselniky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISNastavenia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOasisImport), New DevExpress.XtraBars.LinkPersistInfo(Me.BarOASISTerminalEan), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem15)})
        Me.BarMenuOASISExt.OptionsBar.AllowQuickCustomization = False
        Me.BarMenuOASISExt.OptionsBar.DisableCustomization = True
        Me.BarMenuOASISExt.OptionsBar.Hidden = True
        Me.BarMenuOASISExt.Text = "OASIS"
        Me.BarMenuOASISExt.Visible = False
        '
        'BarOASISTerminalEan
        '
        Me.BarOASISTerminalEan.Caption = "Prenosný terminál"
        Me.BarOASISTerminalEan.Id = 521
        Me.BarOASISTerminalEan.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTerminalEanSynchronizacia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTerminalEanExportCiselnikov, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTerminalEanImportDokladov)})
        Me.BarOASISTerminalEan.Name = "BarOASISTerminalEan"
        '
        'BarButtonItemTerminalEanSynchronizacia
        '
        Me.BarButtonItemTerminalEanSynchronizacia.Caption = "Synchronizácia"
        Me.BarButtonItemTerminalEanSynchronizacia.Id = 523
        Me.BarButtonItemTerminalEanSynchronizacia.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTerminalEanSynchronizacia.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemTerminalEanSynchronizacia.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemTerminalEanSynchronizacia.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemTerminalEanSynchronizacia.Name = "BarButtonItemTerminalEanSynchronizacia"
        '
        'BarButtonItemTerminalEanExportCiselnikov
        '
        Me.BarButtonItemTerminalEanExportCiselnikov.Caption = "Export číselníkov"
        Me.BarButtonItemTerminalEanExportCiselnikov.Id = 522
        Me.BarButtonItemTerminalEanExportCiselnikov.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTerminalEanExportCiselnikov.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemTerminalEanExportCiselnikov.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemTerminalEanExportCiselnikov.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemTerminalEanExportCiselnikov.Name = "BarButtonItemTerminalEanExportCiselnikov"
        '
        'BarManagerMdi
        '
        Me.BarManagerMdi.AllowMoveBarOnToolbar = False
        Me.BarManagerMdi.AllowShowToolbarsPopup = False
        Me.BarManagerMdi.AutoSaveInRegistry = True
        Me.BarManagerMdi.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMenuOASISExt})
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerMdi.Form = Me
        Me.BarManagerMdi.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarNadpisOASIS, Me.BarOASISVstupy, Me.BarOASISVstupyFaktury, Me.BarOASISVstupyDokladyVydajOdbytFaktury, Me.BarOASISVstupySkladPohyby, Me.BarOASISVstupyDokladyPrijemNakupFaktury, Me.BarOASISEvidencia, Me.BarOASISEvidenciaSkladoveKarty, Me.BarOASISEvidenciaObaly, Me.BarOASISEvidenciaKatalog, Me.BarOASISEvidenciaZoznamSkladov, Me.BarOASISDPH, Me.BarOASISPrehlady, Me.BarOASISUzavierky, Me.BarOASISCiselniky, Me.BarOASISCiselnikyTypyDokladov, Me.BarOASISCiselnikyCiselneRadyDokladov, Me.BarOASISCiselnikySadzbaDPH, Me.BarOASISCiselnikyPlnenieDPH, Me.BarOASISNastavenia, Me.BarOASISCiselnikyPredkontacie, Me.BarOASISEvidenciaNeskladove, Me.BarOasisImport, Me.BarOASISCiselnikMaterialoveSkupiny, Me.BarOASISCiselnikyMerneJednotky, Me.BarOASISVstupyDokladyVydajVI, Me.BarOASISVstupyDokladyPrijemPI, Me.BarOASISVstupyDokladyPolozkyFS, Me.BarSubItem15, Me.BarButtonFenrevelTlac, Me.BarOASISVstupyDokladyVydajOdbytDL, Me.BarOASISVstupyDokladyPrijemNakupDL, Me.BarOASISVstupyObjPF, Me.BarOASISVstupyPDF, Me.BarOASISVstupyDokladyObjPrijate, Me.BarOASISVstupyCPD, Me.BarOASISVstupyDokladyObjVystavene, Me.BarOASISVstupyDokladyPDFVystavene, Me.BarOASISVstupyDokladyPDFPrijate, Me.BarOASISVstupyDokladyCPDPonuky, Me.BarOASISVstupyDokladyCPDDopyty, Me.BarOASISVstupyDokladyPFVystavene, Me.BarOASISVstupyDokladyPFPrijate, Me.BarOasisEvidenciaSaldo, Me.BarOASISCiselnikyKurzovyListok, Me.BarOASISCenniky, Me.BarSubItemHBFenrevel, Me.BarFenrevelParametreHB, Me.BarFenrevelPrikazyHB, Me.BarOASISHS, Me.BarOASISCisZaklTypyDokladov, Me.BarOASISUkolovyListok, Me.BarOASISVykonovaNorma, Me.BarOASISVyroba, Me.BarOASISZmena, Me.BarOASISVyrobnaOperacia, Me.BarOASISCiselnikyMnozstevneZlavy, Me.BarOASISCiselnikyObratoveZlavy, Me.BarOASISCiselnikyTovarOdberaZlavy, Me.BarOASISVyrobneCisla, Me.BarSubItemImport, Me.BarButtonImportOsoby, Me.BarButtonImportZmeny, Me.BarButtonImportOperacie, Me.BarButtonImportArtikle, Me.BarButtonImportNormy, Me.BarButtonImportAll, Me.BarOASISCiselnikyLinky, Me.BarOASISCiselnikyRozvozy, Me.BarOASISVstupyDokladyInventura, Me.BarOasisEvidenciaSaldoPol, Me.BarOASISEvidenciaKomis, Me.BarButtonItemVfpWinOASIS, Me.BarButtonItemVfpWinSHOP, Me.BarOASISVstupyDokladyPolozkyObj, Me.BarOASISEvidenciaRekapitulacia, Me.BarOASISEvidenciaRekapitulaciaCelkom, Me.BarButtonRocnaInicializacia, Me.BarOASISCiselnikyDruhyDokladov, Me.BarOASISUctovanie, Me.BarOASISUctovanieGenerovanie, Me.BarOASISUctovaniePrehladDavky, Me.BarOASISCiselnikyColnySadzobnik, Me.BarButtonFenrevelImpExcelNast, Me.BarOASISCiselnikyOrganizacie, Me.BarOASISPrehladyZakaziek, Me.BarOasisEvidenciaZakazky, Me.BarOASISPorovnanie, Me.BarOASISPracovnici, Me.BarOASISCiselnikyVlastnaFirma, Me.BarButtonItemPohladavky, Me.BarButtonItemZavazky, Me.BarOASISVstupyRegPokladnica, Me.BarFenrevelUhradyZapoctyVzajomne, Me.BarFenrevelUhradyZapoctyJednostranne, Me.BarButtonItemXLS2, Me.BarButtonItemRocnaAktualizacia, Me.BarButtonItemRocnaUzavriet, Me.BarButtonItemBiPrehladyFenrevel, Me.BarButtonItemLockMesiace, Me.BarOASISCiselnikyWebObchod, Me.BarButtonItemImportZALDENIA, Me.BarOASISVP, Me.BarButtonItemZKR, Me.BarOASISCiselnikySablonaMail, Me.BarSubItemIneImporty, Me.BarButtonItemIneImportyJJ, Me.BarButtonItemIneImportyFenvaria, Me.BarButtonItemIneImportyTallatra, Me.BarButtonItemIneImportyObsalia, Me.BarButtonItemTerminalEanImportDokladov, Me.BarButtonItemIneImportyEdiObjednavky, Me.BarOASISPrehladyOdbytOrgMesiac, Me.BarButtonItemIneImportyEdiFaktury, Me.BarButtonItemPohoda, Me.BarOASISTerminalEan, Me.BarButtonItemTerminalEanExportCiselnikov, Me.BarButtonItemTerminalEanSynchronizacia, Me.BarButtonItemMoney, Me.BarOASISPrehladVykonovPracovnikov, Me.BarButtonItemIneImportyWelvaTor, Me.BarButtonItemEdiFakturyVystavene, Me.BarButtonItemIneImportyMelneRio, Me.BarButtonItemIneImportyJJprevodky, Me.BarButtonItemIneImportyZatazenka, Me.BarOASISPrehladyFifoWelbenex, Me.BarButtonItemIneImportyPelvino, Me.BarButtonItemIneImportyFlox, Me.BarButtonItemImportIneCora, Me.BarButtonItemImportIneSuperfaktura, Me.BarOASISPrehladyPodkladyNaMzdy, Me.BarButtonItemIneImportyEKS, Me.BarOASISVstupyDokladyPelvinoVE, Me.BarOASISVstupyDokladyPelvinoPE, Me.BarOASISZakaznickyCennik, Me.BarOASISEvidenciaPrehladSarzi, Me.BarButtonItemKrosOmega, Me.BarOASISCiselnikyPripojenieFTP, Me.BarOASISVPMODO, Me.BarOASISSkupinaParamer, Me.BarOASISVyrobneCislaPolozky, Me.BarButtonItemIneImportySeldaria, Me.BarButtonItemIneImportyXstation, Me.BarOASISRallevikPlanovanieVyroby, Me.BarOASISPrehladyEkonomPrehlad, Me.BarOASISAnalytikaTrzby, Me.BarOASISAnalytikaProdukty, Me.BarOASISAnalytikaPartneri, Me.BarOASISAnalytikaDoklady, Me.BarOASISAnalytikaSklad, Me.BarOASISAnalytikaPredikcie, Me.BarButtonItemIneImportyMrpObjednavka, Me.BarButtonItemIneImportyJJGB, Me.BarOASISVstupyDokladyVyskladnovanieDORRATIX, Me.BarOASISVstupyDokladyBalenieDORRATIX, Me.BarButtonItemSkladovePozicie, Me.BarButtonItemDoprava, Me.BarButtonItemImportIneShoptet, Me.BarButtonItemIneImportyISPadmin, Me.BarButtonItemIneImportyTorravio, Me.BarButtonItemIneImportyLorvezoFa, Me.BarButtonItemVykazOvereniaFMD, Me.BarOASISObchodnePrehlady, Me.BarOASISPrehladOdbytu, Me.BarOASISPrehladNakupu, Me.BarButtonItemIneImportyHeliosFD, Me.BarOASISMedziskladZrenia, Me.BarButtonItemIneImportyISDOC, Me.BarOASISCiselnikyObaloveMaterialy, Me.BarButtonItemZatazenkaAlnovel, Me.BarButtonItemLIRAprijemka, Me.BarButtonItemIneImportyPelmevex, Me.BarButtonItemIneImportyMRPfakturaVystavena, Me.BarOASISVstupyDokladyRozrabkaZalletec, Me.BarOASISVstupyDokladyExpediciaZalletec, Me.BarSubItemRozvozy, Me.BarSubItemZlavy, Me.BarOASISEvidenciaReklamacie, Me.BarButtonItemAbraObjednavkyDosle, Me.BarButtonItemTELRITIAObjednavkyDosle, Me.BarButtonItemQualeNiaObjednavkyDosle, Me.BarButtonItemCYDATOObjednavkyDosle, Me.BarSubItem1, Me.BarSubItem2, Me.BarSubItem3, Me.BarSubItem4, Me.BarSubItem5, Me.BarButtonItemEcosunXmlImportExport, Me.BarButtonItemOberon, Me.BarButtonItemEDIFACT, Me.BarButtonItemImportIneObjdOBRAREL, Me.BarButtonItemIneImportyMelneRioCsv, Me.BarOASISCiselnikyPreprava, Me.BarOASISUkolovyListokSkenovanie, Me.BarOASISUkolovyListokSkenovanieArchiv, Me.BarButtonItemIneImportyPohoda, Me.BarButtonItemSadzbyDSN, Me.BarOASISEvidenciaPrehladyDSN, Me.BarButtonItemDanovePriznanieDSN})
        Me.BarManagerMdi.MaxItemId = 609
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManagerMdi
        Me.barDockControlTop.Size = New System.Drawing.Size(918, 20)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 158)
        Me.barDockControlBottom.Manager = Me.BarManagerMdi
        Me.barDockControlBottom.Size = New System.Drawing.Size(918, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 20)
        Me.barDockControlLeft.Manager = Me.BarManagerMdi
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 138)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(918, 20)
        Me.barDockControlRight.Manager = Me.BarManagerMdi
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 138)
        '
        'BarOASISEvidenciaPrehladyDSN
        '
        Me.BarOASISEvidenciaPrehladyDSN.Caption = "Prehľady DSN"
        Me.BarOASISEvidenciaPrehladyDSN.Id = 600
        Me.BarOASISEvidenciaPrehladyDSN.Name = "BarOASISEvidenciaPrehladyDSN"
        '
        'BarButtonItemDanovePriznanieDSN
        '
        Me.BarButtonItemDanovePriznanieDSN.Caption = "Daňové priznanie DSN"
        Me.BarButtonItemDanovePriznanieDSN.Id = 601
        Me.BarButtonItemDanovePriznanieDSN.Name = "BarButtonItemDanovePriznanieDSN"
        '
        'MenuOasis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MenuOasis"
        Me.Size = New System.Drawing.Size(918, 158)
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
