Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Public Module Resources

        Public ReadOnly Property NastaveniaparShopTaxISNerozpoznanaStrukturaKonfiguracnehoSuboruNepodariloSaDonVlozitParameter() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISNerozpoznanaStrukturaKonfiguracnehoSuboruNepodariloSaDonVloz" & _
                        "itParameter", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISPlatbyQRKodomJeMoznePouzivatIbaPriTypePripojeniaRAS() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISPlatbyQRKodomJeMoznePouzivatIbaPriTypePripojeniaRAS", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneVyplnitCestuANazovLogSuboru() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneVyplnitCestuANazovLogSuboru", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneVyplnitIBAN() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneVyplnitIBAN", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneVyplnitNazovUctu() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneVyplnitNazovUctu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneVyplnitTimeout() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneVyplnitTimeout", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneVyplnitTypOverenia() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneVyplnitTypOverenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneVyplnitVerziuPlatby() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneVyplnitVerziuPlatby", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneZvolitTypPlatby() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneZvolitTypPlatby", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneZvolitVystup() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISPrePlatbyQRKodomJePotrebneZvolitVystup", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISRASServerJeUzSpusteny() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISRASServerJeUzSpusteny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISRASServerNieJeSpusteny() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISRASServerNieJeSpusteny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISRASVyzeraZeUzJeNainstalovanyPokracovatAktualizovat() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISRASVyzeraZeUzJeNainstalovanyPokracovatAktualizovat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISRestartujemRAS() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISRestartujemRAS", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISStiahnutAutomaticky() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISStiahnutAutomaticky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISVaseWindowsOpravneniaNedovolujuEcosunuZapisovatDoRASPriecninka0UpravteOpravneniaVZalozkeZabezpecenie1() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISVaseWindowsOpravneniaNedovolujuEcosunuZapisovatDoRASPriecninka" & _
                        "0UpravteOpravneniaVZalozkeZabezpecenie1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISVypinamRAS() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISVypinamRAS", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISVytlacit() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISVytlacit", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISZapinamRAS() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISZapinamRAS", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISZapisatAktualneNataveniaDoKonfiguracnehoSuboru() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISZapisatAktualneNataveniaDoKonfiguracnehoSuboru", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISZiadny() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISZiadny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISZmeneneNastaveniaKasyVypniteAZapniteTabulkuBlockovPredajCezPokladnu() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISZmeneneNastaveniaKasyVypniteAZapniteTabulkuBlockovPredajCezPok" & _
                        "ladnu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISZobrazitNaObrazovke() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISZobrazitNaObrazovke", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTaxISZobrazitNaObrazovkeAAjVytlacit() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTaxISZobrazitNaObrazovkeAAjVytlacit", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalAXASelneRixNETJeSpustenyV64BitovejVerziiKomunikaciaSPlatobnymTerminalomPravdepodobneNebudeFungovat() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalAXASelneRixNETJeSpustenyV64BitovejVerziiKomunikaciaSPlatobnym" & _
                        "TerminalomPravdepodobneNebudeFungovat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalAXAFiskalnaTlaciarenNefunguje() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalAXAFiskalnaTlaciarenNefunguje", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalAXAIPv4AdresyPocitaca012() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalAXAIPv4AdresyPocitaca012", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalAXAOtvortePrikazovyRiadokAkoSpravcaAdministratorASpustitePrikazNizsiePoUspesnomRegistrovaniZobraziMaleVyskak() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalAXAOtvortePrikazovyRiadokAkoSpravcaAdministratorASpustiteP" & _
                        "rikazNizsiePoUspesnomRegistrovaniZobraziMaleVyskak", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalAXARegistrovanieAXAKnizniceDoWindowsCOM() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalAXARegistrovanieAXAKnizniceDoWindowsCOM", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalAXASietovyAdapter01B2B3() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalAXASietovyAdapter01B2B3", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalAXATentoPocitacNemaPriradenuIPAdresu() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalAXATentoPocitacNemaPriradenuIPAdresu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalAXATestZlyhalPriKomunikaciiSAXATerminalomPreWindowsCOMZlyhanieRegistrujeDLL() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalAXATestZlyhalPriKomunikaciiSAXATerminalomPreWindowsCOMZlyha" & _
                        "nieRegistrujeDLL", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalAXAWindirSysWOW64Regsvr32ExeCestaKuPriecinkuKdeJeSelnerixExeSelriTiaDll() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalAXAWindirSysWOW64Regsvr32ExeCestaKuPriecinkuKdeJeSelnerixExeBririBex" & _
                        "LibDll", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonet01PripojenieSonetTerminaluOverteTlacidlomTestTerminaluPoVlozeniNastaveniDoKonfiguracnehoSuboru() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonet01PripojenieSonetTerminaluOverteTlacidlomTestTerminaluP" & _
                        "oVlozeniNastaveniDoKonfiguracnehoSuboru", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetDKPNenajdeneTentoPCNemaNastavenuFiskalnuPokladnu() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetDKPNenajdeneTentoPCNemaNastavenuFiskalnuPokladnu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetInicializaciaZlyhala() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetInicializaciaZlyhala", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetIPMusiBytVyplnena() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetIPMusiBytVyplnena", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetIPNieJeVyplnenaDoSuboruSaNastaviPrazdnaPrepojenieNebudeBezSpecifikovaniaIPFungovat() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetIPNieJeVyplnenaDoSuboruSaNastaviPrazdnaPrepojenieNebude" & _
                        "BezSpecifikovaniaIPFungovat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetKonfiguracnySuborNeexistuje() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetKonfiguracnySuborNeexistuje", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetMenaMusiBytVyplnena() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetMenaMusiBytVyplnena", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetNasliSaViacereCOMPorty() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetNasliSaViacereCOMPorty", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetNasliSaViacereIPSHladanymPrefixomMACAdresy() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetNasliSaViacereIPSHladanymPrefixomMACAdresy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetNenasliSaZiadneCOMPortySkontrolujteAdapteraAJehoOvladac() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetNenasliSaZiadneCOMPortySkontrolujteAdapteraAJehoOvladac" & _
                        "", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetNenasliSaZiadneZariadeniaSHladanymPrefixomMACAdresy() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetNenasliSaZiadneZariadeniaSHladanymPrefixomMACAdresy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetNepodariloSaZistitCOMPorty() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetNepodariloSaZistitCOMPorty", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetPortAdapteraZadajteDoPolaRS232COMPortMozeteHoRozpoznatPorovnanimZoznamuSOdpojenymAPripojenymUSBAdapterom() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetPortAdapteraZadajteDoPolaRS232COMPortMozeteHoRozpoznatP" & _
                        "orovnanimZoznamuSOdpojenymAPripojenymUSBAdapterom", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetPredpokladanaIPPodlaPrefixuMACAdresy() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetPredpokladanaIPPodlaPrefixuMACAdresy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetPredpokladanyCOMPort() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetPredpokladanyCOMPort", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetSuborEsteNeexistuje() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetSuborEsteNeexistuje", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetSuborUzExistuje() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetSuborUzExistuje", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetTestZlyhal() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetTestZlyhal", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetVlozitNastaveniaDoKonfiguracnehoSuboru() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetVlozitNastaveniaDoKonfiguracnehoSuboru", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetVlozitZmeneneNastavenieDoKonfiguracnehoSuboru() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetVlozitZmeneneNastavenieDoKonfiguracnehoSuboru", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetVzorovySuborNeexistuje() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetVzorovySuborNeexistuje", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopTerminalSonetZadajtePlatnyCOMPortPreSonetRS232NaprikladCOM4() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopTerminalSonetZadajtePlatnyCOMPortPreSonetRS232NaprikladCOM4", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopZlavyNeskladovaKarta() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopZlavyNeskladovaKarta", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparShopZlavySklad() As String
            Get
                Return ResourceManager.GetString("NastaveniaparShopZlavySklad", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparTlaceDefCesta() As String
            Get
                Return ResourceManager.GetString("NastaveniaparTlaceDefCesta", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparTlaceDovod() As String
            Get
                Return ResourceManager.GetString("NastaveniaparTlaceDovod", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparTlaceKonverziaVlastnychTlacovychZostavBolaDokoncena() As String
            Get
                Return ResourceManager.GetString("NastaveniaparTlaceKonverziaVlastnychTlacovychZostavBolaDokoncena", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparTlacePriecinokPreUkladanieExportSuborov() As String
            Get
                Return ResourceManager.GetString("NastaveniaparTlacePriecinokPreUkladanieExportSuborov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparTlaceSuboryPFXPfxPfxSuboryP12P12P12() As String
            Get
                Return ResourceManager.GetString("NastaveniaparTlaceSuboryPFXPfxPfxSuboryP12P12P12", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparTlaceVNasledujucomKrokuPrebehneRegistraciaPodpisovaciehoZariadniaWacomSystemWindowsVamZobraziNiekolkoOznamovKd() As String
            Get
                Return ResourceManager.GetString("NastaveniaparTlaceVNasledujucomKrokuPrebehneRegistraciaPodpisovaciehoZariadniaWacomS" & _
                        "ystemWindowsVamZobraziNiekolkoOznamovKd", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparTlaceZariadenieWacomJePripojeneAPripraveneNaPouzitie() As String
            Get
                Return ResourceManager.GetString("NastaveniaparTlaceZariadenieWacomJePripojeneAPripraveneNaPouzitie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparTlaceZariadenieWacomNieJePripojeneAleboNieJeSpravneNakonfigurovane() As String
            Get
                Return ResourceManager.GetString("NastaveniaparTlaceZariadenieWacomNieJePripojeneAleboNieJeSpravneNakonfigurovane", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparUtzPrehliadkyNazvyPrehliadok() As String
            Get
                Return ResourceManager.GetString("NastaveniaparUtzPrehliadkyNazvyPrehliadok", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparUtzPrehliadkyPrebiehaNastaveniePripomienkovaniaNaVsetkyNedokoncenePrehliadky() As String
            Get
                Return ResourceManager.GetString("NastaveniaparUtzPrehliadkyPrebiehaNastaveniePripomienkovaniaNaVsetkyNedokoncenePrehli" & _
                        "adky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparUtzPrehliadkyPrebiehaPrepisanieNazvovVsetkychPrehliadok() As String
            Get
                Return ResourceManager.GetString("NastaveniaparUtzPrehliadkyPrebiehaPrepisanieNazvovVsetkychPrehliadok", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparUtzPrehliadkyPrehliadkaKZariadeniu01Z2() As String
            Get
                Return ResourceManager.GetString("NastaveniaparUtzPrehliadkyPrehliadkaKZariadeniu01Z2", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparUtzPrehliadkyPripomienkovaniePrehliadok() As String
            Get
                Return ResourceManager.GetString("NastaveniaparUtzPrehliadkyPripomienkovaniePrehliadok", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparVfpSelneRixNacitanieVlastnejOrganizaciePrebehloVPoriadku() As String
            Get
                Return ResourceManager.GetString("NastaveniaparVfpSelneRixNacitanieVlastnejOrganizaciePrebehloVPoriadku", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparVfpSelneRixNaprCObnedorwDataFirma001() As String
            Get
                Return ResourceManager.GetString("NastaveniaparVfpSelneRixNaprCObnedorwDataFirma001", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparVfpSelneRixNieJeZadanaCesta() As String
            Get
                Return ResourceManager.GetString("NastaveniaparVfpSelneRixNieJeZadanaCesta", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparVfpSelneRixVlastnaFirmaUzExistujeChceteJuAktualizovatZVFPInstalDbf() As String
            Get
                Return ResourceManager.GetString("NastaveniaparVfpSelneRixVlastnaFirmaUzExistujeChceteJuAktualizovatZVFPInstalDbf", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparVfpSelneRixVybraliSteNespravnyPriecinokPreORDATADBF() As String
            Get
                Return ResourceManager.GetString("NastaveniaparVfpSelneRixVybraliSteNespravnyPriecinokPreORDATADBF", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NastaveniaparVtzSablonyPrevadzkovaRSRTFSablonyRtfRtf() As String
            Get
                Return ResourceManager.GetString("NastaveniaparVtzSablonyPrevadzkovaRSRTFSablonyRtfRtf", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NavBarImgSmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NavBarImgSmall", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Navigation_Item_Dashboard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Navigation_Item_Dashboard", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Neaktualizovaná() As String
            Get
                Return ResourceManager.GetString("Neaktualizovaná", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nebol_vygenerovaný_žiadny_plán() As String
            Get
                Return ResourceManager.GetString("Nebol_vygenerovaný_žiadny_plán", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nedostatočné_oprávnenie_použív() As String
            Get
                Return ResourceManager.GetString("Nedostatočné_oprávnenie_použív", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nemam_cestu_na_import_z_VFP_Ec() As String
            Get
                Return ResourceManager.GetString("Nemam_cestu_na_import_z_VFP_Ec", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nemáte_zadanú_vlastnú_firmu_v_() As String
            Get
                Return ResourceManager.GetString("Nemáte_zadanú_vlastnú_firmu_v_", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nemáte_žiadne_nové_dokončené_ú() As String
            Get
                Return ResourceManager.GetString("Nemáte_žiadne_nové_dokončené_ú", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nemáte_žiadne_nové_správy() As String
            Get
                Return ResourceManager.GetString("Nemáte_žiadne_nové_správy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nemáte_žiadne_nové_úlohy() As String
            Get
                Return ResourceManager.GetString("Nemáte_žiadne_nové_úlohy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nemáte_žiadne_zmeškané_hovory() As String
            Get
                Return ResourceManager.GetString("Nemáte_žiadne_zmeškané_hovory", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Neprečítané_dokončené_úlohy_zo() As String
            Get
                Return ResourceManager.GetString("Neprečítané_dokončené_úlohy_zo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Neprečítané_nové_správy_zoznam() As String
            Get
                Return ResourceManager.GetString("Neprečítané_nové_správy_zoznam", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Neprečítané_nové_úlohy_zoznam() As String
            Get
                Return ResourceManager.GetString("Neprečítané_nové_úlohy_zoznam", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nie_je_definovaný_e_mail_pre_p() As String
            Get
                Return ResourceManager.GetString("Nie_je_definovaný_e_mail_pre_p", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nie_je_nastavená_cesta_pre_Eco() As String
            Get
                Return ResourceManager.GetString("Nie_je_nastavená_cesta_pre_Eco", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property None_clip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("None_clip", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Notepad() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Notepad", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Notifikačná_správa_z_CRM_Zmena() As String
            Get
                Return ResourceManager.GetString("Notifikačná_správa_z_CRM_Zmena", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nová_adresa_F5() As String
            Get
                Return ResourceManager.GetString("Nová_adresa_F5", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nová_osoba_F5() As String
            Get
                Return ResourceManager.GetString("Nová_osoba_F5", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property nová_správa() As String
            Get
                Return ResourceManager.GetString("nová_správa", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property nová_úloha() As String
            Get
                Return ResourceManager.GetString("nová_úloha", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nová_úloha_z_CRM() As String
            Get
                Return ResourceManager.GetString("Nová_úloha_z_CRM", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NovaPoruchaCmms() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NovaPoruchaCmms", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Nové_číslo_F5() As String
            Get
                Return ResourceManager.GetString("Nové_číslo_F5", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nové_dokončené_úlohy_0() As String
            Get
                Return ResourceManager.GetString("Nové_dokončené_úlohy_0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property nové_správy() As String
            Get
                Return ResourceManager.GetString("nové_správy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nové_správy_0() As String
            Get
                Return ResourceManager.GetString("Nové_správy_0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nové_správy0() As String
            Get
                Return ResourceManager.GetString("Nové_správy0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property nové_úlohy() As String
            Get
                Return ResourceManager.GetString("nové_úlohy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nové_úlohy_0() As String
            Get
                Return ResourceManager.GetString("Nové_úlohy_0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nový() As String
            Get
                Return ResourceManager.GetString("Nový", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nový_mail_F5() As String
            Get
                Return ResourceManager.GetString("Nový_mail_F5", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Nový_prípadu() As String
            Get
                Return ResourceManager.GetString("Nový_prípadu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property nových_správ() As String
            Get
                Return ResourceManager.GetString("nových_správ", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property nových_úloh() As String
            Get
                Return ResourceManager.GetString("nových_úloh", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property NovyXNO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NovyXNO", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Obchod() As String
            Get
                Return ResourceManager.GetString("Obchod", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Obchodné_prípady() As String
            Get
                Return ResourceManager.GetString("Obchodné_prípady", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Obchodník() As String
            Get
                Return ResourceManager.GetString("Obchodník", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Obchodný_prípad() As String
            Get
                Return ResourceManager.GetString("Obchodný_prípad", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property objd() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("objd", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Objednávateľ() As String
            Get
                Return ResourceManager.GetString("Objednávateľ", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Objednávkové_doklady() As String
            Get
                Return ResourceManager.GetString("Objednávkové_doklady", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property objednavky() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("objednavky", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property objv() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("objv", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property Obrazovky() As String
            Get
                Return ResourceManager.GetString("Obrazovky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property od() As String
            Get
                Return ResourceManager.GetString("od", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Od_1_0() As String
            Get
                Return ResourceManager.GetString("Od_1_0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Odpojiť() As String
            Get
                Return ResourceManager.GetString("Odpojiť", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Odpojiť_úlohu_zo_skupiny_opako() As String
            Get
                Return ResourceManager.GetString("Odpojiť_úlohu_zo_skupiny_opako", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Odstranenie_starých_Devexpres_() As String
            Get
                Return ResourceManager.GetString("Odstranenie_starých_Devexpres_", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Odstrániť_všetky_kontaktné_úda() As String
            Get
                Return ResourceManager.GetString("Odstrániť_všetky_kontaktné_úda", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Odstrániť_všetky_kontaktné_úda0() As String
            Get
                Return ResourceManager.GetString("Odstrániť_všetky_kontaktné_úda0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Ofsetová_tlač() As String
            Get
                Return ResourceManager.GetString("Ofsetová_tlač", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Okres() As String
            Get
                Return ResourceManager.GetString("Okres", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property operatingsyste_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("operatingsyste_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
