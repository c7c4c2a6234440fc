Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Public Module Resources

        Public ReadOnly Property Pro_FormRALRAREXExportReportSpravcuHTML_Odoslat0() As String
            Get
                Return ResourceManager.GetString("Pro_FormRALRAREXExportReportSpravcuHTML_Odoslat0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormRALRAREXFilterReportSpravcuHTML_NieJeZadanaOrganizacia() As String
            Get
                Return ResourceManager.GetString("Pro_FormRALRAREXFilterReportSpravcuHTML_NieJeZadanaOrganizacia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormRALRAREXFilterReportSpravcuHTML_NieJeZadanyDatumDo() As String
            Get
                Return ResourceManager.GetString("Pro_FormRALRAREXFilterReportSpravcuHTML_NieJeZadanyDatumDo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormRALRAREXFilterReportSpravcuHTML_NieJeZadanyDatumOd() As String
            Get
                Return ResourceManager.GetString("Pro_FormRALRAREXFilterReportSpravcuHTML_NieJeZadanyDatumOd", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormRALRAREXFilterReportSpravcuHTML_ZiadneDataPreExport() As String
            Get
                Return ResourceManager.GetString("Pro_FormRALRAREXFilterReportSpravcuHTML_ZiadneDataPreExport", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormMeranieCasuVykazPrac_CasKoncaJeSkorAkoCasZaciatku() As String
            Get
                Return ResourceManager.GetString("Pro_FormMeranieCasuVykazPrac_CasKoncaJeSkorAkoCasZaciatku", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormMeranieCasuVykazPrac_CasKoncaNieJeZadany() As String
            Get
                Return ResourceManager.GetString("Pro_FormMeranieCasuVykazPrac_CasKoncaNieJeZadany", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormMeranieCasuVykazPrac_CasZaciatkuNieJeZadany() As String
            Get
                Return ResourceManager.GetString("Pro_FormMeranieCasuVykazPrac_CasZaciatkuNieJeZadany", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormMeranieCasuVykazPrac_KlientNieJeZadany() As String
            Get
                Return ResourceManager.GetString("Pro_FormMeranieCasuVykazPrac_KlientNieJeZadany", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormMeranieCasuVykazPrac_MeranieCasuVykazPrace() As String
            Get
                Return ResourceManager.GetString("Pro_FormMeranieCasuVykazPrac_MeranieCasuVykazPrace", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormMeranieCasuVykazPrac_MeranieCasuVykazPrace0() As String
            Get
                Return ResourceManager.GetString("Pro_FormMeranieCasuVykazPrac_MeranieCasuVykazPrace0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormMeranieCasuVykazPrac_OrganizaciaNieJeZadana() As String
            Get
                Return ResourceManager.GetString("Pro_FormMeranieCasuVykazPrac_OrganizaciaNieJeZadana", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormMeranieCasuVykazPrac_Pripad() As String
            Get
                Return ResourceManager.GetString("Pro_FormMeranieCasuVykazPrac_Pripad", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormMeranieCasuVykazPrac_PripadNieJeZadany() As String
            Get
                Return ResourceManager.GetString("Pro_FormMeranieCasuVykazPrac_PripadNieJeZadany", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormMeranieCasuVykazPrac_SpisNieJeZadany() As String
            Get
                Return ResourceManager.GetString("Pro_FormMeranieCasuVykazPrac_SpisNieJeZadany", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormMeranieCasuVykazPrac_StopAUlozit() As String
            Get
                Return ResourceManager.GetString("Pro_FormMeranieCasuVykazPrac_StopAUlozit", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormMeranieCasuVykazPrac_TrvanieNieJeZadane() As String
            Get
                Return ResourceManager.GetString("Pro_FormMeranieCasuVykazPrac_TrvanieNieJeZadane", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormMeranieCasuVykazPrac_UlohaNieJeZadana() As String
            Get
                Return ResourceManager.GetString("Pro_FormMeranieCasuVykazPrac_UlohaNieJeZadana", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormMeranieCasuVykazPrac_Ulozene() As String
            Get
                Return ResourceManager.GetString("Pro_FormMeranieCasuVykazPrac_Ulozene", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormMeranieCasuVykazPrac_Ulozit() As String
            Get
                Return ResourceManager.GetString("Pro_FormMeranieCasuVykazPrac_Ulozit", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormMeranieCasuVykazPrac_UlozitZaznam() As String
            Get
                Return ResourceManager.GetString("Pro_FormMeranieCasuVykazPrac_UlozitZaznam", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormMeranieCasuVykazPrac_ZadanyCasovyIntervalJeUzZapisany() As String
            Get
                Return ResourceManager.GetString("Pro_FormMeranieCasuVykazPrac_ZadanyCasovyIntervalJeUzZapisany", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormWfsDiagram_ChybajuciKrokPoSchvaleni() As String
            Get
                Return ResourceManager.GetString("Pro_FormWfsDiagram_ChybajuciKrokPoSchvaleni", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormWfsDiagram_DefiniciaSchvalovaciehoProcesu() As String
            Get
                Return ResourceManager.GetString("Pro_FormWfsDiagram_DefiniciaSchvalovaciehoProcesu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormWfsDiagram_NeexistujuciKrokPoSchvaleni() As String
            Get
                Return ResourceManager.GetString("Pro_FormWfsDiagram_NeexistujuciKrokPoSchvaleni", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormWfsDiagram_NeexistujuciKrokPoZamietnuti() As String
            Get
                Return ResourceManager.GetString("Pro_FormWfsDiagram_NeexistujuciKrokPoZamietnuti", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormWfsDiagram_NexxistujuciKrok0() As String
            Get
                Return ResourceManager.GetString("Pro_FormWfsDiagram_NexxistujuciKrok0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormWfsDiagram_Schvalne0() As String
            Get
                Return ResourceManager.GetString("Pro_FormWfsDiagram_Schvalne0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormWfsDiagram_SchvalovaciProces() As String
            Get
                Return ResourceManager.GetString("Pro_FormWfsDiagram_SchvalovaciProces", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_FormWfsDiagram_Zamietnute0() As String
            Get
                Return ResourceManager.GetString("Pro_FormWfsDiagram_Zamietnute0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_frmPripomienky_1Minuta() As String
            Get
                Return ResourceManager.GetString("Pro_frmPripomienky_1Minuta", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GeneratoryHomeBanking_0ChybnaVelkost1MaximalnaDovolenaDlzka2Znakov() As String
            Get
                Return ResourceManager.GetString("Pro_GeneratoryHomeBanking_0ChybnaVelkost1MaximalnaDovolenaDlzka2Znakov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GeneratoryHomeBanking_0MusiBytVacsiaAko0() As String
            Get
                Return ResourceManager.GetString("Pro_GeneratoryHomeBanking_0MusiBytVacsiaAko0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GeneratoryHomeBanking_CelkovaCiastkaHlavicka() As String
            Get
                Return ResourceManager.GetString("Pro_GeneratoryHomeBanking_CelkovaCiastkaHlavicka", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GeneratoryHomeBanking_CiastkaEURTransakciaC0() As String
            Get
                Return ResourceManager.GetString("Pro_GeneratoryHomeBanking_CiastkaEURTransakciaC0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GeneratoryHomeBanking_CiastkaPrevodovEURTransakciaC0() As String
            Get
                Return ResourceManager.GetString("Pro_GeneratoryHomeBanking_CiastkaPrevodovEURTransakciaC0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GeneratoryHomeBanking_CiastkaVDavke() As String
            Get
                Return ResourceManager.GetString("Pro_GeneratoryHomeBanking_CiastkaVDavke", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GeneratoryHomeBanking_CisloTransakcie() As String
            Get
                Return ResourceManager.GetString("Pro_GeneratoryHomeBanking_CisloTransakcie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GeneratoryHomeBanking_CreditPredcislo() As String
            Get
                Return ResourceManager.GetString("Pro_GeneratoryHomeBanking_CreditPredcislo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GeneratoryHomeBanking_CreditUcetCislo() As String
            Get
                Return ResourceManager.GetString("Pro_GeneratoryHomeBanking_CreditUcetCislo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GeneratoryHomeBanking_DebetPredcislo() As String
            Get
                Return ResourceManager.GetString("Pro_GeneratoryHomeBanking_DebetPredcislo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GeneratoryHomeBanking_DebetUcetCislo() As String
            Get
                Return ResourceManager.GetString("Pro_GeneratoryHomeBanking_DebetUcetCislo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GeneratoryHomeBanking_IBANVUctePlatitelaJeNespravny() As String
            Get
                Return ResourceManager.GetString("Pro_GeneratoryHomeBanking_IBANVUctePlatitelaJeNespravny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GeneratoryHomeBanking_IBANVUctePrijemcuJeNespravny0() As String
            Get
                Return ResourceManager.GetString("Pro_GeneratoryHomeBanking_IBANVUctePrijemcuJeNespravny0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GeneratoryHomeBanking_KodMeny() As String
            Get
                Return ResourceManager.GetString("Pro_GeneratoryHomeBanking_KodMeny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GeneratoryHomeBanking_KonstantnySymbol0() As String
            Get
                Return ResourceManager.GetString("Pro_GeneratoryHomeBanking_KonstantnySymbol0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GeneratoryHomeBanking_SpecifickySymbol0() As String
            Get
                Return ResourceManager.GetString("Pro_GeneratoryHomeBanking_SpecifickySymbol0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GeneratoryHomeBanking_TransakciaC0() As String
            Get
                Return ResourceManager.GetString("Pro_GeneratoryHomeBanking_TransakciaC0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GeneratoryHomeBanking_VariabilnySymbol0() As String
            Get
                Return ResourceManager.GetString("Pro_GeneratoryHomeBanking_VariabilnySymbol0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GoogleCalendarImporterExporter_PrebiehaExport0UdalostiZCRMKalendara() As String
            Get
                Return ResourceManager.GetString("Pro_GoogleCalendarImporterExporter_PrebiehaExport0UdalostiZCRMKalendara", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GoogleCalendarImporterExporter_PrebiehaImport0UdalostiZGoogleKalendara() As String
            Get
                Return ResourceManager.GetString("Pro_GoogleCalendarImporterExporter_PrebiehaImport0UdalostiZGoogleKalendara", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GridDokumenty_Dokumenty0() As String
            Get
                Return ResourceManager.GetString("Pro_GridDokumenty_Dokumenty0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GridFormXMLEdit_BoliVykonaneZmenyChceteIchUlozit() As String
            Get
                Return ResourceManager.GetString("Pro_GridFormXMLEdit_BoliVykonaneZmenyChceteIchUlozit", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GridHistoriaUloha_HistoriaPripadu0() As String
            Get
                Return ResourceManager.GetString("Pro_GridHistoriaUloha_HistoriaPripadu0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GridKampan_KampaneStrom() As String
            Get
                Return ResourceManager.GetString("Pro_GridKampan_KampaneStrom", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GridPosta_0Posta() As String
            Get
                Return ResourceManager.GetString("Pro_GridPosta_0Posta", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GridPredpisPripad_AplikovatSablonuNaPripad() As String
            Get
                Return ResourceManager.GetString("Pro_GridPredpisPripad_AplikovatSablonuNaPripad", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GridPredpisPripad_NovyPripadZoSablony() As String
            Get
                Return ResourceManager.GetString("Pro_GridPredpisPripad_NovyPripadZoSablony", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GridPripadAkoUcastnik_0ObchodnePripadyKdeJeAkoSucastnik() As String
            Get
                Return ResourceManager.GetString("Pro_GridPripadAkoUcastnik_0ObchodnePripadyKdeJeAkoSucastnik", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GridSpravy_Spravy0() As String
            Get
                Return ResourceManager.GetString("Pro_GridSpravy_Spravy0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GridVyberUcastnikov_OsvedceniaOsoby() As String
            Get
                Return ResourceManager.GetString("Pro_GridVyberUcastnikov_OsvedceniaOsoby", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GridWfs_VyberObjekt() As String
            Get
                Return ResourceManager.GetString("Pro_GridWfs_VyberObjekt", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GridZakazka_SluzobneCesty() As String
            Get
                Return ResourceManager.GetString("Pro_GridZakazka_SluzobneCesty", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_GridZmluvy_VyberZmluvDoZlucenejZmluvy() As String
            Get
                Return ResourceManager.GetString("Pro_GridZmluvy_VyberZmluvDoZlucenejZmluvy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_HromadnaZmenaData_ChybaPriOdosielaniStavovDoClickEshopuPoHromadnejZmene0() As String
            Get
                Return ResourceManager.GetString("Pro_HromadnaZmenaData_ChybaPriOdosielaniStavovDoClickEshopuPoHromadnejZmene0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_HromadnaZmenaData_NeplatneNastavenieHromadnejZmenyPre01CheckedComboVyzaduje() As String
            Get
                Return ResourceManager.GetString("Pro_HromadnaZmenaData_NeplatneNastavenieHromadnejZmenyPre01CheckedComboVyzaduje", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_HromadnaZmenaOrganizacia_Kategoria1() As String
            Get
                Return ResourceManager.GetString("Pro_HromadnaZmenaOrganizacia_Kategoria1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_HromadnaZmenaOrganizacia_Kategoria2() As String
            Get
                Return ResourceManager.GetString("Pro_HromadnaZmenaOrganizacia_Kategoria2", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_HromadnaZmenaOrganizacia_Kategoria3() As String
            Get
                Return ResourceManager.GetString("Pro_HromadnaZmenaOrganizacia_Kategoria3", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_HromadnaZmenaOrganizacia_OrgJednotka() As String
            Get
                Return ResourceManager.GetString("Pro_HromadnaZmenaOrganizacia_OrgJednotka", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_HromadnaZmenaOrganizacia_Priradeny() As String
            Get
                Return ResourceManager.GetString("Pro_HromadnaZmenaOrganizacia_Priradeny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_HromadnaZmenaOrganizacia_Stav() As String
            Get
                Return ResourceManager.GetString("Pro_HromadnaZmenaOrganizacia_Stav", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_HromadnaZmenaOrganizacia_Zdroj() As String
            Get
                Return ResourceManager.GetString("Pro_HromadnaZmenaOrganizacia_Zdroj", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_HromadnaZmenaPripad_Termin() As String
            Get
                Return ResourceManager.GetString("Pro_HromadnaZmenaPripad_Termin", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_HromadnaZmenaPripad_Zodpovedny() As String
            Get
                Return ResourceManager.GetString("Pro_HromadnaZmenaPripad_Zodpovedny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportRALRAREX_0ImportDomovehoFunkcionaraC1StareHodnoty23() As String
            Get
                Return ResourceManager.GetString("Pro_ImportRALRAREX_0ImportDomovehoFunkcionaraC1StareHodnoty23", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportRALRAREX_0ImportOsobyC1StareHodnoty234() As String
            Get
                Return ResourceManager.GetString("Pro_ImportRALRAREX_0ImportOsobyC1StareHodnoty234", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportRALRAREX_DodavatelC01Z2() As String
            Get
                Return ResourceManager.GetString("Pro_ImportRALRAREX_DodavatelC01Z2", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportRALRAREX_DomovyFunkcionar01Z2() As String
            Get
                Return ResourceManager.GetString("Pro_ImportRALRAREX_DomovyFunkcionar01Z2", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportRALRAREX_ImportDodavatelovZFinusu() As String
            Get
                Return ResourceManager.GetString("Pro_ImportRALRAREX_ImportDodavatelovZFinusu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportRALRAREX_ImportDomovychFunkcionarovZDomusu() As String
            Get
                Return ResourceManager.GetString("Pro_ImportRALRAREX_ImportDomovychFunkcionarovZDomusu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportRALRAREX_ImportOsobZDomusu() As String
            Get
                Return ResourceManager.GetString("Pro_ImportRALRAREX_ImportOsobZDomusu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportRALRAREX_ObjektC01Z2() As String
            Get
                Return ResourceManager.GetString("Pro_ImportRALRAREX_ObjektC01Z2", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportRALRAREX_PrebiehaImportDodavatelovZFinusu() As String
            Get
                Return ResourceManager.GetString("Pro_ImportRALRAREX_PrebiehaImportDodavatelovZFinusu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportRALRAREX_PrebiehaImportDomovychFunkcionarovZDomusu() As String
            Get
                Return ResourceManager.GetString("Pro_ImportRALRAREX_PrebiehaImportDomovychFunkcionarovZDomusu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportRALRAREX_PrebiehaImportOsobZDomusu() As String
            Get
                Return ResourceManager.GetString("Pro_ImportRALRAREX_PrebiehaImportOsobZDomusu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportRALRAREX_PrebiehaVymazanieNeaktivnychDomovychFunkcionarovVEcoSun() As String
            Get
                Return ResourceManager.GetString("Pro_ImportRALRAREX_PrebiehaVymazanieNeaktivnychDomovychFunkcionarovVEcoSun", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportRALRAREX_VymazNeaktivnychDomovychFunkcionarovVEcoSun() As String
            Get
                Return ResourceManager.GetString("Pro_ImportRALRAREX_VymazNeaktivnychDomovychFunkcionarovVEcoSun", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportExcelJu_CCisloDokladu0JeVNespravnomFormate() As String
            Get
                Return ResourceManager.GetString("Pro_ImportExcelJu_CCisloDokladu0JeVNespravnomFormate", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportExcelJu_CDatum0JeVNespravnomFormate() As String
            Get
                Return ResourceManager.GetString("Pro_ImportExcelJu_CDatum0JeVNespravnomFormate", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportExcelJu_CImportMozeBytZadefinovanyTromiSposobmi1ZadanyUcetA() As String
            Get
                Return ResourceManager.GetString("Pro_ImportExcelJu_CImportMozeBytZadefinovanyTromiSposobmi1ZadanyUcetA", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportExcelJu_CRiadokC0ACKarty1PovinnyUdaj() As String
            Get
                Return ResourceManager.GetString("Pro_ImportExcelJu_CRiadokC0ACKarty1PovinnyUdaj", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportExcelJu_CRiadokC0Hodnotu1NieJeMoznePreviest() As String
            Get
                Return ResourceManager.GetString("Pro_ImportExcelJu_CRiadokC0Hodnotu1NieJeMoznePreviest", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportExcelJu_CRiadokC0PrijemSHodnotou1NieJe() As String
            Get
                Return ResourceManager.GetString("Pro_ImportExcelJu_CRiadokC0PrijemSHodnotou1NieJe", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportExcelJu_CRiadokC0VydajSHodnotou1NieJe() As String
            Get
                Return ResourceManager.GetString("Pro_ImportExcelJu_CRiadokC0VydajSHodnotou1NieJe", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportExcelJu_CStlpceMusiaBytZadaneCisloDokladuDruhDokladuDatumRiadku() As String
            Get
                Return ResourceManager.GetString("Pro_ImportExcelJu_CStlpceMusiaBytZadaneCisloDokladuDruhDokladuDatumRiadku", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportExcelJu_CSuma0JeVNespravnomFormate() As String
            Get
                Return ResourceManager.GetString("Pro_ImportExcelJu_CSuma0JeVNespravnomFormate", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportExcelJu_ImportDatZExcelu() As String
            Get
                Return ResourceManager.GetString("Pro_ImportExcelJu_ImportDatZExcelu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportExcelJu_NadpisUctovnehoDennika() As String
            Get
                Return ResourceManager.GetString("Pro_ImportExcelJu_NadpisUctovnehoDennika", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportExcelJu_OdpisovanyMajetok() As String
            Get
                Return ResourceManager.GetString("Pro_ImportExcelJu_OdpisovanyMajetok", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportExcelJu_OdpisovanyMajetokPohyby() As String
            Get
                Return ResourceManager.GetString("Pro_ImportExcelJu_OdpisovanyMajetokPohyby", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportExcelJu_OstatnyMajetok() As String
            Get
                Return ResourceManager.GetString("Pro_ImportExcelJu_OstatnyMajetok", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportExcelJu_PolozkyDokladuPD() As String
            Get
                Return ResourceManager.GetString("Pro_ImportExcelJu_PolozkyDokladuPD", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportExcelJu_RiadokC0() As String
            Get
                Return ResourceManager.GetString("Pro_ImportExcelJu_RiadokC0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportExcelJu_UctovnyDennik() As String
            Get
                Return ResourceManager.GetString("Pro_ImportExcelJu_UctovnyDennik", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportHistorieMailovEcosun_SpracovalSom0Zaznamov() As String
            Get
                Return ResourceManager.GetString("Pro_ImportHistorieMailovEcosun_SpracovalSom0Zaznamov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportXLSObjectJU_OdpisovanyMajetokPohyby() As String
            Get
                Return ResourceManager.GetString("Pro_ImportXLSObjectJU_OdpisovanyMajetokPohyby", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportXLSObjectJU_PolozkyDokladuPD() As String
            Get
                Return ResourceManager.GetString("Pro_ImportXLSObjectJU_PolozkyDokladuPD", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_ImportXLSObjectJU_Pouzivatelia() As String
            Get
                Return ResourceManager.GetString("Pro_ImportXLSObjectJU_Pouzivatelia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Mailingy_PridavamAdresatovDoZoznamu() As String
            Get
                Return ResourceManager.GetString("Pro_Mailingy_PridavamAdresatovDoZoznamu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Mailingy_PriViacAko100ZaznamochJePreferovaneIchPridavatV() As String
            Get
                Return ResourceManager.GetString("Pro_Mailingy_PriViacAko100ZaznamochJePreferovaneIchPridavatV", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Mailingy_VybratOznacene() As String
            Get
                Return ResourceManager.GetString("Pro_Mailingy_VybratOznacene", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_Mailingy_ZapisujemAdresatovDoZoznamu() As String
            Get
                Return ResourceManager.GetString("Pro_Mailingy_ZapisujemAdresatovDoZoznamu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_MapaAzure_OrganizacieBezGPSSuradnicNaFakturacnejAdrese() As String
            Get
                Return ResourceManager.GetString("Pro_MapaAzure_OrganizacieBezGPSSuradnicNaFakturacnejAdrese", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_MapaBingKalendarZariadenia_NepodariloSaZiskatLokalitu() As String
            Get
                Return ResourceManager.GetString("Pro_MapaBingKalendarZariadenia_NepodariloSaZiskatLokalitu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_MapaBingOrganizacieMatSkup_PrebiehaVypocet() As String
            Get
                Return ResourceManager.GetString("Pro_MapaBingOrganizacieMatSkup_PrebiehaVypocet", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_MapaBingOrganizacieMatSkup_Zodpovedny0() As String
            Get
                Return ResourceManager.GetString("Pro_MapaBingOrganizacieMatSkup_Zodpovedny0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_OtvorPrilohuEcoSun_PrilohaBolaOdoslanaNaAdresu0() As String
            Get
                Return ResourceManager.GetString("Pro_OtvorPrilohuEcoSun_PrilohaBolaOdoslanaNaAdresu0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_PanelLikvidacia_InformaciaOdZadavatelaSchvalovacejUlohy() As String
            Get
                Return ResourceManager.GetString("Pro_PanelLikvidacia_InformaciaOdZadavatelaSchvalovacejUlohy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_parCrmKalendar_NacitanieZoznamuGoogleKalendarovZlyhalo() As String
            Get
                Return ResourceManager.GetString("Pro_parCrmKalendar_NacitanieZoznamuGoogleKalendarovZlyhalo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_parCrmKalendar_OdhlasenieBoloUspesne() As String
            Get
                Return ResourceManager.GetString("Pro_parCrmKalendar_OdhlasenieBoloUspesne", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_parCrmKalendar_PrihlasenieKuGoogleKalendaruZlyhalo() As String
            Get
                Return ResourceManager.GetString("Pro_parCrmKalendar_PrihlasenieKuGoogleKalendaruZlyhalo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_parCrmPripad_PriecinokCenovychPonuk() As String
            Get
                Return ResourceManager.GetString("Pro_parCrmPripad_PriecinokCenovychPonuk", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_parCrmSchvalovanie_NeexistujePriecinokPreAutomatickeNacitanieScanov() As String
            Get
                Return ResourceManager.GetString("Pro_parCrmSchvalovanie_NeexistujePriecinokPreAutomatickeNacitanieScanov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_parCrmSchvalovanie_PriecinokScanov() As String
            Get
                Return ResourceManager.GetString("Pro_parCrmSchvalovanie_PriecinokScanov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_parCrmSpecialne_Heslo() As String
            Get
                Return ResourceManager.GetString("Pro_parCrmSpecialne_Heslo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_parCrmSpecialne_PrihlasovacieMeno() As String
            Get
                Return ResourceManager.GetString("Pro_parCrmSpecialne_PrihlasovacieMeno", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_parCrmSpecialne_PristupyAOpravnenia() As String
            Get
                Return ResourceManager.GetString("Pro_parCrmSpecialne_PristupyAOpravnenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_parCrmSpecialne_Vzhlad() As String
            Get
                Return ResourceManager.GetString("Pro_parCrmSpecialne_Vzhlad", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_parCrmXapi_CestaPreAplikaciuVisualRecorder() As String
            Get
                Return ResourceManager.GetString("Pro_parCrmXapi_CestaPreAplikaciuVisualRecorder", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_parCrmXapi_DBFSuboryDbfVsetkySubory() As String
            Get
                Return ResourceManager.GetString("Pro_parCrmXapi_DBFSuboryDbfVsetkySubory", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_parCrmXapi_NepodariloSaSpojitSaSDaktelou() As String
            Get
                Return ResourceManager.GetString("Pro_parCrmXapi_NepodariloSaSpojitSaSDaktelou", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_parCrmXapi_PripojenieNaYeastarCDRDatabazuBoloUspesne() As String
            Get
                Return ResourceManager.GetString("Pro_parCrmXapi_PripojenieNaYeastarCDRDatabazuBoloUspesne", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_parCrmXapi_PripojenieZlyhaloOverteSpravnostUdajov() As String
            Get
                Return ResourceManager.GetString("Pro_parCrmXapi_PripojenieZlyhaloOverteSpravnostUdajov", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
