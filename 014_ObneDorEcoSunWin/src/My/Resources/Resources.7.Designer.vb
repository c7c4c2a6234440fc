Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    Partial Public Module Resources

        Public ReadOnly Property NastaveniaparOasisZakaznickaUprava1DeliaceStrediskoGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUprava1DeliaceStrediskoGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaSELVAVANGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaSELVAVANGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaOBRARELCentralaGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaOBRARELCentralaGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaASTradingGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaASTradingGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaObvofenGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaObvofenGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaObvofenPouzivatelskeNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaObvofenPouzivatelskeNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaAvecanGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaAvecanGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaAZGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaAZGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaBangJooGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaBangJooGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaBAZGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaBAZGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaBiomilaGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaBiomilaGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaBonAppGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaBonAppGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaCestaKuOpenTransPelmevex() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaCestaKuOpenTransPelmevex", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaFenvariaGlobalneNastaveniaPreSysaren() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaFenvariaGlobalneNastaveniaPreSysaren", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaTallatraGlobalneNastaveniaPrePneuMototechna() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaTallatraGlobalneNastaveniaPrePneuMototechna", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaEtilaGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaEtilaGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaRallevikGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaRallevikGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaFibraGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaFibraGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaHELIOSAPIGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaHELIOSAPIGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaHydrosGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaHydrosGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaELLARELGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaELLARELGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaELLARELNastaveniaPrePocitac() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaELLARELNastaveniaPrePocitac", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaKAKTUSBIKEGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaKAKTUSBIKEGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaQuavazoGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaQuavazoGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaAlsarioGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaAlsarioGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaLubicaGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaLubicaGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaMarieGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaMarieGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaObsaliaGlobalneNastaveniaPrePneuMototechna() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaObsaliaGlobalneNastaveniaPrePneuMototechna", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaMipekGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaMipekGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaMNPPouzivatelskeNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaMNPPouzivatelskeNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaTormeroPouzivatelskeNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaTormeroPouzivatelskeNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaNMVSGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaNMVSGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaPilexGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaPilexGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaPrijemkaGlobalneNastaveniaPreALNOVELBanovceNadBebravou() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaPrijemkaGlobalneNastaveniaPreALNOVELBanovceNadBebravou", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaRoofingGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaRoofingGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaQUATAVIAGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaQUATAVIAGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaStepanowGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaStepanowGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaTECHMATGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaTECHMATGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaPelvinoGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaPelvinoGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaVeluxGlobalneNastaveniaPreDeicom() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaVeluxGlobalneNastaveniaPreDeicom", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaWoodFakturanti() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaWoodFakturanti", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaWoodGlobalneNastavenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaWoodGlobalneNastavenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparOasisZakaznickaUpravaZatazenkaGlobalneNastaveniaPreDobrotaOrava() As String
            Get
                Return ResourceManager.GetString("NastaveniaparOasisZakaznickaUpravaZatazenkaGlobalneNastaveniaPreDobrotaOrava", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPamPlanKalPriecinokPreExportKredit7() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPamPlanKalPriecinokPreExportKredit7", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPamPlanKalPriecinokPreImportDochadzky() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPamPlanKalPriecinokPreImportDochadzky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPamPlanKalVlastnaEvidenciaDochadzky() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPamPlanKalVlastnaEvidenciaDochadzky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPeriferiaDigiDSP800AktualnaHmotnost0F3() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPeriferiaDigiDSP800AktualnaHmotnost0F3", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPeriferiaDigiDSP800TestKomunikacieBolUspesny() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPeriferiaDigiDSP800TestKomunikacieBolUspesny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPeriferiaDigiDSP800TestKomunikacieZlyhal() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPeriferiaDigiDSP800TestKomunikacieZlyhal", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPeriferiaMettlerToledobPlusCestaPreAdresarSynchronizacie() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPeriferiaMettlerToledobPlusCestaPreAdresarSynchronizacie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPeriferiaMettlerToledobPlusKomunikaciaSVahouNieJeMozna() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPeriferiaMettlerToledobPlusKomunikaciaSVahouNieJeMozna", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPeriferiaMettlerToledobPlusProgramPreSynchronizaciu() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPeriferiaMettlerToledobPlusProgramPreSynchronizaciu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPeriferiaMettlerToledobPlusSpustitelneProgramyExeExe() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPeriferiaMettlerToledobPlusSpustitelneProgramyExeExe", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPeriferiaMettlerToledobPlusVaha() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPeriferiaMettlerToledobPlusVaha", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPeriferiaMettlerToledobPlusVysledokKomunikacieSVahou() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPeriferiaMettlerToledobPlusVysledokKomunikacieSVahou", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPeriferiaDorraTixAutomatickyImportDokladovUzJeZapnutyVNastaveniachInychPocitacov() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPeriferiaDorraTixAutomatickyImportDokladovUzJeZapnutyVNastaveniachInychPocitacov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPeriferiaDorraTixIDPocitacov0() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPeriferiaDorraTixIDPocitacov0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPeriferiaDorraTixVCelomDatovomProstrediSaDoporucujeMatZapnutyLenJedenAutomatickyImport() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPeriferiaDorraTixVCelomDatovomProstrediSaDoporucujeMatZapnutyLenJedenAutomatickyImport", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabanka1ZiskanieSpravnejVerzieStiahnutieStableChannelX64ZHttpsDeveloperMicrosoftComEnUsMicrosoftEdgeToolsWebdriv() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabanka1ZiskanieSpravnejVerzieStiahnutieStableChannelX64ZHttpsDeveloperMicrosoftComEnUsMicrosoftEdgeToolsWebdriv", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabanka2bVytvorimeNovyPriecinokAPremenujemeHoAbyVNazveMalCisloVerzieZBodu1NadX64JeTextAkoNaprVersion1470391298Ta() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabanka2bVytvorimeNovyPriecinokAPremenujemeHoAbyVNazveMalCisloVerzieZBodu1NadX64JeTextAkoNaprVersion1470391298Ta", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabanka2VytvorimePriecinokPreVerziu2aVojdemeDoPriecinkaCUsersPouzivatelskeMenoPCCacheSeleniumMsedgedriverWin64Zj() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabanka2VytvorimePriecinokPreVerziu2aVojdemeDoPriecinkaCUsersPouzivatelskeMenoPCCacheSeleniumMsedgedriverWin64Zj", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabanka3ObsahStiahnutehoZipSuboruZBodu1SkopirujemeDoPriecinkaVytvorenehoVBode2TakzeBudemeMatCUsersPouzivatelskeM() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabanka3ObsahStiahnutehoZipSuboruZBodu1SkopirujemeDoPriecinkaVytvorenehoVBode2TakzeBudemeMatCUsersPouzivatelskeM", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaAktualnaVerziaPrehliadacaEdgeJeVyssiaAkoEdgeOvladacANieJeMoznePokracovatNepodariloSaHoStiahnutAutomaticky() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaAktualnaVerziaPrehliadacaEdgeJeVyssiaAkoEdgeOvladacANieJeMoznePokracovatNepodariloSaHoStiahnutAutomaticky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaAkVamPoZatvoreniTohtoOkienkaOtvoriObnedorSkStrankuDriverJeUspesneStiahnuty() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaAkVamPoZatvoreniTohtoOkienkaOtvoriObnedorSkStrankuDriverJeUspesneStiahnuty", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaChyba() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaChyba", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaChybaPriPresmerovaniNaPortalTB() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaChybaPriPresmerovaniNaPortalTB", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaChybaPriRozbalovaniSuboru() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaChybaPriRozbalovaniSuboru", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaChybaPriStahovaniSuboru() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaChybaPriStahovaniSuboru", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaCielovaVerziaNenajdena() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaCielovaVerziaNenajdena", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaEdgeDriverBolUspesneStiahnuty() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaEdgeDriverBolUspesneStiahnuty", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaLokalnaVerziaEdge0() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaLokalnaVerziaEdge0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaLokalnyDriver0() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaLokalnyDriver0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaNepodariloSaVytvoritPriecinok() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaNepodariloSaVytvoritPriecinok", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaOnlineNajnovsiDostupnyDriver0() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaOnlineNajnovsiDostupnyDriver0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaPocetLicenciiPrepojenychUctov0() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaPocetLicenciiPrepojenychUctov0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaPriecinokVytvoreny() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaPriecinokVytvoreny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaSkusteStiahnutAktualnyDriverPreEdgeCezSystemNastaveniaPUAPIPripstupKBankeStiahnutAktualnuVerziu() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaSkusteStiahnutAktualnyDriverPreEdgeCezSystemNastaveniaPUAPIPripstupKBankeStiahnutAktualnuVerziu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaStiahniteSiAktualnyDriverPreEdgeCezSystemNastaveniaPUAPIPripstupKBankeStiahnutAktualnuVerziu() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaStiahniteSiAktualnyDriverPreEdgeCezSystemNastaveniaPUAPIPripstupKBankeStiahnutAktualnuVerziu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaStiahnutieEdgeDriveru() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaStiahnutieEdgeDriveru", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaUdeleniePristupuPrebehloUspesne() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaUdeleniePristupuPrebehloUspesne", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaUistiteSaZeMateNainstalovanyPrehliadacMicrosoftEdge() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaUistiteSaZeMateNainstalovanyPrehliadacMicrosoftEdge", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaVPripadeZeAnoTakPoPresmerovaniNaStrankuTatrabankyVPrehliadaciJePotrebneSaZaregistrovatPrihlasitANasledneU() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaVPripadeZeAnoTakPoPresmerovaniNaStrankuTatrabankyVPrehliadaciJePotrebneSaZaregistrovatPrihlasitANasledneU", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaVPripadeZeMicrosoftSchovaInformaciuOPoslednejVerziiJePotrebneJuNajstAStiahnutRucne() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaVPripadeZeMicrosoftSchovaInformaciuOPoslednejVerziiJePotrebneJuNajstAStiahnutRucne", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuApiTatrabankaZoznamUctovSPlatnymPristupom() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuApiTatrabankaZoznamUctovSPlatnymPristupom", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuSpecialneMaximalnyPocetZnakovUctuMusiBytCeleCislo() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuSpecialneMaximalnyPocetZnakovUctuMusiBytCeleCislo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuSpecialneMaximalnyPocetZnakovUctuMusiBytVRozsahu3100() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuSpecialneMaximalnyPocetZnakovUctuMusiBytVRozsahu3100", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuSpecialnePokladna() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuSpecialnePokladna", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparPuSpecialneUctovanieADPH() As String
            Get
                Return ResourceManager.GetString("NastaveniaparPuSpecialneUctovanieADPH", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopEfoxCestaPreEFoxAdresar() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopEfoxCestaPreEFoxAdresar", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopEfoxEKasaCestaPreEFoxEKasaAdresar() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopEfoxEKasaCestaPreEFoxEKasaAdresar", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopEfoxEKasaPripojeneCezCOM() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopEfoxEKasaPripojeneCezCOM", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopEfoxEKasaPripojeneCezUSB() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopEfoxEKasaPripojeneCezUSB", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopEfoxHDDCestaMozeBytMaximalneNa100Znakov() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopEfoxHDDCestaMozeBytMaximalneNa100Znakov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopEmulatorCestaPreEmulatorAdresar() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopEmulatorCestaPreEmulatorAdresar", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopFiskalProCestaPreFiskalProAdresar() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopFiskalProCestaPreFiskalProAdresar", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopFiskalProNasliSaViacereIPPre0SHladanymPrefixomMACAdresy() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopFiskalProNasliSaViacereIPPre0SHladanymPrefixomMACAdresy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopFiskalProNenasliSaZiadneZariadeniaSHladanymPrefixomMACAdresyPre0() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopFiskalProNenasliSaZiadneZariadeniaSHladanymPrefixomMACAdresyPre0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopFiskalProPoZmeneAktivnejTlaciarneJePotrebnyRestartZariadeniaFiskalPRO() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopFiskalProPoZmeneAktivnejTlaciarneJePotrebnyRestartZariadeniaFiskalPRO", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopFiskalProPredpokladanaIPPre0PodlaPrefixuMACAdresy() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopFiskalProPredpokladanaIPPre0PodlaPrefixuMACAdresy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopPegasCestaPrePegasFMAdresar() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopPegasCestaPrePegasFMAdresar", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopPegasVParametrochSHOPNieJeZvolenySpravnyTypFiskalnejTlaciarne() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopPegasVParametrochSHOPNieJeZvolenySpravnyTypFiskalnejTlaciarne", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopSkupinaNastaveniePlatiPreSkupinuPouzivatelov() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopSkupinaNastaveniePlatiPreSkupinuPouzivatelov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopSpecialneOfflineSHOPVzdialenePrevadzky() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopSpecialneOfflineSHOPVzdialenePrevadzky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISCestaPreTaxISAdresar() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISCestaPreTaxISAdresar", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISHeslo0PC1() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISHeslo0PC1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISKonfiguracnySuborWebConfigSaPriRASNenasielUistiteSaZeRASJeNainstalovany() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISKonfiguracnySuborWebConfigSaPriRASNenasielUistiteSaZeRASJeNainstalovany", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISLinkNaStiahnutie0HttpsSelnerixSkSoftwareDownAspxRefTaxisRasXml() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISLinkNaStiahnutie0HttpsSelnerixSkSoftwareDownAspxRefTaxisRasXml", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISNapr192003840057600115200() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISNapr192003840057600115200", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISNastavenieRychlostiKomunikacieSTlaciarnou() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISNastavenieRychlostiKomunikacieSTlaciarnou", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISNenasielSaNainstalovanyRASAleboNieJeNaStandardnejCeste() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISNenasielSaNainstalovanyRASAleboNieJeNaStandardnejCeste", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISNepodariloSaZistitNazovKlucaZParametra() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISNepodariloSaZistitNazovKlucaZParametra", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
