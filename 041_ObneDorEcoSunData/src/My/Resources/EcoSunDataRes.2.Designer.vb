Namespace My.Resources

    Partial Friend Module EcoSunDataRes

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenaPriemBezON.
        '''</summary>
        Friend ReadOnly Property CenaPriemBezON() As String
            Get
                Return ResourceManager.GetString("CenaPriemBezON", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenaPriemBezON00.
        '''</summary>
        Friend ReadOnly Property CenaPriemBezON00() As String
            Get
                Return ResourceManager.GetString("CenaPriemBezON00", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenaPriemBezON01.
        '''</summary>
        Friend ReadOnly Property CenaPriemBezON01() As String
            Get
                Return ResourceManager.GetString("CenaPriemBezON01", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenaPriemBezON02.
        '''</summary>
        Friend ReadOnly Property CenaPriemBezON02() As String
            Get
                Return ResourceManager.GetString("CenaPriemBezON02", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenaPriemBezON03.
        '''</summary>
        Friend ReadOnly Property CenaPriemBezON03() As String
            Get
                Return ResourceManager.GetString("CenaPriemBezON03", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenaPriemBezON05.
        '''</summary>
        Friend ReadOnly Property CenaPriemBezON05() As String
            Get
                Return ResourceManager.GetString("CenaPriemBezON05", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenaPriemBezON06.
        '''</summary>
        Friend ReadOnly Property CenaPriemBezON06() As String
            Get
                Return ResourceManager.GetString("CenaPriemBezON06", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenaPriemBezON07.
        '''</summary>
        Friend ReadOnly Property CenaPriemBezON07() As String
            Get
                Return ResourceManager.GetString("CenaPriemBezON07", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenaPriemBezON08.
        '''</summary>
        Friend ReadOnly Property CenaPriemBezON08() As String
            Get
                Return ResourceManager.GetString("CenaPriemBezON08", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenaPriemBezON09.
        '''</summary>
        Friend ReadOnly Property CenaPriemBezON09() As String
            Get
                Return ResourceManager.GetString("CenaPriemBezON09", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenaPriemBezON10.
        '''</summary>
        Friend ReadOnly Property CenaPriemBezON10() As String
            Get
                Return ResourceManager.GetString("CenaPriemBezON10", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenaPriemBezON11.
        '''</summary>
        Friend ReadOnly Property CenaPriemBezON11() As String
            Get
                Return ResourceManager.GetString("CenaPriemBezON11", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenaPriemBezON12.
        '''</summary>
        Friend ReadOnly Property CenaPriemBezON12() As String
            Get
                Return ResourceManager.GetString("CenaPriemBezON12", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenaUctovna.
        '''</summary>
        Friend ReadOnly Property CenaUctovna() As String
            Get
                Return ResourceManager.GetString("CenaUctovna", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenaUP.
        '''</summary>
        Friend ReadOnly Property CenaUP() As String
            Get
                Return ResourceManager.GetString("CenaUP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenaZaklad.
        '''</summary>
        Friend ReadOnly Property CenaZaklad() As String
            Get
                Return ResourceManager.GetString("CenaZaklad", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenaZamestnanec.
        '''</summary>
        Friend ReadOnly Property CenaZamestnanec() As String
            Get
                Return ResourceManager.GetString("CenaZamestnanec", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenaZamestnavatel.
        '''</summary>
        Friend ReadOnly Property CenaZamestnavatel() As String
            Get
                Return ResourceManager.GetString("CenaZamestnavatel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Cennik.
        '''</summary>
        Friend ReadOnly Property Cennik() As String
            Get
                Return ResourceManager.GetString("Cennik", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CennikovaKarta.
        '''</summary>
        Friend ReadOnly Property CennikovaKarta() As String
            Get
                Return ResourceManager.GetString("CennikovaKarta", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenovaHladina.
        '''</summary>
        Friend ReadOnly Property CenovaHladina() As String
            Get
                Return ResourceManager.GetString("CenovaHladina", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CenovaPonukaHod.
        '''</summary>
        Friend ReadOnly Property CenovaPonukaHod() As String
            Get
                Return ResourceManager.GetString("CenovaPonukaHod", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CerpaniePhm.
        '''</summary>
        Friend ReadOnly Property CerpaniePhm() As String
            Get
                Return ResourceManager.GetString("CerpaniePhm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Cesta.
        '''</summary>
        Friend ReadOnly Property Cesta() As String
            Get
                Return ResourceManager.GetString("Cesta", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CestaHM.
        '''</summary>
        Friend ReadOnly Property CestaHM() As String
            Get
                Return ResourceManager.GetString("CestaHM", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CestaHod.
        '''</summary>
        Friend ReadOnly Property CestaHod() As String
            Get
                Return ResourceManager.GetString("CestaHod", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CestaKm.
        '''</summary>
        Friend ReadOnly Property CestaKm() As String
            Get
                Return ResourceManager.GetString("CestaKm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CestaNaUlozenieDanPrehl.
        '''</summary>
        Friend ReadOnly Property CestaNaUlozenieDanPrehl() As String
            Get
                Return ResourceManager.GetString("CestaNaUlozenieDanPrehl", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CestaNaUlozenieMesPrehl.
        '''</summary>
        Friend ReadOnly Property CestaNaUlozenieMesPrehl() As String
            Get
                Return ResourceManager.GetString("CestaNaUlozenieMesPrehl", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CestaNazovSuboru.
        '''</summary>
        Friend ReadOnly Property CestaNazovSuboru() As String
            Get
                Return ResourceManager.GetString("CestaNazovSuboru", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CestaSuboru.
        '''</summary>
        Friend ReadOnly Property CestaSuboru() As String
            Get
                Return ResourceManager.GetString("CestaSuboru", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CestaTlaSuboru.
        '''</summary>
        Friend ReadOnly Property CestaTlaSuboru() As String
            Get
                Return ResourceManager.GetString("CestaTlaSuboru", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CestaVozidlo.
        '''</summary>
        Friend ReadOnly Property CestaVozidlo() As String
            Get
                Return ResourceManager.GetString("CestaVozidlo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CestJeSDPH.
        '''</summary>
        Friend ReadOnly Property CestJeSDPH() As String
            Get
                Return ResourceManager.GetString("CestJeSDPH", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Cestovne.
        '''</summary>
        Friend ReadOnly Property Cestovne() As String
            Get
                Return ResourceManager.GetString("Cestovne", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Cfa.
        '''</summary>
        Friend ReadOnly Property Cfa() As String
            Get
                Return ResourceManager.GetString("Cfa", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Charakter.
        '''</summary>
        Friend ReadOnly Property Charakter() As String
            Get
                Return ResourceManager.GetString("Charakter", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CharakterCeny1.
        '''</summary>
        Friend ReadOnly Property CharakterCeny1() As String
            Get
                Return ResourceManager.GetString("CharakterCeny1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CharakterCeny2.
        '''</summary>
        Friend ReadOnly Property CharakterCeny2() As String
            Get
                Return ResourceManager.GetString("CharakterCeny2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CharakterCeny3.
        '''</summary>
        Friend ReadOnly Property CharakterCeny3() As String
            Get
                Return ResourceManager.GetString("CharakterCeny3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CharakterCeny4.
        '''</summary>
        Friend ReadOnly Property CharakterCeny4() As String
            Get
                Return ResourceManager.GetString("CharakterCeny4", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CharakterCeny5.
        '''</summary>
        Friend ReadOnly Property CharakterCeny5() As String
            Get
                Return ResourceManager.GetString("CharakterCeny5", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CharakterCeny6.
        '''</summary>
        Friend ReadOnly Property CharakterCeny6() As String
            Get
                Return ResourceManager.GetString("CharakterCeny6", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CharakterCeny7.
        '''</summary>
        Friend ReadOnly Property CharakterCeny7() As String
            Get
                Return ResourceManager.GetString("CharakterCeny7", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CharakterCeny8.
        '''</summary>
        Friend ReadOnly Property CharakterCeny8() As String
            Get
                Return ResourceManager.GetString("CharakterCeny8", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CharakterPolozky.
        '''</summary>
        Friend ReadOnly Property CharakterPolozky() As String
            Get
                Return ResourceManager.GetString("CharakterPolozky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CharkterPolozky.
        '''</summary>
        Friend ReadOnly Property CharkterPolozky() As String
            Get
                Return ResourceManager.GetString("CharkterPolozky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci ChramKazualie.
        '''</summary>
        Friend ReadOnly Property ChramKazualie() As String
            Get
                Return ResourceManager.GetString("ChramKazualie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Chyba.
        '''</summary>
        Friend ReadOnly Property Chyba() As String
            Get
                Return ResourceManager.GetString("Chyba", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Chyba1.
        '''</summary>
        Friend ReadOnly Property Chyba1() As String
            Get
                Return ResourceManager.GetString("Chyba1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Chyba2.
        '''</summary>
        Friend ReadOnly Property Chyba2() As String
            Get
                Return ResourceManager.GetString("Chyba2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci ChybaHodinCrm.
        '''</summary>
        Friend ReadOnly Property ChybaHodinCrm() As String
            Get
                Return ResourceManager.GetString("ChybaHodinCrm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci ChybajucaHodnota.
        '''</summary>
        Friend ReadOnly Property ChybajucaHodnota() As String
            Get
                Return ResourceManager.GetString("ChybajucaHodnota", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci ChybaZapisu.
        '''</summary>
        Friend ReadOnly Property ChybaZapisu() As String
            Get
                Return ResourceManager.GetString("ChybaZapisu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Chybne.
        '''</summary>
        Friend ReadOnly Property Chybne() As String
            Get
                Return ResourceManager.GetString("Chybne", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Ciastka.
        '''</summary>
        Friend ReadOnly Property Ciastka() As String
            Get
                Return ResourceManager.GetString("Ciastka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CiastkaCM.
        '''</summary>
        Friend ReadOnly Property CiastkaCM() As String
            Get
                Return ResourceManager.GetString("CiastkaCM", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CiastkaDane.
        '''</summary>
        Friend ReadOnly Property CiastkaDane() As String
            Get
                Return ResourceManager.GetString("CiastkaDane", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CiastkaPredRozdel.
        '''</summary>
        Friend ReadOnly Property CiastkaPredRozdel() As String
            Get
                Return ResourceManager.GetString("CiastkaPredRozdel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CiastkaZamestnanec.
        '''</summary>
        Friend ReadOnly Property CiastkaZamestnanec() As String
            Get
                Return ResourceManager.GetString("CiastkaZamestnanec", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CiastkaZamestnavatel.
        '''</summary>
        Friend ReadOnly Property CiastkaZamestnavatel() As String
            Get
                Return ResourceManager.GetString("CiastkaZamestnavatel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CiastkovyZD.
        '''</summary>
        Friend ReadOnly Property CiastkovyZD() As String
            Get
                Return ResourceManager.GetString("CiastkovyZD", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CielCesty.
        '''</summary>
        Friend ReadOnly Property CielCesty() As String
            Get
                Return ResourceManager.GetString("CielCesty", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Cinnosti.
        '''</summary>
        Friend ReadOnly Property Cinnosti() As String
            Get
                Return ResourceManager.GetString("Cinnosti", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Cintorin.
        '''</summary>
        Friend ReadOnly Property Cintorin() As String
            Get
                Return ResourceManager.GetString("Cintorin", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CintorinUrny.
        '''</summary>
        Friend ReadOnly Property CintorinUrny() As String
            Get
                Return ResourceManager.GetString("CintorinUrny", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CirkZbor.
        '''</summary>
        Friend ReadOnly Property CirkZbor() As String
            Get
                Return ResourceManager.GetString("CirkZbor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CirkZborNova.
        '''</summary>
        Friend ReadOnly Property CirkZborNova() As String
            Get
                Return ResourceManager.GetString("CirkZborNova", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CirkZborPovodna.
        '''</summary>
        Friend ReadOnly Property CirkZborPovodna() As String
            Get
                Return ResourceManager.GetString("CirkZborPovodna", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisDok.
        '''</summary>
        Friend ReadOnly Property CisDok() As String
            Get
                Return ResourceManager.GetString("CisDok", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CiselneRady.
        '''</summary>
        Friend ReadOnly Property CiselneRady() As String
            Get
                Return ResourceManager.GetString("CiselneRady", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CiselnyRad.
        '''</summary>
        Friend ReadOnly Property CiselnyRad() As String
            Get
                Return ResourceManager.GetString("CiselnyRad", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CiselnyRad2.
        '''</summary>
        Friend ReadOnly Property CiselnyRad2() As String
            Get
                Return ResourceManager.GetString("CiselnyRad2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CiselnyRad3.
        '''</summary>
        Friend ReadOnly Property CiselnyRad3() As String
            Get
                Return ResourceManager.GetString("CiselnyRad3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CiselOdmien.
        '''</summary>
        Friend ReadOnly Property CiselOdmien() As String
            Get
                Return ResourceManager.GetString("CiselOdmien", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Cislo.
        '''</summary>
        Friend ReadOnly Property Cislo() As String
            Get
                Return ResourceManager.GetString("Cislo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Cislo_PR.
        '''</summary>
        Friend ReadOnly Property Cislo_PR() As String
            Get
                Return ResourceManager.GetString("Cislo_PR", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloCD.
        '''</summary>
        Friend ReadOnly Property CisloCD() As String
            Get
                Return ResourceManager.GetString("CisloCD", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloCP.
        '''</summary>
        Friend ReadOnly Property CisloCP() As String
            Get
                Return ResourceManager.GetString("CisloCP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloDavky.
        '''</summary>
        Friend ReadOnly Property CisloDavky() As String
            Get
                Return ResourceManager.GetString("CisloDavky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloDL.
        '''</summary>
        Friend ReadOnly Property CisloDL() As String
            Get
                Return ResourceManager.GetString("CisloDL", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloDobropisu.
        '''</summary>
        Friend ReadOnly Property CisloDobropisu() As String
            Get
                Return ResourceManager.GetString("CisloDobropisu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloDokladu.
        '''</summary>
        Friend ReadOnly Property CisloDokladu() As String
            Get
                Return ResourceManager.GetString("CisloDokladu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloDoKoncovy.
        '''</summary>
        Friend ReadOnly Property CisloDoKoncovy() As String
            Get
                Return ResourceManager.GetString("CisloDoKoncovy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloExtUcto.
        '''</summary>
        Friend ReadOnly Property CisloExtUcto() As String
            Get
                Return ResourceManager.GetString("CisloExtUcto", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloFa.
        '''</summary>
        Friend ReadOnly Property CisloFa() As String
            Get
                Return ResourceManager.GetString("CisloFa", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloFaktury.
        '''</summary>
        Friend ReadOnly Property CisloFaktury() As String
            Get
                Return ResourceManager.GetString("CisloFaktury", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloKontakt.
        '''</summary>
        Friend ReadOnly Property CisloKontakt() As String
            Get
                Return ResourceManager.GetString("CisloKontakt", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloKV.
        '''</summary>
        Friend ReadOnly Property CisloKV() As String
            Get
                Return ResourceManager.GetString("CisloKV", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloMailingu.
        '''</summary>
        Friend ReadOnly Property CisloMailingu() As String
            Get
                Return ResourceManager.GetString("CisloMailingu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloMandZml.
        '''</summary>
        Friend ReadOnly Property CisloMandZml() As String
            Get
                Return ResourceManager.GetString("CisloMandZml", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloNazov.
        '''</summary>
        Friend ReadOnly Property CisloNazov() As String
            Get
                Return ResourceManager.GetString("CisloNazov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloNormal.
        '''</summary>
        Friend ReadOnly Property CisloNormal() As String
            Get
                Return ResourceManager.GetString("CisloNormal", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloOBJ.
        '''</summary>
        Friend ReadOnly Property CisloOBJ() As String
            Get
                Return ResourceManager.GetString("CisloOBJ", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloOP.
        '''</summary>
        Friend ReadOnly Property CisloOP() As String
            Get
                Return ResourceManager.GetString("CisloOP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloPF.
        '''</summary>
        Friend ReadOnly Property CisloPF() As String
            Get
                Return ResourceManager.GetString("CisloPF", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloPlatitela.
        '''</summary>
        Friend ReadOnly Property CisloPlatitela() As String
            Get
                Return ResourceManager.GetString("CisloPlatitela", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloPLU.
        '''</summary>
        Friend ReadOnly Property CisloPLU() As String
            Get
                Return ResourceManager.GetString("CisloPLU", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloPolozky.
        '''</summary>
        Friend ReadOnly Property CisloPolozky() As String
            Get
                Return ResourceManager.GetString("CisloPolozky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloPovodnejFA.
        '''</summary>
        Friend ReadOnly Property CisloPovodnejFA() As String
            Get
                Return ResourceManager.GetString("CisloPovodnejFA", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloProtokolu.
        '''</summary>
        Friend ReadOnly Property CisloProtokolu() As String
            Get
                Return ResourceManager.GetString("CisloProtokolu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloRevSpravy.
        '''</summary>
        Friend ReadOnly Property CisloRevSpravy() As String
            Get
                Return ResourceManager.GetString("CisloRevSpravy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloRevSpravySort.
        '''</summary>
        Friend ReadOnly Property CisloRevSpravySort() As String
            Get
                Return ResourceManager.GetString("CisloRevSpravySort", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloRiadku.
        '''</summary>
        Friend ReadOnly Property CisloRiadku() As String
            Get
                Return ResourceManager.GetString("CisloRiadku", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloSort.
        '''</summary>
        Friend ReadOnly Property CisloSort() As String
            Get
                Return ResourceManager.GetString("CisloSort", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloSP.
        '''</summary>
        Friend ReadOnly Property CisloSP() As String
            Get
                Return ResourceManager.GetString("CisloSP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloUctu.
        '''</summary>
        Friend ReadOnly Property CisloUctu() As String
            Get
                Return ResourceManager.GetString("CisloUctu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloUzavierky.
        '''</summary>
        Friend ReadOnly Property CisloUzavierky() As String
            Get
                Return ResourceManager.GetString("CisloUzavierky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloVArchive.
        '''</summary>
        Friend ReadOnly Property CisloVArchive() As String
            Get
                Return ResourceManager.GetString("CisloVArchive", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloVariantKod.
        '''</summary>
        Friend ReadOnly Property CisloVariantKod() As String
            Get
                Return ResourceManager.GetString("CisloVariantKod", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CisloZmluvy.
        '''</summary>
        Friend ReadOnly Property CisloZmluvy() As String
            Get
                Return ResourceManager.GetString("CisloZmluvy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CistaMzda.
        '''</summary>
        Friend ReadOnly Property CistaMzda() As String
            Get
                Return ResourceManager.GetString("CistaMzda", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CistyPrijem.
        '''</summary>
        Friend ReadOnly Property CistyPrijem() As String
            Get
                Return ResourceManager.GetString("CistyPrijem", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci ClanokCYREZA.
        '''</summary>
        Friend ReadOnly Property ClanokCYREZA() As String
            Get
                Return ResourceManager.GetString("ClanokCYREZA", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci ClenCirkvi.
        '''</summary>
        Friend ReadOnly Property ClenCirkvi() As String
            Get
                Return ResourceManager.GetString("ClenCirkvi", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Clenenie.
        '''</summary>
        Friend ReadOnly Property Clenenie() As String
            Get
                Return ResourceManager.GetString("Clenenie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmCelkom.
        '''</summary>
        Friend ReadOnly Property CmCelkom() As String
            Get
                Return ResourceManager.GetString("CmCelkom", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmCelkomZakladna.
        '''</summary>
        Friend ReadOnly Property CmCelkomZakladna() As String
            Get
                Return ResourceManager.GetString("CmCelkomZakladna", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmCelkomZnizena.
        '''</summary>
        Friend ReadOnly Property CmCelkomZnizena() As String
            Get
                Return ResourceManager.GetString("CmCelkomZnizena", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmCenaBezDph.
        '''</summary>
        Friend ReadOnly Property CmCenaBezDph() As String
            Get
                Return ResourceManager.GetString("CmCenaBezDph", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmCenaBezDphPredZlD.
        '''</summary>
        Friend ReadOnly Property CmCenaBezDphPredZlD() As String
            Get
                Return ResourceManager.GetString("CmCenaBezDphPredZlD", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmCenaBezDphPredZlP.
        '''</summary>
        Friend ReadOnly Property CmCenaBezDphPredZlP() As String
            Get
                Return ResourceManager.GetString("CmCenaBezDphPredZlP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmCenaDph.
        '''</summary>
        Friend ReadOnly Property CmCenaDph() As String
            Get
                Return ResourceManager.GetString("CmCenaDph", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmCenaDphPredZlD.
        '''</summary>
        Friend ReadOnly Property CmCenaDphPredZlD() As String
            Get
                Return ResourceManager.GetString("CmCenaDphPredZlD", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmCenaDphPredZlP.
        '''</summary>
        Friend ReadOnly Property CmCenaDphPredZlP() As String
            Get
                Return ResourceManager.GetString("CmCenaDphPredZlP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmDal.
        '''</summary>
        Friend ReadOnly Property CmDal() As String
            Get
                Return ResourceManager.GetString("CmDal", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmDph.
        '''</summary>
        Friend ReadOnly Property CmDph() As String
            Get
                Return ResourceManager.GetString("CmDph", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmDphZakladna.
        '''</summary>
        Friend ReadOnly Property CmDphZakladna() As String
            Get
                Return ResourceManager.GetString("CmDphZakladna", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmDphZnizena.
        '''</summary>
        Friend ReadOnly Property CmDphZnizena() As String
            Get
                Return ResourceManager.GetString("CmDphZnizena", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmMaDat.
        '''</summary>
        Friend ReadOnly Property CmMaDat() As String
            Get
                Return ResourceManager.GetString("CmMaDat", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Cmms.
        '''</summary>
        Friend ReadOnly Property Cmms() As String
            Get
                Return ResourceManager.GetString("Cmms", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmmsPeriodicka.
        '''</summary>
        Friend ReadOnly Property CmmsPeriodicka() As String
            Get
                Return ResourceManager.GetString("CmmsPeriodicka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmPredpis.
        '''</summary>
        Friend ReadOnly Property CmPredpis() As String
            Get
                Return ResourceManager.GetString("CmPredpis", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmRozdiel.
        '''</summary>
        Friend ReadOnly Property CmRozdiel() As String
            Get
                Return ResourceManager.GetString("CmRozdiel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmUhrada.
        '''</summary>
        Friend ReadOnly Property CmUhrada() As String
            Get
                Return ResourceManager.GetString("CmUhrada", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmUhradaBankou.
        '''</summary>
        Friend ReadOnly Property CmUhradaBankou() As String
            Get
                Return ResourceManager.GetString("CmUhradaBankou", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmZaklad.
        '''</summary>
        Friend ReadOnly Property CmZaklad() As String
            Get
                Return ResourceManager.GetString("CmZaklad", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmZakladNulova.
        '''</summary>
        Friend ReadOnly Property CmZakladNulova() As String
            Get
                Return ResourceManager.GetString("CmZakladNulova", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmZakladZakladna.
        '''</summary>
        Friend ReadOnly Property CmZakladZakladna() As String
            Get
                Return ResourceManager.GetString("CmZakladZakladna", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmZakladZnizena.
        '''</summary>
        Friend ReadOnly Property CmZakladZnizena() As String
            Get
                Return ResourceManager.GetString("CmZakladZnizena", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmZaloha.
        '''</summary>
        Friend ReadOnly Property CmZaloha() As String
            Get
                Return ResourceManager.GetString("CmZaloha", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmZlavaDokladCelkom.
        '''</summary>
        Friend ReadOnly Property CmZlavaDokladCelkom() As String
            Get
                Return ResourceManager.GetString("CmZlavaDokladCelkom", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmZlavaIndivid.
        '''</summary>
        Friend ReadOnly Property CmZlavaIndivid() As String
            Get
                Return ResourceManager.GetString("CmZlavaIndivid", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmZlavaIndividCelkomP.
        '''</summary>
        Friend ReadOnly Property CmZlavaIndividCelkomP() As String
            Get
                Return ResourceManager.GetString("CmZlavaIndividCelkomP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmZlavaMnozstevna.
        '''</summary>
        Friend ReadOnly Property CmZlavaMnozstevna() As String
            Get
                Return ResourceManager.GetString("CmZlavaMnozstevna", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmZlavaMnozstevnaCelkomP.
        '''</summary>
        Friend ReadOnly Property CmZlavaMnozstevnaCelkomP() As String
            Get
                Return ResourceManager.GetString("CmZlavaMnozstevnaCelkomP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmZlavaObrat.
        '''</summary>
        Friend ReadOnly Property CmZlavaObrat() As String
            Get
                Return ResourceManager.GetString("CmZlavaObrat", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmZlavaPartner.
        '''</summary>
        Friend ReadOnly Property CmZlavaPartner() As String
            Get
                Return ResourceManager.GetString("CmZlavaPartner", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmZlavaPolozkaCelkom.
        '''</summary>
        Friend ReadOnly Property CmZlavaPolozkaCelkom() As String
            Get
                Return ResourceManager.GetString("CmZlavaPolozkaCelkom", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmZlavaTovarOdber.
        '''</summary>
        Friend ReadOnly Property CmZlavaTovarOdber() As String
            Get
                Return ResourceManager.GetString("CmZlavaTovarOdber", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmZlavaTovarOdberCelkomP.
        '''</summary>
        Friend ReadOnly Property CmZlavaTovarOdberCelkomP() As String
            Get
                Return ResourceManager.GetString("CmZlavaTovarOdberCelkomP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmZlavyPolozkoveCelkom.
        '''</summary>
        Friend ReadOnly Property CmZlavyPolozkoveCelkom() As String
            Get
                Return ResourceManager.GetString("CmZlavyPolozkoveCelkom", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CmZlavySpolu.
        '''</summary>
        Friend ReadOnly Property CmZlavySpolu() As String
            Get
                Return ResourceManager.GetString("CmZlavySpolu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Code.
        '''</summary>
        Friend ReadOnly Property Code() As String
            Get
                Return ResourceManager.GetString("Code", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Code_Caption.
        '''</summary>
        Friend ReadOnly Property Code_Caption() As String
            Get
                Return ResourceManager.GetString("Code_Caption", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci ColnySadzobnik.
        '''</summary>
        Friend ReadOnly Property ColnySadzobnik() As String
            Get
                Return ResourceManager.GetString("ColnySadzobnik", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci ConStr.
        '''</summary>
        Friend ReadOnly Property ConStr() As String
            Get
                Return ResourceManager.GetString("ConStr", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci COP.
        '''</summary>
        Friend ReadOnly Property COP() As String
            Get
                Return ResourceManager.GetString("COP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmCislovatIdOrganizacie.
        '''</summary>
        Friend ReadOnly Property CrmCislovatIdOrganizacie() As String
            Get
                Return ResourceManager.GetString("CrmCislovatIdOrganizacie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmModulyCentrum.
        '''</summary>
        Friend ReadOnly Property CrmModulyCentrum() As String
            Get
                Return ResourceManager.GetString("CrmModulyCentrum", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmModulyDokumenty.
        '''</summary>
        Friend ReadOnly Property CrmModulyDokumenty() As String
            Get
                Return ResourceManager.GetString("CrmModulyDokumenty", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmModulyKalendar.
        '''</summary>
        Friend ReadOnly Property CrmModulyKalendar() As String
            Get
                Return ResourceManager.GetString("CrmModulyKalendar", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmModulyKontaktneCisla.
        '''</summary>
        Friend ReadOnly Property CrmModulyKontaktneCisla() As String
            Get
                Return ResourceManager.GetString("CrmModulyKontaktneCisla", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmModulyListovaPosta.
        '''</summary>
        Friend ReadOnly Property CrmModulyListovaPosta() As String
            Get
                Return ResourceManager.GetString("CrmModulyListovaPosta", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmModulyMailingy.
        '''</summary>
        Friend ReadOnly Property CrmModulyMailingy() As String
            Get
                Return ResourceManager.GetString("CrmModulyMailingy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmModulyObchodnePripady.
        '''</summary>
        Friend ReadOnly Property CrmModulyObchodnePripady() As String
            Get
                Return ResourceManager.GetString("CrmModulyObchodnePripady", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmModulyOsoby.
        '''</summary>
        Friend ReadOnly Property CrmModulyOsoby() As String
            Get
                Return ResourceManager.GetString("CrmModulyOsoby", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmModulyPrevadzky.
        '''</summary>
        Friend ReadOnly Property CrmModulyPrevadzky() As String
            Get
                Return ResourceManager.GetString("CrmModulyPrevadzky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmModulyProjekty.
        '''</summary>
        Friend ReadOnly Property CrmModulyProjekty() As String
            Get
                Return ResourceManager.GetString("CrmModulyProjekty", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmModulyReklamacie.
        '''</summary>
        Friend ReadOnly Property CrmModulyReklamacie() As String
            Get
                Return ResourceManager.GetString("CrmModulyReklamacie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmModulySchvalovanie.
        '''</summary>
        Friend ReadOnly Property CrmModulySchvalovanie() As String
            Get
                Return ResourceManager.GetString("CrmModulySchvalovanie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmModulyServisnePripady.
        '''</summary>
        Friend ReadOnly Property CrmModulyServisnePripady() As String
            Get
                Return ResourceManager.GetString("CrmModulyServisnePripady", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmModulySpravy.
        '''</summary>
        Friend ReadOnly Property CrmModulySpravy() As String
            Get
                Return ResourceManager.GetString("CrmModulySpravy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmModulyUlohy.
        '''</summary>
        Friend ReadOnly Property CrmModulyUlohy() As String
            Get
                Return ResourceManager.GetString("CrmModulyUlohy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmModulyVykazyPrac.
        '''</summary>
        Friend ReadOnly Property CrmModulyVykazyPrac() As String
            Get
                Return ResourceManager.GetString("CrmModulyVykazyPrac", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmModulyZakazky.
        '''</summary>
        Friend ReadOnly Property CrmModulyZakazky() As String
            Get
                Return ResourceManager.GetString("CrmModulyZakazky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmModulyZariadenia.
        '''</summary>
        Friend ReadOnly Property CrmModulyZariadenia() As String
            Get
                Return ResourceManager.GetString("CrmModulyZariadenia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmNarodeninyPripomienky.
        '''</summary>
        Friend ReadOnly Property CrmNarodeninyPripomienky() As String
            Get
                Return ResourceManager.GetString("CrmNarodeninyPripomienky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmOrgPriamyZapisOsoby.
        '''</summary>
        Friend ReadOnly Property CrmOrgPriamyZapisOsoby() As String
            Get
                Return ResourceManager.GetString("CrmOrgPriamyZapisOsoby", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmPlatnostIKPripomienky.
        '''</summary>
        Friend ReadOnly Property CrmPlatnostIKPripomienky() As String
            Get
                Return ResourceManager.GetString("CrmPlatnostIKPripomienky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmUlohyInfoEmailNova.
        '''</summary>
        Friend ReadOnly Property CrmUlohyInfoEmailNova() As String
            Get
                Return ResourceManager.GetString("CrmUlohyInfoEmailNova", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmUlohyInfoMailDokoncena.
        '''</summary>
        Friend ReadOnly Property CrmUlohyInfoMailDokoncena() As String
            Get
                Return ResourceManager.GetString("CrmUlohyInfoMailDokoncena", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmXapiCisloPoslednehoImportu.
        '''</summary>
        Friend ReadOnly Property CrmXapiCisloPoslednehoImportu() As String
            Get
                Return ResourceManager.GetString("CrmXapiCisloPoslednehoImportu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmXapiHeslo.
        '''</summary>
        Friend ReadOnly Property CrmXapiHeslo() As String
            Get
                Return ResourceManager.GetString("CrmXapiHeslo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmXapiHistoriaCesta.
        '''</summary>
        Friend ReadOnly Property CrmXapiHistoriaCesta() As String
            Get
                Return ResourceManager.GetString("CrmXapiHistoriaCesta", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmXapiKlapka.
        '''</summary>
        Friend ReadOnly Property CrmXapiKlapka() As String
            Get
                Return ResourceManager.GetString("CrmXapiKlapka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmXapiOknoPoZlozeni.
        '''</summary>
        Friend ReadOnly Property CrmXapiOknoPoZlozeni() As String
            Get
                Return ResourceManager.GetString("CrmXapiOknoPoZlozeni", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmXapiPopupOkno.
        '''</summary>
        Friend ReadOnly Property CrmXapiPopupOkno() As String
            Get
                Return ResourceManager.GetString("CrmXapiPopupOkno", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmXapiPort.
        '''</summary>
        Friend ReadOnly Property CrmXapiPort() As String
            Get
                Return ResourceManager.GetString("CrmXapiPort", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmXapiPouzivat.
        '''</summary>
        Friend ReadOnly Property CrmXapiPouzivat() As String
            Get
                Return ResourceManager.GetString("CrmXapiPouzivat", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmXapiRefreshInterval.
        '''</summary>
        Friend ReadOnly Property CrmXapiRefreshInterval() As String
            Get
                Return ResourceManager.GetString("CrmXapiRefreshInterval", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmXapiReverznyRezim.
        '''</summary>
        Friend ReadOnly Property CrmXapiReverznyRezim() As String
            Get
                Return ResourceManager.GetString("CrmXapiReverznyRezim", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmXapiServer.
        '''</summary>
        Friend ReadOnly Property CrmXapiServer() As String
            Get
                Return ResourceManager.GetString("CrmXapiServer", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmXapiSledovatZmeskaneHovory.
        '''</summary>
        Friend ReadOnly Property CrmXapiSledovatZmeskaneHovory() As String
            Get
                Return ResourceManager.GetString("CrmXapiSledovatZmeskaneHovory", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmXapiUzivatel.
        '''</summary>
        Friend ReadOnly Property CrmXapiUzivatel() As String
            Get
                Return ResourceManager.GetString("CrmXapiUzivatel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmXapiVykazPracePoZlozeni.
        '''</summary>
        Friend ReadOnly Property CrmXapiVykazPracePoZlozeni() As String
            Get
                Return ResourceManager.GetString("CrmXapiVykazPracePoZlozeni", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmXapiZapisovatOdoslaneHovory.
        '''</summary>
        Friend ReadOnly Property CrmXapiZapisovatOdoslaneHovory() As String
            Get
                Return ResourceManager.GetString("CrmXapiZapisovatOdoslaneHovory", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmXapiZapisovatPrijateHovory.
        '''</summary>
        Friend ReadOnly Property CrmXapiZapisovatPrijateHovory() As String
            Get
                Return ResourceManager.GetString("CrmXapiZapisovatPrijateHovory", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmZadanieDoAktivity.
        '''</summary>
        Friend ReadOnly Property CrmZadanieDoAktivity() As String
            Get
                Return ResourceManager.GetString("CrmZadanieDoAktivity", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmZmenaOrgPodpripadu.
        '''</summary>
        Friend ReadOnly Property CrmZmenaOrgPodpripadu() As String
            Get
                Return ResourceManager.GetString("CrmZmenaOrgPodpripadu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CrmZobrazovatPripomienky.
        '''</summary>
        Friend ReadOnly Property CrmZobrazovatPripomienky() As String
            Get
                Return ResourceManager.GetString("CrmZobrazovatPripomienky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CStroja.
        '''</summary>
        Friend ReadOnly Property CStroja() As String
            Get
                Return ResourceManager.GetString("CStroja", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CtrlF8.
        '''</summary>
        Friend ReadOnly Property CtrlF8() As String
            Get
                Return ResourceManager.GetString("CtrlF8", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CudziaMena.
        '''</summary>
        Friend ReadOnly Property CudziaMena() As String
            Get
                Return ResourceManager.GetString("CudziaMena", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CudziJazyk.
        '''</summary>
        Friend ReadOnly Property CudziJazyk() As String
            Get
                Return ResourceManager.GetString("CudziJazyk", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CudziJazykEn.
        '''</summary>
        Friend ReadOnly Property CudziJazykEn() As String
            Get
                Return ResourceManager.GetString("CudziJazykEn", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci CudziJazykKod.
        '''</summary>
        Friend ReadOnly Property CudziJazykKod() As String
            Get
                Return ResourceManager.GetString("CudziJazykKod", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Dal.
        '''</summary>
        Friend ReadOnly Property Dal() As String
            Get
                Return ResourceManager.GetString("Dal", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Dal00.
        '''</summary>
        Friend ReadOnly Property Dal00() As String
            Get
                Return ResourceManager.GetString("Dal00", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Dal01.
        '''</summary>
        Friend ReadOnly Property Dal01() As String
            Get
                Return ResourceManager.GetString("Dal01", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Dal02.
        '''</summary>
        Friend ReadOnly Property Dal02() As String
            Get
                Return ResourceManager.GetString("Dal02", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Dal03.
        '''</summary>
        Friend ReadOnly Property Dal03() As String
            Get
                Return ResourceManager.GetString("Dal03", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Dal04.
        '''</summary>
        Friend ReadOnly Property Dal04() As String
            Get
                Return ResourceManager.GetString("Dal04", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Dal05.
        '''</summary>
        Friend ReadOnly Property Dal05() As String
            Get
                Return ResourceManager.GetString("Dal05", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Dal06.
        '''</summary>
        Friend ReadOnly Property Dal06() As String
            Get
                Return ResourceManager.GetString("Dal06", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Dal07.
        '''</summary>
        Friend ReadOnly Property Dal07() As String
            Get
                Return ResourceManager.GetString("Dal07", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Dal08.
        '''</summary>
        Friend ReadOnly Property Dal08() As String
            Get
                Return ResourceManager.GetString("Dal08", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Dal09.
        '''</summary>
        Friend ReadOnly Property Dal09() As String
            Get
                Return ResourceManager.GetString("Dal09", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Dal10.
        '''</summary>
        Friend ReadOnly Property Dal10() As String
            Get
                Return ResourceManager.GetString("Dal10", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Dal11.
        '''</summary>
        Friend ReadOnly Property Dal11() As String
            Get
                Return ResourceManager.GetString("Dal11", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Dal12.
        '''</summary>
        Friend ReadOnly Property Dal12() As String
            Get
                Return ResourceManager.GetString("Dal12", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci DalAktObd.
        '''</summary>
        Friend ReadOnly Property DalAktObd() As String
            Get
                Return ResourceManager.GetString("DalAktObd", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci DalCM.
        '''</summary>
        Friend ReadOnly Property DalCM() As String
            Get
                Return ResourceManager.GetString("DalCM", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci DalDennik.
        '''</summary>
        Friend ReadOnly Property DalDennik() As String
            Get
                Return ResourceManager.GetString("DalDennik", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci DalPS.
        '''</summary>
        Friend ReadOnly Property DalPS() As String
            Get
                Return ResourceManager.GetString("DalPS", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci DalsiePrijmy.
        '''</summary>
        Friend ReadOnly Property DalsiePrijmy() As String
            Get
                Return ResourceManager.GetString("DalsiePrijmy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci DalZdroj.
        '''</summary>
        Friend ReadOnly Property DalZdroj() As String
            Get
                Return ResourceManager.GetString("DalZdroj", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci Dan.
        '''</summary>
        Friend ReadOnly Property Dan() As String
            Get
                Return ResourceManager.GetString("Dan", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci DanInyStat.
        '''</summary>
        Friend ReadOnly Property DanInyStat() As String
            Get
                Return ResourceManager.GetString("DanInyStat", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci DanNaUhradu.
        '''</summary>
        Friend ReadOnly Property DanNaUhradu() As String
            Get
                Return ResourceManager.GetString("DanNaUhradu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci DanOdvod.
        '''</summary>
        Friend ReadOnly Property DanOdvod() As String
            Get
                Return ResourceManager.GetString("DanOdvod", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci DanovaPovinnost.
        '''</summary>
        Friend ReadOnly Property DanovaPovinnost() As String
            Get
                Return ResourceManager.GetString("DanovaPovinnost", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec zodpovedajúci DanovyBonus.
        '''</summary>
        Friend ReadOnly Property DanovyBonus() As String
            Get
                Return ResourceManager.GetString("DanovyBonus", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
