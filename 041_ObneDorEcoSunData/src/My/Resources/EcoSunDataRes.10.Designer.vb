Option Strict On
Option Explicit On


Namespace My.Resources

    Partial Friend Module EcoSunDataRes

        Friend ReadOnly Property PocGenOK() As String
            Get
                Return ResourceManager.GetString("PocGenOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocGenZle() As String
            Get
                Return ResourceManager.GetString("PocGenZle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocHodin() As String
            Get
                Return ResourceManager.GetString("PocHodin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocHodinH() As String
            Get
                Return ResourceManager.GetString("PocHodinH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocHodinTS() As String
            Get
                Return ResourceManager.GetString("PocHodinTS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PochovanieDo() As String
            Get
                Return ResourceManager.GetString("PochovanieDo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pocitac() As String
            Get
                Return ResourceManager.GetString("Pocitac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocitacID() As String
            Get
                Return ResourceManager.GetString("PocitacID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pocitadlo1() As String
            Get
                Return ResourceManager.GetString("Pocitadlo1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pocitadlo2() As String
            Get
                Return ResourceManager.GetString("Pocitadlo2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pocitadlo3() As String
            Get
                Return ResourceManager.GetString("Pocitadlo3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocitatCasovyUsek() As String
            Get
                Return ResourceManager.GetString("PocitatCasovyUsek", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocitatPriemCenuNesklad() As String
            Get
                Return ResourceManager.GetString("PocitatPriemCenuNesklad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocOsob() As String
            Get
                Return ResourceManager.GetString("PocOsob", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocStav() As String
            Get
                Return ResourceManager.GetString("PocStav", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pocstav01() As String
            Get
                Return ResourceManager.GetString("Pocstav01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pocstav02() As String
            Get
                Return ResourceManager.GetString("Pocstav02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pocstav03() As String
            Get
                Return ResourceManager.GetString("Pocstav03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pocstav04() As String
            Get
                Return ResourceManager.GetString("Pocstav04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pocstav05() As String
            Get
                Return ResourceManager.GetString("Pocstav05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pocstav06() As String
            Get
                Return ResourceManager.GetString("Pocstav06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pocstav07() As String
            Get
                Return ResourceManager.GetString("Pocstav07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pocstav08() As String
            Get
                Return ResourceManager.GetString("Pocstav08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pocstav09() As String
            Get
                Return ResourceManager.GetString("Pocstav09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pocstav10() As String
            Get
                Return ResourceManager.GetString("Pocstav10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pocstav11() As String
            Get
                Return ResourceManager.GetString("Pocstav11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pocstav12() As String
            Get
                Return ResourceManager.GetString("Pocstav12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocstavAktObd() As String
            Get
                Return ResourceManager.GetString("PocstavAktObd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocStavCiastka() As String
            Get
                Return ResourceManager.GetString("PocStavCiastka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocStavCM() As String
            Get
                Return ResourceManager.GetString("PocStavCM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocStavDatum() As String
            Get
                Return ResourceManager.GetString("PocStavDatum", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocStavHodiny() As String
            Get
                Return ResourceManager.GetString("PocStavHodiny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Podiel() As String
            Get
                Return ResourceManager.GetString("Podiel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PodKategoria() As String
            Get
                Return ResourceManager.GetString("PodKategoria", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PodKategoriaPosty() As String
            Get
                Return ResourceManager.GetString("PodKategoriaPosty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Podpis() As String
            Get
                Return ResourceManager.GetString("Podpis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PodPodKategoria() As String
            Get
                Return ResourceManager.GetString("PodPodKategoria", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PodPodKategoria2() As String
            Get
                Return ResourceManager.GetString("PodPodKategoria2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Podpora() As String
            Get
                Return ResourceManager.GetString("Podpora", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PodPripady() As String
            Get
                Return ResourceManager.GetString("PodPripady", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pohladavka() As String
            Get
                Return ResourceManager.GetString("Pohladavka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PohladavkyPoSplatnosti() As String
            Get
                Return ResourceManager.GetString("PohladavkyPoSplatnosti", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pohlavie() As String
            Get
                Return ResourceManager.GetString("Pohlavie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pohreb() As String
            Get
                Return ResourceManager.GetString("Pohreb", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PohybTyp() As String
            Get
                Return ResourceManager.GetString("PohybTyp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistDo() As String
            Get
                Return ResourceManager.GetString("PoistDo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistenyDo() As String
            Get
                Return ResourceManager.GetString("PoistenyDo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistenyOd() As String
            Get
                Return ResourceManager.GetString("PoistenyOd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Poistne() As String
            Get
                Return ResourceManager.GetString("Poistne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistneCelkom() As String
            Get
                Return ResourceManager.GetString("PoistneCelkom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistneDividendy() As String
            Get
                Return ResourceManager.GetString("PoistneDividendy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistneInv() As String
            Get
                Return ResourceManager.GetString("PoistneInv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistneSpolu() As String
            Get
                Return ResourceManager.GetString("PoistneSpolu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistneZahranicie() As String
            Get
                Return ResourceManager.GetString("PoistneZahranicie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistneZamestnanec() As String
            Get
                Return ResourceManager.GetString("PoistneZamestnanec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistneZamestnanecInv() As String
            Get
                Return ResourceManager.GetString("PoistneZamestnanecInv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistneZamestnanecSpolu() As String
            Get
                Return ResourceManager.GetString("PoistneZamestnanecSpolu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistneZamestnanecZdr() As String
            Get
                Return ResourceManager.GetString("PoistneZamestnanecZdr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistneZamestnavatel() As String
            Get
                Return ResourceManager.GetString("PoistneZamestnavatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistneZamestnavatelInv() As String
            Get
                Return ResourceManager.GetString("PoistneZamestnavatelInv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistneZamestnavatelSpolu() As String
            Get
                Return ResourceManager.GetString("PoistneZamestnavatelSpolu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistneZamestnavatelZdr() As String
            Get
                Return ResourceManager.GetString("PoistneZamestnavatelZdr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistneZdr() As String
            Get
                Return ResourceManager.GetString("PoistneZdr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistOd() As String
            Get
                Return ResourceManager.GetString("PoistOd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistovnaDDS() As String
            Get
                Return ResourceManager.GetString("PoistovnaDDS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoistovnaSOLLATRA() As String
            Get
                Return ResourceManager.GetString("PoistovnaSOLLATRA", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pokladna() As String
            Get
                Return ResourceManager.GetString("Pokladna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PokladnaDoklad() As String
            Get
                Return ResourceManager.GetString("PokladnaDoklad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pokladnik() As String
            Get
                Return ResourceManager.GetString("Pokladnik", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pol() As String
            Get
                Return ResourceManager.GetString("Pol", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole1() As String
            Get
                Return ResourceManager.GetString("Pole1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole10() As String
            Get
                Return ResourceManager.GetString("Pole10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole11() As String
            Get
                Return ResourceManager.GetString("Pole11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole12() As String
            Get
                Return ResourceManager.GetString("Pole12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole13() As String
            Get
                Return ResourceManager.GetString("Pole13", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole14() As String
            Get
                Return ResourceManager.GetString("Pole14", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole15() As String
            Get
                Return ResourceManager.GetString("Pole15", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole16() As String
            Get
                Return ResourceManager.GetString("Pole16", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole17() As String
            Get
                Return ResourceManager.GetString("Pole17", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole18() As String
            Get
                Return ResourceManager.GetString("Pole18", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole19() As String
            Get
                Return ResourceManager.GetString("Pole19", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole2() As String
            Get
                Return ResourceManager.GetString("Pole2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole20() As String
            Get
                Return ResourceManager.GetString("Pole20", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole21() As String
            Get
                Return ResourceManager.GetString("Pole21", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole22() As String
            Get
                Return ResourceManager.GetString("Pole22", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole23() As String
            Get
                Return ResourceManager.GetString("Pole23", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole24() As String
            Get
                Return ResourceManager.GetString("Pole24", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole25() As String
            Get
                Return ResourceManager.GetString("Pole25", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole26() As String
            Get
                Return ResourceManager.GetString("Pole26", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole27() As String
            Get
                Return ResourceManager.GetString("Pole27", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole28() As String
            Get
                Return ResourceManager.GetString("Pole28", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole29() As String
            Get
                Return ResourceManager.GetString("Pole29", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole3() As String
            Get
                Return ResourceManager.GetString("Pole3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole30() As String
            Get
                Return ResourceManager.GetString("Pole30", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole31() As String
            Get
                Return ResourceManager.GetString("Pole31", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole32() As String
            Get
                Return ResourceManager.GetString("Pole32", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole33() As String
            Get
                Return ResourceManager.GetString("Pole33", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole34() As String
            Get
                Return ResourceManager.GetString("Pole34", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole35() As String
            Get
                Return ResourceManager.GetString("Pole35", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole36() As String
            Get
                Return ResourceManager.GetString("Pole36", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole37() As String
            Get
                Return ResourceManager.GetString("Pole37", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole38() As String
            Get
                Return ResourceManager.GetString("Pole38", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole39() As String
            Get
                Return ResourceManager.GetString("Pole39", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole4() As String
            Get
                Return ResourceManager.GetString("Pole4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole40() As String
            Get
                Return ResourceManager.GetString("Pole40", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole41() As String
            Get
                Return ResourceManager.GetString("Pole41", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole42() As String
            Get
                Return ResourceManager.GetString("Pole42", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole43() As String
            Get
                Return ResourceManager.GetString("Pole43", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole44() As String
            Get
                Return ResourceManager.GetString("Pole44", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole45() As String
            Get
                Return ResourceManager.GetString("Pole45", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole46() As String
            Get
                Return ResourceManager.GetString("Pole46", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole47() As String
            Get
                Return ResourceManager.GetString("Pole47", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole48() As String
            Get
                Return ResourceManager.GetString("Pole48", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole49() As String
            Get
                Return ResourceManager.GetString("Pole49", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole5() As String
            Get
                Return ResourceManager.GetString("Pole5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole50() As String
            Get
                Return ResourceManager.GetString("Pole50", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole51() As String
            Get
                Return ResourceManager.GetString("Pole51", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole52() As String
            Get
                Return ResourceManager.GetString("Pole52", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole53() As String
            Get
                Return ResourceManager.GetString("Pole53", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole54() As String
            Get
                Return ResourceManager.GetString("Pole54", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole55() As String
            Get
                Return ResourceManager.GetString("Pole55", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole56() As String
            Get
                Return ResourceManager.GetString("Pole56", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole57() As String
            Get
                Return ResourceManager.GetString("Pole57", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole58() As String
            Get
                Return ResourceManager.GetString("Pole58", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole59() As String
            Get
                Return ResourceManager.GetString("Pole59", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole6() As String
            Get
                Return ResourceManager.GetString("Pole6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole60() As String
            Get
                Return ResourceManager.GetString("Pole60", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole61() As String
            Get
                Return ResourceManager.GetString("Pole61", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole62() As String
            Get
                Return ResourceManager.GetString("Pole62", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole63() As String
            Get
                Return ResourceManager.GetString("Pole63", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole64() As String
            Get
                Return ResourceManager.GetString("Pole64", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole65() As String
            Get
                Return ResourceManager.GetString("Pole65", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole66() As String
            Get
                Return ResourceManager.GetString("Pole66", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole67() As String
            Get
                Return ResourceManager.GetString("Pole67", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole68() As String
            Get
                Return ResourceManager.GetString("Pole68", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole69() As String
            Get
                Return ResourceManager.GetString("Pole69", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole7() As String
            Get
                Return ResourceManager.GetString("Pole7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole70() As String
            Get
                Return ResourceManager.GetString("Pole70", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole71() As String
            Get
                Return ResourceManager.GetString("Pole71", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole72() As String
            Get
                Return ResourceManager.GetString("Pole72", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole73() As String
            Get
                Return ResourceManager.GetString("Pole73", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole74() As String
            Get
                Return ResourceManager.GetString("Pole74", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole75() As String
            Get
                Return ResourceManager.GetString("Pole75", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole76() As String
            Get
                Return ResourceManager.GetString("Pole76", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole77() As String
            Get
                Return ResourceManager.GetString("Pole77", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole78() As String
            Get
                Return ResourceManager.GetString("Pole78", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole79() As String
            Get
                Return ResourceManager.GetString("Pole79", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole8() As String
            Get
                Return ResourceManager.GetString("Pole8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole80() As String
            Get
                Return ResourceManager.GetString("Pole80", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole81() As String
            Get
                Return ResourceManager.GetString("Pole81", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole82() As String
            Get
                Return ResourceManager.GetString("Pole82", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole83() As String
            Get
                Return ResourceManager.GetString("Pole83", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole84() As String
            Get
                Return ResourceManager.GetString("Pole84", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole85() As String
            Get
                Return ResourceManager.GetString("Pole85", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole86() As String
            Get
                Return ResourceManager.GetString("Pole86", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pole9() As String
            Get
                Return ResourceManager.GetString("Pole9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD1() As String
            Get
                Return ResourceManager.GetString("PoleD1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD10() As String
            Get
                Return ResourceManager.GetString("PoleD10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD11() As String
            Get
                Return ResourceManager.GetString("PoleD11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD12() As String
            Get
                Return ResourceManager.GetString("PoleD12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD13() As String
            Get
                Return ResourceManager.GetString("PoleD13", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD14() As String
            Get
                Return ResourceManager.GetString("PoleD14", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD15() As String
            Get
                Return ResourceManager.GetString("PoleD15", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD16() As String
            Get
                Return ResourceManager.GetString("PoleD16", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD17() As String
            Get
                Return ResourceManager.GetString("PoleD17", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD18() As String
            Get
                Return ResourceManager.GetString("PoleD18", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD19() As String
            Get
                Return ResourceManager.GetString("PoleD19", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD2() As String
            Get
                Return ResourceManager.GetString("PoleD2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD20() As String
            Get
                Return ResourceManager.GetString("PoleD20", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD21() As String
            Get
                Return ResourceManager.GetString("PoleD21", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD22() As String
            Get
                Return ResourceManager.GetString("PoleD22", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD23() As String
            Get
                Return ResourceManager.GetString("PoleD23", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD24() As String
            Get
                Return ResourceManager.GetString("PoleD24", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD25() As String
            Get
                Return ResourceManager.GetString("PoleD25", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD26() As String
            Get
                Return ResourceManager.GetString("PoleD26", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD3() As String
            Get
                Return ResourceManager.GetString("PoleD3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD4() As String
            Get
                Return ResourceManager.GetString("PoleD4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD5() As String
            Get
                Return ResourceManager.GetString("PoleD5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD6() As String
            Get
                Return ResourceManager.GetString("PoleD6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD7() As String
            Get
                Return ResourceManager.GetString("PoleD7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD8() As String
            Get
                Return ResourceManager.GetString("PoleD8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoleD9() As String
            Get
                Return ResourceManager.GetString("PoleD9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Poloz() As String
            Get
                Return ResourceManager.GetString("Poloz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Polozka() As String
            Get
                Return ResourceManager.GetString("Polozka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PolozkaKR() As String
            Get
                Return ResourceManager.GetString("PolozkaKR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PolozkaOPF() As String
            Get
                Return ResourceManager.GetString("PolozkaOPF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PolozkaRozvadzaca() As String
            Get
                Return ResourceManager.GetString("PolozkaRozvadzaca", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PolozkaVtz() As String
            Get
                Return ResourceManager.GetString("PolozkaVtz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Polozky() As String
            Get
                Return ResourceManager.GetString("Polozky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PolozkyKalendar() As String
            Get
                Return ResourceManager.GetString("PolozkyKalendar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PomernyOdpocet() As String
            Get
                Return ResourceManager.GetString("PomernyOdpocet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PomID() As String
            Get
                Return ResourceManager.GetString("PomID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PomKontakt() As String
            Get
                Return ResourceManager.GetString("PomKontakt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PonuknutDatumZadania() As String
            Get
                Return ResourceManager.GetString("PonuknutDatumZadania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Popis() As String
            Get
                Return ResourceManager.GetString("Popis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Popis_kalendara() As String
            Get
                Return ResourceManager.GetString("Popis_kalendara", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Popis_Konca() As String
            Get
                Return ResourceManager.GetString("Popis_Konca", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Popis_sviatku() As String
            Get
                Return ResourceManager.GetString("Popis_sviatku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Popis_Zacia() As String
            Get
                Return ResourceManager.GetString("Popis_Zacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Popis2() As String
            Get
                Return ResourceManager.GetString("Popis2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisAktivity() As String
            Get
                Return ResourceManager.GetString("PopisAktivity", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisBanky() As String
            Get
                Return ResourceManager.GetString("PopisBanky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisCesty() As String
            Get
                Return ResourceManager.GetString("PopisCesty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisChyby() As String
            Get
                Return ResourceManager.GetString("PopisChyby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisDruhHasiva() As String
            Get
                Return ResourceManager.GetString("PopisDruhHasiva", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisHadica() As String
            Get
                Return ResourceManager.GetString("PopisHadica", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisHlavnyUzaver() As String
            Get
                Return ResourceManager.GetString("PopisHlavnyUzaver", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisKalendara() As String
            Get
                Return ResourceManager.GetString("PopisKalendara", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisKazualie() As String
            Get
                Return ResourceManager.GetString("PopisKazualie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisKontroly() As String
            Get
                Return ResourceManager.GetString("PopisKontroly", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopiskWebKont() As String
            Get
                Return ResourceManager.GetString("PopiskWebKont", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisNadoby() As String
            Get
                Return ResourceManager.GetString("PopisNadoby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisNedostatku() As String
            Get
                Return ResourceManager.GetString("PopisNedostatku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisOrganizacia() As String
            Get
                Return ResourceManager.GetString("PopisOrganizacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisOznacenie() As String
            Get
                Return ResourceManager.GetString("PopisOznacenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisPolozky() As String
            Get
                Return ResourceManager.GetString("PopisPolozky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisPrace() As String
            Get
                Return ResourceManager.GetString("PopisPrace", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisPrehliadky() As String
            Get
                Return ResourceManager.GetString("PopisPrehliadky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisPrerusenia() As String
            Get
                Return ResourceManager.GetString("PopisPrerusenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisPristup() As String
            Get
                Return ResourceManager.GetString("PopisPristup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisPrudnica() As String
            Get
                Return ResourceManager.GetString("PopisPrudnica", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisPrvyRiadok() As String
            Get
                Return ResourceManager.GetString("PopisPrvyRiadok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisStavu() As String
            Get
                Return ResourceManager.GetString("PopisStavu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisSviatku() As String
            Get
                Return ResourceManager.GetString("PopisSviatku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisTypu() As String
            Get
                Return ResourceManager.GetString("PopisTypu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisUcast() As String
            Get
                Return ResourceManager.GetString("PopisUcast", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisUloha() As String
            Get
                Return ResourceManager.GetString("PopisUloha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisUlohy() As String
            Get
                Return ResourceManager.GetString("PopisUlohy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisVyradenia() As String
            Get
                Return ResourceManager.GetString("PopisVyradenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisZariadenia() As String
            Get
                Return ResourceManager.GetString("PopisZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PopisZariadenie() As String
            Get
                Return ResourceManager.GetString("PopisZariadenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Poplatok() As String
            Get
                Return ResourceManager.GetString("Poplatok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoplatokSDph() As String
            Get
                Return ResourceManager.GetString("PoplatokSDph", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoradCislo() As String
            Get
                Return ResourceManager.GetString("PoradCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Poradie() As String
            Get
                Return ResourceManager.GetString("Poradie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoradieRiadku() As String
            Get
                Return ResourceManager.GetString("PoradieRiadku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoradoveCislo() As String
            Get
                Return ResourceManager.GetString("PoradoveCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PorCis() As String
            Get
                Return ResourceManager.GetString("PorCis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PorCislo() As String
            Get
                Return ResourceManager.GetString("PorCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PorCisSplatky() As String
            Get
                Return ResourceManager.GetString("PorCisSplatky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Port() As String
            Get
                Return ResourceManager.GetString("Port", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Porucha() As String
            Get
                Return ResourceManager.GetString("Porucha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Poslane() As String
            Get
                Return ResourceManager.GetString("Poslane", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoslaneNaUhradu() As String
            Get
                Return ResourceManager.GetString("PoslaneNaUhradu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoslaneZapocet() As String
            Get
                Return ResourceManager.GetString("PoslaneZapocet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Poslat() As String
            Get
                Return ResourceManager.GetString("Poslat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoslednaKalibracia() As String
            Get
                Return ResourceManager.GetString("PoslednaKalibracia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoslednaZiadost() As String
            Get
                Return ResourceManager.GetString("PoslednaZiadost", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoslednaZmena() As String
            Get
                Return ResourceManager.GetString("PoslednaZmena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoslednyDatumOdvodu() As String
            Get
                Return ResourceManager.GetString("PoslednyDatumOdvodu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoslednyPouzityModul() As String
            Get
                Return ResourceManager.GetString("PoslednyPouzityModul", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoslednySchvalovatel() As String
            Get
                Return ResourceManager.GetString("PoslednySchvalovatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoSplatnosti() As String
            Get
                Return ResourceManager.GetString("PoSplatnosti", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Posta() As String
            Get
                Return ResourceManager.GetString("Posta", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
