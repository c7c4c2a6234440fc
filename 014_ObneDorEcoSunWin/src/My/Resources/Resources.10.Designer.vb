Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    Partial Public Module Resources

        Public ReadOnly Property Pro_EditPracaPoDnoch_ZadajteDatumOd() As String
            Get
                Return ResourceManager.GetString("Pro_EditPracaPoDnoch_ZadajteDatumOd", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPracaPoDnoch_ZadajteZamestnanca() As String
            Get
                Return ResourceManager.GetString("Pro_EditPracaPoDnoch_ZadajteZamestnanca", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrevadzka_StromPrevadzky() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrevadzka_StromPrevadzky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_CasNaUdeleniePristupuBolPrilisDlhy() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_CasNaUdeleniePristupuBolPrilisDlhy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_ChybaZadaniePlatbyCezAPIPrebehloNeuspesne() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_ChybaZadaniePlatbyCezAPIPrebehloNeuspesne", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_ChybaZadaniePlatbyCezAPIPrebehloNeuspesne0() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_ChybaZadaniePlatbyCezAPIPrebehloNeuspesne0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_GenerovatHB() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_GenerovatHB", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_HromadnePrikazyNaUhraduCezAPISuPodporovaneLenPre() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_HromadnePrikazyNaUhraduCezAPISuPodporovaneLenPre", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_IBANVlastnehoUctuNieJeVyplneny() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_IBANVlastnehoUctuNieJeVyplneny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_InkasnyPrikazNaUhradu() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_InkasnyPrikazNaUhradu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_Nemozem0LeboPrikazObsahujePorusenePravidla() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_Nemozem0LeboPrikazObsahujePorusenePravidla", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_NenajdenyAdresar() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_NenajdenyAdresar", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_NieJeDefinovaneTlacivoPreTutoBanku() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_NieJeDefinovaneTlacivoPreTutoBanku", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_PlatbaPrebehlaUspesne() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_PlatbaPrebehlaUspesne", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_PrikazMaNulovuHodotu() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_PrikazMaNulovuHodotu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_PrikazUzBolVygenerovany() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_PrikazUzBolVygenerovany", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_PrikazyNaUhraduCezAPISuPodporovaneLenPreBanky() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_PrikazyNaUhraduCezAPISuPodporovaneLenPreBanky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_Tlacit() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_Tlacit", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_UdeleniePristupuPrebehloUspesne() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_UdeleniePristupuPrebehloUspesne", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_ValidaciaHBPoloziek() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_ValidaciaHBPoloziek", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_VyberteSiBankovyUcet() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_VyberteSiBankovyUcet", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_VyberteSiTypPreHB() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_VyberteSiTypPreHB", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_VygenerovatZnova() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_VygenerovatZnova", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_ZadaniePlatbyBoloZamietnute() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_ZadaniePlatbyBoloZamietnute", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikaz_ZadaniePlatbyPrebehloUspesne() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikaz_ZadaniePlatbyPrebehloUspesne", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPrikazPol_PozorTentoUcetJeNeplatny() As String
            Get
                Return ResourceManager.GetString("Pro_EditPrikazPol_PozorTentoUcetJeNeplatny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPripadBase_AktualnaZabezpeka() As String
            Get
                Return ResourceManager.GetString("Pro_EditPripadBase_AktualnaZabezpeka", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPripadBase_DokoncenyPripad01() As String
            Get
                Return ResourceManager.GetString("Pro_EditPripadBase_DokoncenyPripad01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPripadBase_Navrat() As String
            Get
                Return ResourceManager.GetString("Pro_EditPripadBase_Navrat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPripadBase_NovyPripad01() As String
            Get
                Return ResourceManager.GetString("Pro_EditPripadBase_NovyPripad01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPripadBase_PodpisanaZmluva() As String
            Get
                Return ResourceManager.GetString("Pro_EditPripadBase_PodpisanaZmluva", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPripadBase_SumaUhrZabezpeky() As String
            Get
                Return ResourceManager.GetString("Pro_EditPripadBase_SumaUhrZabezpeky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPripadBase_SumaVratZabezpeky() As String
            Get
                Return ResourceManager.GetString("Pro_EditPripadBase_SumaVratZabezpeky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPripadBase_UhradenaZabezpeka() As String
            Get
                Return ResourceManager.GetString("Pro_EditPripadBase_UhradenaZabezpeka", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPripadBase_VratenaZabezpeka() As String
            Get
                Return ResourceManager.GetString("Pro_EditPripadBase_VratenaZabezpeka", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPripadProjekt_DalsieHS() As String
            Get
                Return ResourceManager.GetString("Pro_EditPripadProjekt_DalsieHS", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPripadProjekt_Dennik() As String
            Get
                Return ResourceManager.GetString("Pro_EditPripadProjekt_Dennik", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPripadProjekt_Nahlasovatel() As String
            Get
                Return ResourceManager.GetString("Pro_EditPripadProjekt_Nahlasovatel", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPripadProjekt_VyberZPouzivatelov() As String
            Get
                Return ResourceManager.GetString("Pro_EditPripadProjekt_VyberZPouzivatelov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPripadServis_CisloZakazky() As String
            Get
                Return ResourceManager.GetString("Pro_EditPripadServis_CisloZakazky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditPripadZakazka_VSOBJ() As String
            Get
                Return ResourceManager.GetString("Pro_EditPripadZakazka_VSOBJ", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditProjekt_RiadiacaOsoba() As String
            Get
                Return ResourceManager.GetString("Pro_EditProjekt_RiadiacaOsoba", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditProjekt_SumaUhrZabezpeky() As String
            Get
                Return ResourceManager.GetString("Pro_EditProjekt_SumaUhrZabezpeky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditProjekt_SumaVratZabezpeky() As String
            Get
                Return ResourceManager.GetString("Pro_EditProjekt_SumaVratZabezpeky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSchvalovanie_01JePotrebneNajskorSchvalitUlohuSNizsimPoradim() As String
            Get
                Return ResourceManager.GetString("Pro_EditSchvalovanie_01JePotrebneNajskorSchvalitUlohuSNizsimPoradim", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSchvalovanie_ExistujeNeschvalenaSchvalovaciaUlohaSNizsimPoradimAkoPraveSchvalovana() As String
            Get
                Return ResourceManager.GetString("Pro_EditSchvalovanie_ExistujeNeschvalenaSchvalovaciaUlohaSNizsimPoradimAkoPraveSchv" & _
                        "alovana", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSchvalovanie_MusiBytVyplnenePoleSchvalovatel() As String
            Get
                Return ResourceManager.GetString("Pro_EditSchvalovanie_MusiBytVyplnenePoleSchvalovatel", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSchvalovanie_MusiBytVyplnenePoleTerminDo() As String
            Get
                Return ResourceManager.GetString("Pro_EditSchvalovanie_MusiBytVyplnenePoleTerminDo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSchvalovanie_MusiteDoPolickaTextZadatDovodOdmietnutia() As String
            Get
                Return ResourceManager.GetString("Pro_EditSchvalovanie_MusiteDoPolickaTextZadatDovodOdmietnutia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSchvalovanie_NespravnePoradieSchvalovania() As String
            Get
                Return ResourceManager.GetString("Pro_EditSchvalovanie_NespravnePoradieSchvalovania", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSchvalovanie_PoziadavkaNaSchvalenie01() As String
            Get
                Return ResourceManager.GetString("Pro_EditSchvalovanie_PoziadavkaNaSchvalenie01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSchvalovanie_PoziadavkaNaSchvalenieDokladuC01() As String
            Get
                Return ResourceManager.GetString("Pro_EditSchvalovanie_PoziadavkaNaSchvalenieDokladuC01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSchvalovanie_SumarnyMailNovychSchvalovacichPripadovZaDnesnyDen() As String
            Get
                Return ResourceManager.GetString("Pro_EditSchvalovanie_SumarnyMailNovychSchvalovacichPripadovZaDnesnyDen", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSchvalovanie_SumarnyMailSchvalenychDokladovZaObdobie01() As String
            Get
                Return ResourceManager.GetString("Pro_EditSchvalovanie_SumarnyMailSchvalenychDokladovZaObdobie01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSchvalovanie_SumarnyMailSchvalovacichPripadovOdZaciatkuRoka() As String
            Get
                Return ResourceManager.GetString("Pro_EditSchvalovanie_SumarnyMailSchvalovacichPripadovOdZaciatkuRoka", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSchvalovanie_TerminDoMusiBytVacsiAleboRovnyAkoDnesnyDatum() As String
            Get
                Return ResourceManager.GetString("Pro_EditSchvalovanie_TerminDoMusiBytVacsiAleboRovnyAkoDnesnyDatum", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSkolenieNove_NiejeMozneVykonatSkolenieNajskorZadajteDatumKonania() As String
            Get
                Return ResourceManager.GetString("Pro_EditSkolenieNove_NiejeMozneVykonatSkolenieNajskorZadajteDatumKonania", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSkolenieNove_OznacitSkolenieZaVykonane() As String
            Get
                Return ResourceManager.GetString("Pro_EditSkolenieNove_OznacitSkolenieZaVykonane", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSkolenieNove_PriVykonaniSkoleniaSaPlatnostiOsvedceniPredlziaOd0Do() As String
            Get
                Return ResourceManager.GetString("Pro_EditSkolenieNove_PriVykonaniSkoleniaSaPlatnostiOsvedceniPredlziaOd0Do", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSkolenieNove_PriZruseniSkoleniaSaPlatnostiOsvedceniZiskaneTymtoSkolenimVratia() As String
            Get
                Return ResourceManager.GetString("Pro_EditSkolenieNove_PriZruseniSkoleniaSaPlatnostiOsvedceniZiskaneTymtoSkolenimVratia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSkolenieNove_TlacidloZrusitPlatnostSkolenia() As String
            Get
                Return ResourceManager.GetString("Pro_EditSkolenieNove_TlacidloZrusitPlatnostSkolenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSkolenieNove_VykonatSkolenie() As String
            Get
                Return ResourceManager.GetString("Pro_EditSkolenieNove_VykonatSkolenie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSkolenieNove_ZiadnaOsobaNemaOznacenieSkolenaOsoba() As String
            Get
                Return ResourceManager.GetString("Pro_EditSkolenieNove_ZiadnaOsobaNemaOznacenieSkolenaOsoba", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSkolenieNove_ZrusitPlatnostSkolenia() As String
            Get
                Return ResourceManager.GetString("Pro_EditSkolenieNove_ZrusitPlatnostSkolenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSprava_KPripadu0() As String
            Get
                Return ResourceManager.GetString("Pro_EditSprava_KPripadu0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSprava_KUlohe0() As String
            Get
                Return ResourceManager.GetString("Pro_EditSprava_KUlohe0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSprava_NovaSpravaOd01() As String
            Get
                Return ResourceManager.GetString("Pro_EditSprava_NovaSpravaOd01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSprava_SpravyKPripadu() As String
            Get
                Return ResourceManager.GetString("Pro_EditSprava_SpravyKPripadu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditSprava_SpravyKUlohe() As String
            Get
                Return ResourceManager.GetString("Pro_EditSprava_SpravyKUlohe", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditTarifaPravo_ZrusenimVycisleniaViacVeciVymazeteZaznamyOVsetkychUkonochKtore() As String
            Get
                Return ResourceManager.GetString("Pro_EditTarifaPravo_ZrusenimVycisleniaViacVeciVymazeteZaznamyOVsetkychUkonochKtore", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditUcastniciZoznam_Ucastnici() As String
            Get
                Return ResourceManager.GetString("Pro_EditUcastniciZoznam_Ucastnici", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditUcastniciZoznam_Uzivatelia() As String
            Get
                Return ResourceManager.GetString("Pro_EditUcastniciZoznam_Uzivatelia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditUcastnik_Osoba() As String
            Get
                Return ResourceManager.GetString("Pro_EditUcastnik_Osoba", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditUcastnik_Uzivatel() As String
            Get
                Return ResourceManager.GetString("Pro_EditUcastnik_Uzivatel", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditUloha_Schvalil0() As String
            Get
                Return ResourceManager.GetString("Pro_EditUloha_Schvalil0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditUlohaN_EMailovaNotifikaciaUlohyNebolaOdoslana() As String
            Get
                Return ResourceManager.GetString("Pro_EditUlohaN_EMailovaNotifikaciaUlohyNebolaOdoslana", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditUlohaN_NiektoZmenilDatabazovyTypUlohyZatvorteAOtvorteKalendar() As String
            Get
                Return ResourceManager.GetString("Pro_EditUlohaN_NiektoZmenilDatabazovyTypUlohyZatvorteAOtvorteKalendar", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditUlohaN_PreVytvorenieKopieMusiBytUlohaUlozena() As String
            Get
                Return ResourceManager.GetString("Pro_EditUlohaN_PreVytvorenieKopieMusiBytUlohaUlozena", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditUlohaN_PreVytvorenieObjednavkyMusiBytNaUloheZadanaOrganizacia() As String
            Get
                Return ResourceManager.GetString("Pro_EditUlohaN_PreVytvorenieObjednavkyMusiBytNaUloheZadanaOrganizacia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditUlohaN_Prilohy0() As String
            Get
                Return ResourceManager.GetString("Pro_EditUlohaN_Prilohy0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditUlohaN_UlohaByNemalaBytDokoncenaBezDalsiehoKroku() As String
            Get
                Return ResourceManager.GetString("Pro_EditUlohaN_UlohaByNemalaBytDokoncenaBezDalsiehoKroku", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditUlohaN_UlohaMusiBytNajprvUlozena() As String
            Get
                Return ResourceManager.GetString("Pro_EditUlohaN_UlohaMusiBytNajprvUlozena", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditUlohaN_UloheNiektoZmenilDatabazovyTypNieJeMozneUlozitZmeny() As String
            Get
                Return ResourceManager.GetString("Pro_EditUlohaN_UloheNiektoZmenilDatabazovyTypNieJeMozneUlozitZmeny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditUlohaN_UlozitUlohuAjBezDalsiehoKroku() As String
            Get
                Return ResourceManager.GetString("Pro_EditUlohaN_UlozitUlohuAjBezDalsiehoKroku", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditUlohaN_ZadaniePodulohyKUlohe0() As String
            Get
                Return ResourceManager.GetString("Pro_EditUlohaN_ZadaniePodulohyKUlohe0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVycisleniePravo_NovyUkon() As String
            Get
                Return ResourceManager.GetString("Pro_EditVycisleniePravo_NovyUkon", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVycisleniePravo_ProjektMusiBytUlozeny() As String
            Get
                Return ResourceManager.GetString("Pro_EditVycisleniePravo_ProjektMusiBytUlozeny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVycisleniePravo_UlohaMusiBytUlozena() As String
            Get
                Return ResourceManager.GetString("Pro_EditVycisleniePravo_UlohaMusiBytUlozena", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVycisleniePravo_UlohaMusiMatPriradenySpis() As String
            Get
                Return ResourceManager.GetString("Pro_EditVycisleniePravo_UlohaMusiMatPriradenySpis", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVycisleniePravo_Vycislenie0() As String
            Get
                Return ResourceManager.GetString("Pro_EditVycisleniePravo_Vycislenie0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVycisleniePravo_VycislenieTrov() As String
            Get
                Return ResourceManager.GetString("Pro_EditVycisleniePravo_VycislenieTrov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVycisleniePravo_VycislenieZaVsetkyStupne() As String
            Get
                Return ResourceManager.GetString("Pro_EditVycisleniePravo_VycislenieZaVsetkyStupne", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVycisleniePravo_VydavokAdvokata() As String
            Get
                Return ResourceManager.GetString("Pro_EditVycisleniePravo_VydavokAdvokata", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVycisleniePravo_VydavokKlienta() As String
            Get
                Return ResourceManager.GetString("Pro_EditVycisleniePravo_VydavokKlienta", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVycisleniePravo_ZapisatCestu() As String
            Get
                Return ResourceManager.GetString("Pro_EditVycisleniePravo_ZapisatCestu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVycisleniePravo_ZapisatHodinovyUkon() As String
            Get
                Return ResourceManager.GetString("Pro_EditVycisleniePravo_ZapisatHodinovyUkon", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVycisleniePravo_ZapisatPausalnyUkon() As String
            Get
                Return ResourceManager.GetString("Pro_EditVycisleniePravo_ZapisatPausalnyUkon", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVycisleniePravo_ZapisatTarifnyUkon() As String
            Get
                Return ResourceManager.GetString("Pro_EditVycisleniePravo_ZapisatTarifnyUkon", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVycisleniePravo_ZapisatZalohu() As String
            Get
                Return ResourceManager.GetString("Pro_EditVycisleniePravo_ZapisatZalohu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVypocetSpotov_VyberteAsponJedenPanel() As String
            Get
                Return ResourceManager.GetString("Pro_EditVypocetSpotov_VyberteAsponJedenPanel", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVypocetSpotov_XLSSuboryXlsXlsx() As String
            Get
                Return ResourceManager.GetString("Pro_EditVypocetSpotov_XLSSuboryXlsXlsx", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVysielaniaListBox_BolPrekrocenyMaximalnyPocetSpotovZaJedenDenChcetePokracovat() As String
            Get
                Return ResourceManager.GetString("Pro_EditVysielaniaListBox_BolPrekrocenyMaximalnyPocetSpotovZaJedenDenChcetePokracovat" & _
                        "", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVysielaniaListBox_KontolaPoctuSpotov() As String
            Get
                Return ResourceManager.GetString("Pro_EditVysielaniaListBox_KontolaPoctuSpotov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVytazenostObrazoviek_VyuzitieObrazoviek() As String
            Get
                Return ResourceManager.GetString("Pro_EditVytazenostObrazoviek_VyuzitieObrazoviek", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditVytazenostObrazoviek_VyuzitieObrazovky() As String
            Get
                Return ResourceManager.GetString("Pro_EditVytazenostObrazoviek_VyuzitieObrazovky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditWfs_DokladNieJeMozneZamietnutAkNieJeVyplnenyDodavatel() As String
            Get
                Return ResourceManager.GetString("Pro_EditWfs_DokladNieJeMozneZamietnutAkNieJeVyplnenyDodavatel", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditWfs_InformaciaOZamietnutiSaOdosleDodavatelovi() As String
            Get
                Return ResourceManager.GetString("Pro_EditWfs_InformaciaOZamietnutiSaOdosleDodavatelovi", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditWfs_NapisteDovodZamietnutia() As String
            Get
                Return ResourceManager.GetString("Pro_EditWfs_NapisteDovodZamietnutia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditWfs_PridelteKProcesuDokumentNaSchvalenie() As String
            Get
                Return ResourceManager.GetString("Pro_EditWfs_PridelteKProcesuDokumentNaSchvalenie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditWfs_VyberteDefiniciuSchvalovania() As String
            Get
                Return ResourceManager.GetString("Pro_EditWfs_VyberteDefiniciuSchvalovania", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EditWfsDefinicia_OKSchvalovaciPredpisJeVPoriadku() As String
            Get
                Return ResourceManager.GetString("Pro_EditWfsDefinicia_OKSchvalovaciPredpisJeVPoriadku", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EmailForm_Email0() As String
            Get
                Return ResourceManager.GetString("Pro_EmailForm_Email0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EmailForm_EmailNieJeMozneOdoslat() As String
            Get
                Return ResourceManager.GetString("Pro_EmailForm_EmailNieJeMozneOdoslat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EmailForm_Kopia() As String
            Get
                Return ResourceManager.GetString("Pro_EmailForm_Kopia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EmailForm_Skryta() As String
            Get
                Return ResourceManager.GetString("Pro_EmailForm_Skryta", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EmailForm_Subory() As String
            Get
                Return ResourceManager.GetString("Pro_EmailForm_Subory", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_EmailForm_VyberteSubor() As String
            Get
                Return ResourceManager.GetString("Pro_EmailForm_VyberteSubor", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ExportToFDF_ChybaPriVytvaraniSuboruPDF() As String
            Get
                Return ResourceManager.GetString("Pro_ExportToFDF_ChybaPriVytvaraniSuboruPDF", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ExportToFDF_SkontrolujteNastavenieCielovehoPriecinka() As String
            Get
                Return ResourceManager.GetString("Pro_ExportToFDF_SkontrolujteNastavenieCielovehoPriecinka", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ExportToXML_Chyba0() As String
            Get
                Return ResourceManager.GetString("Pro_ExportToXML_Chyba0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ExportToXML_NeboloMozneSkopirovatSuborDoCielovehoPriecinka0() As String
            Get
                Return ResourceManager.GetString("Pro_ExportToXML_NeboloMozneSkopirovatSuborDoCielovehoPriecinka0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ExportToXML_NeexistujeAdresarPreUlozenieXMLSuboru() As String
            Get
                Return ResourceManager.GetString("Pro_ExportToXML_NeexistujeAdresarPreUlozenieXMLSuboru", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ExportToXML_NeexistujeZiadnyZaznamNaSpracovanieXMLSuborNebolVytvoreny() As String
            Get
                Return ResourceManager.GetString("Pro_ExportToXML_NeexistujeZiadnyZaznamNaSpracovanieXMLSuborNebolVytvoreny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ExportToXML_OtvoritUmiestnenieSuboru() As String
            Get
                Return ResourceManager.GetString("Pro_ExportToXML_OtvoritUmiestnenieSuboru", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ExportToXML_PresvedciteSaCiNastavenyPriecinokPrePrilohyExistujeACi() As String
            Get
                Return ResourceManager.GetString("Pro_ExportToXML_PresvedciteSaCiNastavenyPriecinokPrePrilohyExistujeACi", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ExportToXML_PresvedcteSaCiCielovyPriecinokPreTotoXMLExistujeA() As String
            Get
                Return ResourceManager.GetString("Pro_ExportToXML_PresvedcteSaCiCielovyPriecinokPreTotoXMLExistujeA", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ExportToXML_PresvedcteSaCiExistujeVzorovyXML0() As String
            Get
                Return ResourceManager.GetString("Pro_ExportToXML_PresvedcteSaCiExistujeVzorovyXML0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ExportToXML_SuborBolUlozenyAko0() As String
            Get
                Return ResourceManager.GetString("Pro_ExportToXML_SuborBolUlozenyAko0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FinstatForm_ChybaInicializacieFinstatAPI() As String
            Get
                Return ResourceManager.GetString("Pro_FinstatForm_ChybaInicializacieFinstatAPI", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FinstatForm_ErrorPriStahovaniUdajovZFinstatu01() As String
            Get
                Return ResourceManager.GetString("Pro_FinstatForm_ErrorPriStahovaniUdajovZFinstatu01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FinstatForm_NeexistujuceICO() As String
            Get
                Return ResourceManager.GetString("Pro_FinstatForm_NeexistujuceICO", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormRALRAREXExportReportSpravcuHTML_NieJeZadanyPredmetEmailu() As String
            Get
                Return ResourceManager.GetString("Pro_FormRALRAREXExportReportSpravcuHTML_NieJeZadanyPredmetEmailu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormRALRAREXExportReportSpravcuHTML_NieSuZadaneZiadnePlatneEmailoveAdresy() As String
            Get
                Return ResourceManager.GetString("Pro_FormRALRAREXExportReportSpravcuHTML_NieSuZadaneZiadnePlatneEmailoveAdresy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormRALRAREXExportReportSpravcuHTML_OdoslanieEmailuZlyhalo() As String
            Get
                Return ResourceManager.GetString("Pro_FormRALRAREXExportReportSpravcuHTML_OdoslanieEmailuZlyhalo", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
