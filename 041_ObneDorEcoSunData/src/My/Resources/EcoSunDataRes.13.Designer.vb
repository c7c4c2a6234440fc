Imports System

Namespace My.Resources

    Partial Friend Module EcoSunDataRes

        Friend ReadOnly Property RozdielAB_02() As String
            Get
                Return ResourceManager.GetString("RozdielAB_02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielAB_02a() As String
            Get
                Return ResourceManager.GetString("RozdielAB_02a", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielAB_03() As String
            Get
                Return ResourceManager.GetString("RozdielAB_03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielAB_04() As String
            Get
                Return ResourceManager.GetString("RozdielAB_04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielAB_05() As String
            Get
                Return ResourceManager.GetString("RozdielAB_05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielAB_06() As String
            Get
                Return ResourceManager.GetString("RozdielAB_06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielAB_07() As String
            Get
                Return ResourceManager.GetString("RozdielAB_07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielAB_08() As String
            Get
                Return ResourceManager.GetString("RozdielAB_08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielAB_09() As String
            Get
                Return ResourceManager.GetString("RozdielAB_09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielAB_10() As String
            Get
                Return ResourceManager.GetString("RozdielAB_10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielAB_11() As String
            Get
                Return ResourceManager.GetString("RozdielAB_11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielAB_12() As String
            Get
                Return ResourceManager.GetString("RozdielAB_12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielABCelkom() As String
            Get
                Return ResourceManager.GetString("RozdielABCelkom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielAktObd() As String
            Get
                Return ResourceManager.GetString("RozdielAktObd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielCelkom() As String
            Get
                Return ResourceManager.GetString("RozdielCelkom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielCiastka() As String
            Get
                Return ResourceManager.GetString("RozdielCiastka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielCp_00() As String
            Get
                Return ResourceManager.GetString("RozdielCp_00", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielCp_01() As String
            Get
                Return ResourceManager.GetString("RozdielCp_01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielCp_02() As String
            Get
                Return ResourceManager.GetString("RozdielCp_02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielCp_03() As String
            Get
                Return ResourceManager.GetString("RozdielCp_03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielCp_04() As String
            Get
                Return ResourceManager.GetString("RozdielCp_04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielCp_05() As String
            Get
                Return ResourceManager.GetString("RozdielCp_05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielCp_06() As String
            Get
                Return ResourceManager.GetString("RozdielCp_06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielCp_07() As String
            Get
                Return ResourceManager.GetString("RozdielCp_07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielCp_08() As String
            Get
                Return ResourceManager.GetString("RozdielCp_08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielCp_09() As String
            Get
                Return ResourceManager.GetString("RozdielCp_09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielCp_10() As String
            Get
                Return ResourceManager.GetString("RozdielCp_10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielCp_11() As String
            Get
                Return ResourceManager.GetString("RozdielCp_11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielCp_12() As String
            Get
                Return ResourceManager.GetString("RozdielCp_12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielHodiny() As String
            Get
                Return ResourceManager.GetString("RozdielHodiny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielovyPrud() As String
            Get
                Return ResourceManager.GetString("RozdielovyPrud", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozmerHadice() As String
            Get
                Return ResourceManager.GetString("RozmerHadice", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozpatieVylozenie() As String
            Get
                Return ResourceManager.GetString("RozpatieVylozenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozpis() As String
            Get
                Return ResourceManager.GetString("Rozpis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozsahSkusky() As String
            Get
                Return ResourceManager.GetString("RozsahSkusky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozvoz() As String
            Get
                Return ResourceManager.GetString("Rozvoz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RP() As String
            Get
                Return ResourceManager.GetString("RP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rtf() As String
            Get
                Return ResourceManager.GetString("Rtf", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RucneZadanaCiastka() As String
            Get
                Return ResourceManager.GetString("RucneZadanaCiastka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RucneZadaneMJPV() As String
            Get
                Return ResourceManager.GetString("RucneZadaneMJPV", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RucneZadaneMnozstvo() As String
            Get
                Return ResourceManager.GetString("RucneZadaneMnozstvo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Sablona() As String
            Get
                Return ResourceManager.GetString("Sablona", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SablonaTechParam() As String
            Get
                Return ResourceManager.GetString("SablonaTechParam", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SablonaTechParametre() As String
            Get
                Return ResourceManager.GetString("SablonaTechParametre", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Sadzba() As String
            Get
                Return ResourceManager.GetString("Sadzba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SadzbaDividendy() As String
            Get
                Return ResourceManager.GetString("SadzbaDividendy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SadzbaZamestnanec() As String
            Get
                Return ResourceManager.GetString("SadzbaZamestnanec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SadzbaZamestnanecInv() As String
            Get
                Return ResourceManager.GetString("SadzbaZamestnanecInv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SadzbaZamestnanecZdr() As String
            Get
                Return ResourceManager.GetString("SadzbaZamestnanecZdr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SadzbaZamestnavatel() As String
            Get
                Return ResourceManager.GetString("SadzbaZamestnavatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SadzbaZamestnavatelInv() As String
            Get
                Return ResourceManager.GetString("SadzbaZamestnavatelInv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SadzbaZamestnavatelZdr() As String
            Get
                Return ResourceManager.GetString("SadzbaZamestnavatelZdr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Saldo() As String
            Get
                Return ResourceManager.GetString("Saldo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SaldoPol() As String
            Get
                Return ResourceManager.GetString("SaldoPol", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Samozatvarac() As String
            Get
                Return ResourceManager.GetString("Samozatvarac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Schvalenie() As String
            Get
                Return ResourceManager.GetString("Schvalenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SchvalovanieDatum() As String
            Get
                Return ResourceManager.GetString("SchvalovanieDatum", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SchvalovanieMailPreVsetkyNotifSpravy() As String
            Get
                Return ResourceManager.GetString("SchvalovanieMailPreVsetkyNotifSpravy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SchvalovanieNeposielatNotifSpravy() As String
            Get
                Return ResourceManager.GetString("SchvalovanieNeposielatNotifSpravy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SchvalovanieOptimidoc() As String
            Get
                Return ResourceManager.GetString("SchvalovanieOptimidoc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SchvalovaniePoradie() As String
            Get
                Return ResourceManager.GetString("SchvalovaniePoradie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SchvalovanieScanAdresar() As String
            Get
                Return ResourceManager.GetString("SchvalovanieScanAdresar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SchvalovanieScanAutomatika() As String
            Get
                Return ResourceManager.GetString("SchvalovanieScanAutomatika", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SchvalovanieScanUzivatel() As String
            Get
                Return ResourceManager.GetString("SchvalovanieScanUzivatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SchvalovanieStav() As String
            Get
                Return ResourceManager.GetString("SchvalovanieStav", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SchvalovanieTerminDo() As String
            Get
                Return ResourceManager.GetString("SchvalovanieTerminDo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SchvalovanieText() As String
            Get
                Return ResourceManager.GetString("SchvalovanieText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Schvalovatel() As String
            Get
                Return ResourceManager.GetString("Schvalovatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SchvalovatelVyjadrenie() As String
            Get
                Return ResourceManager.GetString("SchvalovatelVyjadrenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SCNahradaVlastneVozidlo() As String
            Get
                Return ResourceManager.GetString("SCNahradaVlastneVozidlo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SCOdchod() As String
            Get
                Return ResourceManager.GetString("SCOdchod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SCOdchodMesto() As String
            Get
                Return ResourceManager.GetString("SCOdchodMesto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SCPhmVlastneVozidlo() As String
            Get
                Return ResourceManager.GetString("SCPhmVlastneVozidlo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SCPocetKM() As String
            Get
                Return ResourceManager.GetString("SCPocetKM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SCPocetKMMesto() As String
            Get
                Return ResourceManager.GetString("SCPocetKMMesto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SCPrichod() As String
            Get
                Return ResourceManager.GetString("SCPrichod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SCPrichodMesto() As String
            Get
                Return ResourceManager.GetString("SCPrichodMesto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SCRCerpanieDni() As String
            Get
                Return ResourceManager.GetString("SCRCerpanieDni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SCSposobCestovania() As String
            Get
                Return ResourceManager.GetString("SCSposobCestovania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SCStatDo() As String
            Get
                Return ResourceManager.GetString("SCStatDo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SCStatOd() As String
            Get
                Return ResourceManager.GetString("SCStatOd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SCVozidlo() As String
            Get
                Return ResourceManager.GetString("SCVozidlo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SerioveCislo() As String
            Get
                Return ResourceManager.GetString("SerioveCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Server() As String
            Get
                Return ResourceManager.GetString("Server", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ServerName() As String
            Get
                Return ResourceManager.GetString("ServerName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ServisZariadenia() As String
            Get
                Return ResourceManager.GetString("ServisZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ShortTitle() As String
            Get
                Return ResourceManager.GetString("ShortTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ShortTitleEn() As String
            Get
                Return ResourceManager.GetString("ShortTitleEn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Sid() As String
            Get
                Return ResourceManager.GetString("Sid", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SirkaOtvoruBrany() As String
            Get
                Return ResourceManager.GetString("SirkaOtvoruBrany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skartacia() As String
            Get
                Return ResourceManager.GetString("Skartacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkartovaneDatum() As String
            Get
                Return ResourceManager.GetString("SkartovaneDatum", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Sklad() As String
            Get
                Return ResourceManager.GetString("Sklad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkladKarta() As String
            Get
                Return ResourceManager.GetString("SkladKarta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkladKarta1() As String
            Get
                Return ResourceManager.GetString("SkladKarta1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkladKartaOid() As String
            Get
                Return ResourceManager.GetString("SkladKartaOid", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkladOid() As String
            Get
                Return ResourceManager.GetString("SkladOid", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkladPredvoleny() As String
            Get
                Return ResourceManager.GetString("SkladPredvoleny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkNace() As String
            Get
                Return ResourceManager.GetString("SkNace", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkNaceFirmy() As String
            Get
                Return ResourceManager.GetString("SkNaceFirmy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skolenie() As String
            Get
                Return ResourceManager.GetString("Skolenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkolenieOpakovane() As String
            Get
                Return ResourceManager.GetString("SkolenieOpakovane", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkoleniePreOrganizacia() As String
            Get
                Return ResourceManager.GetString("SkoleniePreOrganizacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkolenieVtz() As String
            Get
                Return ResourceManager.GetString("SkolenieVtz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkolskeVolno() As String
            Get
                Return ResourceManager.GetString("SkolskeVolno", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skr() As String
            Get
                Return ResourceManager.GetString("Skr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkratenyNazov() As String
            Get
                Return ResourceManager.GetString("SkratenyNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skratka() As String
            Get
                Return ResourceManager.GetString("Skratka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skratka2() As String
            Get
                Return ResourceManager.GetString("Skratka2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skratka3() As String
            Get
                Return ResourceManager.GetString("Skratka3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkratkaSudu() As String
            Get
                Return ResourceManager.GetString("SkratkaSudu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkratNazovPovinnyNaOrg() As String
            Get
                Return ResourceManager.GetString("SkratNazovPovinnyNaOrg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skryta() As String
            Get
                Return ResourceManager.GetString("Skryta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skryte() As String
            Get
                Return ResourceManager.GetString("Skryte", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Skupina() As String
            Get
                Return ResourceManager.GetString("Skupina", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkupinaKod() As String
            Get
                Return ResourceManager.GetString("SkupinaKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkupinaKontrol() As String
            Get
                Return ResourceManager.GetString("SkupinaKontrol", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkupinaNazov() As String
            Get
                Return ResourceManager.GetString("SkupinaNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkupinaOpravnenia() As String
            Get
                Return ResourceManager.GetString("SkupinaOpravnenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkupinaPartnerov() As String
            Get
                Return ResourceManager.GetString("SkupinaPartnerov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkupinaCYREZA() As String
            Get
                Return ResourceManager.GetString("SkupinaCYREZA", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkupinaUtz() As String
            Get
                Return ResourceManager.GetString("SkupinaUtz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkupinaZariadeni() As String
            Get
                Return ResourceManager.GetString("SkupinaZariadeni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkupinaZobrazenia() As String
            Get
                Return ResourceManager.GetString("SkupinaZobrazenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkupOd() As String
            Get
                Return ResourceManager.GetString("SkupOd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkusobnaDobaDo() As String
            Get
                Return ResourceManager.GetString("SkusobnaDobaDo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkusobnyTlak() As String
            Get
                Return ResourceManager.GetString("SkusobnyTlak", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SkutocnyCasUdrzby() As String
            Get
                Return ResourceManager.GetString("SkutocnyCasUdrzby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SledovatAkoZakazku() As String
            Get
                Return ResourceManager.GetString("SledovatAkoZakazku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SledovatHS() As String
            Get
                Return ResourceManager.GetString("SledovatHS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SledovatKontoPracCasu() As String
            Get
                Return ResourceManager.GetString("SledovatKontoPracCasu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SledovatUdrzbu() As String
            Get
                Return ResourceManager.GetString("SledovatUdrzbu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Smena() As String
            Get
                Return ResourceManager.GetString("Smena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Smennost() As String
            Get
                Return ResourceManager.GetString("Smennost", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SN() As String
            Get
                Return ResourceManager.GetString("SN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Sobas() As String
            Get
                Return ResourceManager.GetString("Sobas", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Sobasiaci() As String
            Get
                Return ResourceManager.GetString("Sobasiaci", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SocialnaPoistovna() As String
            Get
                Return ResourceManager.GetString("SocialnaPoistovna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SocialnaZamestnanecSpolu() As String
            Get
                Return ResourceManager.GetString("SocialnaZamestnanecSpolu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Socialne() As String
            Get
                Return ResourceManager.GetString("Socialne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SocialneSadzby() As String
            Get
                Return ResourceManager.GetString("SocialneSadzby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SocialnyFond() As String
            Get
                Return ResourceManager.GetString("SocialnyFond", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SooLine() As String
            Get
                Return ResourceManager.GetString("SooLine", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SooPort() As String
            Get
                Return ResourceManager.GetString("SooPort", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SortNumber() As String
            Get
                Return ResourceManager.GetString("SortNumber", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpCisloPlatitela() As String
            Get
                Return ResourceManager.GetString("SpCisloPlatitela", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpCisloUctu() As String
            Get
                Return ResourceManager.GetString("SpCisloUctu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpecifickySymbol() As String
            Get
                Return ResourceManager.GetString("SpecifickySymbol", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpecifickySymbolSF() As String
            Get
                Return ResourceManager.GetString("SpecifickySymbolSF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpecifickyZavisla() As String
            Get
                Return ResourceManager.GetString("SpecifickyZavisla", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Specifikacia() As String
            Get
                Return ResourceManager.GetString("Specifikacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpecifikaciaDodavatela() As String
            Get
                Return ResourceManager.GetString("SpecifikaciaDodavatela", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Speed() As String
            Get
                Return ResourceManager.GetString("Speed", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpIco() As String
            Get
                Return ResourceManager.GetString("SpIco", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpKodBanky() As String
            Get
                Return ResourceManager.GetString("SpKodBanky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpKonstantnySymbol() As String
            Get
                Return ResourceManager.GetString("SpKonstantnySymbol", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Splatene() As String
            Get
                Return ResourceManager.GetString("Splatene", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Splatnost() As String
            Get
                Return ResourceManager.GetString("Splatnost", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SplatnostDni() As String
            Get
                Return ResourceManager.GetString("SplatnostDni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SplneniePodm79() As String
            Get
                Return ResourceManager.GetString("SplneniePodm79", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpMaximalnyVZ() As String
            Get
                Return ResourceManager.GetString("SpMaximalnyVZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpMinimalnyVZ() As String
            Get
                Return ResourceManager.GetString("SpMinimalnyVZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpNazov() As String
            Get
                Return ResourceManager.GetString("SpNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpodnyLimit() As String
            Get
                Return ResourceManager.GetString("SpodnyLimit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpOdvodBPDZamestnanec() As String
            Get
                Return ResourceManager.GetString("SpOdvodBPDZamestnanec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpOdvodZamestnanec() As String
            Get
                Return ResourceManager.GetString("SpOdvodZamestnanec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpOdvodZamestnanecDividendy() As String
            Get
                Return ResourceManager.GetString("SpOdvodZamestnanecDividendy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpOdvodZamestnanecNew() As String
            Get
                Return ResourceManager.GetString("SpOdvodZamestnanecNew", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpOdvodZamestnanecOld() As String
            Get
                Return ResourceManager.GetString("SpOdvodZamestnanecOld", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpOdvodZamestnanecZnizeny() As String
            Get
                Return ResourceManager.GetString("SpOdvodZamestnanecZnizeny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpOdvodZamestnavatel() As String
            Get
                Return ResourceManager.GetString("SpOdvodZamestnavatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpOdvodZamestnavatelNew() As String
            Get
                Return ResourceManager.GetString("SpOdvodZamestnavatelNew", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpOdvodZamestnavatelOld() As String
            Get
                Return ResourceManager.GetString("SpOdvodZamestnavatelOld", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpOdvodZamestnavatelZnizeny() As String
            Get
                Return ResourceManager.GetString("SpOdvodZamestnavatelZnizeny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpolocnaUloha() As String
            Get
                Return ResourceManager.GetString("SpolocnaUloha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpolocnyObrazok() As String
            Get
                Return ResourceManager.GetString("SpolocnyObrazok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Spolucestuje() As String
            Get
                Return ResourceManager.GetString("Spolucestuje", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Spolucestujuci() As String
            Get
                Return ResourceManager.GetString("Spolucestujuci", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpoluOdmena() As String
            Get
                Return ResourceManager.GetString("SpoluOdmena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SposobCestovaniaKod() As String
            Get
                Return ResourceManager.GetString("SposobCestovaniaKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SposobCestovaniaNazov() As String
            Get
                Return ResourceManager.GetString("SposobCestovaniaNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SposobEvidencie() As String
            Get
                Return ResourceManager.GetString("SposobEvidencie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SposobPriradenia() As String
            Get
                Return ResourceManager.GetString("SposobPriradenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SposobTvorbySocFondu() As String
            Get
                Return ResourceManager.GetString("SposobTvorbySocFondu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SposobVyplaty() As String
            Get
                Return ResourceManager.GetString("SposobVyplaty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SposobVypoctuZamestnanec() As String
            Get
                Return ResourceManager.GetString("SposobVypoctuZamestnanec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SposobVypoctuZamestnavatel() As String
            Get
                Return ResourceManager.GetString("SposobVypoctuZamestnavatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SposobZadania() As String
            Get
                Return ResourceManager.GetString("SposobZadania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpPredcisloUctu() As String
            Get
                Return ResourceManager.GetString("SpPredcisloUctu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Spracovane() As String
            Get
                Return ResourceManager.GetString("Spracovane", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpracovanieHod() As String
            Get
                Return ResourceManager.GetString("SpracovanieHod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Sprava() As String
            Get
                Return ResourceManager.GetString("Sprava", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpravaNeplaticovi() As String
            Get
                Return ResourceManager.GetString("SpravaNeplaticovi", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpravaPrePrijimatela() As String
            Get
                Return ResourceManager.GetString("SpravaPrePrijimatela", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpravaZoSC() As String
            Get
                Return ResourceManager.GetString("SpravaZoSC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpravcaCirkZboru() As String
            Get
                Return ResourceManager.GetString("SpravcaCirkZboru", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Spravy() As String
            Get
                Return ResourceManager.GetString("Spravy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SprevadzanieClenaRodiny() As String
            Get
                Return ResourceManager.GetString("SprevadzanieClenaRodiny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SprevadzanieClenaRodinyDni() As String
            Get
                Return ResourceManager.GetString("SprevadzanieClenaRodinyDni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SprevadzanieClenaRodinyHodiny() As String
            Get
                Return ResourceManager.GetString("SprevadzanieClenaRodinyHodiny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpSpecifickySymbol() As String
            Get
                Return ResourceManager.GetString("SpSpecifickySymbol", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpVariabilnySymbol() As String
            Get
                Return ResourceManager.GetString("SpVariabilnySymbol", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SPZamestnanec() As String
            Get
                Return ResourceManager.GetString("SPZamestnanec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SPZamestnavatel() As String
            Get
                Return ResourceManager.GetString("SPZamestnavatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpzNazov() As String
            Get
                Return ResourceManager.GetString("SpzNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SS() As String
            Get
                Return ResourceManager.GetString("SS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StareCisloDL() As String
            Get
                Return ResourceManager.GetString("StareCisloDL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StareCisloFa() As String
            Get
                Return ResourceManager.GetString("StareCisloFa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Starobne() As String
            Get
                Return ResourceManager.GetString("Starobne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StarobneDochSpor() As String
            Get
                Return ResourceManager.GetString("StarobneDochSpor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StartDatum() As String
            Get
                Return ResourceManager.GetString("StartDatum", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StaryTyp() As String
            Get
                Return ResourceManager.GetString("StaryTyp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Stat() As String
            Get
                Return ResourceManager.GetString("Stat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StatEn() As String
            Get
                Return ResourceManager.GetString("StatEn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StatisISCO08() As String
            Get
                Return ResourceManager.GetString("StatisISCO08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StatisKodOdbVzdelania() As String
            Get
                Return ResourceManager.GetString("StatisKodOdbVzdelania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StatisKodSkoly() As String
            Get
                Return ResourceManager.GetString("StatisKodSkoly", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StatisNajvyssieVzdelanie() As String
            Get
                Return ResourceManager.GetString("StatisNajvyssieVzdelanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StatisNazovPracPozicie() As String
            Get
                Return ResourceManager.GetString("StatisNazovPracPozicie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StatisObecPracoviska() As String
            Get
                Return ResourceManager.GetString("StatisObecPracoviska", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StatisRokUkonceniaVzdelania() As String
            Get
                Return ResourceManager.GetString("StatisRokUkonceniaVzdelania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StatKod() As String
            Get
                Return ResourceManager.GetString("StatKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StatneObcianstvo() As String
            Get
                Return ResourceManager.GetString("StatneObcianstvo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StatnyOrgan() As String
            Get
                Return ResourceManager.GetString("StatnyOrgan", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StatObcianstvo() As String
            Get
                Return ResourceManager.GetString("StatObcianstvo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Stav() As String
            Get
                Return ResourceManager.GetString("Stav", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Stav00() As String
            Get
                Return ResourceManager.GetString("Stav00", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Stav01() As String
            Get
                Return ResourceManager.GetString("Stav01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Stav02() As String
            Get
                Return ResourceManager.GetString("Stav02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Stav03() As String
            Get
                Return ResourceManager.GetString("Stav03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Stav04() As String
            Get
                Return ResourceManager.GetString("Stav04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Stav05() As String
            Get
                Return ResourceManager.GetString("Stav05", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
