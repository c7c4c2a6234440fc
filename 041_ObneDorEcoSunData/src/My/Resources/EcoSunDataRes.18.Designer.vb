Namespace My.Resources

    '''<summary>
    '''  Vyhľadáva lokalizované reťazce atď.
    '''</summary>
    Friend Partial Module EcoSunDataRes

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaokruhlenieCien.
        '''</summary>
        Friend ReadOnly Property ZaokruhlenieCien() As String
            Get
                Return ResourceManager.GetString("ZaokruhlenieCien", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaokruhlenieCienCM.
        '''</summary>
        Friend ReadOnly Property ZaokruhlenieCienCM() As String
            Get
                Return ResourceManager.GetString("ZaokruhlenieCienCM", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaokruhlenieNakupnychCien.
        '''</summary>
        Friend ReadOnly Property ZaokruhlenieNakupnychCien() As String
            Get
                Return ResourceManager.GetString("ZaokruhlenieNakupnychCien", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaokruhlenieNakupnychCienCM.
        '''</summary>
        Friend ReadOnly Property ZaokruhlenieNakupnychCienCM() As String
            Get
                Return ResourceManager.GetString("ZaokruhlenieNakupnychCienCM", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaokruhleniePredajnychCien.
        '''</summary>
        Friend ReadOnly Property ZaokruhleniePredajnychCien() As String
            Get
                Return ResourceManager.GetString("ZaokruhleniePredajnychCien", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaokruhleniePredajnychCienCM.
        '''</summary>
        Friend ReadOnly Property ZaokruhleniePredajnychCienCM() As String
            Get
                Return ResourceManager.GetString("ZaokruhleniePredajnychCienCM", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zapisal.
        '''</summary>
        Friend ReadOnly Property Zapisal() As String
            Get
                Return ResourceManager.GetString("Zapisal", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZapisanyStavPoloziek.
        '''</summary>
        Friend ReadOnly Property ZapisanyStavPoloziek() As String
            Get
                Return ResourceManager.GetString("ZapisanyStavPoloziek", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZapisDoNorritec.
        '''</summary>
        Friend ReadOnly Property ZapisDoNorritec() As String
            Get
                Return ResourceManager.GetString("ZapisDoNorritec", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZapisNaPrijem.
        '''</summary>
        Friend ReadOnly Property ZapisNaPrijem() As String
            Get
                Return ResourceManager.GetString("ZapisNaPrijem", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZapisovatUhradu.
        '''</summary>
        Friend ReadOnly Property ZapisovatUhradu() As String
            Get
                Return ResourceManager.GetString("ZapisovatUhradu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaplatenaHodnota.
        '''</summary>
        Friend ReadOnly Property ZaplatenaHodnota() As String
            Get
                Return ResourceManager.GetString("ZaplatenaHodnota", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zaplatene.
        '''</summary>
        Friend ReadOnly Property Zaplatene() As String
            Get
                Return ResourceManager.GetString("Zaplatene", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaplatilKto.
        '''</summary>
        Friend ReadOnly Property ZaplatilKto() As String
            Get
                Return ResourceManager.GetString("ZaplatilKto", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zapocet.
        '''</summary>
        Friend ReadOnly Property Zapocet() As String
            Get
                Return ResourceManager.GetString("Zapocet", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZapocitaneMesiace.
        '''</summary>
        Friend ReadOnly Property ZapocitaneMesiace() As String
            Get
                Return ResourceManager.GetString("ZapocitaneMesiace", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZapocitaneRoky.
        '''</summary>
        Friend ReadOnly Property ZapocitaneRoky() As String
            Get
                Return ResourceManager.GetString("ZapocitaneRoky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZapocPohotSluz.
        '''</summary>
        Friend ReadOnly Property ZapocPohotSluz() As String
            Get
                Return ResourceManager.GetString("ZapocPohotSluz", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zapor01.
        '''</summary>
        Friend ReadOnly Property Zapor01() As String
            Get
                Return ResourceManager.GetString("Zapor01", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zapor02.
        '''</summary>
        Friend ReadOnly Property Zapor02() As String
            Get
                Return ResourceManager.GetString("Zapor02", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zapor03.
        '''</summary>
        Friend ReadOnly Property Zapor03() As String
            Get
                Return ResourceManager.GetString("Zapor03", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zapor04.
        '''</summary>
        Friend ReadOnly Property Zapor04() As String
            Get
                Return ResourceManager.GetString("Zapor04", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zapor05.
        '''</summary>
        Friend ReadOnly Property Zapor05() As String
            Get
                Return ResourceManager.GetString("Zapor05", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zapor06.
        '''</summary>
        Friend ReadOnly Property Zapor06() As String
            Get
                Return ResourceManager.GetString("Zapor06", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zapor07.
        '''</summary>
        Friend ReadOnly Property Zapor07() As String
            Get
                Return ResourceManager.GetString("Zapor07", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zapor08.
        '''</summary>
        Friend ReadOnly Property Zapor08() As String
            Get
                Return ResourceManager.GetString("Zapor08", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zapor09.
        '''</summary>
        Friend ReadOnly Property Zapor09() As String
            Get
                Return ResourceManager.GetString("Zapor09", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zapor10.
        '''</summary>
        Friend ReadOnly Property Zapor10() As String
            Get
                Return ResourceManager.GetString("Zapor10", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zapor11.
        '''</summary>
        Friend ReadOnly Property Zapor11() As String
            Get
                Return ResourceManager.GetString("Zapor11", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zapor12.
        '''</summary>
        Friend ReadOnly Property Zapor12() As String
            Get
                Return ResourceManager.GetString("Zapor12", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZapornyStav.
        '''</summary>
        Friend ReadOnly Property ZapornyStav() As String
            Get
                Return ResourceManager.GetString("ZapornyStav", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaporSuma01.
        '''</summary>
        Friend ReadOnly Property ZaporSuma01() As String
            Get
                Return ResourceManager.GetString("ZaporSuma01", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaporSuma02.
        '''</summary>
        Friend ReadOnly Property ZaporSuma02() As String
            Get
                Return ResourceManager.GetString("ZaporSuma02", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaporSuma03.
        '''</summary>
        Friend ReadOnly Property ZaporSuma03() As String
            Get
                Return ResourceManager.GetString("ZaporSuma03", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaporSuma04.
        '''</summary>
        Friend ReadOnly Property ZaporSuma04() As String
            Get
                Return ResourceManager.GetString("ZaporSuma04", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaporSuma05.
        '''</summary>
        Friend ReadOnly Property ZaporSuma05() As String
            Get
                Return ResourceManager.GetString("ZaporSuma05", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaporSuma06.
        '''</summary>
        Friend ReadOnly Property ZaporSuma06() As String
            Get
                Return ResourceManager.GetString("ZaporSuma06", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaporSuma07.
        '''</summary>
        Friend ReadOnly Property ZaporSuma07() As String
            Get
                Return ResourceManager.GetString("ZaporSuma07", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaporSuma08.
        '''</summary>
        Friend ReadOnly Property ZaporSuma08() As String
            Get
                Return ResourceManager.GetString("ZaporSuma08", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaporSuma09.
        '''</summary>
        Friend ReadOnly Property ZaporSuma09() As String
            Get
                Return ResourceManager.GetString("ZaporSuma09", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaporSuma10.
        '''</summary>
        Friend ReadOnly Property ZaporSuma10() As String
            Get
                Return ResourceManager.GetString("ZaporSuma10", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaporSuma11.
        '''</summary>
        Friend ReadOnly Property ZaporSuma11() As String
            Get
                Return ResourceManager.GetString("ZaporSuma11", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaporSuma12.
        '''</summary>
        Friend ReadOnly Property ZaporSuma12() As String
            Get
                Return ResourceManager.GetString("ZaporSuma12", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zaradene.
        '''</summary>
        Friend ReadOnly Property Zaradene() As String
            Get
                Return ResourceManager.GetString("Zaradene", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zaradenie.
        '''</summary>
        Friend ReadOnly Property Zaradenie() As String
            Get
                Return ResourceManager.GetString("Zaradenie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zariadenia.
        '''</summary>
        Friend ReadOnly Property Zariadenia() As String
            Get
                Return ResourceManager.GetString("Zariadenia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zariadenie.
        '''</summary>
        Friend ReadOnly Property Zariadenie() As String
            Get
                Return ResourceManager.GetString("Zariadenie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZariadenieDraha.
        '''</summary>
        Friend ReadOnly Property ZariadenieDraha() As String
            Get
                Return ResourceManager.GetString("ZariadenieDraha", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZariadenieElektricke.
        '''</summary>
        Friend ReadOnly Property ZariadenieElektricke() As String
            Get
                Return ResourceManager.GetString("ZariadenieElektricke", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZariadenieHydrant.
        '''</summary>
        Friend ReadOnly Property ZariadenieHydrant() As String
            Get
                Return ResourceManager.GetString("ZariadenieHydrant", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZariadenieNezaradene.
        '''</summary>
        Friend ReadOnly Property ZariadenieNezaradene() As String
            Get
                Return ResourceManager.GetString("ZariadenieNezaradene", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZariadeniePHP.
        '''</summary>
        Friend ReadOnly Property ZariadeniePHP() As String
            Get
                Return ResourceManager.GetString("ZariadeniePHP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZariadeniePlynove.
        '''</summary>
        Friend ReadOnly Property ZariadeniePlynove() As String
            Get
                Return ResourceManager.GetString("ZariadeniePlynove", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZariadenieTlakove.
        '''</summary>
        Friend ReadOnly Property ZariadenieTlakove() As String
            Get
                Return ResourceManager.GetString("ZariadenieTlakove", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZariadenieZdvihacie.
        '''</summary>
        Friend ReadOnly Property ZariadenieZdvihacie() As String
            Get
                Return ResourceManager.GetString("ZariadenieZdvihacie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZaRok.
        '''</summary>
        Friend ReadOnly Property ZaRok() As String
            Get
                Return ResourceManager.GetString("ZaRok", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zaruka.
        '''</summary>
        Friend ReadOnly Property Zaruka() As String
            Get
                Return ResourceManager.GetString("Zaruka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZarukaKoniec.
        '''</summary>
        Friend ReadOnly Property ZarukaKoniec() As String
            Get
                Return ResourceManager.GetString("ZarukaKoniec", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZarukaZaciatok.
        '''</summary>
        Friend ReadOnly Property ZarukaZaciatok() As String
            Get
                Return ResourceManager.GetString("ZarukaZaciatok", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zasahy.
        '''</summary>
        Friend ReadOnly Property Zasahy() As String
            Get
                Return ResourceManager.GetString("Zasahy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZastavkaMin.
        '''</summary>
        Friend ReadOnly Property ZastavkaMin() As String
            Get
                Return ResourceManager.GetString("ZastavkaMin", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZastupOrganizacia.
        '''</summary>
        Friend ReadOnly Property ZastupOrganizacia() As String
            Get
                Return ResourceManager.GetString("ZastupOrganizacia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZatvoritDoSysTray.
        '''</summary>
        Friend ReadOnly Property ZatvoritDoSysTray() As String
            Get
                Return ResourceManager.GetString("ZatvoritDoSysTray", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zauct.
        '''</summary>
        Friend ReadOnly Property Zauct() As String
            Get
                Return ResourceManager.GetString("Zauct", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZauctFa.
        '''</summary>
        Friend ReadOnly Property ZauctFa() As String
            Get
                Return ResourceManager.GetString("ZauctFa", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zauctoval.
        '''</summary>
        Friend ReadOnly Property Zauctoval() As String
            Get
                Return ResourceManager.GetString("Zauctoval", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zauctovane.
        '''</summary>
        Friend ReadOnly Property Zauctovane() As String
            Get
                Return ResourceManager.GetString("Zauctovane", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZauctSkl.
        '''</summary>
        Friend ReadOnly Property ZauctSkl() As String
            Get
                Return ResourceManager.GetString("ZauctSkl", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZauctUhr.
        '''</summary>
        Friend ReadOnly Property ZauctUhr() As String
            Get
                Return ResourceManager.GetString("ZauctUhr", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZavaznostNedostatku.
        '''</summary>
        Friend ReadOnly Property ZavaznostNedostatku() As String
            Get
                Return ResourceManager.GetString("ZavaznostNedostatku", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zavazok.
        '''</summary>
        Friend ReadOnly Property Zavazok() As String
            Get
                Return ResourceManager.GetString("Zavazok", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZavazokZamestnanca.
        '''</summary>
        Friend ReadOnly Property ZavazokZamestnanca() As String
            Get
                Return ResourceManager.GetString("ZavazokZamestnanca", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zaver.
        '''</summary>
        Friend ReadOnly Property Zaver() As String
            Get
                Return ResourceManager.GetString("Zaver", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZavKurzDatum.
        '''</summary>
        Friend ReadOnly Property ZavKurzDatum() As String
            Get
                Return ResourceManager.GetString("ZavKurzDatum", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZavKurzEur.
        '''</summary>
        Friend ReadOnly Property ZavKurzEur() As String
            Get
                Return ResourceManager.GetString("ZavKurzEur", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZavKurzUcetStrata.
        '''</summary>
        Friend ReadOnly Property ZavKurzUcetStrata() As String
            Get
                Return ResourceManager.GetString("ZavKurzUcetStrata", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZavKurzUcetZisk.
        '''</summary>
        Friend ReadOnly Property ZavKurzUcetZisk() As String
            Get
                Return ResourceManager.GetString("ZavKurzUcetZisk", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zavod.
        '''</summary>
        Friend ReadOnly Property Zavod() As String
            Get
                Return ResourceManager.GetString("Zavod", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zaz_dph.
        '''</summary>
        Friend ReadOnly Property Zaz_dph() As String
            Get
                Return ResourceManager.GetString("Zaz_dph", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zaz_hov.
        '''</summary>
        Friend ReadOnly Property Zaz_hov() As String
            Get
                Return ResourceManager.GetString("Zaz_hov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zaz_hpr.
        '''</summary>
        Friend ReadOnly Property Zaz_hpr() As String
            Get
                Return ResourceManager.GetString("Zaz_hpr", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zaznam.
        '''</summary>
        Friend ReadOnly Property Zaznam() As String
            Get
                Return ResourceManager.GetString("Zaznam", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zaznam1.
        '''</summary>
        Friend ReadOnly Property Zaznam1() As String
            Get
                Return ResourceManager.GetString("Zaznam1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zberna.
        '''</summary>
        Friend ReadOnly Property Zberna() As String
            Get
                Return ResourceManager.GetString("Zberna", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZbernaFa.
        '''</summary>
        Friend ReadOnly Property ZbernaFa() As String
            Get
                Return ResourceManager.GetString("ZbernaFa", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZbernaPolozka.
        '''</summary>
        Friend ReadOnly Property ZbernaPolozka() As String
            Get
                Return ResourceManager.GetString("ZbernaPolozka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZbernyDL.
        '''</summary>
        Friend ReadOnly Property ZbernyDL() As String
            Get
                Return ResourceManager.GetString("ZbernyDL", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zbierka.
        '''</summary>
        Friend ReadOnly Property Zbierka() As String
            Get
                Return ResourceManager.GetString("Zbierka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdanitelnaMzda.
        '''</summary>
        Friend ReadOnly Property ZdanitelnaMzda() As String
            Get
                Return ResourceManager.GetString("ZdanitelnaMzda", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravotnaPoist.
        '''</summary>
        Friend ReadOnly Property ZdravotnaPoist() As String
            Get
                Return ResourceManager.GetString("ZdravotnaPoist", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravotnaPoistovna.
        '''</summary>
        Friend ReadOnly Property ZdravotnaPoistovna() As String
            Get
                Return ResourceManager.GetString("ZdravotnaPoistovna", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zdravotne.
        '''</summary>
        Friend ReadOnly Property Zdravotne() As String
            Get
                Return ResourceManager.GetString("Zdravotne", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravotnePoistenieBPDZamestnanec.
        '''</summary>
        Friend ReadOnly Property ZdravotnePoistenieBPDZamestnanec() As String
            Get
                Return ResourceManager.GetString("ZdravotnePoistenieBPDZamestnanec", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravotnePoistenieZamestnanec.
        '''</summary>
        Friend ReadOnly Property ZdravotnePoistenieZamestnanec() As String
            Get
                Return ResourceManager.GetString("ZdravotnePoistenieZamestnanec", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravotnePoistenieZamestnanecDividendy.
        '''</summary>
        Friend ReadOnly Property ZdravotnePoistenieZamestnanecDividendy() As String
            Get
                Return ResourceManager.GetString("ZdravotnePoistenieZamestnanecDividendy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravotnePoistenieZamestnavatel.
        '''</summary>
        Friend ReadOnly Property ZdravotnePoistenieZamestnavatel() As String
            Get
                Return ResourceManager.GetString("ZdravotnePoistenieZamestnavatel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravotnePostihnutie.
        '''</summary>
        Friend ReadOnly Property ZdravotnePostihnutie() As String
            Get
                Return ResourceManager.GetString("ZdravotnePostihnutie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravotneSadzby.
        '''</summary>
        Friend ReadOnly Property ZdravotneSadzby() As String
            Get
                Return ResourceManager.GetString("ZdravotneSadzby", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravotnickeZariadenie.
        '''</summary>
        Friend ReadOnly Property ZdravotnickeZariadenie() As String
            Get
                Return ResourceManager.GetString("ZdravotnickeZariadenie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravotnyStav.
        '''</summary>
        Friend ReadOnly Property ZdravotnyStav() As String
            Get
                Return ResourceManager.GetString("ZdravotnyStav", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravotnyStavKod.
        '''</summary>
        Friend ReadOnly Property ZdravotnyStavKod() As String
            Get
                Return ResourceManager.GetString("ZdravotnyStavKod", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravotnyStavNew.
        '''</summary>
        Friend ReadOnly Property ZdravotnyStavNew() As String
            Get
                Return ResourceManager.GetString("ZdravotnyStavNew", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravotnyStavOd.
        '''</summary>
        Friend ReadOnly Property ZdravotnyStavOd() As String
            Get
                Return ResourceManager.GetString("ZdravotnyStavOd", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravotnyStavOld.
        '''</summary>
        Friend ReadOnly Property ZdravotnyStavOld() As String
            Get
                Return ResourceManager.GetString("ZdravotnyStavOld", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravPoistovna.
        '''</summary>
        Friend ReadOnly Property ZdravPoistovna() As String
            Get
                Return ResourceManager.GetString("ZdravPoistovna", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravPoistZamestnanecDivNew.
        '''</summary>
        Friend ReadOnly Property ZdravPoistZamestnanecDivNew() As String
            Get
                Return ResourceManager.GetString("ZdravPoistZamestnanecDivNew", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravPoistZamestnanecDivOld.
        '''</summary>
        Friend ReadOnly Property ZdravPoistZamestnanecDivOld() As String
            Get
                Return ResourceManager.GetString("ZdravPoistZamestnanecDivOld", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravPoistZamestnanecNew.
        '''</summary>
        Friend ReadOnly Property ZdravPoistZamestnanecNew() As String
            Get
                Return ResourceManager.GetString("ZdravPoistZamestnanecNew", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravPoistZamestnanecOld.
        '''</summary>
        Friend ReadOnly Property ZdravPoistZamestnanecOld() As String
            Get
                Return ResourceManager.GetString("ZdravPoistZamestnanecOld", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravPoistZamestnavatelNew.
        '''</summary>
        Friend ReadOnly Property ZdravPoistZamestnavatelNew() As String
            Get
                Return ResourceManager.GetString("ZdravPoistZamestnavatelNew", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdravPoistZamestnavatelOld.
        '''</summary>
        Friend ReadOnly Property ZdravPoistZamestnavatelOld() As String
            Get
                Return ResourceManager.GetString("ZdravPoistZamestnavatelOld", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zdroj.
        '''</summary>
        Friend ReadOnly Property Zdroj() As String
            Get
                Return ResourceManager.GetString("Zdroj", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdrojKontaktu.
        '''</summary>
        Friend ReadOnly Property ZdrojKontaktu() As String
            Get
                Return ResourceManager.GetString("ZdrojKontaktu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdrojOid.
        '''</summary>
        Friend ReadOnly Property ZdrojOid() As String
            Get
                Return ResourceManager.GetString("ZdrojOid", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdrojRok.
        '''</summary>
        Friend ReadOnly Property ZdrojRok() As String
            Get
                Return ResourceManager.GetString("ZdrojRok", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdrojTabulka.
        '''</summary>
        Friend ReadOnly Property ZdrojTabulka() As String
            Get
                Return ResourceManager.GetString("ZdrojTabulka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zdvih.
        '''</summary>
        Friend ReadOnly Property Zdvih() As String
            Get
                Return ResourceManager.GetString("Zdvih", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdvihNosnost.
        '''</summary>
        Friend ReadOnly Property ZdvihNosnost() As String
            Get
                Return ResourceManager.GetString("ZdvihNosnost", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdvihOvladanie.
        '''</summary>
        Friend ReadOnly Property ZdvihOvladanie() As String
            Get
                Return ResourceManager.GetString("ZdvihOvladanie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdvihPohon.
        '''</summary>
        Friend ReadOnly Property ZdvihPohon() As String
            Get
                Return ResourceManager.GetString("ZdvihPohon", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdvihRozpatie.
        '''</summary>
        Friend ReadOnly Property ZdvihRozpatie() As String
            Get
                Return ResourceManager.GetString("ZdvihRozpatie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZdvihRychlost.
        '''</summary>
        Friend ReadOnly Property ZdvihRychlost() As String
            Get
                Return ResourceManager.GetString("ZdvihRychlost", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zenich.
        '''</summary>
        Friend ReadOnly Property Zenich() As String
            Get
                Return ResourceManager.GetString("Zenich", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZenichInfo.
        '''</summary>
        Friend ReadOnly Property ZenichInfo() As String
            Get
                Return ResourceManager.GetString("ZenichInfo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZhodaParovania.
        '''</summary>
        Friend ReadOnly Property ZhodaParovania() As String
            Get
                Return ResourceManager.GetString("ZhodaParovania", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZiadostNaRZD.
        '''</summary>
        Friend ReadOnly Property ZiadostNaRZD() As String
            Get
                Return ResourceManager.GetString("ZiadostNaRZD", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zisk.
        '''</summary>
        Friend ReadOnly Property Zisk() As String
            Get
                Return ResourceManager.GetString("Zisk", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Ziskal.
        '''</summary>
        Friend ReadOnly Property Ziskal() As String
            Get
                Return ResourceManager.GetString("Ziskal", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZiskalOsoba.
        '''</summary>
        Friend ReadOnly Property ZiskalOsoba() As String
            Get
                Return ResourceManager.GetString("ZiskalOsoba", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča zjednodusenyDoklad.
        '''</summary>
        Friend ReadOnly Property zjednodusenyDoklad() As String
            Get
                Return ResourceManager.GetString("zjednodusenyDoklad", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZKazdych.
        '''</summary>
        Friend ReadOnly Property ZKazdych() As String
            Get
                Return ResourceManager.GetString("ZKazdych", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZKrajiny.
        '''</summary>
        Friend ReadOnly Property ZKrajiny() As String
            Get
                Return ResourceManager.GetString("ZKrajiny", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zlava.
        '''</summary>
        Friend ReadOnly Property Zlava() As String
            Get
                Return ResourceManager.GetString("Zlava", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaDokladCelkom.
        '''</summary>
        Friend ReadOnly Property ZlavaDokladCelkom() As String
            Get
                Return ResourceManager.GetString("ZlavaDokladCelkom", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaIndivid.
        '''</summary>
        Friend ReadOnly Property ZlavaIndivid() As String
            Get
                Return ResourceManager.GetString("ZlavaIndivid", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaIndividCelkomP.
        '''</summary>
        Friend ReadOnly Property ZlavaIndividCelkomP() As String
            Get
                Return ResourceManager.GetString("ZlavaIndividCelkomP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaIndividPercento.
        '''</summary>
        Friend ReadOnly Property ZlavaIndividPercento() As String
            Get
                Return ResourceManager.GetString("ZlavaIndividPercento", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaIndividualnaCelkom.
        '''</summary>
        Friend ReadOnly Property ZlavaIndividualnaCelkom() As String
            Get
                Return ResourceManager.GetString("ZlavaIndividualnaCelkom", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaIndividualnaDefault.
        '''</summary>
        Friend ReadOnly Property ZlavaIndividualnaDefault() As String
            Get
                Return ResourceManager.GetString("ZlavaIndividualnaDefault", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaIndividualnaMaximum.
        '''</summary>
        Friend ReadOnly Property ZlavaIndividualnaMaximum() As String
            Get
                Return ResourceManager.GetString("ZlavaIndividualnaMaximum", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaIndividualnaPerc.
        '''</summary>
        Friend ReadOnly Property ZlavaIndividualnaPerc() As String
            Get
                Return ResourceManager.GetString("ZlavaIndividualnaPerc", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaIndividualnaPolozkou.
        '''</summary>
        Friend ReadOnly Property ZlavaIndividualnaPolozkou() As String
            Get
                Return ResourceManager.GetString("ZlavaIndividualnaPolozkou", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaIndividualnaZapnuta.
        '''</summary>
        Friend ReadOnly Property ZlavaIndividualnaZapnuta() As String
            Get
                Return ResourceManager.GetString("ZlavaIndividualnaZapnuta", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaMnozstevna.
        '''</summary>
        Friend ReadOnly Property ZlavaMnozstevna() As String
            Get
                Return ResourceManager.GetString("ZlavaMnozstevna", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaMnozstevnaCelkomP.
        '''</summary>
        Friend ReadOnly Property ZlavaMnozstevnaCelkomP() As String
            Get
                Return ResourceManager.GetString("ZlavaMnozstevnaCelkomP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaMnozstevnaPercento.
        '''</summary>
        Friend ReadOnly Property ZlavaMnozstevnaPercento() As String
            Get
                Return ResourceManager.GetString("ZlavaMnozstevnaPercento", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaObrat.
        '''</summary>
        Friend ReadOnly Property ZlavaObrat() As String
            Get
                Return ResourceManager.GetString("ZlavaObrat", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaObratPercento.
        '''</summary>
        Friend ReadOnly Property ZlavaObratPercento() As String
            Get
                Return ResourceManager.GetString("ZlavaObratPercento", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaPartner.
        '''</summary>
        Friend ReadOnly Property ZlavaPartner() As String
            Get
                Return ResourceManager.GetString("ZlavaPartner", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaPartnerPercento.
        '''</summary>
        Friend ReadOnly Property ZlavaPartnerPercento() As String
            Get
                Return ResourceManager.GetString("ZlavaPartnerPercento", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaPercentoSpolu.
        '''</summary>
        Friend ReadOnly Property ZlavaPercentoSpolu() As String
            Get
                Return ResourceManager.GetString("ZlavaPercentoSpolu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaPolozkaCelkom.
        '''</summary>
        Friend ReadOnly Property ZlavaPolozkaCelkom() As String
            Get
                Return ResourceManager.GetString("ZlavaPolozkaCelkom", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaPolozkovaDefault.
        '''</summary>
        Friend ReadOnly Property ZlavaPolozkovaDefault() As String
            Get
                Return ResourceManager.GetString("ZlavaPolozkovaDefault", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaPolozkovaMaximum.
        '''</summary>
        Friend ReadOnly Property ZlavaPolozkovaMaximum() As String
            Get
                Return ResourceManager.GetString("ZlavaPolozkovaMaximum", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaPolozkovaPerc.
        '''</summary>
        Friend ReadOnly Property ZlavaPolozkovaPerc() As String
            Get
                Return ResourceManager.GetString("ZlavaPolozkovaPerc", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaPolozkovaZapnuta.
        '''</summary>
        Friend ReadOnly Property ZlavaPolozkovaZapnuta() As String
            Get
                Return ResourceManager.GetString("ZlavaPolozkovaZapnuta", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaTovarOdber.
        '''</summary>
        Friend ReadOnly Property ZlavaTovarOdber() As String
            Get
                Return ResourceManager.GetString("ZlavaTovarOdber", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaTovarOdberCelkomP.
        '''</summary>
        Friend ReadOnly Property ZlavaTovarOdberCelkomP() As String
            Get
                Return ResourceManager.GetString("ZlavaTovarOdberCelkomP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavaTovarOdberPercento.
        '''</summary>
        Friend ReadOnly Property ZlavaTovarOdberPercento() As String
            Get
                Return ResourceManager.GetString("ZlavaTovarOdberPercento", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavuGenerNovouPolozkou.
        '''</summary>
        Friend ReadOnly Property ZlavuGenerNovouPolozkou() As String
            Get
                Return ResourceManager.GetString("ZlavuGenerNovouPolozkou", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavuRataZCeny.
        '''</summary>
        Friend ReadOnly Property ZlavuRataZCeny() As String
            Get
                Return ResourceManager.GetString("ZlavuRataZCeny", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavuUplatZNeskladPoloziek.
        '''</summary>
        Friend ReadOnly Property ZlavuUplatZNeskladPoloziek() As String
            Get
                Return ResourceManager.GetString("ZlavuUplatZNeskladPoloziek", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavyPolozkoveCelkom.
        '''</summary>
        Friend ReadOnly Property ZlavyPolozkoveCelkom() As String
            Get
                Return ResourceManager.GetString("ZlavyPolozkoveCelkom", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlavySpolu.
        '''</summary>
        Friend ReadOnly Property ZlavySpolu() As String
            Get
                Return ResourceManager.GetString("ZlavySpolu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZlucitPolozky.
        '''</summary>
        Friend ReadOnly Property ZlucitPolozky() As String
            Get
                Return ResourceManager.GetString("ZlucitPolozky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zmena.
        '''</summary>
        Friend ReadOnly Property Zmena() As String
            Get
                Return ResourceManager.GetString("Zmena", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZmenaCenyNaRP.
        '''</summary>
        Friend ReadOnly Property ZmenaCenyNaRP() As String
            Get
                Return ResourceManager.GetString("ZmenaCenyNaRP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZmenaUzivatela.
        '''</summary>
        Friend ReadOnly Property ZmenaUzivatela() As String
            Get
                Return ResourceManager.GetString("ZmenaUzivatela", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZmenuVykonal.
        '''</summary>
        Friend ReadOnly Property ZmenuVykonal() As String
            Get
                Return ResourceManager.GetString("ZmenuVykonal", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zmeny.
        '''</summary>
        Friend ReadOnly Property Zmeny() As String
            Get
                Return ResourceManager.GetString("Zmeny", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Znacka.
        '''</summary>
        Friend ReadOnly Property Znacka() As String
            Get
                Return ResourceManager.GetString("Znacka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZnackaRoku.
        '''</summary>
        Friend ReadOnly Property ZnackaRoku() As String
            Get
                Return ResourceManager.GetString("ZnackaRoku", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZnakPoistenia.
        '''</summary>
        Friend ReadOnly Property ZnakPoistenia() As String
            Get
                Return ResourceManager.GetString("ZnakPoistenia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZnamienkoPaska.
        '''</summary>
        Friend ReadOnly Property ZnamienkoPaska() As String
            Get
                Return ResourceManager.GetString("ZnamienkoPaska", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZnizenaSadzba.
        '''</summary>
        Friend ReadOnly Property ZnizenaSadzba() As String
            Get
                Return ResourceManager.GetString("ZnizenaSadzba", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZnizenieDaneSpolu.
        '''</summary>
        Friend ReadOnly Property ZnizenieDaneSpolu() As String
            Get
                Return ResourceManager.GetString("ZnizenieDaneSpolu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZnizenieNaDanovnika.
        '''</summary>
        Friend ReadOnly Property ZnizenieNaDanovnika() As String
            Get
                Return ResourceManager.GetString("ZnizenieNaDanovnika", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZnizenieNaManzelku.
        '''</summary>
        Friend ReadOnly Property ZnizenieNaManzelku() As String
            Get
                Return ResourceManager.GetString("ZnizenieNaManzelku", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZobrazZDph.
        '''</summary>
        Friend ReadOnly Property ZobrazZDph() As String
            Get
                Return ResourceManager.GetString("ZobrazZDph", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZodpovednaOsoba.
        '''</summary>
        Friend ReadOnly Property ZodpovednaOsoba() As String
            Get
                Return ResourceManager.GetString("ZodpovednaOsoba", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zodpovedny.
        '''</summary>
        Friend ReadOnly Property Zodpovedny() As String
            Get
                Return ResourceManager.GetString("Zodpovedny", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZosilnenaIzolacia.
        '''</summary>
        Friend ReadOnly Property ZosilnenaIzolacia() As String
            Get
                Return ResourceManager.GetString("ZosilnenaIzolacia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zosnuly.
        '''</summary>
        Friend ReadOnly Property Zosnuly() As String
            Get
                Return ResourceManager.GetString("Zosnuly", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zostatok.
        '''</summary>
        Friend ReadOnly Property Zostatok() As String
            Get
                Return ResourceManager.GetString("Zostatok", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zostáva.
        '''</summary>
        Friend ReadOnly Property Zostáva() As String
            Get
                Return ResourceManager.GetString("Zostáva", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZoznamLCD.
        '''</summary>
        Friend ReadOnly Property ZoznamLCD() As String
            Get
                Return ResourceManager.GetString("ZoznamLCD", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZoznamLED.
        '''</summary>
        Friend ReadOnly Property ZoznamLED() As String
            Get
                Return ResourceManager.GetString("ZoznamLED", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZoznamMailov.
        '''</summary>
        Friend ReadOnly Property ZoznamMailov() As String
            Get
                Return ResourceManager.GetString("ZoznamMailov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZoznamUloh.
        '''</summary>
        Friend ReadOnly Property ZoznamUloh() As String
            Get
                Return ResourceManager.GetString("ZoznamUloh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZpCisloPlatitela.
        '''</summary>
        Friend ReadOnly Property ZpCisloPlatitela() As String
            Get
                Return ResourceManager.GetString("ZpCisloPlatitela", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZpCisloUctu.
        '''</summary>
        Friend ReadOnly Property ZpCisloUctu() As String
            Get
                Return ResourceManager.GetString("ZpCisloUctu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZPdoNaslMes.
        '''</summary>
        Friend ReadOnly Property ZPdoNaslMes() As String
            Get
                Return ResourceManager.GetString("ZPdoNaslMes", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZpIco.
        '''</summary>
        Friend ReadOnly Property ZpIco() As String
            Get
                Return ResourceManager.GetString("ZpIco", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZpKodBanky.
        '''</summary>
        Friend ReadOnly Property ZpKodBanky() As String
            Get
                Return ResourceManager.GetString("ZpKodBanky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZpKodPobocky.
        '''</summary>
        Friend ReadOnly Property ZpKodPobocky() As String
            Get
                Return ResourceManager.GetString("ZpKodPobocky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZpKodPoistovne.
        '''</summary>
        Friend ReadOnly Property ZpKodPoistovne() As String
            Get
                Return ResourceManager.GetString("ZpKodPoistovne", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZpKonstantnySymbol.
        '''</summary>
        Friend ReadOnly Property ZpKonstantnySymbol() As String
            Get
                Return ResourceManager.GetString("ZpKonstantnySymbol", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZpNazov.
        '''</summary>
        Friend ReadOnly Property ZpNazov() As String
            Get
                Return ResourceManager.GetString("ZpNazov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZPoloziek.
        '''</summary>
        Friend ReadOnly Property ZPoloziek() As String
            Get
                Return ResourceManager.GetString("ZPoloziek", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZpPredcisloUctu.
        '''</summary>
        Friend ReadOnly Property ZpPredcisloUctu() As String
            Get
                Return ResourceManager.GetString("ZpPredcisloUctu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča zPreddavku.
        '''</summary>
        Friend ReadOnly Property zPreddavku() As String
            Get
                Return ResourceManager.GetString("zPreddavku", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča zPredfaktury.
        '''</summary>
        Friend ReadOnly Property zPredfaktury() As String
            Get
                Return ResourceManager.GetString("zPredfaktury", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZpSpecifickySymbol.
        '''</summary>
        Friend ReadOnly Property ZpSpecifickySymbol() As String
            Get
                Return ResourceManager.GetString("ZpSpecifickySymbol", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZpVariabilnySymbol.
        '''</summary>
        Friend ReadOnly Property ZpVariabilnySymbol() As String
            Get
                Return ResourceManager.GetString("ZpVariabilnySymbol", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZPvMesiaci.
        '''</summary>
        Friend ReadOnly Property ZPvMesiaci() As String
            Get
                Return ResourceManager.GetString("ZPvMesiaci", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZrazanaCiastka.
        '''</summary>
        Friend ReadOnly Property ZrazanaCiastka() As String
            Get
                Return ResourceManager.GetString("ZrazanaCiastka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZrazatDo.
        '''</summary>
        Friend ReadOnly Property ZrazatDo() As String
            Get
                Return ResourceManager.GetString("ZrazatDo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZrazatOd.
        '''</summary>
        Friend ReadOnly Property ZrazatOd() As String
            Get
                Return ResourceManager.GetString("ZrazatOd", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZrazenaCiastka.
        '''</summary>
        Friend ReadOnly Property ZrazenaCiastka() As String
            Get
                Return ResourceManager.GetString("ZrazenaCiastka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zrazene.
        '''</summary>
        Friend ReadOnly Property Zrazene() As String
            Get
                Return ResourceManager.GetString("Zrazene", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zrazka.
        '''</summary>
        Friend ReadOnly Property Zrazka() As String
            Get
                Return ResourceManager.GetString("Zrazka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZrazkaZaPracPomer.
        '''</summary>
        Friend ReadOnly Property ZrazkaZaPracPomer() As String
            Get
                Return ResourceManager.GetString("ZrazkaZaPracPomer", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zrazky.
        '''</summary>
        Friend ReadOnly Property Zrazky() As String
            Get
                Return ResourceManager.GetString("Zrazky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZrazkySpolu.
        '''</summary>
        Friend ReadOnly Property ZrazkySpolu() As String
            Get
                Return ResourceManager.GetString("ZrazkySpolu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZrazkyZamestnanca.
        '''</summary>
        Friend ReadOnly Property ZrazkyZamestnanca() As String
            Get
                Return ResourceManager.GetString("ZrazkyZamestnanca", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča Zrusena.
        '''</summary>
        Friend ReadOnly Property Zrusena() As String
            Get
                Return ResourceManager.GetString("Zrusena", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZrychleneNahravaniePoloziek.
        '''</summary>
        Friend ReadOnly Property ZrychleneNahravaniePoloziek() As String
            Get
                Return ResourceManager.GetString("ZrychleneNahravaniePoloziek", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Prehľadáva preložené reťazce pomocou vyhľadávaného kľúča ZvysitPriemZarobok.
        '''</summary>
        Friend ReadOnly Property ZvysitPriemZarobok() As String
            Get
                Return ResourceManager.GetString("ZvysitPriemZarobok", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
