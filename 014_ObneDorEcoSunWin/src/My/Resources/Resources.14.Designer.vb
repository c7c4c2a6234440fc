Namespace My.Resources

    Partial Public Module Resources

        Public ReadOnly Property Pro_uPanelGridProjekt_NieJeVybranyZiadnyZaznam() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_NieJeVybranyZiadnyZaznam", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_Potvrdit() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_Potvrdit", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_PrepocetHodnotyZapoziciekPoSkladochBeziNaPozadiPriebehNebude() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_PrepocetHodnotyZapoziciekPoSkladochBeziNaPozadiPriebehNebude", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_PrepocetHodnotyZapoziciekPoSkladochDokonceny() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_PrepocetHodnotyZapoziciekPoSkladochDokonceny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_ServisnaOtazkaSpustitLenKonverziuPrazdnehoFDB() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_ServisnaOtazkaSpustitLenKonverziuPrazdnehoFDB", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_UlozenieDat() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_UlozenieDat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_VsetkyZaznamyVZozname() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_VsetkyZaznamyVZozname", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_VyberObdobiaPodlaTerminuPripadu() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_VyberObdobiaPodlaTerminuPripadu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_VyberZaznamovNaPrepocet() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_VyberZaznamovNaPrepocet", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_ZadanieDatumuPreVytvorenieZoznamuZapozicky() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_ZadanieDatumuPreVytvorenieZoznamuZapozicky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_ZapisatOznacenePripady0DoSalesforce() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_ZapisatOznacenePripady0DoSalesforce", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_ZapisPripadu0DoSFSaNepodaril() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_ZapisPripadu0DoSFSaNepodaril", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_ZaznamyOznaceneV() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_ZaznamyOznaceneV", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_ZaznamyOznaceneX() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_ZaznamyOznaceneX", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_ZaznamyPrePresunDoZArchivu() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_ZaznamyPrePresunDoZArchivu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_ZaznamyPresunDoZArchivu() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_ZaznamyPresunDoZArchivu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_ZmenaTypuPripadu() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_ZmenaTypuPripadu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_Zmenit() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_Zmenit", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_Aktivne() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_Aktivne", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_Archivovane() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_Archivovane", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_BezPripadu() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_BezPripadu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_BezSpisu() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_BezSpisu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_BuduciMesiac() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_BuduciMesiac", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_BuduciTyzden() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_BuduciTyzden", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_Dnes() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_Dnes", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_KategoriePripadov() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_KategoriePripadov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_Nedokoncene() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_Nedokoncene", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_NezadanaKategoria() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_NezadanaKategoria", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_NezadanyPouzivatel() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_NezadanyPouzivatel", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_OkremObchodu() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_OkremObchodu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_TentoMesiac() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_TentoMesiac", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_TentoTyzden() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_TentoTyzden", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_VsetciZodpovedni() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_VsetciZodpovedni", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_Vsetky() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_Vsetky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_VsetkyKategorie() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_VsetkyKategorie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_VsetkyObdobia() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_VsetkyObdobia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_Zadane() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_Zadane", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjektUloha_Zajtra() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjektUloha_Zajtra", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridRok_NajskorJePotrebneUlozitUdajeNaFormulari() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridRok_NajskorJePotrebneUlozitUdajeNaFormulari", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridRokPol_FakturyDoslePE() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridRokPol_FakturyDoslePE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridRokPol_FakturyVystaveneVE() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridRokPol_FakturyVystaveneVE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridRokPol_InternePrijemkyPI() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridRokPol_InternePrijemkyPI", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridRokPol_InterneVydajkyVI() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridRokPol_InterneVydajkyVI", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridRokPol_PrijemkyOdDodavatelovPE() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridRokPol_PrijemkyOdDodavatelovPE", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridRokPol_VsetkyAgendy() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridRokPol_VsetkyAgendy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridRokPolOPF_ObjednavkyDosle() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridRokPolOPF_ObjednavkyDosle", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridRokPolOPF_ObjednavkyVystavene() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridRokPolOPF_ObjednavkyVystavene", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridRokPolOPF_PredfakturyDosle() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridRokPolOPF_PredfakturyDosle", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridRokPolOPF_PredfakturyVystavene() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridRokPolOPF_PredfakturyVystavene", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridSchvalovanie_MusiteOznacitZaznamNaSchvalenie() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridSchvalovanie_MusiteOznacitZaznamNaSchvalenie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridSchvalovanie_NeboliOznaceneZiadneRiadky() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridSchvalovanie_NeboliOznaceneZiadneRiadky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridSchvalovanie_Nezadane() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridSchvalovanie_Nezadane", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridSchvalovanie_Odmietnute() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridSchvalovanie_Odmietnute", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridSchvalovanie_OdoslaniePotvrdzujucehoEMailuBoloZrusene() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridSchvalovanie_OdoslaniePotvrdzujucehoEMailuBoloZrusene", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridSchvalovanie_Prebieha() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridSchvalovanie_Prebieha", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridSchvalovanie_Schvalene() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridSchvalovanie_Schvalene", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridSuvisiaceZariadenia_OdpojenieZariadeni() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridSuvisiaceZariadenia_OdpojenieZariadeni", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridSuvisiaceZariadenia_VyberZariadenia() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridSuvisiaceZariadenia_VyberZariadenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridSuvisiaceZariadenia_ZrusitSuvisiaceZariadeniaNaAktualnomPripade() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridSuvisiaceZariadenia_ZrusitSuvisiaceZariadeniaNaAktualnomPripade", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridUloha_0D1T2C3() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridUloha_0D1T2C3", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridUloha_AkciaBolaVykonanaDoPoruchBoloZaradenychUloh0() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridUloha_AkciaBolaVykonanaDoPoruchBoloZaradenychUloh0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridUloha_ChybaObjectTypeSQLUpdateTabulky1PreSQL0() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridUloha_ChybaObjectTypeSQLUpdateTabulky1PreSQL0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridUloha_ObnovaGriduPoKonflikteZaradeniaDoVTZPoruch() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridUloha_ObnovaGriduPoKonflikteZaradeniaDoVTZPoruch", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridUloha_ObnovaGriduPoNeuspesnomZaradeniDoVTZPoruch() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridUloha_ObnovaGriduPoNeuspesnomZaradeniDoVTZPoruch", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridUloha_PredZaradenimUlohDoPoruchNajprvUlozteAleboZrusteRozpracovane() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridUloha_PredZaradenimUlohDoPoruchNajprvUlozteAleboZrusteRozpracovane", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridUloha_TriedaTUlohaNemaZapnuteOptimistickeZamykanieKonverziuNieJeMozne() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridUloha_TriedaTUlohaNemaZapnuteOptimistickeZamykanieKonverziuNieJeMozne", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridUloha_Uloha0BolaMedzitymZmenenaPrevedenaNaInyTypAlebo() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridUloha_Uloha0BolaMedzitymZmenenaPrevedenaNaInyTypAlebo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridUloha_UlohySaNepodariloZaraditDoPoruchTransakciaBolaVratenaSpat() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridUloha_UlohySaNepodariloZaraditDoPoruchTransakciaBolaVratenaSpat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridUloha_UlohySaNezmeniliPretozeJedenAleboViacZaznamovMedzitymUpravil() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridUloha_UlohySaNezmeniliPretozeJedenAleboViacZaznamovMedzitymUpravil", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridUloha_ZaradenieUlohyDoVTZPoruch() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridUloha_ZaradenieUlohyDoVTZPoruch", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridUloha_ZaraditDoVTZPoruch() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridUloha_ZaraditDoVTZPoruch", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridUloha_ZiadneUlohyNeboliZaradeneDoPoruch() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridUloha_ZiadneUlohyNeboliZaradeneDoPoruch", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridVyjazd_InicializaciaExportuZlyhala() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridVyjazd_InicializaciaExportuZlyhala", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridVyjazd_OdoslanieEmailuBoloUspesne() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridVyjazd_OdoslanieEmailuBoloUspesne", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridVyjazd_SpustenieExportuZlyhalo() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridVyjazd_SpustenieExportuZlyhalo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridWfs_AutomatickySpracovanyScan() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridWfs_AutomatickySpracovanyScan", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridWfs_NaozajSiZelatePrehladOdoslat() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridWfs_NaozajSiZelatePrehladOdoslat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridWfs_OKSchvalovaciPredpisAProcesJeVPoriadku() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridWfs_OKSchvalovaciPredpisAProcesJeVPoriadku", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridWfs_TatoVolbaOdosleEmailySPrehladomVyjazdovAjMimoKvartalneho() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridWfs_TatoVolbaOdosleEmailySPrehladomVyjazdovAjMimoKvartalneho", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridWfs_TentoProcesJeUzZacaty() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridWfs_TentoProcesJeUzZacaty", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridWfs_VsetkyZaznamy() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridWfs_VsetkyZaznamy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridWfs_VyberteDefiniciu() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridWfs_VyberteDefiniciu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridWfsKrok_SchvalovaciProcesJeVPoriadku() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridWfsKrok_SchvalovaciProcesJeVPoriadku", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridWfsKrok_TentoSchvalovaciProcesUzJeZacaty() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridWfsKrok_TentoSchvalovaciProcesUzJeZacaty", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridWfsKrok_VyberteDefiniciuSchvalovania() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridWfsKrok_VyberteDefiniciuSchvalovania", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridWfsSablonyMailov_MomentPrekladamSablonyDoWebAdresara() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridWfsSablonyMailov_MomentPrekladamSablonyDoWebAdresara", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridWfsUkony_SchvalovaciPredpisAProcesJeVPoriadku() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridWfsUkony_SchvalovaciPredpisAProcesJeVPoriadku", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridWfsUkony_VyberteDefiniciu() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridWfsUkony_VyberteDefiniciu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridZluceneZmluvy_ChceteSkutocneOdstanit() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridZluceneZmluvy_ChceteSkutocneOdstanit", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridZmluvy_ChybneUdajePriGenerovaniFakturZoZmluv() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridZmluvy_ChybneUdajePriGenerovaniFakturZoZmluv", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridZmluvy_PoslednaFakturacia0() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridZmluvy_PoslednaFakturacia0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridZmluvy_PredlzeniePlatnostiZmluv() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridZmluvy_PredlzeniePlatnostiZmluv", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridZmluvy_Predlzit() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridZmluvy_Predlzit", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridZmluvy_VybranaZmluvaJeDodatokDodatokKNejSaNebudeGenerovat() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridZmluvy_VybranaZmluvaJeDodatokDodatokKNejSaNebudeGenerovat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridZmluvy_VygenerovatFakturyPre0Zmluv() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridZmluvy_VygenerovatFakturyPre0Zmluv", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelKalendarEcoSun_0KalendarSaPokusilUlozitExistujucuUlohuAkoNovyZaznam() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelKalendarEcoSun_0KalendarSaPokusilUlozitExistujucuUlohuAkoNovyZaznam", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelKalendarEcoSun_0PrvokUdalostiVKalendariNemaOid() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelKalendarEcoSun_0PrvokUdalostiVKalendariNemaOid", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelKalendarEcoSun_0UlohaZKalendaraNeexistujeVDatabazeOid1() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelKalendarEcoSun_0UlohaZKalendaraNeexistujeVDatabazeOid1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelKalendarEcoSun_NacitaneData012Zaznamov() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelKalendarEcoSun_NacitaneData012Zaznamov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelKalendarEcoSun_NaozajChcetePresunutUdalost() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelKalendarEcoSun_NaozajChcetePresunutUdalost", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelKalendarEcoSun_UloheNiektoZmenilDatabazovyTypOtvorteJuEsteRaz() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelKalendarEcoSun_UloheNiektoZmenilDatabazovyTypOtvorteJuEsteRaz", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelKalendarEcoSun_Vsetci() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelKalendarEcoSun_Vsetci", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelListViewUcastnici_PridatUcastnikov() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelListViewUcastnici_PridatUcastnikov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelListViewVysielania_PridatVysielanie() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelListViewVysielania_PridatVysielanie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelOrganizaciaTree_Schvalovanie() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelOrganizaciaTree_Schvalovanie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelOrganizaciaTree_UcastniciSpisu() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelOrganizaciaTree_UcastniciSpisu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelSchvalovanieTlacidla_OdmietnuteZDovodu01() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelSchvalovanieTlacidla_OdmietnuteZDovodu01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelSchvalovanieTlacidla_PresunuteNaPouzivatela012() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelSchvalovanieTlacidla_PresunuteNaPouzivatela012", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelSchvalovanieTlacidla_Schvalene01() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelSchvalovanieTlacidla_Schvalene01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelSchvalovanieTlacidla_SchvaleneAPosunuteNaPouzivatela012() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelSchvalovanieTlacidla_SchvaleneAPosunuteNaPouzivatela012", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelSchvalovanieTlacidla_VyziadaneSchvalenieOdPouzivatela012() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelSchvalovanieTlacidla_VyziadaneSchvalenieOdPouzivatela012", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelTokenVitaziVK_BezOrganizacie() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelTokenVitaziVK_BezOrganizacie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelTokenVitaziVK_MenuOdstranitVsetkychVitazov() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelTokenVitaziVK_MenuOdstranitVsetkychVitazov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelTokenVitaziVK_OdstranitVsetkychVitazov() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelTokenVitaziVK_OdstranitVsetkychVitazov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelTokenVitaziVK_PridatVitaza() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelTokenVitaziVK_PridatVitaza", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelTreePripad_NovyPodpripad() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelTreePripad_NovyPodpripad", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelTreePripad_PozorZistenaRekurziaNaPripade0() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelTreePripad_PozorZistenaRekurziaNaPripade0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelTreePripad_Pripad0() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelTreePripad_Pripad0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelWfsSchvalovanieTlacidla_Pozdrzat() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelWfsSchvalovanieTlacidla_Pozdrzat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelWfsSchvalovanieTlacidla_Zamietnut() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelWfsSchvalovanieTlacidla_Zamietnut", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelWfsSchvalovanieTlacidla_Zamietnute() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelWfsSchvalovanieTlacidla_Zamietnute", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelWfsSchvalovanieTlacidla_ZrusitPozdrzanie() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelWfsSchvalovanieTlacidla_ZrusitPozdrzanie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelXMLTree_Hodnota() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelXMLTree_Hodnota", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelXMLTree_VyberteNazovZosita() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelXMLTree_VyberteNazovZosita", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelXMLTree_ZadajteHodnotu0() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelXMLTree_ZadajteHodnotu0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelXMLTree_ZadajteHodnotu01() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelXMLTree_ZadajteHodnotu01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_VyberPrepocetDochadzky_0VsetciPracovnici() As String
            Get
                Return ResourceManager.GetString("Pro_VyberPrepocetDochadzky_0VsetciPracovnici", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ZaraditDoWebObchod_HromadneVyradenieZWebovehoObchoduPocet0() As String
            Get
                Return ResourceManager.GetString("Pro_ZaraditDoWebObchod_HromadneVyradenieZWebovehoObchoduPocet0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ZaraditDoWebObchod_HromadneZaradenieDoWebovehoObchoduPocet0() As String
            Get
                Return ResourceManager.GetString("Pro_ZaraditDoWebObchod_HromadneZaradenieDoWebovehoObchoduPocet0", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
