Namespace My.Resources

    Partial Public Module Resources

        Public ReadOnly Property Pro_upanelDealer_NemoztePridelitSamehoSeba() As String
            Get
                Return ResourceManager.GetString("Pro_upanelDealer_NemoztePridelitSamehoSeba", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridBankovyUcet_ChybaServerFSNevratilZiadneUdaje() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridBankovyUcet_ChybaServerFSNevratilZiadneUdaje", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridBankovyUcet_OrganizaciaNemaVyplneneICDPHNieJeMozneVyhladatUcty() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridBankovyUcet_OrganizaciaNemaVyplneneICDPHNieJeMozneVyhladatUcty", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_upanelGridDochadzka_VsetciPracovnici() As String
            Get
                Return ResourceManager.GetString("Pro_upanelGridDochadzka_VsetciPracovnici", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridFileEcoSun_Mindesaticisiel() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridFileEcoSun_Mindesaticisiel", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridFileEcoSun_ChybaPriZobrazovaniNahladuEFakturyZXMLSuboru() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridFileEcoSun_ChybaPriZobrazovaniNahladuEFakturyZXMLSuboru", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridFileEcoSun_ColorLightGreenPodkategoriaColor() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridFileEcoSun_ColorLightGreenPodkategoriaColor", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridFileEcoSun_ColorOrangeRedKategoriaColor() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridFileEcoSun_ColorOrangeRedKategoriaColor", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridFileEcoSun_NespravnyTypPrilohy() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridFileEcoSun_NespravnyTypPrilohy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridHovory_ChybaCitaniaTXTSuboru0() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridHovory_ChybaCitaniaTXTSuboru0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridHovory_NeexistujeTXTSubor0() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridHovory_NeexistujeTXTSubor0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridHovory_NeexistujeWAVSubor0() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridHovory_NeexistujeWAVSubor0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridHovory_NieJeMoznePrehratSubor0() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridHovory_NieJeMoznePrehratSubor0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_01DefiniciaImportu23PreSubor4() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_01DefiniciaImportu23PreSubor4", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_BWsoftMajetokOdpisovany() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_BWsoftMajetokOdpisovany", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_BWsoftMajetokOdpisovanyPohyby() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_BWsoftMajetokOdpisovanyPohyby", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_BWsoftOrganizacie1() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_BWsoftOrganizacie1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_BWsoftSkKoniecImportu() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_BWsoftSkKoniecImportu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_BWsoftUctovnyDennik() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_BWsoftUctovnyDennik", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_BWsoftUctovnyRozvrh() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_BWsoftUctovnyRozvrh", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_DefiniciaImportu0PreSubor1() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_DefiniciaImportu0PreSubor1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_DefinicneSuboryImportuExmlExml() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_DefinicneSuboryImportuExmlExml", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_JRsoftMajetokOdpisovany() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_JRsoftMajetokOdpisovany", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_JRsoftMajetokOdpisovanyPohyby() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_JRsoftMajetokOdpisovanyPohyby", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_JRsoftOrganizacie() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_JRsoftOrganizacie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_JRsoftSkKoniecImportu() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_JRsoftSkKoniecImportu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_JRsoftUctovnyDennik() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_JRsoftUctovnyDennik", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_JRsoftUctovnyRozvrh() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_JRsoftUctovnyRozvrh", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_NeexistujeSubor() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_NeexistujeSubor", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_NemateOpravnenieNaImportZExcelu() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_NemateOpravnenieNaImportZExcelu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_NenasielSaExcelSubor() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_NenasielSaExcelSubor", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_NenasielSaSubor0() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_NenasielSaSubor0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_NenasielSomVetvu0VSubore1() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_NenasielSomVetvu0VSubore1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_OdoslanieDefinicieImportu() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_OdoslanieDefinicieImportu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_SpustitImport0() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_SpustitImport0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_Subor0() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_Subor0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_TutoImportnuDefiniciuJeMozneNacitatLenVModule0() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_TutoImportnuDefiniciuJeMozneNacitatLenVModule0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_VKazdejDefiniciiJePotrebneDoplnitCestuANazovXLS() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_VKazdejDefiniciiJePotrebneDoplnitCestuANazovXLS", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_VyberteZaznam() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_VyberteZaznam", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_UPanelGridImportXls_VyberZaznamNaOdoslanie() As String
            Get
                Return ResourceManager.GetString("Pro_UPanelGridImportXls_VyberZaznamNaOdoslanie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridKategoriePripadov_ColorLightGreenNezaradeneColor() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridKategoriePripadov_ColorLightGreenNezaradeneColor", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridKategoriePripadov_ColorOrangeRedNezaradeneColor() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridKategoriePripadov_ColorOrangeRedNezaradeneColor", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridKategoriePripadov_ColorRoyalBlueNezaradeneColor() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridKategoriePripadov_ColorRoyalBlueNezaradeneColor", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridNavrhyZmluv_NavrhZmluvyUzMaVygenerovanuZmluvu() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridNavrhyZmluv_NavrhZmluvyUzMaVygenerovanuZmluvu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_AktualizovatAjNazovAAdresuOrganizacie() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_AktualizovatAjNazovAAdresuOrganizacie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_CelkovyPocetOrganizaciiSRozdielmi0() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_CelkovyPocetOrganizaciiSRozdielmi0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_ChybaAktualizaciePartnerovZMSSQL() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_ChybaAktualizaciePartnerovZMSSQL", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_ChybaPripojeniaKMSSQL() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_ChybaPripojeniaKMSSQL", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_DuplicitaICO() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_DuplicitaICO", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_ExportOrganizaciiDoCSVSuboru() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_ExportOrganizaciiDoCSVSuboru", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_ExportOrganizaciiDoXMLSuboru() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_ExportOrganizaciiDoXMLSuboru", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_Exportovat() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_Exportovat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_HromadnaAktualizaciaZakladnychUdajovZoSlovenskoDigital() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_HromadnaAktualizaciaZakladnychUdajovZoSlovenskoDigital", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_HromadneOdoslanieSMS() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_HromadneOdoslanieSMS", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_ImportovatObchodnychPartnerovZMSSQLSoftipU() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_ImportovatObchodnychPartnerovZMSSQLSoftipU", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_ImportovatObchodnychPartnerovZoSoftipU() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_ImportovatObchodnychPartnerovZoSoftipU", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_ImportZoSoftipUStarySystem() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_ImportZoSoftipUStarySystem", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_KontrolaBankovychUctov() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_KontrolaBankovychUctov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_KontrolaBankovychUctov0DdMMYyyyHHMmSs() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_KontrolaBankovychUctov0DdMMYyyyHHMmSs", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_KontrolaDokoncenaOrganizaciiSRozdielmi0() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_KontrolaDokoncenaOrganizaciiSRozdielmi0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_Nacitanie0UdajovZFinstat() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_Nacitanie0UdajovZFinstat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_Nacitanie0UdajovZoSlovenskoDigital() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_Nacitanie0UdajovZoSlovenskoDigital", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_NaFSChybaVOrganizacii0() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_NaFSChybaVOrganizacii0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_NapocitanieTrziebOrganizacii() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_NapocitanieTrziebOrganizacii", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_NaVybranychOrganizaciachBuduPrepisaneNasledovneUdaje() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_NaVybranychOrganizaciachBuduPrepisaneNasledovneUdaje", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_NazovICDPHDICFakturacnaAdresa() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_NazovICDPHDICFakturacnaAdresa", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_NepodariloSaInicializovatPristupNaFinstat() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_NepodariloSaInicializovatPristupNaFinstat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_Organizacia0() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_Organizacia0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_Organizacia01() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_Organizacia01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_Organizacia012() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_Organizacia012", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_Organizacia0ICDPH1() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_Organizacia0ICDPH1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_OtvoritLogSubor() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_OtvoritLogSubor", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_OtvoritPriecinok() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_OtvoritPriecinok", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_PrebiehaInicializaciaSalesforce() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_PrebiehaInicializaciaSalesforce", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_PrebiehaZapisDoSalesforce() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_PrebiehaZapisDoSalesforce", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_Prepocet01() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_Prepocet01", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_PrepocetObratuAZlavy() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_PrepocetObratuAZlavy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_Prepocitat() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_Prepocitat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_Priecinok0Organizacii1() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_Priecinok0Organizacii1", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_PriradenieGPSSuradnicNaAdresy() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_PriradenieGPSSuradnicNaAdresy", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_Spustit() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_Spustit", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_Statistickych() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_Statistickych", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_Stlpec0DuplicitaICO() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_Stlpec0DuplicitaICO", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_Subor0NebolVygenerovany() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_Subor0NebolVygenerovany", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_SuboryXMLXmlVsetkySubory() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_SuboryXMLXmlVsetkySubory", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_UkoncenyExportDo0() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_UkoncenyExportDo0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_VOrganizaciiChybaNaFS0() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_VOrganizaciiChybaNaFS0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_VsetkyOrganizacieVZozname() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_VsetkyOrganizacieVZozname", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_VTOrganizaciaBoloOznacenych0ZaznamovSDuplicitnymICO() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_VTOrganizaciaBoloOznacenych0ZaznamovSDuplicitnymICO", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_VTOrganizaciaNeboliNajdeneZiadneDuplicityICO() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_VTOrganizaciaNeboliNajdeneZiadneDuplicityICO", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_VyberOrganizaciiNaAktualizaciuZFinstatu() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_VyberOrganizaciiNaAktualizaciuZFinstatu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_VyberOrganizaciiNaAktualizaciuZoSlovenskoDigital() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_VyberOrganizaciiNaAktualizaciuZoSlovenskoDigital", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_VyberOrganizaciiNaKontroluICDPH() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_VyberOrganizaciiNaKontroluICDPH", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_VyberOrganizaciiNaZaradenieDoWebovehoObchodu() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_VyberOrganizaciiNaZaradenieDoWebovehoObchodu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_Vybrat() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_Vybrat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_Zakladnych() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_Zakladnych", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_ZapisatOznaceneOrganizacie0DoSalesforce() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_ZapisatOznaceneOrganizacie0DoSalesforce", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_ZaradenieDoWebovehoObchodu() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_ZaradenieDoWebovehoObchodu", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_ZaradenieDoWebovychObchodovPrebehlo() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_ZaradenieDoWebovychObchodovPrebehlo", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_Zavazky0() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_Zavazky0", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_ZiadnaOrganizaciaNieJeVybranaNaSpracovanie() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_ZiadnaOrganizaciaNieJeVybranaNaSpracovanie", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridOrganizacia_ZiadneZaznamyNieSuOznaceneX() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridOrganizacia_ZiadneZaznamyNieSuOznaceneX", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridPostMailingVyber_Poznamka() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridPostMailingVyber_Poznamka", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridPostMailingVyber_PoznamkaKAdresatovi() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridPostMailingVyber_PoznamkaKAdresatovi", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridPracovnyProstriedok_DatumPrideleniaOOPP() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridPracovnyProstriedok_DatumPrideleniaOOPP", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridPracovnyProstriedok_Generovat() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridPracovnyProstriedok_Generovat", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridPracovnyProstriedok_GenerovatSkladoveVydajky() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridPracovnyProstriedok_GenerovatSkladoveVydajky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridPracovnyProstriedok_NieJeMozneVygenerovatVydajkuPre0NieJeZadany() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridPracovnyProstriedok_NieJeMozneVygenerovatVydajkuPre0NieJeZadany", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridPracovnyProstriedok_NieJeMozneVygenerovatVydajkuTypPohybu0Neexistuje() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridPracovnyProstriedok_NieJeMozneVygenerovatVydajkuTypPohybu0Neexistuje", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridPracovnyProstriedok_Pracovnik0MaSkoncenyPracovnyPomer() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridPracovnyProstriedok_Pracovnik0MaSkoncenyPracovnyPomer", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridPracovnyProstriedok_SkladoveVydajkyBoliVygenerovane() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridPracovnyProstriedok_SkladoveVydajkyBoliVygenerovane", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridPracovnyProstriedok_VydajkaPre0Z1DUzExistuje() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridPracovnyProstriedok_VydajkaPre0Z1DUzExistuje", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridPracovnyProstriedok_VydajkaVyzadujeOOPPVKalendarnomRoku() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridPracovnyProstriedok_VydajkaVyzadujeOOPPVKalendarnomRoku", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridPracovnyProstriedok_VydajkaVyzadujeOOPPVUctovnomRoku() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridPracovnyProstriedok_VydajkaVyzadujeOOPPVUctovnomRoku", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridPracovnyProstriedok_ZadajteDatumPridelenia() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridPracovnyProstriedok_ZadajteDatumPridelenia", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_01Pripad2() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_01Pripad2", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_AktualizaciaHierarchiePripadov() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_AktualizaciaHierarchiePripadov", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_AktualnyZaznamVybrane() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_AktualnyZaznamVybrane", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_DatumPreStavZapozicky() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_DatumPreStavZapozicky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_DokonceneZakazkySNevyrovnanymStavom() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_DokonceneZakazkySNevyrovnanymStavom", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_ExportDoOffLineBolUkonceny() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_ExportDoOffLineBolUkonceny", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_InicializaciaExportuDoOffLineZlyhala() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_InicializaciaExportuDoOffLineZlyhala", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_NapocitatBilanciuNa0OznacenychPripadoch() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_NapocitatBilanciuNa0OznacenychPripadoch", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_NapocitatBilanciuNaAktualnomPripade() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_NapocitatBilanciuNaAktualnomPripade", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_uPanelGridProjekt_NemateOpravneniePresunZaznamovDoZArchivu() As String
            Get
                Return ResourceManager.GetString("Pro_uPanelGridProjekt_NemateOpravneniePresunZaznamovDoZArchivu", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
