Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    Partial Friend Module EcoSunDataRes

        Friend ReadOnly Property Kapitola() As String
            Get
                Return ResourceManager.GetString("Kapitola", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KapitolaCislo() As String
            Get
                Return ResourceManager.GetString("KapitolaCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KapitolaNazov() As String
            Get
                Return ResourceManager.GetString("KapitolaNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Karta() As String
            Get
                Return ResourceManager.GetString("Karta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KartaSkupina() As String
            Get
                Return ResourceManager.GetString("KartaSkupina", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KartyZaDodavatela() As String
            Get
                Return ResourceManager.GetString("KartyZaDodavatela", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Katalog() As String
            Get
                Return ResourceManager.GetString("Katalog", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KatalogCisloNazov() As String
            Get
                Return ResourceManager.GetString("KatalogCisloNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KatalogKarta() As String
            Get
                Return ResourceManager.GetString("KatalogKarta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KatalogPoznamka() As String
            Get
                Return ResourceManager.GetString("KatalogPoznamka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kategoria() As String
            Get
                Return ResourceManager.GetString("Kategoria", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kategória() As String
            Get
                Return ResourceManager.GetString("Kategória", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kategoria1() As String
            Get
                Return ResourceManager.GetString("Kategoria1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kategoria2() As String
            Get
                Return ResourceManager.GetString("Kategoria2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kategoria3() As String
            Get
                Return ResourceManager.GetString("Kategoria3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kategoria4() As String
            Get
                Return ResourceManager.GetString("Kategoria4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kategoria5() As String
            Get
                Return ResourceManager.GetString("Kategoria5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kategoria6() As String
            Get
                Return ResourceManager.GetString("Kategoria6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KategoriaPosty() As String
            Get
                Return ResourceManager.GetString("KategoriaPosty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KategoriaUlohy() As String
            Get
                Return ResourceManager.GetString("KategoriaUlohy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KategReviznejSpravy() As String
            Get
                Return ResourceManager.GetString("KategReviznejSpravy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kazualia() As String
            Get
                Return ResourceManager.GetString("Kazualia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property kDatumu() As String
            Get
                Return ResourceManager.GetString("kDatumu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Klient() As String
            Get
                Return ResourceManager.GetString("Klient", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kluc() As String
            Get
                Return ResourceManager.GetString("Kluc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KlucoveSlovo() As String
            Get
                Return ResourceManager.GetString("KlucoveSlovo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KlzaveVolno() As String
            Get
                Return ResourceManager.GetString("KlzaveVolno", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kmen() As String
            Get
                Return ResourceManager.GetString("Kmen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KmenParametre() As String
            Get
                Return ResourceManager.GetString("KmenParametre", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Knaz() As String
            Get
                Return ResourceManager.GetString("Knaz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KnazKonfirmacie() As String
            Get
                Return ResourceManager.GetString("KnazKonfirmacie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KnazKrstu() As String
            Get
                Return ResourceManager.GetString("KnazKrstu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KnazPriUrne() As String
            Get
                Return ResourceManager.GetString("KnazPriUrne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KocovkaSub() As String
            Get
                Return ResourceManager.GetString("KocovkaSub", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kod() As String
            Get
                Return ResourceManager.GetString("Kod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kod_Konca() As String
            Get
                Return ResourceManager.GetString("Kod_Konca", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kod_Zacia() As String
            Get
                Return ResourceManager.GetString("Kod_Zacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KodBanky() As String
            Get
                Return ResourceManager.GetString("KodBanky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KodKarty() As String
            Get
                Return ResourceManager.GetString("KodKarty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KodKontroly() As String
            Get
                Return ResourceManager.GetString("KodKontroly", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KodMeny() As String
            Get
                Return ResourceManager.GetString("KodMeny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KodNazov() As String
            Get
                Return ResourceManager.GetString("KodNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KodNedostatku() As String
            Get
                Return ResourceManager.GetString("KodNedostatku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KodObjektu() As String
            Get
                Return ResourceManager.GetString("KodObjektu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KodPobocky() As String
            Get
                Return ResourceManager.GetString("KodPobocky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KodPopisK() As String
            Get
                Return ResourceManager.GetString("KodPopisK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KodPopisR() As String
            Get
                Return ResourceManager.GetString("KodPopisR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KodPopisS() As String
            Get
                Return ResourceManager.GetString("KodPopisS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KodPrerusenia() As String
            Get
                Return ResourceManager.GetString("KodPrerusenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KodPreruseniaKon() As String
            Get
                Return ResourceManager.GetString("KodPreruseniaKon", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KodTypPohybuPF() As String
            Get
                Return ResourceManager.GetString("KodTypPohybuPF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KodVfp() As String
            Get
                Return ResourceManager.GetString("KodVfp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KodZlavy() As String
            Get
                Return ResourceManager.GetString("KodZlavy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Koeficient() As String
            Get
                Return ResourceManager.GetString("Koeficient", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KoeficientKoncorocny() As String
            Get
                Return ResourceManager.GetString("KoeficientKoncorocny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KoeficientPriebezny() As String
            Get
                Return ResourceManager.GetString("KoeficientPriebezny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KolektivnaZmluva() As String
            Get
                Return ResourceManager.GetString("KolektivnaZmluva", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Komentar() As String
            Get
                Return ResourceManager.GetString("Komentar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Komodita() As String
            Get
                Return ResourceManager.GetString("Komodita", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Komponent() As String
            Get
                Return ResourceManager.GetString("Komponent", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Komu() As String
            Get
                Return ResourceManager.GetString("Komu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KomunikacnyZoznam() As String
            Get
                Return ResourceManager.GetString("KomunikacnyZoznam", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KomunikacnyZoznamAll() As String
            Get
                Return ResourceManager.GetString("KomunikacnyZoznamAll", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KonajuciPravnik() As String
            Get
                Return ResourceManager.GetString("KonajuciPravnik", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Konania() As String
            Get
                Return ResourceManager.GetString("Konania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Konanie() As String
            Get
                Return ResourceManager.GetString("Konanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KonanieKS() As String
            Get
                Return ResourceManager.GetString("KonanieKS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KonanieNS() As String
            Get
                Return ResourceManager.GetString("KonanieNS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KonanieOS() As String
            Get
                Return ResourceManager.GetString("KonanieOS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KonanieTlac() As String
            Get
                Return ResourceManager.GetString("KonanieTlac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KonCisSub() As String
            Get
                Return ResourceManager.GetString("KonCisSub", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Konfirmacia() As String
            Get
                Return ResourceManager.GetString("Konfirmacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KonfirmVers() As String
            Get
                Return ResourceManager.GetString("KonfirmVers", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Koniec() As String
            Get
                Return ResourceManager.GetString("Koniec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Konstanta() As String
            Get
                Return ResourceManager.GetString("Konstanta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KonstantnyDPH() As String
            Get
                Return ResourceManager.GetString("KonstantnyDPH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KonstantnySymbol() As String
            Get
                Return ResourceManager.GetString("KonstantnySymbol", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KonstantnySymbolSF() As String
            Get
                Return ResourceManager.GetString("KonstantnySymbolSF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KonstantnyZavisla() As String
            Get
                Return ResourceManager.GetString("KonstantnyZavisla", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KontaciaDoklad() As String
            Get
                Return ResourceManager.GetString("KontaciaDoklad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KontAdresa() As String
            Get
                Return ResourceManager.GetString("KontAdresa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kontakt() As String
            Get
                Return ResourceManager.GetString("Kontakt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KontaktnaOsoba2() As String
            Get
                Return ResourceManager.GetString("KontaktnaOsoba2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KontaktOsoba() As String
            Get
                Return ResourceManager.GetString("KontaktOsoba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KontaktOsobaPovinnaNaOrg() As String
            Get
                Return ResourceManager.GetString("KontaktOsobaPovinnaNaOrg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kontakty() As String
            Get
                Return ResourceManager.GetString("Kontakty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kontrahovane() As String
            Get
                Return ResourceManager.GetString("Kontrahovane", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KontrolnyVykazDefinicia() As String
            Get
                Return ResourceManager.GetString("KontrolnyVykazDefinicia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KontrolnyVykazDefiniciaRiadok() As String
            Get
                Return ResourceManager.GetString("KontrolnyVykazDefiniciaRiadok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KontrolnyVykazDetail() As String
            Get
                Return ResourceManager.GetString("KontrolnyVykazDetail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Koop() As String
            Get
                Return ResourceManager.GetString("Koop", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Koordinator() As String
            Get
                Return ResourceManager.GetString("Koordinator", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KopiaEmail() As String
            Get
                Return ResourceManager.GetString("KopiaEmail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KopirovatNaPrehliadky() As String
            Get
                Return ResourceManager.GetString("KopirovatNaPrehliadky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KopirovatRevSpravu() As String
            Get
                Return ResourceManager.GetString("KopirovatRevSpravu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Korekcia() As String
            Get
                Return ResourceManager.GetString("Korekcia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KorekciaPriCM() As String
            Get
                Return ResourceManager.GetString("KorekciaPriCM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KorekciaPriCmPolozka() As String
            Get
                Return ResourceManager.GetString("KorekciaPriCmPolozka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kraj() As String
            Get
                Return ResourceManager.GetString("Kraj", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Krajina() As String
            Get
                Return ResourceManager.GetString("Krajina", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KrajKod() As String
            Get
                Return ResourceManager.GetString("KrajKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KrajPlatiDO() As String
            Get
                Return ResourceManager.GetString("KrajPlatiDO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KrajPlatiOD() As String
            Get
                Return ResourceManager.GetString("KrajPlatiOD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KrajPoznamka() As String
            Get
                Return ResourceManager.GetString("KrajPoznamka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kratena() As String
            Get
                Return ResourceManager.GetString("Kratena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KratenieNarokuVolna() As String
            Get
                Return ResourceManager.GetString("KratenieNarokuVolna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kredit() As String
            Get
                Return ResourceManager.GetString("Kredit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KreditCM() As String
            Get
                Return ResourceManager.GetString("KreditCM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KritickaChyba() As String
            Get
                Return ResourceManager.GetString("KritickaChyba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Krst() As String
            Get
                Return ResourceManager.GetString("Krst", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KrstnyRodic1() As String
            Get
                Return ResourceManager.GetString("KrstnyRodic1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KrstnyRodic1Info() As String
            Get
                Return ResourceManager.GetString("KrstnyRodic1Info", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KrstnyRodic2() As String
            Get
                Return ResourceManager.GetString("KrstnyRodic2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KrstnyRodic2Info() As String
            Get
                Return ResourceManager.GetString("KrstnyRodic2Info", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KrstnyRodic3() As String
            Get
                Return ResourceManager.GetString("KrstnyRodic3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KrstnyRodic3Info() As String
            Get
                Return ResourceManager.GetString("KrstnyRodic3Info", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Krytie() As String
            Get
                Return ResourceManager.GetString("Krytie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KS() As String
            Get
                Return ResourceManager.GetString("KS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KumulativneCiastka() As String
            Get
                Return ResourceManager.GetString("KumulativneCiastka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KumulativneHodiny() As String
            Get
                Return ResourceManager.GetString("KumulativneHodiny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KumulovatKusy() As String
            Get
                Return ResourceManager.GetString("KumulovatKusy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kurz() As String
            Get
                Return ResourceManager.GetString("Kurz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KurzDph() As String
            Get
                Return ResourceManager.GetString("KurzDph", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KurzDphObjekt() As String
            Get
                Return ResourceManager.GetString("KurzDphObjekt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KurzObjekt() As String
            Get
                Return ResourceManager.GetString("KurzObjekt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KurzovyRozdiel() As String
            Get
                Return ResourceManager.GetString("KurzovyRozdiel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kusy() As String
            Get
                Return ResourceManager.GetString("Kusy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KusyDobre() As String
            Get
                Return ResourceManager.GetString("KusyDobre", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KusyOpravene() As String
            Get
                Return ResourceManager.GetString("KusyOpravene", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KusyZaHod() As String
            Get
                Return ResourceManager.GetString("KusyZaHod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KusyZle() As String
            Get
                Return ResourceManager.GetString("KusyZle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Kvartal() As String
            Get
                Return ResourceManager.GetString("Kvartal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KvartalnaOdmena() As String
            Get
                Return ResourceManager.GetString("KvartalnaOdmena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KvartalnaOdmenaCela() As String
            Get
                Return ResourceManager.GetString("KvartalnaOdmenaCela", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Label() As String
            Get
                Return ResourceManager.GetString("Label", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LAN() As String
            Get
                Return ResourceManager.GetString("LAN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Latitude() As String
            Get
                Return ResourceManager.GetString("Latitude", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property lDomacaMena() As String
            Get
                Return ResourceManager.GetString("lDomacaMena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property lDomaciStat() As String
            Get
                Return ResourceManager.GetString("lDomaciStat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LehotaSkolenia() As String
            Get
                Return ResourceManager.GetString("LehotaSkolenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LekarHod() As String
            Get
                Return ResourceManager.GetString("LekarHod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LenNajcastejsiePlenenieDph() As String
            Get
                Return ResourceManager.GetString("LenNajcastejsiePlenenieDph", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LenSkuskaPrvehoKs() As String
            Get
                Return ResourceManager.GetString("LenSkuskaPrvehoKs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LimitCena() As String
            Get
                Return ResourceManager.GetString("LimitCena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LimitMnozstvo() As String
            Get
                Return ResourceManager.GetString("LimitMnozstvo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Line() As String
            Get
                Return ResourceManager.GetString("Line", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LineNo() As String
            Get
                Return ResourceManager.GetString("LineNo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Linka() As String
            Get
                Return ResourceManager.GetString("Linka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ListNum() As String
            Get
                Return ResourceManager.GetString("ListNum", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LoginUzivatel() As String
            Get
                Return ResourceManager.GetString("LoginUzivatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LogoFirmy() As String
            Get
                Return ResourceManager.GetString("LogoFirmy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LogString() As String
            Get
                Return ResourceManager.GetString("LogString", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LogStringLicenciaVlastnikICO() As String
            Get
                Return ResourceManager.GetString("LogStringLicenciaVlastnikICO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LogText() As String
            Get
                Return ResourceManager.GetString("LogText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Longitude() As String
            Get
                Return ResourceManager.GetString("Longitude", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDat() As String
            Get
                Return ResourceManager.GetString("MaDat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDat00() As String
            Get
                Return ResourceManager.GetString("MaDat00", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDat01() As String
            Get
                Return ResourceManager.GetString("MaDat01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDat02() As String
            Get
                Return ResourceManager.GetString("MaDat02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDat03() As String
            Get
                Return ResourceManager.GetString("MaDat03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDat04() As String
            Get
                Return ResourceManager.GetString("MaDat04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDat05() As String
            Get
                Return ResourceManager.GetString("MaDat05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDat06() As String
            Get
                Return ResourceManager.GetString("MaDat06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDat07() As String
            Get
                Return ResourceManager.GetString("MaDat07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDat08() As String
            Get
                Return ResourceManager.GetString("MaDat08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDat09() As String
            Get
                Return ResourceManager.GetString("MaDat09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDat10() As String
            Get
                Return ResourceManager.GetString("MaDat10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDat11() As String
            Get
                Return ResourceManager.GetString("MaDat11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDat12() As String
            Get
                Return ResourceManager.GetString("MaDat12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDatAktObd() As String
            Get
                Return ResourceManager.GetString("MaDatAktObd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDatCM() As String
            Get
                Return ResourceManager.GetString("MaDatCM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDatDennik() As String
            Get
                Return ResourceManager.GetString("MaDatDennik", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDatPS() As String
            Get
                Return ResourceManager.GetString("MaDatPS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaDatZdroj() As String
            Get
                Return ResourceManager.GetString("MaDatZdroj", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Mail() As String
            Get
                Return ResourceManager.GetString("Mail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailAdresaPovinnaNaOrg() As String
            Get
                Return ResourceManager.GetString("MailAdresaPovinnaNaOrg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailFaktury() As String
            Get
                Return ResourceManager.GetString("MailFaktury", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Mailing() As String
            Get
                Return ResourceManager.GetString("Mailing", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailingDavkaPauza() As String
            Get
                Return ResourceManager.GetString("MailingDavkaPauza", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailingDavkaPocet() As String
            Get
                Return ResourceManager.GetString("MailingDavkaPocet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailingOffiline() As String
            Get
                Return ResourceManager.GetString("MailingOffiline", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailingSposob() As String
            Get
                Return ResourceManager.GetString("MailingSposob", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Mailingy() As String
            Get
                Return ResourceManager.GetString("Mailingy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailKontakt() As String
            Get
                Return ResourceManager.GetString("MailKontakt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailNeplaticom() As String
            Get
                Return ResourceManager.GetString("MailNeplaticom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Mailom() As String
            Get
                Return ResourceManager.GetString("Mailom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailSablona() As String
            Get
                Return ResourceManager.GetString("MailSablona", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailSablona2() As String
            Get
                Return ResourceManager.GetString("MailSablona2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailUpomienky() As String
            Get
                Return ResourceManager.GetString("MailUpomienky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Maily() As String
            Get
                Return ResourceManager.GetString("Maily", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailySmtpHeslo() As String
            Get
                Return ResourceManager.GetString("MailySmtpHeslo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailySmtpOdosielatelAdresa() As String
            Get
                Return ResourceManager.GetString("MailySmtpOdosielatelAdresa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailySmtpOdosielatelMeno() As String
            Get
                Return ResourceManager.GetString("MailySmtpOdosielatelMeno", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailySmtpPort() As String
            Get
                Return ResourceManager.GetString("MailySmtpPort", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailySmtpServer() As String
            Get
                Return ResourceManager.GetString("MailySmtpServer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailySmtpSynchronne() As String
            Get
                Return ResourceManager.GetString("MailySmtpSynchronne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailySmtpUzivatel() As String
            Get
                Return ResourceManager.GetString("MailySmtpUzivatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailySmtpZapnutSSL() As String
            Get
                Return ResourceManager.GetString("MailySmtpZapnutSSL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailySposob() As String
            Get
                Return ResourceManager.GetString("MailySposob", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MailyZobrazitPredOdoslanim() As String
            Get
                Return ResourceManager.GetString("MailyZobrazitPredOdoslanim", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MalChyby() As String
            Get
                Return ResourceManager.GetString("MalChyby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MamZoznamVtz() As String
            Get
                Return ResourceManager.GetString("MamZoznamVtz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Manzel() As String
            Get
                Return ResourceManager.GetString("Manzel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ManzelInfo() As String
            Get
                Return ResourceManager.GetString("ManzelInfo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaOpravnenie() As String
            Get
                Return ResourceManager.GetString("MaOpravnenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaOsvedcenie() As String
            Get
                Return ResourceManager.GetString("MaOsvedcenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Marza() As String
            Get
                Return ResourceManager.GetString("Marza", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Marza01() As String
            Get
                Return ResourceManager.GetString("Marza01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Marza02() As String
            Get
                Return ResourceManager.GetString("Marza02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Marza03() As String
            Get
                Return ResourceManager.GetString("Marza03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Marza04() As String
            Get
                Return ResourceManager.GetString("Marza04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Marza05() As String
            Get
                Return ResourceManager.GetString("Marza05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Marza06() As String
            Get
                Return ResourceManager.GetString("Marza06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Marza07() As String
            Get
                Return ResourceManager.GetString("Marza07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Marza08() As String
            Get
                Return ResourceManager.GetString("Marza08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Marza09() As String
            Get
                Return ResourceManager.GetString("Marza09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Marza10() As String
            Get
                Return ResourceManager.GetString("Marza10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Marza11() As String
            Get
                Return ResourceManager.GetString("Marza11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Marza12() As String
            Get
                Return ResourceManager.GetString("Marza12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MarzaCelkom() As String
            Get
                Return ResourceManager.GetString("MarzaCelkom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaskaHmotnostEAN() As String
            Get
                Return ResourceManager.GetString("MaskaHmotnostEAN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaskaPredajCeny() As String
            Get
                Return ResourceManager.GetString("MaskaPredajCeny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaskaSuboru() As String
            Get
                Return ResourceManager.GetString("MaskaSuboru", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Material() As String
            Get
                Return ResourceManager.GetString("Material", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaterskaDovolenka() As String
            Get
                Return ResourceManager.GetString("MaterskaDovolenka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Materske() As String
            Get
                Return ResourceManager.GetString("Materske", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Matka() As String
            Get
                Return ResourceManager.GetString("Matka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MatkaInfo() As String
            Get
                Return ResourceManager.GetString("MatkaInfo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MatkaNevesty() As String
            Get
                Return ResourceManager.GetString("MatkaNevesty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MatkaNevestyInfo() As String
            Get
                Return ResourceManager.GetString("MatkaNevestyInfo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MatkaNeznama() As String
            Get
                Return ResourceManager.GetString("MatkaNeznama", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MatkaZenicha() As String
            Get
                Return ResourceManager.GetString("MatkaZenicha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MatkaZenichaInfo() As String
            Get
                Return ResourceManager.GetString("MatkaZenichaInfo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaVyrobneCisla() As String
            Get
                Return ResourceManager.GetString("MaVyrobneCisla", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaxCenaKus() As String
            Get
                Return ResourceManager.GetString("MaxCenaKus", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaxCislo() As String
            Get
                Return ResourceManager.GetString("MaxCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaxHodnota() As String
            Get
                Return ResourceManager.GetString("MaxHodnota", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaximalnyDVZ() As String
            Get
                Return ResourceManager.GetString("MaximalnyDVZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaximalnyVZ() As String
            Get
                Return ResourceManager.GetString("MaximalnyVZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaximalnyVZDividendy() As String
            Get
                Return ResourceManager.GetString("MaximalnyVZDividendy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaxPlatKarta() As String
            Get
                Return ResourceManager.GetString("MaxPlatKarta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaxPocDniPlateneVolno() As String
            Get
                Return ResourceManager.GetString("MaxPocDniPlateneVolno", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaxPocDniSCR() As String
            Get
                Return ResourceManager.GetString("MaxPocDniSCR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaxPocetKusov() As String
            Get
                Return ResourceManager.GetString("MaxPocetKusov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MaxPrevTeplota() As String
            Get
                Return ResourceManager.GetString("MaxPrevTeplota", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
