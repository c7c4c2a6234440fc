<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuOasis
	Inherits ObneDor.Fw.Win.MenuMain

	Private components As System.ComponentModel.IContainer

	Friend WithEvents BarNadpisOASIS As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents BarOASISVstupy As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarOASISVstupyFaktury As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarOASISVstupyDokladyVydajOdbytFaktury As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyDokladyPrijemNakupFaktury As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupySkladPohyby As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarOASISVstupyDokladyPrijemNakupDL As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyDokladyVydajVI As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyDokladyPrijemPI As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyDokladyInventura As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyDokladyPolozkyFS As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyPDF As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarOASISVstupyDokladyPDFVystavene As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyDokladyPDFPrijate As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyObjPF As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarOASISVstupyDokladyObjPrijate As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyDokladyObjVystavene As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyDokladyPFVystavene As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyDokladyPFPrijate As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyDokladyPolozkyObj As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyCPD As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarOASISVstupyDokladyCPDPonuky As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyDokladyCPDDopyty As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISEvidencia As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarOASISEvidenciaSkladoveKarty As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISEvidenciaObaly As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISEvidenciaNeskladove As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISEvidenciaKomis As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISEvidenciaKatalog As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISEvidenciaRekapitulacia As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISEvidenciaRekapitulaciaCelkom As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCenniky As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISEvidenciaZoznamSkladov As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVyrobneCisla As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikyRozvozy As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOasisEvidenciaSaldo As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOasisEvidenciaSaldoPol As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarSubItemHBFenrevel As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarFenrevelParametreHB As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarFenrevelPrikazyHB As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikyOrganizacie As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOasisEvidenciaZakazky As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVyroba As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarOASISUkolovyListok As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVykonovaNorma As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVyrobnaOperacia As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISZmena As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarSubItemImport As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarButtonImportOsoby As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonImportZmeny As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonImportOperacie As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonImportArtikle As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonImportNormy As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonImportAll As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISPracovnici As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISDPH As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarOASISCiselnikySadzbaDPH As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikyPlnenieDPH As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISPrehlady As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarOASISPrehladyZakaziek As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISPorovnanie As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISUzavierky As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarButtonRocnaInicializacia As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselniky As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarOASISCiselnikMaterialoveSkupiny As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikyTypyDokladov As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCisZaklTypyDokladov As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikyCiselneRadyDokladov As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikyMerneJednotky As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISHS As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikyKurzovyListok As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikyMnozstevneZlavy As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikyObratoveZlavy As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikyTovarOdberaZlavy As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikyLinky As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikyColnySadzobnik As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikyVlastnaFirma As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISNastavenia As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarOASISCiselnikyPredkontacie As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOasisImport As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarButtonItemVfpWinOASIS As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemVfpWinSHOP As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonFenrevelImpExcelNast As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarSubItem15 As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarButtonFenrevelTlac As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikyDruhyDokladov As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISUctovanie As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarOASISUctovanieGenerovanie As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISUctovaniePrehladDavky As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarMenuOASISExt As DevExpress.XtraBars.Bar
	Friend WithEvents BarManagerMdi As DevExpress.XtraBars.BarManager
	Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
	Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
	Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
	Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
	Friend WithEvents BarButtonItemPohladavky As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemZavazky As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyRegPokladnica As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarFenrevelUhradyZapoctyVzajomne As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarFenrevelUhradyZapoctyJednostranne As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemXLS2 As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemRocnaAktualizacia As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemRocnaUzavriet As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemBiPrehladyFenrevel As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemLockMesiace As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikyWebObchod As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemImportZALDENIA As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVP As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemZKR As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikySablonaMail As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarSubItemIneImporty As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarButtonItemIneImportyJJ As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyFenvaria As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyTallatra As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyObsalia As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemTerminalEanImportDokladov As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyEdiObjednavky As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISPrehladyOdbytOrgMesiac As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyEdiFaktury As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemPohoda As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISTerminalEan As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarButtonItemTerminalEanExportCiselnikov As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemTerminalEanSynchronizacia As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemMoney As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISPrehladVykonovPracovnikov As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyWelvaTor As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemEdiFakturyVystavene As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyMelneRio As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyJJprevodky As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyZatazenka As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISPrehladyFifoWelbenex As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyPelvino As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyFlox As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemImportIneCora As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemImportIneSuperfaktura As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISPrehladyPodkladyNaMzdy As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyEKS As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyDokladyPelvinoVE As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyDokladyPelvinoPE As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISZakaznickyCennik As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISEvidenciaPrehladSarzi As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemKrosOmega As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikyPripojenieFTP As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVPMODO As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISSkupinaParamer As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVyrobneCislaPolozky As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportySeldaria As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyXstation As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISRallevikPlanovanieVyroby As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISPrehladyEkonomPrehlad As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISAnalytikaTrzby As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISAnalytikaProdukty As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISAnalytikaPartneri As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISAnalytikaDoklady As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISAnalytikaSklad As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISAnalytikaPredikcie As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyMrpObjednavka As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyJJGB As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyDokladyVyskladnovanieDORRATIX As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyDokladyBalenieDORRATIX As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemSkladovePozicie As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemDoprava As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemImportIneShoptet As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyISPadmin As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyTorravio As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyLorvezoFa As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemVykazOvereniaFMD As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISObchodnePrehlady As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarOASISPrehladOdbytu As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISPrehladNakupu As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyHeliosFD As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISMedziskladZrenia As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyISDOC As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikyObaloveMaterialy As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemZatazenkaAlnovel As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemLIRAprijemka As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyPelmevex As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyMRPfakturaVystavena As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyDokladyRozrabkaZalletec As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISVstupyDokladyExpediciaZalletec As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarSubItemRozvozy As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarSubItemZlavy As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarOASISEvidenciaReklamacie As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemAbraObjednavkyDosle As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemTELRITIAObjednavkyDosle As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemQualeNiaObjednavkyDosle As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemCYDATOObjednavkyDosle As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarSubItem4 As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarSubItem5 As DevExpress.XtraBars.BarSubItem
	Friend WithEvents BarButtonItemEcosunXmlImportExport As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemOberon As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemEDIFACT As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemImportIneObjdOBRAREL As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyMelneRioCsv As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISCiselnikyPreprava As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISUkolovyListokSkenovanie As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISUkolovyListokSkenovanieArchiv As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemIneImportyPohoda As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemSadzbyDSN As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarOASISEvidenciaPrehladyDSN As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents BarButtonItemDanovePriznanieDSN As DevExpress.XtraBars.BarButtonItem

	Private MainHlavneOknoEcoSun As frmMDIEcoSunMain
#Disable Warning BC42105 ' Funkcia nevracia hodnotu vo všetkých kódových cestách
#Disable Warning BC42105 ' Funkcia nevracia hodnotu vo všetkých kódových cestách
#Disable Warning BC42105 ' Funkcia nevracia hodnotu vo všetkých kódových cestách
#Disable Warning BC42105 ' Funkcia nevracia hodnotu vo všetkých kódových cestách
#Disable Warning BC42105 ' Funkcia nevracia hodnotu vo všetkých kódových cestách
#Disable Warning BC42105 ' Funkcia nevracia hodnotu vo všetkých kódových cestách
#Disable Warning BC42105 ' Funkcia nevracia hodnotu vo všetkých kódových cestách
#Disable Warning BC42105 ' Funkcia nevracia hodnotu vo všetkých kódových cestách
#Disable Warning BC42105 ' Funkcia nevracia hodnotu vo všetkých kódových cestách
#Disable Warning BC42105 ' Funkcia nevracia hodnotu vo všetkých kódových cestách
#Disable Warning BC42105 ' Funkcia nevracia hodnotu vo všetkých kódových cestách
#Disable Warning BC42105 ' Funkcia nevracia hodnotu vo všetkých kódových cestách
#Disable Warning BC42105 ' Funkcia nevracia hodnotu vo všetkých kódových cestách
#Disable Warning BC42105 ' Funkcia nevracia hodnotu vo všetkých kódových cestách
#Disable Warning BC42105 ' Funkcia nevracia hodnotu vo všetkých kódových cestách
#Disable Warning BC42105 ' Funkcia nevracia hodnotu vo všetkých kódových cestách
End Class
