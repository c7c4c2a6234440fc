Namespace My.Resources

    Partial Friend Module EcoSunDataRes

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Stav06.
        '''</summary>
        Friend ReadOnly Property Stav06() As String
            Get
                Return ResourceManager.GetString("Stav06", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Stav07.
        '''</summary>
        Friend ReadOnly Property Stav07() As String
            Get
                Return ResourceManager.GetString("Stav07", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Stav08.
        '''</summary>
        Friend ReadOnly Property Stav08() As String
            Get
                Return ResourceManager.GetString("Stav08", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Stav09.
        '''</summary>
        Friend ReadOnly Property Stav09() As String
            Get
                Return ResourceManager.GetString("Stav09", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Stav10.
        '''</summary>
        Friend ReadOnly Property Stav10() As String
            Get
                Return ResourceManager.GetString("Stav10", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Stav11.
        '''</summary>
        Friend ReadOnly Property Stav11() As String
            Get
                Return ResourceManager.GetString("Stav11", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Stav12.
        '''</summary>
        Friend ReadOnly Property Stav12() As String
            Get
                Return ResourceManager.GetString("Stav12", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavebnaSkuska.
        '''</summary>
        Friend ReadOnly Property StavebnaSkuska() As String
            Get
                Return ResourceManager.GetString("StavebnaSkuska", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavHadica.
        '''</summary>
        Friend ReadOnly Property StavHadica() As String
            Get
                Return ResourceManager.GetString("StavHadica", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavHlavnyUzaver.
        '''</summary>
        Friend ReadOnly Property StavHlavnyUzaver() As String
            Get
                Return ResourceManager.GetString("StavHlavnyUzaver", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavID.
        '''</summary>
        Friend ReadOnly Property StavID() As String
            Get
                Return ResourceManager.GetString("StavID", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavKarta.
        '''</summary>
        Friend ReadOnly Property StavKarta() As String
            Get
                Return ResourceManager.GetString("StavKarta", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavLicencie.
        '''</summary>
        Friend ReadOnly Property StavLicencie() As String
            Get
                Return ResourceManager.GetString("StavLicencie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavOsoby.
        '''</summary>
        Friend ReadOnly Property StavOsoby() As String
            Get
                Return ResourceManager.GetString("StavOsoby", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavOznacenie.
        '''</summary>
        Friend ReadOnly Property StavOznacenie() As String
            Get
                Return ResourceManager.GetString("StavOznacenie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavPHP.
        '''</summary>
        Friend ReadOnly Property StavPHP() As String
            Get
                Return ResourceManager.GetString("StavPHP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavPrace.
        '''</summary>
        Friend ReadOnly Property StavPrace() As String
            Get
                Return ResourceManager.GetString("StavPrace", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavPristup.
        '''</summary>
        Friend ReadOnly Property StavPristup() As String
            Get
                Return ResourceManager.GetString("StavPristup", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavPrudnica.
        '''</summary>
        Friend ReadOnly Property StavPrudnica() As String
            Get
                Return ResourceManager.GetString("StavPrudnica", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavReviznejSpravy.
        '''</summary>
        Friend ReadOnly Property StavReviznejSpravy() As String
            Get
                Return ResourceManager.GetString("StavReviznejSpravy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavSchodzky.
        '''</summary>
        Friend ReadOnly Property StavSchodzky() As String
            Get
                Return ResourceManager.GetString("StavSchodzky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavSchvalovania.
        '''</summary>
        Friend ReadOnly Property StavSchvalovania() As String
            Get
                Return ResourceManager.GetString("StavSchvalovania", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavSuma00.
        '''</summary>
        Friend ReadOnly Property StavSuma00() As String
            Get
                Return ResourceManager.GetString("StavSuma00", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavSuma01.
        '''</summary>
        Friend ReadOnly Property StavSuma01() As String
            Get
                Return ResourceManager.GetString("StavSuma01", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavSuma02.
        '''</summary>
        Friend ReadOnly Property StavSuma02() As String
            Get
                Return ResourceManager.GetString("StavSuma02", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavSuma03.
        '''</summary>
        Friend ReadOnly Property StavSuma03() As String
            Get
                Return ResourceManager.GetString("StavSuma03", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavSuma04.
        '''</summary>
        Friend ReadOnly Property StavSuma04() As String
            Get
                Return ResourceManager.GetString("StavSuma04", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavSuma05.
        '''</summary>
        Friend ReadOnly Property StavSuma05() As String
            Get
                Return ResourceManager.GetString("StavSuma05", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavSuma06.
        '''</summary>
        Friend ReadOnly Property StavSuma06() As String
            Get
                Return ResourceManager.GetString("StavSuma06", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavSuma07.
        '''</summary>
        Friend ReadOnly Property StavSuma07() As String
            Get
                Return ResourceManager.GetString("StavSuma07", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavSuma08.
        '''</summary>
        Friend ReadOnly Property StavSuma08() As String
            Get
                Return ResourceManager.GetString("StavSuma08", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavSuma09.
        '''</summary>
        Friend ReadOnly Property StavSuma09() As String
            Get
                Return ResourceManager.GetString("StavSuma09", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavSuma10.
        '''</summary>
        Friend ReadOnly Property StavSuma10() As String
            Get
                Return ResourceManager.GetString("StavSuma10", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavSuma11.
        '''</summary>
        Friend ReadOnly Property StavSuma11() As String
            Get
                Return ResourceManager.GetString("StavSuma11", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavSuma12.
        '''</summary>
        Friend ReadOnly Property StavSuma12() As String
            Get
                Return ResourceManager.GetString("StavSuma12", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavUctovny.
        '''</summary>
        Friend ReadOnly Property StavUctovny() As String
            Get
                Return ResourceManager.GetString("StavUctovny", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavUzaver.
        '''</summary>
        Friend ReadOnly Property StavUzaver() As String
            Get
                Return ResourceManager.GetString("StavUzaver", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavZarHadica.
        '''</summary>
        Friend ReadOnly Property StavZarHadica() As String
            Get
                Return ResourceManager.GetString("StavZarHadica", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavZariadenia.
        '''</summary>
        Friend ReadOnly Property StavZariadenia() As String
            Get
                Return ResourceManager.GetString("StavZariadenia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StavZarPrudnica.
        '''</summary>
        Friend ReadOnly Property StavZarPrudnica() As String
            Get
                Return ResourceManager.GetString("StavZarPrudnica", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StazeneProstredie.
        '''</summary>
        Friend ReadOnly Property StazeneProstredie() As String
            Get
                Return ResourceManager.GetString("StazeneProstredie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Stol.
        '''</summary>
        Friend ReadOnly Property Stol() As String
            Get
                Return ResourceManager.GetString("Stol", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StopBits.
        '''</summary>
        Friend ReadOnly Property StopBits() As String
            Get
                Return ResourceManager.GetString("StopBits", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Strajk.
        '''</summary>
        Friend ReadOnly Property Strajk() As String
            Get
                Return ResourceManager.GetString("Strajk", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Stranka.
        '''</summary>
        Friend ReadOnly Property Stranka() As String
            Get
                Return ResourceManager.GetString("Stranka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StravaCasDo.
        '''</summary>
        Friend ReadOnly Property StravaCasDo() As String
            Get
                Return ResourceManager.GetString("StravaCasDo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StravaCasOd.
        '''</summary>
        Friend ReadOnly Property StravaCasOd() As String
            Get
                Return ResourceManager.GetString("StravaCasOd", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StravaDatumOd.
        '''</summary>
        Friend ReadOnly Property StravaDatumOd() As String
            Get
                Return ResourceManager.GetString("StravaDatumOd", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StravaVyska.
        '''</summary>
        Friend ReadOnly Property StravaVyska() As String
            Get
                Return ResourceManager.GetString("StravaVyska", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Stravne.
        '''</summary>
        Friend ReadOnly Property Stravne() As String
            Get
                Return ResourceManager.GetString("Stravne", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StravneMena.
        '''</summary>
        Friend ReadOnly Property StravneMena() As String
            Get
                Return ResourceManager.GetString("StravneMena", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StravneSkVypocitane.
        '''</summary>
        Friend ReadOnly Property StravneSkVypocitane() As String
            Get
                Return ResourceManager.GetString("StravneSkVypocitane", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StravneSkZnizene.
        '''</summary>
        Friend ReadOnly Property StravneSkZnizene() As String
            Get
                Return ResourceManager.GetString("StravneSkZnizene", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StravneSkZnizeneDovod.
        '''</summary>
        Friend ReadOnly Property StravneSkZnizeneDovod() As String
            Get
                Return ResourceManager.GetString("StravneSkZnizeneDovod", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StravneStat.
        '''</summary>
        Friend ReadOnly Property StravneStat() As String
            Get
                Return ResourceManager.GetString("StravneStat", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StravneTuzemske.
        '''</summary>
        Friend ReadOnly Property StravneTuzemske() As String
            Get
                Return ResourceManager.GetString("StravneTuzemske", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StravneZahrDatumOd.
        '''</summary>
        Friend ReadOnly Property StravneZahrDatumOd() As String
            Get
                Return ResourceManager.GetString("StravneZahrDatumOd", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StravneZahrVyska.
        '''</summary>
        Friend ReadOnly Property StravneZahrVyska() As String
            Get
                Return ResourceManager.GetString("StravneZahrVyska", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StravneZamestnanec.
        '''</summary>
        Friend ReadOnly Property StravneZamestnanec() As String
            Get
                Return ResourceManager.GetString("StravneZamestnanec", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StravneZamestnavatel.
        '''</summary>
        Friend ReadOnly Property StravneZamestnavatel() As String
            Get
                Return ResourceManager.GetString("StravneZamestnavatel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Stred.
        '''</summary>
        Friend ReadOnly Property Stred() As String
            Get
                Return ResourceManager.GetString("Stred", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Stredisko.
        '''</summary>
        Friend ReadOnly Property Stredisko() As String
            Get
                Return ResourceManager.GetString("Stredisko", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Strom.
        '''</summary>
        Friend ReadOnly Property Strom() As String
            Get
                Return ResourceManager.GetString("Strom", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Stupen.
        '''</summary>
        Friend ReadOnly Property Stupen() As String
            Get
                Return ResourceManager.GetString("Stupen", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupenNarocnosti.
        '''</summary>
        Friend ReadOnly Property StupenNarocnosti() As String
            Get
                Return ResourceManager.GetString("StupenNarocnosti", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNaroc1Rezim1.
        '''</summary>
        Friend ReadOnly Property StupNaroc1Rezim1() As String
            Get
                Return ResourceManager.GetString("StupNaroc1Rezim1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNaroc1Rezim2.
        '''</summary>
        Friend ReadOnly Property StupNaroc1Rezim2() As String
            Get
                Return ResourceManager.GetString("StupNaroc1Rezim2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNaroc1Rezim3.
        '''</summary>
        Friend ReadOnly Property StupNaroc1Rezim3() As String
            Get
                Return ResourceManager.GetString("StupNaroc1Rezim3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNaroc2Rezim1.
        '''</summary>
        Friend ReadOnly Property StupNaroc2Rezim1() As String
            Get
                Return ResourceManager.GetString("StupNaroc2Rezim1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNaroc2Rezim2.
        '''</summary>
        Friend ReadOnly Property StupNaroc2Rezim2() As String
            Get
                Return ResourceManager.GetString("StupNaroc2Rezim2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNaroc2Rezim3.
        '''</summary>
        Friend ReadOnly Property StupNaroc2Rezim3() As String
            Get
                Return ResourceManager.GetString("StupNaroc2Rezim3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNaroc3Rezim1.
        '''</summary>
        Friend ReadOnly Property StupNaroc3Rezim1() As String
            Get
                Return ResourceManager.GetString("StupNaroc3Rezim1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNaroc3Rezim2.
        '''</summary>
        Friend ReadOnly Property StupNaroc3Rezim2() As String
            Get
                Return ResourceManager.GetString("StupNaroc3Rezim2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNaroc3Rezim3.
        '''</summary>
        Friend ReadOnly Property StupNaroc3Rezim3() As String
            Get
                Return ResourceManager.GetString("StupNaroc3Rezim3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNaroc4Rezim1.
        '''</summary>
        Friend ReadOnly Property StupNaroc4Rezim1() As String
            Get
                Return ResourceManager.GetString("StupNaroc4Rezim1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNaroc4Rezim2.
        '''</summary>
        Friend ReadOnly Property StupNaroc4Rezim2() As String
            Get
                Return ResourceManager.GetString("StupNaroc4Rezim2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNaroc4Rezim3.
        '''</summary>
        Friend ReadOnly Property StupNaroc4Rezim3() As String
            Get
                Return ResourceManager.GetString("StupNaroc4Rezim3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNaroc5Rezim1.
        '''</summary>
        Friend ReadOnly Property StupNaroc5Rezim1() As String
            Get
                Return ResourceManager.GetString("StupNaroc5Rezim1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNaroc5Rezim2.
        '''</summary>
        Friend ReadOnly Property StupNaroc5Rezim2() As String
            Get
                Return ResourceManager.GetString("StupNaroc5Rezim2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNaroc5Rezim3.
        '''</summary>
        Friend ReadOnly Property StupNaroc5Rezim3() As String
            Get
                Return ResourceManager.GetString("StupNaroc5Rezim3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNaroc6Rezim1.
        '''</summary>
        Friend ReadOnly Property StupNaroc6Rezim1() As String
            Get
                Return ResourceManager.GetString("StupNaroc6Rezim1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNaroc6Rezim2.
        '''</summary>
        Friend ReadOnly Property StupNaroc6Rezim2() As String
            Get
                Return ResourceManager.GetString("StupNaroc6Rezim2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNaroc6Rezim3.
        '''</summary>
        Friend ReadOnly Property StupNaroc6Rezim3() As String
            Get
                Return ResourceManager.GetString("StupNaroc6Rezim3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNarocEur1.
        '''</summary>
        Friend ReadOnly Property StupNarocEur1() As String
            Get
                Return ResourceManager.GetString("StupNarocEur1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNarocEur2.
        '''</summary>
        Friend ReadOnly Property StupNarocEur2() As String
            Get
                Return ResourceManager.GetString("StupNarocEur2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNarocEur3.
        '''</summary>
        Friend ReadOnly Property StupNarocEur3() As String
            Get
                Return ResourceManager.GetString("StupNarocEur3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNarocEur4.
        '''</summary>
        Friend ReadOnly Property StupNarocEur4() As String
            Get
                Return ResourceManager.GetString("StupNarocEur4", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNarocEur5.
        '''</summary>
        Friend ReadOnly Property StupNarocEur5() As String
            Get
                Return ResourceManager.GetString("StupNarocEur5", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNarocEur6.
        '''</summary>
        Friend ReadOnly Property StupNarocEur6() As String
            Get
                Return ResourceManager.GetString("StupNarocEur6", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNarocKoef1.
        '''</summary>
        Friend ReadOnly Property StupNarocKoef1() As String
            Get
                Return ResourceManager.GetString("StupNarocKoef1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNarocKoef2.
        '''</summary>
        Friend ReadOnly Property StupNarocKoef2() As String
            Get
                Return ResourceManager.GetString("StupNarocKoef2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNarocKoef3.
        '''</summary>
        Friend ReadOnly Property StupNarocKoef3() As String
            Get
                Return ResourceManager.GetString("StupNarocKoef3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNarocKoef4.
        '''</summary>
        Friend ReadOnly Property StupNarocKoef4() As String
            Get
                Return ResourceManager.GetString("StupNarocKoef4", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNarocKoef5.
        '''</summary>
        Friend ReadOnly Property StupNarocKoef5() As String
            Get
                Return ResourceManager.GetString("StupNarocKoef5", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupNarocKoef6.
        '''</summary>
        Friend ReadOnly Property StupNarocKoef6() As String
            Get
                Return ResourceManager.GetString("StupNarocKoef6", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StupneVycislenia.
        '''</summary>
        Friend ReadOnly Property StupneVycislenia() As String
            Get
                Return ResourceManager.GetString("StupneVycislenia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s StvrtyParameter.
        '''</summary>
        Friend ReadOnly Property StvrtyParameter() As String
            Get
                Return ResourceManager.GetString("StvrtyParameter", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SubTarify.
        '''</summary>
        Friend ReadOnly Property SubTarify() As String
            Get
                Return ResourceManager.GetString("SubTarify", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SudnePoplatky.
        '''</summary>
        Friend ReadOnly Property SudnePoplatky() As String
            Get
                Return ResourceManager.GetString("SudnePoplatky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Suhlas.
        '''</summary>
        Friend ReadOnly Property Suhlas() As String
            Get
                Return ResourceManager.GetString("Suhlas", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SuhrnnyVykazDefinicia.
        '''</summary>
        Friend ReadOnly Property SuhrnnyVykazDefinicia() As String
            Get
                Return ResourceManager.GetString("SuhrnnyVykazDefinicia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SuhrnnyVykazDefiniciaRiadok.
        '''</summary>
        Friend ReadOnly Property SuhrnnyVykazDefiniciaRiadok() As String
            Get
                Return ResourceManager.GetString("SuhrnnyVykazDefiniciaRiadok", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Suma.
        '''</summary>
        Friend ReadOnly Property Suma() As String
            Get
                Return ResourceManager.GetString("Suma", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaBez.
        '''</summary>
        Friend ReadOnly Property SumaBez() As String
            Get
                Return ResourceManager.GetString("SumaBez", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaBezDPH.
        '''</summary>
        Friend ReadOnly Property SumaBezDPH() As String
            Get
                Return ResourceManager.GetString("SumaBezDPH", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaCelkom.
        '''</summary>
        Friend ReadOnly Property SumaCelkom() As String
            Get
                Return ResourceManager.GetString("SumaCelkom", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaCelkomBezDPH.
        '''</summary>
        Friend ReadOnly Property SumaCelkomBezDPH() As String
            Get
                Return ResourceManager.GetString("SumaCelkomBezDPH", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaCelkomS.
        '''</summary>
        Friend ReadOnly Property SumaCelkomS() As String
            Get
                Return ResourceManager.GetString("SumaCelkomS", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaCelkomsDPH.
        '''</summary>
        Friend ReadOnly Property SumaCelkomsDPH() As String
            Get
                Return ResourceManager.GetString("SumaCelkomsDPH", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaCestovne.
        '''</summary>
        Friend ReadOnly Property SumaCestovne() As String
            Get
                Return ResourceManager.GetString("SumaCestovne", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaCestovneSDph.
        '''</summary>
        Friend ReadOnly Property SumaCestovneSDph() As String
            Get
                Return ResourceManager.GetString("SumaCestovneSDph", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaDph.
        '''</summary>
        Friend ReadOnly Property SumaDph() As String
            Get
                Return ResourceManager.GetString("SumaDph", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaHodin.
        '''</summary>
        Friend ReadOnly Property SumaHodin() As String
            Get
                Return ResourceManager.GetString("SumaHodin", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaHodina.
        '''</summary>
        Friend ReadOnly Property SumaHodina() As String
            Get
                Return ResourceManager.GetString("SumaHodina", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaHodinaSDph.
        '''</summary>
        Friend ReadOnly Property SumaHodinaSDph() As String
            Get
                Return ResourceManager.GetString("SumaHodinaSDph", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaHotove.
        '''</summary>
        Friend ReadOnly Property SumaHotove() As String
            Get
                Return ResourceManager.GetString("SumaHotove", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaHotoveSDph.
        '''</summary>
        Friend ReadOnly Property SumaHotoveSDph() As String
            Get
                Return ResourceManager.GetString("SumaHotoveSDph", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaIneOdmeny.
        '''</summary>
        Friend ReadOnly Property SumaIneOdmeny() As String
            Get
                Return ResourceManager.GetString("SumaIneOdmeny", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaIneOdmenySDph.
        '''</summary>
        Friend ReadOnly Property SumaIneOdmenySDph() As String
            Get
                Return ResourceManager.GetString("SumaIneOdmenySDph", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaJeSDPH.
        '''</summary>
        Friend ReadOnly Property SumaJeSDPH() As String
            Get
                Return ResourceManager.GetString("SumaJeSDPH", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaNaUplatnenieOPZP.
        '''</summary>
        Friend ReadOnly Property SumaNaUplatnenieOPZP() As String
            Get
                Return ResourceManager.GetString("SumaNaUplatnenieOPZP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaNaZdravotnika.
        '''</summary>
        Friend ReadOnly Property SumaNaZdravotnika() As String
            Get
                Return ResourceManager.GetString("SumaNaZdravotnika", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPausal.
        '''</summary>
        Friend ReadOnly Property SumaPausal() As String
            Get
                Return ResourceManager.GetString("SumaPausal", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPausalSDph.
        '''</summary>
        Friend ReadOnly Property SumaPausalSDph() As String
            Get
                Return ResourceManager.GetString("SumaPausalSDph", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPE.
        '''</summary>
        Friend ReadOnly Property SumaPE() As String
            Get
                Return ResourceManager.GetString("SumaPE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPE01.
        '''</summary>
        Friend ReadOnly Property SumaPE01() As String
            Get
                Return ResourceManager.GetString("SumaPE01", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPE02.
        '''</summary>
        Friend ReadOnly Property SumaPE02() As String
            Get
                Return ResourceManager.GetString("SumaPE02", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPE03.
        '''</summary>
        Friend ReadOnly Property SumaPE03() As String
            Get
                Return ResourceManager.GetString("SumaPE03", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPE04.
        '''</summary>
        Friend ReadOnly Property SumaPE04() As String
            Get
                Return ResourceManager.GetString("SumaPE04", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPE05.
        '''</summary>
        Friend ReadOnly Property SumaPE05() As String
            Get
                Return ResourceManager.GetString("SumaPE05", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPE06.
        '''</summary>
        Friend ReadOnly Property SumaPE06() As String
            Get
                Return ResourceManager.GetString("SumaPE06", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPE07.
        '''</summary>
        Friend ReadOnly Property SumaPE07() As String
            Get
                Return ResourceManager.GetString("SumaPE07", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPE08.
        '''</summary>
        Friend ReadOnly Property SumaPE08() As String
            Get
                Return ResourceManager.GetString("SumaPE08", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPE09.
        '''</summary>
        Friend ReadOnly Property SumaPE09() As String
            Get
                Return ResourceManager.GetString("SumaPE09", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPE10.
        '''</summary>
        Friend ReadOnly Property SumaPE10() As String
            Get
                Return ResourceManager.GetString("SumaPE10", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPE11.
        '''</summary>
        Friend ReadOnly Property SumaPE11() As String
            Get
                Return ResourceManager.GetString("SumaPE11", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPE12.
        '''</summary>
        Friend ReadOnly Property SumaPE12() As String
            Get
                Return ResourceManager.GetString("SumaPE12", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPIOP.
        '''</summary>
        Friend ReadOnly Property SumaPIOP() As String
            Get
                Return ResourceManager.GetString("SumaPIOP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPIOP01.
        '''</summary>
        Friend ReadOnly Property SumaPIOP01() As String
            Get
                Return ResourceManager.GetString("SumaPIOP01", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPIOP02.
        '''</summary>
        Friend ReadOnly Property SumaPIOP02() As String
            Get
                Return ResourceManager.GetString("SumaPIOP02", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPIOP03.
        '''</summary>
        Friend ReadOnly Property SumaPIOP03() As String
            Get
                Return ResourceManager.GetString("SumaPIOP03", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPIOP04.
        '''</summary>
        Friend ReadOnly Property SumaPIOP04() As String
            Get
                Return ResourceManager.GetString("SumaPIOP04", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPIOP05.
        '''</summary>
        Friend ReadOnly Property SumaPIOP05() As String
            Get
                Return ResourceManager.GetString("SumaPIOP05", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPIOP06.
        '''</summary>
        Friend ReadOnly Property SumaPIOP06() As String
            Get
                Return ResourceManager.GetString("SumaPIOP06", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPIOP07.
        '''</summary>
        Friend ReadOnly Property SumaPIOP07() As String
            Get
                Return ResourceManager.GetString("SumaPIOP07", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPIOP08.
        '''</summary>
        Friend ReadOnly Property SumaPIOP08() As String
            Get
                Return ResourceManager.GetString("SumaPIOP08", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPIOP09.
        '''</summary>
        Friend ReadOnly Property SumaPIOP09() As String
            Get
                Return ResourceManager.GetString("SumaPIOP09", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPIOP10.
        '''</summary>
        Friend ReadOnly Property SumaPIOP10() As String
            Get
                Return ResourceManager.GetString("SumaPIOP10", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPIOP11.
        '''</summary>
        Friend ReadOnly Property SumaPIOP11() As String
            Get
                Return ResourceManager.GetString("SumaPIOP11", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPIOP12.
        '''</summary>
        Friend ReadOnly Property SumaPIOP12() As String
            Get
                Return ResourceManager.GetString("SumaPIOP12", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPohladavok.
        '''</summary>
        Friend ReadOnly Property SumaPohladavok() As String
            Get
                Return ResourceManager.GetString("SumaPohladavok", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemExt01.
        '''</summary>
        Friend ReadOnly Property SumaPrijemExt01() As String
            Get
                Return ResourceManager.GetString("SumaPrijemExt01", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemExt02.
        '''</summary>
        Friend ReadOnly Property SumaPrijemExt02() As String
            Get
                Return ResourceManager.GetString("SumaPrijemExt02", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemExt03.
        '''</summary>
        Friend ReadOnly Property SumaPrijemExt03() As String
            Get
                Return ResourceManager.GetString("SumaPrijemExt03", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemExt04.
        '''</summary>
        Friend ReadOnly Property SumaPrijemExt04() As String
            Get
                Return ResourceManager.GetString("SumaPrijemExt04", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemExt05.
        '''</summary>
        Friend ReadOnly Property SumaPrijemExt05() As String
            Get
                Return ResourceManager.GetString("SumaPrijemExt05", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemExt06.
        '''</summary>
        Friend ReadOnly Property SumaPrijemExt06() As String
            Get
                Return ResourceManager.GetString("SumaPrijemExt06", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemExt07.
        '''</summary>
        Friend ReadOnly Property SumaPrijemExt07() As String
            Get
                Return ResourceManager.GetString("SumaPrijemExt07", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemExt08.
        '''</summary>
        Friend ReadOnly Property SumaPrijemExt08() As String
            Get
                Return ResourceManager.GetString("SumaPrijemExt08", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemExt09.
        '''</summary>
        Friend ReadOnly Property SumaPrijemExt09() As String
            Get
                Return ResourceManager.GetString("SumaPrijemExt09", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemExt10.
        '''</summary>
        Friend ReadOnly Property SumaPrijemExt10() As String
            Get
                Return ResourceManager.GetString("SumaPrijemExt10", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemExt11.
        '''</summary>
        Friend ReadOnly Property SumaPrijemExt11() As String
            Get
                Return ResourceManager.GetString("SumaPrijemExt11", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemExt12.
        '''</summary>
        Friend ReadOnly Property SumaPrijemExt12() As String
            Get
                Return ResourceManager.GetString("SumaPrijemExt12", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemInt01.
        '''</summary>
        Friend ReadOnly Property SumaPrijemInt01() As String
            Get
                Return ResourceManager.GetString("SumaPrijemInt01", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemInt02.
        '''</summary>
        Friend ReadOnly Property SumaPrijemInt02() As String
            Get
                Return ResourceManager.GetString("SumaPrijemInt02", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemInt03.
        '''</summary>
        Friend ReadOnly Property SumaPrijemInt03() As String
            Get
                Return ResourceManager.GetString("SumaPrijemInt03", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemInt04.
        '''</summary>
        Friend ReadOnly Property SumaPrijemInt04() As String
            Get
                Return ResourceManager.GetString("SumaPrijemInt04", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemInt05.
        '''</summary>
        Friend ReadOnly Property SumaPrijemInt05() As String
            Get
                Return ResourceManager.GetString("SumaPrijemInt05", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemInt06.
        '''</summary>
        Friend ReadOnly Property SumaPrijemInt06() As String
            Get
                Return ResourceManager.GetString("SumaPrijemInt06", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemInt07.
        '''</summary>
        Friend ReadOnly Property SumaPrijemInt07() As String
            Get
                Return ResourceManager.GetString("SumaPrijemInt07", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemInt08.
        '''</summary>
        Friend ReadOnly Property SumaPrijemInt08() As String
            Get
                Return ResourceManager.GetString("SumaPrijemInt08", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemInt09.
        '''</summary>
        Friend ReadOnly Property SumaPrijemInt09() As String
            Get
                Return ResourceManager.GetString("SumaPrijemInt09", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemInt10.
        '''</summary>
        Friend ReadOnly Property SumaPrijemInt10() As String
            Get
                Return ResourceManager.GetString("SumaPrijemInt10", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemInt11.
        '''</summary>
        Friend ReadOnly Property SumaPrijemInt11() As String
            Get
                Return ResourceManager.GetString("SumaPrijemInt11", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaPrijemInt12.
        '''</summary>
        Friend ReadOnly Property SumaPrijemInt12() As String
            Get
                Return ResourceManager.GetString("SumaPrijemInt12", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Sumare.
        '''</summary>
        Friend ReadOnly Property Sumare() As String
            Get
                Return ResourceManager.GetString("Sumare", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaRiadok.
        '''</summary>
        Friend ReadOnly Property SumaRiadok() As String
            Get
                Return ResourceManager.GetString("SumaRiadok", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaSudPopl.
        '''</summary>
        Friend ReadOnly Property SumaSudPopl() As String
            Get
                Return ResourceManager.GetString("SumaSudPopl", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaSudPoplSDph.
        '''</summary>
        Friend ReadOnly Property SumaSudPoplSDph() As String
            Get
                Return ResourceManager.GetString("SumaSudPoplSDph", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaTarif.
        '''</summary>
        Friend ReadOnly Property SumaTarif() As String
            Get
                Return ResourceManager.GetString("SumaTarif", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaTarifSDph.
        '''</summary>
        Friend ReadOnly Property SumaTarifSDph() As String
            Get
                Return ResourceManager.GetString("SumaTarifSDph", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaVE.
        '''</summary>
        Friend ReadOnly Property SumaVE() As String
            Get
                Return ResourceManager.GetString("SumaVE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaVE01.
        '''</summary>
        Friend ReadOnly Property SumaVE01() As String
            Get
                Return ResourceManager.GetString("SumaVE01", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaVE02.
        '''</summary>
        Friend ReadOnly Property SumaVE02() As String
            Get
                Return ResourceManager.GetString("SumaVE02", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaVE03.
        '''</summary>
        Friend ReadOnly Property SumaVE03() As String
            Get
                Return ResourceManager.GetString("SumaVE03", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaVE04.
        '''</summary>
        Friend ReadOnly Property SumaVE04() As String
            Get
                Return ResourceManager.GetString("SumaVE04", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaVE05.
        '''</summary>
        Friend ReadOnly Property SumaVE05() As String
            Get
                Return ResourceManager.GetString("SumaVE05", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaVE06.
        '''</summary>
        Friend ReadOnly Property SumaVE06() As String
            Get
                Return ResourceManager.GetString("SumaVE06", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaVE07.
        '''</summary>
        Friend ReadOnly Property SumaVE07() As String
            Get
                Return ResourceManager.GetString("SumaVE07", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaVE08.
        '''</summary>
        Friend ReadOnly Property SumaVE08() As String
            Get
                Return ResourceManager.GetString("SumaVE08", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaVE09.
        '''</summary>
        Friend ReadOnly Property SumaVE09() As String
            Get
                Return ResourceManager.GetString("SumaVE09", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaVE10.
        '''</summary>
        Friend ReadOnly Property SumaVE10() As String
            Get
                Return ResourceManager.GetString("SumaVE10", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaVE11.
        '''</summary>
        Friend ReadOnly Property SumaVE11() As String
            Get
                Return ResourceManager.GetString("SumaVE11", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaVE12.
        '''</summary>
        Friend ReadOnly Property SumaVE12() As String
            Get
                Return ResourceManager.GetString("SumaVE12", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaVydavkov.
        '''</summary>
        Friend ReadOnly Property SumaVydavkov() As String
            Get
                Return ResourceManager.GetString("SumaVydavkov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaVydavkovS.
        '''</summary>
        Friend ReadOnly Property SumaVydavkovS() As String
            Get
                Return ResourceManager.GetString("SumaVydavkovS", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaVydKlient.
        '''</summary>
        Friend ReadOnly Property SumaVydKlient() As String
            Get
                Return ResourceManager.GetString("SumaVydKlient", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaVydKlientSDph.
        '''</summary>
        Friend ReadOnly Property SumaVydKlientSDph() As String
            Get
                Return ResourceManager.GetString("SumaVydKlientSDph", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaZaklad.
        '''</summary>
        Friend ReadOnly Property SumaZaklad() As String
            Get
                Return ResourceManager.GetString("SumaZaklad", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumaZaloh.
        '''</summary>
        Friend ReadOnly Property SumaZaloh() As String
            Get
                Return ResourceManager.GetString("SumaZaloh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumCelkom.
        '''</summary>
        Friend ReadOnly Property SumCelkom() As String
            Get
                Return ResourceManager.GetString("SumCelkom", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumCelkomZaplate.
        '''</summary>
        Friend ReadOnly Property SumCelkomZaplate() As String
            Get
                Return ResourceManager.GetString("SumCelkomZaplate", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumCirkevnyPoplatok.
        '''</summary>
        Friend ReadOnly Property SumCirkevnyPoplatok() As String
            Get
                Return ResourceManager.GetString("SumCirkevnyPoplatok", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumCirkevnyPoplatokZaplate.
        '''</summary>
        Friend ReadOnly Property SumCirkevnyPoplatokZaplate() As String
            Get
                Return ResourceManager.GetString("SumCirkevnyPoplatokZaplate", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumIne.
        '''</summary>
        Friend ReadOnly Property SumIne() As String
            Get
                Return ResourceManager.GetString("SumIne", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumIneZaplate.
        '''</summary>
        Friend ReadOnly Property SumIneZaplate() As String
            Get
                Return ResourceManager.GetString("SumIneZaplate", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumMilodar.
        '''</summary>
        Friend ReadOnly Property SumMilodar() As String
            Get
                Return ResourceManager.GetString("SumMilodar", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumMilodarZaplate.
        '''</summary>
        Friend ReadOnly Property SumMilodarZaplate() As String
            Get
                Return ResourceManager.GetString("SumMilodarZaplate", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumovatRiadky.
        '''</summary>
        Friend ReadOnly Property SumovatRiadky() As String
            Get
                Return ResourceManager.GetString("SumovatRiadky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumZbierka.
        '''</summary>
        Friend ReadOnly Property SumZbierka() As String
            Get
                Return ResourceManager.GetString("SumZbierka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SumZbierkaZaplate.
        '''</summary>
        Friend ReadOnly Property SumZbierkaZaplate() As String
            Get
                Return ResourceManager.GetString("SumZbierkaZaplate", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Supisne.
        '''</summary>
        Friend ReadOnly Property Supisne() As String
            Get
                Return ResourceManager.GetString("Supisne", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Suradnica.
        '''</summary>
        Friend ReadOnly Property Suradnica() As String
            Get
                Return ResourceManager.GetString("Suradnica", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SuvisiacaOrganizacia.
        '''</summary>
        Friend ReadOnly Property SuvisiacaOrganizacia() As String
            Get
                Return ResourceManager.GetString("SuvisiacaOrganizacia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SuvisiacaPosta.
        '''</summary>
        Friend ReadOnly Property SuvisiacaPosta() As String
            Get
                Return ResourceManager.GetString("SuvisiacaPosta", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SuvisiaceOrganizacie.
        '''</summary>
        Friend ReadOnly Property SuvisiaceOrganizacie() As String
            Get
                Return ResourceManager.GetString("SuvisiaceOrganizacie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SuvisiaceZariadenia.
        '''</summary>
        Friend ReadOnly Property SuvisiaceZariadenia() As String
            Get
                Return ResourceManager.GetString("SuvisiaceZariadenia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Svedok1.
        '''</summary>
        Friend ReadOnly Property Svedok1() As String
            Get
                Return ResourceManager.GetString("Svedok1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Svedok1Info.
        '''</summary>
        Friend ReadOnly Property Svedok1Info() As String
            Get
                Return ResourceManager.GetString("Svedok1Info", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Svedok2.
        '''</summary>
        Friend ReadOnly Property Svedok2() As String
            Get
                Return ResourceManager.GetString("Svedok2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Svedok2Info.
        '''</summary>
        Friend ReadOnly Property Svedok2Info() As String
            Get
                Return ResourceManager.GetString("Svedok2Info", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Sviatky.
        '''</summary>
        Friend ReadOnly Property Sviatky() As String
            Get
                Return ResourceManager.GetString("Sviatky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Sviatok.
        '''</summary>
        Friend ReadOnly Property Sviatok() As String
            Get
                Return ResourceManager.GetString("Sviatok", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SviatokHod.
        '''</summary>
        Friend ReadOnly Property SviatokHod() As String
            Get
                Return ResourceManager.GetString("SviatokHod", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SWIFT.
        '''</summary>
        Friend ReadOnly Property SWIFT() As String
            Get
                Return ResourceManager.GetString("SWIFT", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SWIFT_BIC.
        '''</summary>
        Friend ReadOnly Property SWIFT_BIC() As String
            Get
                Return ResourceManager.GetString("SWIFT_BIC", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Syntetika.
        '''</summary>
        Friend ReadOnly Property Syntetika() As String
            Get
                Return ResourceManager.GetString("Syntetika", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s SZ.
        '''</summary>
        Friend ReadOnly Property SZ() As String
            Get
                Return ResourceManager.GetString("SZ", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Tabulka.
        '''</summary>
        Friend ReadOnly Property Tabulka() As String
            Get
                Return ResourceManager.GetString("Tabulka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Tag.
        '''</summary>
        Friend ReadOnly Property Tag() As String
            Get
                Return ResourceManager.GetString("Tag", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Tag1.
        '''</summary>
        Friend ReadOnly Property Tag1() As String
            Get
                Return ResourceManager.GetString("Tag1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Tag2.
        '''</summary>
        Friend ReadOnly Property Tag2() As String
            Get
                Return ResourceManager.GetString("Tag2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s TAH.
        '''</summary>
        Friend ReadOnly Property TAH() As String
            Get
                Return ResourceManager.GetString("TAH", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Tarifa.
        '''</summary>
        Friend ReadOnly Property Tarifa() As String
            Get
                Return ResourceManager.GetString("Tarifa", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s TarifHodnota.
        '''</summary>
        Friend ReadOnly Property TarifHodnota() As String
            Get
                Return ResourceManager.GetString("TarifHodnota", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s TarifHodnotaPro.
        '''</summary>
        Friend ReadOnly Property TarifHodnotaPro() As String
            Get
                Return ResourceManager.GetString("TarifHodnotaPro", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá a vráti lokalizovaný reťazec, ktorý súvisí s Tarify.
        '''</summary>
        Friend ReadOnly Property Tarify() As String
            Get
                Return ResourceManager.GetString("Tarify", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
