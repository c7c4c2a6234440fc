Namespace My.Resources

    Partial Public Module Resources

        Public ReadOnly Property Pro_parCrmXapi_TelCisloASpravaMusiaBytVyplnene() As String
            Get
                Return ResourceManager.GetString("Pro_parCrmXapi_TelCisloASpravaMusiaBytVyplnene", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_parCrmXapi_TestPripojenia() As String
            Get
                Return ResourceManager.GetString("Pro_parCrmXapi_TestPripojenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_parCrmXapi_VPoriadku() As String
            Get
                Return ResourceManager.GetString("Pro_parCrmXapi_VPoriadku", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_parProImportDocuX_NeexistujePriecinokPreAutomatickeNacitanieFDZDocuX() As String
            Get
                Return ResourceManager.GetString("Pro_parProImportDocuX_NeexistujePriecinokPreAutomatickeNacitanieFDZDocuX", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PivotOASIS_CisloObj() As String
            Get
                Return ResourceManager.GetString("Pro_PivotOASIS_CisloObj", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PivotOASIS_CObchPrip() As String
            Get
                Return ResourceManager.GetString("Pro_PivotOASIS_CObchPrip", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PivotOASIS_Datum() As String
            Get
                Return ResourceManager.GetString("Pro_PivotOASIS_Datum", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PivotOASIS_Fakturovane() As String
            Get
                Return ResourceManager.GetString("Pro_PivotOASIS_Fakturovane", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PivotOASIS_Firma() As String
            Get
                Return ResourceManager.GetString("Pro_PivotOASIS_Firma", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PivotOASIS_Marza() As String
            Get
                Return ResourceManager.GetString("Pro_PivotOASIS_Marza", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PivotOASIS_Mesiac() As String
            Get
                Return ResourceManager.GetString("Pro_PivotOASIS_Mesiac", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PivotOASIS_Mnozstvo() As String
            Get
                Return ResourceManager.GetString("Pro_PivotOASIS_Mnozstvo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PivotOASIS_Rok() As String
            Get
                Return ResourceManager.GetString("Pro_PivotOASIS_Rok", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PivotOASIS_Splatnost() As String
            Get
                Return ResourceManager.GetString("Pro_PivotOASIS_Splatnost", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PivotOASIS_SumaBezDPH() As String
            Get
                Return ResourceManager.GetString("Pro_PivotOASIS_SumaBezDPH", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PivotOASIS_Typ() As String
            Get
                Return ResourceManager.GetString("Pro_PivotOASIS_Typ", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PivotOASIS_Uhradene() As String
            Get
                Return ResourceManager.GetString("Pro_PivotOASIS_Uhradene", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PivotOASIS_Vystavena() As String
            Get
                Return ResourceManager.GetString("Pro_PivotOASIS_Vystavena", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PoslatSms_CisloMusiBytZadane() As String
            Get
                Return ResourceManager.GetString("Pro_PoslatSms_CisloMusiBytZadane", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PoslatSms_DlzkaTextu0() As String
            Get
                Return ResourceManager.GetString("Pro_PoslatSms_DlzkaTextu0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PoslatSms_NastaveniaAplikaciaUstrednaXapiZobrazitVyskakovacieOknoUdalostiUstredne() As String
            Get
                Return ResourceManager.GetString("Pro_PoslatSms_NastaveniaAplikaciaUstrednaXapiZobrazitVyskakovacieOknoUdalostiUstredn" &
                        "e", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PoslatSms_NieJeZapnuteXAPI() As String
            Get
                Return ResourceManager.GetString("Pro_PoslatSms_NieJeZapnuteXAPI", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PoslatSms_Odoslat0() As String
            Get
                Return ResourceManager.GetString("Pro_PoslatSms_Odoslat0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PoslatSms_TextSMSMusiBytZadany() As String
            Get
                Return ResourceManager.GetString("Pro_PoslatSms_TextSMSMusiBytZadany", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PoslatSms_ZiadneCislaPreOdoslanieSMS() As String
            Get
                Return ResourceManager.GetString("Pro_PoslatSms_ZiadneCislaPreOdoslanieSMS", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PrikazHB_012ChybaVHlavickeXML34() As String
            Get
                Return ResourceManager.GetString("Pro_PrikazHB_012ChybaVHlavickeXML34", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PrikazHB_012ChybyVDavkachATransakciach34() As String
            Get
                Return ResourceManager.GetString("Pro_PrikazHB_012ChybyVDavkachATransakciach34", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PrikazHB_012PolozkaCislo345() As String
            Get
                Return ResourceManager.GetString("Pro_PrikazHB_012PolozkaCislo345", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PrikazHB_ChceteDalsi() As String
            Get
                Return ResourceManager.GetString("Pro_PrikazHB_ChceteDalsi", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PrikazHB_CiastkaMusiBytVacsiaAko00() As String
            Get
                Return ResourceManager.GetString("Pro_PrikazHB_CiastkaMusiBytVacsiaAko00", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PrikazHB_DoslokKChybamPriGenerovani() As String
            Get
                Return ResourceManager.GetString("Pro_PrikazHB_DoslokKChybamPriGenerovani", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PrikazHB_DosloKuChybamPriGenerovani() As String
            Get
                Return ResourceManager.GetString("Pro_PrikazHB_DosloKuChybamPriGenerovani", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PrikazHB_NenajdenySubor() As String
            Get
                Return ResourceManager.GetString("Pro_PrikazHB_NenajdenySubor", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PrikazHB_NieJeMozneVytvoritPriecinok0() As String
            Get
                Return ResourceManager.GetString("Pro_PrikazHB_NieJeMozneVytvoritPriecinok0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PrikazHB_PovodnySuborZmazatANOAbyNedosloKDvojitemuUhradeniu() As String
            Get
                Return ResourceManager.GetString("Pro_PrikazHB_PovodnySuborZmazatANOAbyNedosloKDvojitemuUhradeniu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PrikazHB_PreTentoTypNieJeDefinovanyZiadnyGenerator() As String
            Get
                Return ResourceManager.GetString("Pro_PrikazHB_PreTentoTypNieJeDefinovanyZiadnyGenerator", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PrikazHB_PreTentoTypNieJeDefinovanyZiadnyVystup() As String
            Get
                Return ResourceManager.GetString("Pro_PrikazHB_PreTentoTypNieJeDefinovanyZiadnyVystup", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PrikazHB_UlozeneDoSuboru0() As String
            Get
                Return ResourceManager.GetString("Pro_PrikazHB_UlozeneDoSuboru0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PrikazHB_ZobrazujemPrikaz0Z1() As String
            Get
                Return ResourceManager.GetString("Pro_PrikazHB_ZobrazujemPrikaz0Z1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_Chyba0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_Chyba0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_ChybaPriKopirovaniPrilohy01() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_ChybaPriKopirovaniPrilohy01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_ChybaPriUkladaniDat01() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_ChybaPriUkladaniDat01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_Ciselnik0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_Ciselnik0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_ExportDoOffLineBolPreruseny() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_ExportDoOffLineBolPreruseny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_INICIALIZACIA() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_INICIALIZACIA", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_KopirujeSaSettings() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_KopirujeSaSettings", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_KopirujeSaUser() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_KopirujeSaUser", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_KopirujuSaPodadresare() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_KopirujuSaPodadresare", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_KopirujuSaSubory() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_KopirujuSaSubory", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_NeexistujeZdrojovaFDBDatabaza() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_NeexistujeZdrojovaFDBDatabaza", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_NieJeMozneNajstZadanePripojenieKCielovemuDatovemuProstrediu() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_NieJeMozneNajstZadanePripojenieKCielovemuDatovemuProstre" &
                        "diu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_NieJeMozneSkopirovatSubor() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_NieJeMozneSkopirovatSubor", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_SpustenaKonverziaZdroj0Ciel1() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_SpustenaKonverziaZdroj0Ciel1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_START() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_START", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_StartCiselnikov() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_StartCiselnikov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_StartEXE() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_StartEXE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_StartOpravneni() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_StartOpravneni", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_StartPrilohPocet0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_StartPrilohPocet0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_Subor0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_Subor0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_UkoncenieCiselnikovTrvanie0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_UkoncenieCiselnikovTrvanie0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_UkoncenieEXETrvanie0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_UkoncenieEXETrvanie0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_UkoncenieKonverzieTrvanie0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_UkoncenieKonverzieTrvanie0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_UkoncenieOpravneniTrvanie0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_UkoncenieOpravneniTrvanie0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_UkonceniePrilohTrvanie0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_UkonceniePrilohTrvanie0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_UkoncenieVymazaniaObsahuAdresaraTrvanie0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_UkoncenieVymazaniaObsahuAdresaraTrvanie0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_UlohaSkoncila0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_UlohaSkoncila0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOffline_VymazanieObsahuAdresara0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOffline_VymazanieObsahuAdresara0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportDoOfflineForm_NieJeZvolenyPouzivatel() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportDoOfflineForm_NieJeZvolenyPouzivatel", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportHTML_NieJeMozneUlozitPrilohuCestaObsahujeNeplatneZnaky0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportHTML_NieJeMozneUlozitPrilohuCestaObsahujeNeplatneZnaky0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportHTML_NieJeMozneUlozitPrilohuNazovSuboruObsahujeNeplatneZnaky() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportHTML_NieJeMozneUlozitPrilohuNazovSuboruObsahujeNeplatneZnaky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixExportHTML_NieJeMozneVytvoritAdresarPreExportovanieHTMLSuborov0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixExportHTML_NieJeMozneVytvoritAdresarPreExportovanieHTMLSuborov0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportNosicovPST_NeexistujeSubor0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportNosicovPST_NeexistujeSubor0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportNosicovPST_NeimportovanaKategoriaNeexistujeZaaznam01() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportNosicovPST_NeimportovanaKategoriaNeexistujeZaaznam01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportNosicovPST_NeimportovaneHSNezisteneAleboSaNenasloVCiselniku0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportNosicovPST_NeimportovaneHSNezisteneAleboSaNenasloVCiselniku0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportNosicovPST_NeimportovanyVytvorilNeexistujePouzivatelImport0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportNosicovPST_NeimportovanyVytvorilNeexistujePouzivatelImport0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportNosicovPST_NeimportovanyZodpovednyNezistenyAleboNenasielSaPouzivatel0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportNosicovPST_NeimportovanyZodpovednyNezistenyAleboNenasielSaPouzivate" &
                        "l0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportNosicovPST_NenajdenaPodkategoria01() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportNosicovPST_NenajdenaPodkategoria01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportNosicovPST_NenajdeneHS01() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportNosicovPST_NenajdeneHS01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportNosicovPST_NenajdenyPouzivatel01() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportNosicovPST_NenajdenyPouzivatel01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportNosicovPST_NenajdenyStavRiesenia01() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportNosicovPST_NenajdenyStavRiesenia01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportOrganizacii_ImportUkonceny0PocetNaimportovanychZaznamov1() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportOrganizacii_ImportUkonceny0PocetNaimportovanychZaznamov1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportOrganizacii_NeexistujeSubor0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportOrganizacii_NeexistujeSubor0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportOrganizaciiMSSQL_0Z1UkladanieDat() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportOrganizaciiMSSQL_0Z1UkladanieDat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportOrganizaciiMSSQL_AktualizaciaOrganizaciiZoSoftip() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportOrganizaciiMSSQL_AktualizaciaOrganizaciiZoSoftip", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportOrganizaciiMSSQL_Ano() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportOrganizaciiMSSQL_Ano", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportOrganizaciiMSSQL_KoniecCelkovyPocetZaznamov0NovychZaznamov1() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportOrganizaciiMSSQL_KoniecCelkovyPocetZaznamov0NovychZaznamov1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportOrganizaciiMSSQL_Nie() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportOrganizaciiMSSQL_Nie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportOrganizaciiMSSQL_PocetNajdenychZaznamovCSubjekt0CBanSpoj1() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportOrganizaciiMSSQL_PocetNajdenychZaznamovCSubjekt0CBanSpoj1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportOrganizaciiMSSQL_SoftipCitanieDat() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportOrganizaciiMSSQL_SoftipCitanieDat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportOrganizaciiMSSQL_SoftipUkladanieDat() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportOrganizaciiMSSQL_SoftipUkladanieDat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_AldeRixImportOrganizaciiMSSQL_SpustenieGUI0() As String
            Get
                Return ResourceManager.GetString("Pro_AldeRixImportOrganizaciiMSSQL_SpustenieGUI0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_DokoncenaPoziadavka01() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_DokoncenaPoziadavka01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_JePotrebnePridelitZodpovednuOsobu01() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_JePotrebnePridelitZodpovednuOsobu01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_NebolVybranyZiadnyZaznamNaSchvalenie() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_NebolVybranyZiadnyZaznamNaSchvalenie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_OdmietnutaPoziadavka01() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_OdmietnutaPoziadavka01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_OdmietnuteSchvalenieKPripaduC0() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_OdmietnuteSchvalenieKPripaduC0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_Pocet0Zaznamov1() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_Pocet0Zaznamov1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_PosunutaPoziadavkaNaSchvalenie() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_PosunutaPoziadavkaNaSchvalenie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_PotvrdenieOznacenychZaznamov() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_PotvrdenieOznacenychZaznamov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_PoziadavkaNaSchvalenie() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_PoziadavkaNaSchvalenie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_Presunut() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_Presunut", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_PresunutaPoziadavkaNaSchvalenie() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_PresunutaPoziadavkaNaSchvalenie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_PresunuteNaPouzivatela() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_PresunuteNaPouzivatela", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_Presunutych() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_Presunutych", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_SchvalenaPoziadavka01() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_SchvalenaPoziadavka01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_Schvalene0() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_Schvalene0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_SchvaleneAPosunuteNaPouzivatela() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_SchvaleneAPosunuteNaPouzivatela", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_Schvalenych() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_Schvalenych", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_SchvalenychAPosunutych() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_SchvalenychAPosunutych", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_Schvalit() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_Schvalit", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_SchvalitAPosunut() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_SchvalitAPosunut", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_SchvalovanieZaznamov() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_SchvalovanieZaznamov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_UlohaPrePripadC() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_UlohaPrePripadC", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Schvalovanie_VyziadaneSchvalenie() As String
            Get
                Return ResourceManager.GetString("Pro_Schvalovanie_VyziadaneSchvalenie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_SlovenskoDigitalForm_ErrorPriStahovaniUdajovZoSlovenskoDigital01() As String
            Get
                Return ResourceManager.GetString("Pro_SlovenskoDigitalForm_ErrorPriStahovaniUdajovZoSlovenskoDigital01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_SlovenskoDigitalForm_FirmaNieJeNajdenaNieJeMozneOtvoritLinkBez() As String
            Get
                Return ResourceManager.GetString("Pro_SlovenskoDigitalForm_FirmaNieJeNajdenaNieJeMozneOtvoritLinkBez", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_SpustacieParametreEcoSun_NezadaneDatoveProstredie() As String
            Get
                Return ResourceManager.GetString("Pro_SpustacieParametreEcoSun_NezadaneDatoveProstredie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_subFormSchvalovanie_UlohuSchvaliteTlacidlomSchvalitAZamietneteTlacidlomOdmietnut() As String
            Get
                Return ResourceManager.GetString("Pro_subFormSchvalovanie_UlohuSchvaliteTlacidlomSchvalitAZamietneteTlacidlomOdmietnut", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_SynchronizaciaGoogle_ExportUkonceny() As String
            Get
                Return ResourceManager.GetString("Pro_SynchronizaciaGoogle_ExportUkonceny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_SynchronizaciaGoogle_ImportUkonceny() As String
            Get
                Return ResourceManager.GetString("Pro_SynchronizaciaGoogle_ImportUkonceny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_SynchronizaciaGoogle_NieJeMozneInicializovatSynchronizaciu() As String
            Get
                Return ResourceManager.GetString("Pro_SynchronizaciaGoogle_NieJeMozneInicializovatSynchronizaciu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_SynchronizaciaGoogle_SpustitExportKalendaraZCRMDoGoogleKalendar() As String
            Get
                Return ResourceManager.GetString("Pro_SynchronizaciaGoogle_SpustitExportKalendaraZCRMDoGoogleKalendar", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_SynchronizaciaGoogle_SpustitImportKalendaraZGoogleKalendaraDoCRM() As String
            Get
                Return ResourceManager.GetString("Pro_SynchronizaciaGoogle_SpustitImportKalendaraZGoogleKalendaraDoCRM", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_SynchronizaciaGoogle_SpustitSynchronizaciuCRMAGoogleKalendara() As String
            Get
                Return ResourceManager.GetString("Pro_SynchronizaciaGoogle_SpustitSynchronizaciuCRMAGoogleKalendara", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_SynchronizaciaGoogle_SynchronizaciaJePripravena() As String
            Get
                Return ResourceManager.GetString("Pro_SynchronizaciaGoogle_SynchronizaciaJePripravena", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_SynchronizaciaGoogle_SynchronizaciaUkoncena() As String
            Get
                Return ResourceManager.GetString("Pro_SynchronizaciaGoogle_SynchronizaciaUkoncena", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_TlacVycisPravoListBox_Vytvaram0() As String
            Get
                Return ResourceManager.GetString("Pro_TlacVycisPravoListBox_Vytvaram0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_TlacVycisPravoListBox_VytvaramKombinovanuZostavu() As String
            Get
                Return ResourceManager.GetString("Pro_TlacVycisPravoListBox_VytvaramKombinovanuZostavu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_TlacVycisPravoListBox_VytvaramSupisku() As String
            Get
                Return ResourceManager.GetString("Pro_TlacVycisPravoListBox_VytvaramSupisku", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelAdresa_PostovaAdresaJeZhodnaSFakturacnouAdresouAkChceteZadat() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelAdresa_PostovaAdresaJeZhodnaSFakturacnouAdresouAkChceteZadat", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
