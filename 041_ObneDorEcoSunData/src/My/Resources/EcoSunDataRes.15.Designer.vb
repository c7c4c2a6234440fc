Namespace My.Resources

    Friend Module EcoSunDataRes

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property tDistribucnyZoznamPopis() As String
            Get
                Return ResourceManager.GetString("tDistribucnyZoznamPopis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TechnickaDokumentacia() As String
            Get
                Return ResourceManager.GetString("TechnickaDokumentacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Technik() As String
            Get
                Return ResourceManager.GetString("Technik", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TelCisloPovinneNaOrg() As String
            Get
                Return ResourceManager.GetString("TelCisloPovinneNaOrg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TelefCislo() As String
            Get
                Return ResourceManager.GetString("TelefCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TelefCislo2() As String
            Get
                Return ResourceManager.GetString("TelefCislo2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Telefon() As String
            Get
                Return ResourceManager.GetString("Telefon", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Telefony() As String
            Get
                Return ResourceManager.GetString("Telefony", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TeplNaplVody() As String
            Get
                Return ResourceManager.GetString("TeplNaplVody", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Termin() As String
            Get
                Return ResourceManager.GetString("Termin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TerminalCislo() As String
            Get
                Return ResourceManager.GetString("TerminalCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TerminDen() As String
            Get
                Return ResourceManager.GetString("TerminDen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TerminDo() As String
            Get
                Return ResourceManager.GetString("TerminDo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TerminDorucenia() As String
            Get
                Return ResourceManager.GetString("TerminDorucenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TerminMesiac() As String
            Get
                Return ResourceManager.GetString("TerminMesiac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TerminNajblizsejPlanovanejPrehliadky() As String
            Get
                Return ResourceManager.GetString("TerminNajblizsejPlanovanejPrehliadky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TerminNajblizsejPlanovanejUtzPrehliadky() As String
            Get
                Return ResourceManager.GetString("TerminNajblizsejPlanovanejUtzPrehliadky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TerminOdstranenia() As String
            Get
                Return ResourceManager.GetString("TerminOdstranenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TerminRok() As String
            Get
                Return ResourceManager.GetString("TerminRok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TerminSplneniaSlovom() As String
            Get
                Return ResourceManager.GetString("TerminSplneniaSlovom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Testovanie() As String
            Get
                Return ResourceManager.GetString("Testovanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TestovanieZaver() As String
            Get
                Return ResourceManager.GetString("TestovanieZaver", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TestovatUdaj1() As String
            Get
                Return ResourceManager.GetString("TestovatUdaj1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TestovatUdaj2() As String
            Get
                Return ResourceManager.GetString("TestovatUdaj2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Text() As String
            Get
                Return ResourceManager.GetString("Text", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Text1() As String
            Get
                Return ResourceManager.GetString("Text1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Text2() As String
            Get
                Return ResourceManager.GetString("Text2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TextLic() As String
            Get
                Return ResourceManager.GetString("TextLic", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TextLicDP() As String
            Get
                Return ResourceManager.GetString("TextLicDP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TextNaVypise() As String
            Get
                Return ResourceManager.GetString("TextNaVypise", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TextNedostatku() As String
            Get
                Return ResourceManager.GetString("TextNedostatku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TextOdpovede() As String
            Get
                Return ResourceManager.GetString("TextOdpovede", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TextPolozky() As String
            Get
                Return ResourceManager.GetString("TextPolozky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TextPolozkyText() As String
            Get
                Return ResourceManager.GetString("TextPolozkyText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TextSpodny() As String
            Get
                Return ResourceManager.GetString("TextSpodny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TextSpodnyText() As String
            Get
                Return ResourceManager.GetString("TextSpodnyText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TextVrchny() As String
            Get
                Return ResourceManager.GetString("TextVrchny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TextVrchnyText() As String
            Get
                Return ResourceManager.GetString("TextVrchnyText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tHotovePravoHodnota() As String
            Get
                Return ResourceManager.GetString("tHotovePravoHodnota", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tHSCislo() As String
            Get
                Return ResourceManager.GetString("tHSCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TimeTrackHlavicka() As String
            Get
                Return ResourceManager.GetString("TimeTrackHlavicka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Titul() As String
            Get
                Return ResourceManager.GetString("Titul", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TitulKod() As String
            Get
                Return ResourceManager.GetString("TitulKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TitulPopis() As String
            Get
                Return ResourceManager.GetString("TitulPopis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TitulPred() As String
            Get
                Return ResourceManager.GetString("TitulPred", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TitulZa() As String
            Get
                Return ResourceManager.GetString("TitulZa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TitulZaKod() As String
            Get
                Return ResourceManager.GetString("TitulZaKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TitulZaPopis() As String
            Get
                Return ResourceManager.GetString("TitulZaPopis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tKategoriaKomoditaNazov() As String
            Get
                Return ResourceManager.GetString("tKategoriaKomoditaNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tKomunikacneCislo() As String
            Get
                Return ResourceManager.GetString("tKomunikacneCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tKonanieCislo() As String
            Get
                Return ResourceManager.GetString("tKonanieCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TlacCislaOP() As String
            Get
                Return ResourceManager.GetString("TlacCislaOP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TlacEfox() As String
            Get
                Return ResourceManager.GetString("TlacEfox", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TlaceneOK() As String
            Get
                Return ResourceManager.GetString("TlaceneOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TlacimTo() As String
            Get
                Return ResourceManager.GetString("TlacimTo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TlacitCmat() As String
            Get
                Return ResourceManager.GetString("TlacitCmat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TlacNaPasku() As String
            Get
                Return ResourceManager.GetString("TlacNaPasku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TlacRodnehoCisla() As String
            Get
                Return ResourceManager.GetString("TlacRodnehoCisla", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TlacStupen1() As String
            Get
                Return ResourceManager.GetString("TlacStupen1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TlacStupen2() As String
            Get
                Return ResourceManager.GetString("TlacStupen2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TlacStupen3() As String
            Get
                Return ResourceManager.GetString("TlacStupen3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TlaDirectory() As String
            Get
                Return ResourceManager.GetString("TlaDirectory", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TlakPlynuNadoby() As String
            Get
                Return ResourceManager.GetString("TlakPlynuNadoby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tMenaNazov() As String
            Get
                Return ResourceManager.GetString("tMenaNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tolerancia() As String
            Get
                Return ResourceManager.GetString("Tolerancia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TovarovoOdberatelNaPolozku() As String
            Get
                Return ResourceManager.GetString("TovarovoOdberatelNaPolozku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Tpoh() As String
            Get
                Return ResourceManager.GetString("Tpoh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tPripadDokoncene() As String
            Get
                Return ResourceManager.GetString("tPripadDokoncene", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trasa() As String
            Get
                Return ResourceManager.GetString("Trasa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TrebaNaSchvalenie() As String
            Get
                Return ResourceManager.GetString("TrebaNaSchvalenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TrebaPoslat() As String
            Get
                Return ResourceManager.GetString("TrebaPoslat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TrebaPrehliadku() As String
            Get
                Return ResourceManager.GetString("TrebaPrehliadku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TretiParameter() As String
            Get
                Return ResourceManager.GetString("TretiParameter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TrhVyrobkov() As String
            Get
                Return ResourceManager.GetString("TrhVyrobkov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TrhVyrobkovKod() As String
            Get
                Return ResourceManager.GetString("TrhVyrobkovKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TrhVyrobkovPlnyNazov() As String
            Get
                Return ResourceManager.GetString("TrhVyrobkovPlnyNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trieda() As String
            Get
                Return ResourceManager.GetString("Trieda", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TriedaOchrany() As String
            Get
                Return ResourceManager.GetString("TriedaOchrany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Triedenie() As String
            Get
                Return ResourceManager.GetString("Triedenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trvanie() As String
            Get
                Return ResourceManager.GetString("Trvanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TrvanieDT() As String
            Get
                Return ResourceManager.GetString("TrvanieDT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TrvanieHM() As String
            Get
                Return ResourceManager.GetString("TrvanieHM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TrvanieVykladkyVMin() As String
            Get
                Return ResourceManager.GetString("TrvanieVykladkyVMin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trzba() As String
            Get
                Return ResourceManager.GetString("Trzba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trzba01() As String
            Get
                Return ResourceManager.GetString("Trzba01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trzba02() As String
            Get
                Return ResourceManager.GetString("Trzba02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trzba03() As String
            Get
                Return ResourceManager.GetString("Trzba03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trzba04() As String
            Get
                Return ResourceManager.GetString("Trzba04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trzba05() As String
            Get
                Return ResourceManager.GetString("Trzba05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trzba06() As String
            Get
                Return ResourceManager.GetString("Trzba06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trzba07() As String
            Get
                Return ResourceManager.GetString("Trzba07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trzba08() As String
            Get
                Return ResourceManager.GetString("Trzba08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trzba09() As String
            Get
                Return ResourceManager.GetString("Trzba09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trzba10() As String
            Get
                Return ResourceManager.GetString("Trzba10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trzba11() As String
            Get
                Return ResourceManager.GetString("Trzba11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trzba12() As String
            Get
                Return ResourceManager.GetString("Trzba12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TrzbaCelkom() As String
            Get
                Return ResourceManager.GetString("TrzbaCelkom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TrzbyMinulorocne() As String
            Get
                Return ResourceManager.GetString("TrzbyMinulorocne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TrzbyPredminulorocne() As String
            Get
                Return ResourceManager.GetString("TrzbyPredminulorocne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TrzbyRocne() As String
            Get
                Return ResourceManager.GetString("TrzbyRocne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tSocialnaPoistovna() As String
            Get
                Return ResourceManager.GetString("tSocialnaPoistovna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tSpravaPrecitane() As String
            Get
                Return ResourceManager.GetString("tSpravaPrecitane", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tTypCislaTyp() As String
            Get
                Return ResourceManager.GetString("tTypCislaTyp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tTypCislaTypID() As String
            Get
                Return ResourceManager.GetString("tTypCislaTypID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TucnePismo() As String
            Get
                Return ResourceManager.GetString("TucnePismo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tUlohaSprava() As String
            Get
                Return ResourceManager.GetString("tUlohaSprava", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tUlohaStav() As String
            Get
                Return ResourceManager.GetString("tUlohaStav", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tUlohaUloha() As String
            Get
                Return ResourceManager.GetString("tUlohaUloha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tVydavKlientPravoHodnota() As String
            Get
                Return ResourceManager.GetString("tVydavKlientPravoHodnota", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Typ() As String
            Get
                Return ResourceManager.GetString("Typ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Typ_sviatku() As String
            Get
                Return ResourceManager.GetString("Typ_sviatku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypAdresy() As String
            Get
                Return ResourceManager.GetString("TypAdresy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypCeny() As String
            Get
                Return ResourceManager.GetString("TypCeny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypCirkZboru() As String
            Get
                Return ResourceManager.GetString("TypCirkZboru", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypCisla() As String
            Get
                Return ResourceManager.GetString("TypCisla", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypCisZariadenia() As String
            Get
                Return ResourceManager.GetString("TypCisZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypDb() As String
            Get
                Return ResourceManager.GetString("TypDb", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypDistrToz() As String
            Get
                Return ResourceManager.GetString("TypDistrToz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypDochadzky() As String
            Get
                Return ResourceManager.GetString("TypDochadzky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypDokladu() As String
            Get
                Return ResourceManager.GetString("TypDokladu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypDokladuOD() As String
            Get
                Return ResourceManager.GetString("TypDokladuOD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypDokladuOV() As String
            Get
                Return ResourceManager.GetString("TypDokladuOV", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypDokladuPE() As String
            Get
                Return ResourceManager.GetString("TypDokladuPE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypDokladuVE() As String
            Get
                Return ResourceManager.GetString("TypDokladuVE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypDorucovatel() As String
            Get
                Return ResourceManager.GetString("TypDorucovatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypDph() As String
            Get
                Return ResourceManager.GetString("TypDph", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypDph1() As String
            Get
                Return ResourceManager.GetString("TypDph1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypDZ() As String
            Get
                Return ResourceManager.GetString("TypDZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property [Type]() As String
            Get
                Return ResourceManager.GetString("Type", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypEmailingu() As String
            Get
                Return ResourceManager.GetString("TypEmailingu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypHlasenia() As String
            Get
                Return ResourceManager.GetString("TypHlasenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypHlavicky() As String
            Get
                Return ResourceManager.GetString("TypHlavicky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypHovoru() As String
            Get
                Return ResourceManager.GetString("TypHovoru", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypID() As String
            Get
                Return ResourceManager.GetString("TypID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypIntervalu() As String
            Get
                Return ResourceManager.GetString("TypIntervalu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypIstenia() As String
            Get
                Return ResourceManager.GetString("TypIstenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypKarty() As String
            Get
                Return ResourceManager.GetString("TypKarty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypKazualie() As String
            Get
                Return ResourceManager.GetString("TypKazualie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypMedia() As String
            Get
                Return ResourceManager.GetString("TypMedia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypObdobia() As String
            Get
                Return ResourceManager.GetString("TypObdobia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypOdchylky() As String
            Get
                Return ResourceManager.GetString("TypOdchylky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property typOdmeny() As String
            Get
                Return ResourceManager.GetString("typOdmeny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypOdpovede() As String
            Get
                Return ResourceManager.GetString("TypOdpovede", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypOrganizacie() As String
            Get
                Return ResourceManager.GetString("TypOrganizacie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypOrganizacie_PR() As String
            Get
                Return ResourceManager.GetString("TypOrganizacie_PR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypOrganizacie1() As String
            Get
                Return ResourceManager.GetString("TypOrganizacie1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypOrganizacie2() As String
            Get
                Return ResourceManager.GetString("TypOrganizacie2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypOrganizacie3() As String
            Get
                Return ResourceManager.GetString("TypOrganizacie3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypOsoby() As String
            Get
                Return ResourceManager.GetString("TypOsoby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypovaSkuska() As String
            Get
                Return ResourceManager.GetString("TypovaSkuska", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypoveOznacenie() As String
            Get
                Return ResourceManager.GetString("TypoveOznacenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypoveOznaceniePolozky() As String
            Get
                Return ResourceManager.GetString("TypoveOznaceniePolozky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypoveOznacenieZariadenia() As String
            Get
                Return ResourceManager.GetString("TypoveOznacenieZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypPartnera() As String
            Get
                Return ResourceManager.GetString("TypPartnera", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypPisma() As String
            Get
                Return ResourceManager.GetString("TypPisma", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypPlatby() As String
            Get
                Return ResourceManager.GetString("TypPlatby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypPN() As String
            Get
                Return ResourceManager.GetString("TypPN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypPohybu() As String
            Get
                Return ResourceManager.GetString("TypPohybu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypPolozky() As String
            Get
                Return ResourceManager.GetString("TypPolozky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypPopis() As String
            Get
                Return ResourceManager.GetString("TypPopis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypPoruchy() As String
            Get
                Return ResourceManager.GetString("TypPoruchy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypPosty() As String
            Get
                Return ResourceManager.GetString("TypPosty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypPracovnehoPomeru() As String
            Get
                Return ResourceManager.GetString("TypPracovnehoPomeru", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypPrehliadky() As String
            Get
                Return ResourceManager.GetString("TypPrehliadky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypReviznejSpravy() As String
            Get
                Return ResourceManager.GetString("TypReviznejSpravy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypRiadku() As String
            Get
                Return ResourceManager.GetString("TypRiadku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypRLFO() As String
            Get
                Return ResourceManager.GetString("TypRLFO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypSablony() As String
            Get
                Return ResourceManager.GetString("TypSablony", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypSamozdanenia() As String
            Get
                Return ResourceManager.GetString("TypSamozdanenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypSchodzky() As String
            Get
                Return ResourceManager.GetString("TypSchodzky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypSchvalovania() As String
            Get
                Return ResourceManager.GetString("TypSchvalovania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypSCKod() As String
            Get
                Return ResourceManager.GetString("TypSCKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypSCPopis() As String
            Get
                Return ResourceManager.GetString("TypSCPopis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypSkolenia() As String
            Get
                Return ResourceManager.GetString("TypSkolenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypSO() As String
            Get
                Return ResourceManager.GetString("TypSO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property typSuboru() As String
            Get
                Return ResourceManager.GetString("typSuboru", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property typSuboruHB() As String
            Get
                Return ResourceManager.GetString("typSuboruHB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypSudPopl() As String
            Get
                Return ResourceManager.GetString("TypSudPopl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypSviatku() As String
            Get
                Return ResourceManager.GetString("TypSviatku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypTerminuOdstranenia() As String
            Get
                Return ResourceManager.GetString("TypTerminuOdstranenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypUdrzby() As String
            Get
                Return ResourceManager.GetString("TypUdrzby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypUhrady() As String
            Get
                Return ResourceManager.GetString("TypUhrady", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypViazaciehoProstriedku() As String
            Get
                Return ResourceManager.GetString("TypViazaciehoProstriedku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypVozika() As String
            Get
                Return ResourceManager.GetString("TypVozika", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypVycisleniaSpisu() As String
            Get
                Return ResourceManager.GetString("TypVycisleniaSpisu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypVykazu() As String
            Get
                Return ResourceManager.GetString("TypVykazu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypVypocetDoprava() As String
            Get
                Return ResourceManager.GetString("TypVypocetDoprava", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypVypocetOptimalizacia() As String
            Get
                Return ResourceManager.GetString("TypVypocetOptimalizacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypWebKontakt() As String
            Get
                Return ResourceManager.GetString("TypWebKontakt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypZamestnanca() As String
            Get
                Return ResourceManager.GetString("TypZamestnanca", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypZamestnancaSP() As String
            Get
                Return ResourceManager.GetString("TypZamestnancaSP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypZamestnancaSPcislo() As String
            Get
                Return ResourceManager.GetString("TypZamestnancaSPcislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypZariadenia() As String
            Get
                Return ResourceManager.GetString("TypZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property typZariadeniaCiselnik() As String
            Get
                Return ResourceManager.GetString("typZariadeniaCiselnik", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypZbenejPolozky() As String
            Get
                Return ResourceManager.GetString("TypZbenejPolozky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypZbernehoDokladu() As String
            Get
                Return ResourceManager.GetString("TypZbernehoDokladu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypZmeny() As String
            Get
                Return ResourceManager.GetString("TypZmeny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypZmluvy() As String
            Get
                Return ResourceManager.GetString("TypZmluvy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypZmluvyKod() As String
            Get
                Return ResourceManager.GetString("TypZmluvyKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypZrazky() As String
            Get
                Return ResourceManager.GetString("TypZrazky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TyzdenPracUvazok() As String
            Get
                Return ResourceManager.GetString("TyzdenPracUvazok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tZalohyPravoHodnota() As String
            Get
                Return ResourceManager.GetString("tZalohyPravoHodnota", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tZariadeniePopis() As String
            Get
                Return ResourceManager.GetString("tZariadeniePopis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property U() As String
            Get
                Return ResourceManager.GetString("U", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ucastnici() As String
            Get
                Return ResourceManager.GetString("Ucastnici", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcastniciUzivatel() As String
            Get
                Return ResourceManager.GetString("UcastniciUzivatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcastniciZoznam() As String
            Get
                Return ResourceManager.GetString("UcastniciZoznam", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ucel() As String
            Get
                Return ResourceManager.GetString("Ucel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcelSCNazov() As String
            Get
                Return ResourceManager.GetString("UcelSCNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ucet() As String
            Get
                Return ResourceManager.GetString("Ucet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetAnalytika() As String
            Get
                Return ResourceManager.GetString("UcetAnalytika", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetDAL() As String
            Get
                Return ResourceManager.GetString("UcetDAL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetDPH() As String
            Get
                Return ResourceManager.GetString("UcetDPH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetDphZakladna() As String
            Get
                Return ResourceManager.GetString("UcetDphZakladna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetDphZnizena() As String
            Get
                Return ResourceManager.GetString("UcetDphZnizena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetFaHlav() As String
            Get
                Return ResourceManager.GetString("UcetFaHlav", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetFaHlavPk() As String
            Get
                Return ResourceManager.GetString("UcetFaHlavPk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetFaPol() As String
            Get
                Return ResourceManager.GetString("UcetFaPol", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetFaPolPk() As String
            Get
                Return ResourceManager.GetString("UcetFaPolPk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetKomisObstaranie() As String
            Get
                Return ResourceManager.GetString("UcetKomisObstaranie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetKomisPrijem() As String
            Get
                Return ResourceManager.GetString("UcetKomisPrijem", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetMD() As String
            Get
                Return ResourceManager.GetString("UcetMD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetNaDoklady() As String
            Get
                Return ResourceManager.GetString("UcetNaDoklady", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetSkladDal() As String
            Get
                Return ResourceManager.GetString("UcetSkladDal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetSkladDalPk() As String
            Get
                Return ResourceManager.GetString("UcetSkladDalPk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetSkladDl() As String
            Get
                Return ResourceManager.GetString("UcetSkladDl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetSkladDlPk() As String
            Get
                Return ResourceManager.GetString("UcetSkladDlPk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetSkladMd() As String
            Get
                Return ResourceManager.GetString("UcetSkladMd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetSkladMdPk() As String
            Get
                Return ResourceManager.GetString("UcetSkladMdPk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetSocFondu() As String
            Get
                Return ResourceManager.GetString("UcetSocFondu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetZavislaCinnost() As String
            Get
                Return ResourceManager.GetString("UcetZavislaCinnost", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetZdroj() As String
            Get
                Return ResourceManager.GetString("UcetZdroj", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UcetZrazky() As String
            Get
                Return ResourceManager.GetString("UcetZrazky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UctDoklad() As String
            Get
                Return ResourceManager.GetString("UctDoklad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Uctovat() As String
            Get
                Return ResourceManager.GetString("Uctovat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Uctovna() As String
            Get
                Return ResourceManager.GetString("Uctovna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UctovnyRok() As String
            Get
                Return ResourceManager.GetString("UctovnyRok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Udaj1Do() As String
            Get
                Return ResourceManager.GetString("Udaj1Do", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Udaj1Od() As String
            Get
                Return ResourceManager.GetString("Udaj1Od", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Udaj2Do() As String
            Get
                Return ResourceManager.GetString("Udaj2Do", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Udaj2Od() As String
            Get
                Return ResourceManager.GetString("Udaj2Od", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
