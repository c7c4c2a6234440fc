Namespace My.Resources

    Partial Friend Module EcoSunDataRes

        Friend ReadOnly Property VozidloTachometerPhl() As String
            Get
                Return ResourceManager.GetString("VozidloTachometerPhl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VozidloTyp() As String
            Get
                Return ResourceManager.GetString("VozidloTyp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VozidloTypOlej() As String
            Get
                Return ResourceManager.GetString("VozidloTypOlej", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VozidloVIN() As String
            Get
                Return ResourceManager.GetString("VozidloVIN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VplyvProstredia() As String
            Get
                Return ResourceManager.GetString("VplyvProstredia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VPoruche() As String
            Get
                Return ResourceManager.GetString("VPoruche", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vratene() As String
            Get
                Return ResourceManager.GetString("Vratene", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VratenePoistneZPredchRokovZamestnanec() As String
            Get
                Return ResourceManager.GetString("VratenePoistneZPredchRokovZamestnanec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VratitBonus() As String
            Get
                Return ResourceManager.GetString("VratitBonus", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VratitPremiu() As String
            Get
                Return ResourceManager.GetString("VratitPremiu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VS() As String
            Get
                Return ResourceManager.GetString("VS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VS_DL() As String
            Get
                Return ResourceManager.GetString("VS_DL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VS_OBJ() As String
            Get
                Return ResourceManager.GetString("VS_OBJ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VsetkyPrilohy() As String
            Get
                Return ResourceManager.GetString("VsetkyPrilohy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vstupeny() As String
            Get
                Return ResourceManager.GetString("Vstupeny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VstupnyPretlakPlynu() As String
            Get
                Return ResourceManager.GetString("VstupnyPretlakPlynu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vtz() As String
            Get
                Return ResourceManager.GetString("Vtz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzDatumNotifikacieNevysielaSa() As String
            Get
                Return ResourceManager.GetString("VtzDatumNotifikacieNevysielaSa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyDraha() As String
            Get
                Return ResourceManager.GetString("VtzModulyDraha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyElektrickeZariadenia() As String
            Get
                Return ResourceManager.GetString("VtzModulyElektrickeZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyFakturacia() As String
            Get
                Return ResourceManager.GetString("VtzModulyFakturacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyKalibraciaZariadenia() As String
            Get
                Return ResourceManager.GetString("VtzModulyKalibraciaZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyMerania() As String
            Get
                Return ResourceManager.GetString("VtzModulyMerania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyNastenneHydranty() As String
            Get
                Return ResourceManager.GetString("VtzModulyNastenneHydranty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyNedostatky() As String
            Get
                Return ResourceManager.GetString("VtzModulyNedostatky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyNezaradeneZariadenia() As String
            Get
                Return ResourceManager.GetString("VtzModulyNezaradeneZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyOsvedcenia() As String
            Get
                Return ResourceManager.GetString("VtzModulyOsvedcenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyPHP() As String
            Get
                Return ResourceManager.GetString("VtzModulyPHP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyPlynoveZariadenia() As String
            Get
                Return ResourceManager.GetString("VtzModulyPlynoveZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyPoruchy() As String
            Get
                Return ResourceManager.GetString("VtzModulyPoruchy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyPrehliadky() As String
            Get
                Return ResourceManager.GetString("VtzModulyPrehliadky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyRevizie() As String
            Get
                Return ResourceManager.GetString("VtzModulyRevizie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyRevizneSpravy() As String
            Get
                Return ResourceManager.GetString("VtzModulyRevizneSpravy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulySkolenia() As String
            Get
                Return ResourceManager.GetString("VtzModulySkolenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyTlakoveZariadenia() As String
            Get
                Return ResourceManager.GetString("VtzModulyTlakoveZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyVykazyPrac() As String
            Get
                Return ResourceManager.GetString("VtzModulyVykazyPrac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyVykonyPrac() As String
            Get
                Return ResourceManager.GetString("VtzModulyVykonyPrac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyVzorText() As String
            Get
                Return ResourceManager.GetString("VtzModulyVzorText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzModulyZdvihacieZariadenia() As String
            Get
                Return ResourceManager.GetString("VtzModulyZdvihacieZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzNazovPrehliadky1() As String
            Get
                Return ResourceManager.GetString("VtzNazovPrehliadky1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzNazovPrehliadky2() As String
            Get
                Return ResourceManager.GetString("VtzNazovPrehliadky2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzNazovPrehliadky3() As String
            Get
                Return ResourceManager.GetString("VtzNazovPrehliadky3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzNazovPrehliadky4() As String
            Get
                Return ResourceManager.GetString("VtzNazovPrehliadky4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzNazovPrehliadky5() As String
            Get
                Return ResourceManager.GetString("VtzNazovPrehliadky5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzNazovPrehliadky6() As String
            Get
                Return ResourceManager.GetString("VtzNazovPrehliadky6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzOddelovacUdajov() As String
            Get
                Return ResourceManager.GetString("VtzOddelovacUdajov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzOsvedceniaNotifikacia() As String
            Get
                Return ResourceManager.GetString("VtzOsvedceniaNotifikacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzOsvedceniaNotifikaciaDrzitel() As String
            Get
                Return ResourceManager.GetString("VtzOsvedceniaNotifikaciaDrzitel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzOsvedceniaNotifikaciaKopia() As String
            Get
                Return ResourceManager.GetString("VtzOsvedceniaNotifikaciaKopia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzOsvedceniaNotifPocDniPred() As String
            Get
                Return ResourceManager.GetString("VtzOsvedceniaNotifPocDniPred", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzPrehliadkyNotifikacia() As String
            Get
                Return ResourceManager.GetString("VtzPrehliadkyNotifikacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzPrehliadkyNotifPocDniPred() As String
            Get
                Return ResourceManager.GetString("VtzPrehliadkyNotifPocDniPred", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzPrehliadkyPripomienky() As String
            Get
                Return ResourceManager.GetString("VtzPrehliadkyPripomienky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzPrehliadkyPripPocDniPred() As String
            Get
                Return ResourceManager.GetString("VtzPrehliadkyPripPocDniPred", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzPrehliadkyVKalendari() As String
            Get
                Return ResourceManager.GetString("VtzPrehliadkyVKalendari", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyElektrickeHromadnaRS() As String
            Get
                Return ResourceManager.GetString("VtzSablonyElektrickeHromadnaRS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyFormat() As String
            Get
                Return ResourceManager.GetString("VtzSablonyFormat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyParametreElektricke() As String
            Get
                Return ResourceManager.GetString("VtzSablonyParametreElektricke", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyParametrePlynove() As String
            Get
                Return ResourceManager.GetString("VtzSablonyParametrePlynove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyParametreTlakove() As String
            Get
                Return ResourceManager.GetString("VtzSablonyParametreTlakove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyParametreZdvihacie() As String
            Get
                Return ResourceManager.GetString("VtzSablonyParametreZdvihacie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyPlynoveHromadnaRS() As String
            Get
                Return ResourceManager.GetString("VtzSablonyPlynoveHromadnaRS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyTlakoveHromadnaRS() As String
            Get
                Return ResourceManager.GetString("VtzSablonyTlakoveHromadnaRS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyUvodElektricke() As String
            Get
                Return ResourceManager.GetString("VtzSablonyUvodElektricke", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyUvodPlynove() As String
            Get
                Return ResourceManager.GetString("VtzSablonyUvodPlynove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyUvodTlakove() As String
            Get
                Return ResourceManager.GetString("VtzSablonyUvodTlakove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyUvodZdvihacie() As String
            Get
                Return ResourceManager.GetString("VtzSablonyUvodZdvihacie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyVychElektrickeHromadnaRS() As String
            Get
                Return ResourceManager.GetString("VtzSablonyVychElektrickeHromadnaRS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyVychPlynoveHromadnaRS() As String
            Get
                Return ResourceManager.GetString("VtzSablonyVychPlynoveHromadnaRS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyVychTlakoveHromadnaRS() As String
            Get
                Return ResourceManager.GetString("VtzSablonyVychTlakoveHromadnaRS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyVychUvodElektricke() As String
            Get
                Return ResourceManager.GetString("VtzSablonyVychUvodElektricke", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyVychUvodPlynove() As String
            Get
                Return ResourceManager.GetString("VtzSablonyVychUvodPlynove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyVychUvodTlakove() As String
            Get
                Return ResourceManager.GetString("VtzSablonyVychUvodTlakove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyVychUvodZdvihacie() As String
            Get
                Return ResourceManager.GetString("VtzSablonyVychUvodZdvihacie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyVychZaverElektricke() As String
            Get
                Return ResourceManager.GetString("VtzSablonyVychZaverElektricke", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyVychZaverPlynove() As String
            Get
                Return ResourceManager.GetString("VtzSablonyVychZaverPlynove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyVychZaverTlakove() As String
            Get
                Return ResourceManager.GetString("VtzSablonyVychZaverTlakove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyVychZaverZdvihacie() As String
            Get
                Return ResourceManager.GetString("VtzSablonyVychZaverZdvihacie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyVychZdvihacieHromadnaRS() As String
            Get
                Return ResourceManager.GetString("VtzSablonyVychZdvihacieHromadnaRS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyZaverElektricke() As String
            Get
                Return ResourceManager.GetString("VtzSablonyZaverElektricke", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyZaverPlynove() As String
            Get
                Return ResourceManager.GetString("VtzSablonyZaverPlynove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyZaverTlakove() As String
            Get
                Return ResourceManager.GetString("VtzSablonyZaverTlakove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyZaverZdvihacie() As String
            Get
                Return ResourceManager.GetString("VtzSablonyZaverZdvihacie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSablonyZdvihacieHromadnaRS() As String
            Get
                Return ResourceManager.GetString("VtzSablonyZdvihacieHromadnaRS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSkoleniaNotifikacia() As String
            Get
                Return ResourceManager.GetString("VtzSkoleniaNotifikacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSkoleniaNotifPocDniPred() As String
            Get
                Return ResourceManager.GetString("VtzSkoleniaNotifPocDniPred", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSkoleniaPripomienky() As String
            Get
                Return ResourceManager.GetString("VtzSkoleniaPripomienky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSkoleniaPripPocDniPred() As String
            Get
                Return ResourceManager.GetString("VtzSkoleniaPripPocDniPred", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzSkoleniaVKalendari() As String
            Get
                Return ResourceManager.GetString("VtzSkoleniaVKalendari", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VtzZariadenie() As String
            Get
                Return ResourceManager.GetString("VtzZariadenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VyberTemp() As String
            Get
                Return ResourceManager.GetString("VyberTemp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vybery() As String
            Get
                Return ResourceManager.GetString("Vybery", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VybusnaKoncentracia() As String
            Get
                Return ResourceManager.GetString("VybusnaKoncentracia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vycislenie() As String
            Get
                Return ResourceManager.GetString("Vycislenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VycisleniePravo() As String
            Get
                Return ResourceManager.GetString("VycisleniePravo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VycislenieSpisu() As String
            Get
                Return ResourceManager.GetString("VycislenieSpisu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VycislVeciVyjadrenie() As String
            Get
                Return ResourceManager.GetString("VycislVeciVyjadrenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vydaj() As String
            Get
                Return ResourceManager.GetString("Vydaj", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vydaj_mj() As String
            Get
                Return ResourceManager.GetString("Vydaj_mj", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vydaj01() As String
            Get
                Return ResourceManager.GetString("Vydaj01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vydaj02() As String
            Get
                Return ResourceManager.GetString("Vydaj02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vydaj03() As String
            Get
                Return ResourceManager.GetString("Vydaj03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vydaj04() As String
            Get
                Return ResourceManager.GetString("Vydaj04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vydaj05() As String
            Get
                Return ResourceManager.GetString("Vydaj05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vydaj06() As String
            Get
                Return ResourceManager.GetString("Vydaj06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vydaj07() As String
            Get
                Return ResourceManager.GetString("Vydaj07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vydaj08() As String
            Get
                Return ResourceManager.GetString("Vydaj08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vydaj09() As String
            Get
                Return ResourceManager.GetString("Vydaj09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vydaj1() As String
            Get
                Return ResourceManager.GetString("Vydaj1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vydaj10() As String
            Get
                Return ResourceManager.GetString("Vydaj10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vydaj11() As String
            Get
                Return ResourceManager.GetString("Vydaj11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vydaj12() As String
            Get
                Return ResourceManager.GetString("Vydaj12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajCiselnyRad() As String
            Get
                Return ResourceManager.GetString("VydajCiselnyRad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajCM() As String
            Get
                Return ResourceManager.GetString("VydajCM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajDenny() As String
            Get
                Return ResourceManager.GetString("VydajDenny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajDPH() As String
            Get
                Return ResourceManager.GetString("VydajDPH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajDruhDokladu() As String
            Get
                Return ResourceManager.GetString("VydajDruhDokladu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajExt01() As String
            Get
                Return ResourceManager.GetString("VydajExt01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajExt02() As String
            Get
                Return ResourceManager.GetString("VydajExt02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajExt03() As String
            Get
                Return ResourceManager.GetString("VydajExt03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajExt04() As String
            Get
                Return ResourceManager.GetString("VydajExt04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajExt05() As String
            Get
                Return ResourceManager.GetString("VydajExt05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajExt06() As String
            Get
                Return ResourceManager.GetString("VydajExt06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajExt07() As String
            Get
                Return ResourceManager.GetString("VydajExt07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajExt08() As String
            Get
                Return ResourceManager.GetString("VydajExt08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajExt09() As String
            Get
                Return ResourceManager.GetString("VydajExt09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajExt10() As String
            Get
                Return ResourceManager.GetString("VydajExt10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajExt11() As String
            Get
                Return ResourceManager.GetString("VydajExt11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajExt12() As String
            Get
                Return ResourceManager.GetString("VydajExt12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajInt01() As String
            Get
                Return ResourceManager.GetString("VydajInt01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajInt02() As String
            Get
                Return ResourceManager.GetString("VydajInt02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajInt03() As String
            Get
                Return ResourceManager.GetString("VydajInt03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajInt04() As String
            Get
                Return ResourceManager.GetString("VydajInt04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajInt05() As String
            Get
                Return ResourceManager.GetString("VydajInt05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajInt06() As String
            Get
                Return ResourceManager.GetString("VydajInt06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajInt07() As String
            Get
                Return ResourceManager.GetString("VydajInt07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajInt08() As String
            Get
                Return ResourceManager.GetString("VydajInt08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajInt09() As String
            Get
                Return ResourceManager.GetString("VydajInt09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajInt10() As String
            Get
                Return ResourceManager.GetString("VydajInt10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajInt11() As String
            Get
                Return ResourceManager.GetString("VydajInt11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajInt12() As String
            Get
                Return ResourceManager.GetString("VydajInt12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajPredNulovanim() As String
            Get
                Return ResourceManager.GetString("VydajPredNulovanim", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajPredNulovanim_mj() As String
            Get
                Return ResourceManager.GetString("VydajPredNulovanim_mj", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaExt01() As String
            Get
                Return ResourceManager.GetString("VydajSumaExt01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaExt02() As String
            Get
                Return ResourceManager.GetString("VydajSumaExt02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaExt03() As String
            Get
                Return ResourceManager.GetString("VydajSumaExt03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaExt04() As String
            Get
                Return ResourceManager.GetString("VydajSumaExt04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaExt05() As String
            Get
                Return ResourceManager.GetString("VydajSumaExt05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaExt06() As String
            Get
                Return ResourceManager.GetString("VydajSumaExt06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaExt07() As String
            Get
                Return ResourceManager.GetString("VydajSumaExt07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaExt08() As String
            Get
                Return ResourceManager.GetString("VydajSumaExt08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaExt09() As String
            Get
                Return ResourceManager.GetString("VydajSumaExt09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaExt10() As String
            Get
                Return ResourceManager.GetString("VydajSumaExt10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaExt11() As String
            Get
                Return ResourceManager.GetString("VydajSumaExt11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaExt12() As String
            Get
                Return ResourceManager.GetString("VydajSumaExt12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaInt01() As String
            Get
                Return ResourceManager.GetString("VydajSumaInt01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaInt02() As String
            Get
                Return ResourceManager.GetString("VydajSumaInt02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaInt03() As String
            Get
                Return ResourceManager.GetString("VydajSumaInt03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaInt04() As String
            Get
                Return ResourceManager.GetString("VydajSumaInt04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaInt05() As String
            Get
                Return ResourceManager.GetString("VydajSumaInt05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaInt06() As String
            Get
                Return ResourceManager.GetString("VydajSumaInt06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaInt07() As String
            Get
                Return ResourceManager.GetString("VydajSumaInt07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaInt08() As String
            Get
                Return ResourceManager.GetString("VydajSumaInt08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaInt09() As String
            Get
                Return ResourceManager.GetString("VydajSumaInt09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaInt10() As String
            Get
                Return ResourceManager.GetString("VydajSumaInt10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaInt11() As String
            Get
                Return ResourceManager.GetString("VydajSumaInt11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajSumaInt12() As String
            Get
                Return ResourceManager.GetString("VydajSumaInt12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydajZaklad() As String
            Get
                Return ResourceManager.GetString("VydajZaklad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydavatZaCenu() As String
            Get
                Return ResourceManager.GetString("VydavatZaCenu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydavKlientPrav() As String
            Get
                Return ResourceManager.GetString("VydavKlientPrav", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydavkyKlienta() As String
            Get
                Return ResourceManager.GetString("VydavkyKlienta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vydavok() As String
            Get
                Return ResourceManager.GetString("Vydavok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydavokBezDph() As String
            Get
                Return ResourceManager.GetString("VydavokBezDph", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydavokDatum() As String
            Get
                Return ResourceManager.GetString("VydavokDatum", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydavokDph() As String
            Get
                Return ResourceManager.GetString("VydavokDph", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydavokMena() As String
            Get
                Return ResourceManager.GetString("VydavokMena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydavokPopis() As String
            Get
                Return ResourceManager.GetString("VydavokPopis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydavokSadzbaDph() As String
            Get
                Return ResourceManager.GetString("VydavokSadzbaDph", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydavokVedlaTuzemsky() As String
            Get
                Return ResourceManager.GetString("VydavokVedlaTuzemsky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VydavokVyska() As String
            Get
                Return ResourceManager.GetString("VydavokVyska", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VygenerovanaUloha() As String
            Get
                Return ResourceManager.GetString("VygenerovanaUloha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vygenerovane() As String
            Get
                Return ResourceManager.GetString("Vygenerovane", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VyhodnocovatDochadzku() As String
            Get
                Return ResourceManager.GetString("VyhodnocovatDochadzku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyhotovenie() As String
            Get
                Return ResourceManager.GetString("Vyhotovenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VyhovujeHadica() As String
            Get
                Return ResourceManager.GetString("VyhovujeHadica", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VyhovujeHlavnyUzaver() As String
            Get
                Return ResourceManager.GetString("VyhovujeHlavnyUzaver", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VyhovujeOznacenie() As String
            Get
                Return ResourceManager.GetString("VyhovujeOznacenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VyhovujePrevadzke() As String
            Get
                Return ResourceManager.GetString("VyhovujePrevadzke", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VyhovujePrevadzkeText() As String
            Get
                Return ResourceManager.GetString("VyhovujePrevadzkeText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VyhovujePristup() As String
            Get
                Return ResourceManager.GetString("VyhovujePristup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VyhovujePrudnica() As String
            Get
                Return ResourceManager.GetString("VyhovujePrudnica", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VyhrevnaPlocha() As String
            Get
                Return ResourceManager.GetString("VyhrevnaPlocha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vyhrevnost() As String
            Get
                Return ResourceManager.GetString("Vyhrevnost", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vykaz() As String
            Get
                Return ResourceManager.GetString("Vykaz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VykazDetailDPH() As String
            Get
                Return ResourceManager.GetString("VykazDetailDPH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VykazDetailZaklad() As String
            Get
                Return ResourceManager.GetString("VykazDetailZaklad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VykazKV() As String
            Get
                Return ResourceManager.GetString("VykazKV", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vykazovat() As String
            Get
                Return ResourceManager.GetString("Vykazovat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vykon() As String
            Get
                Return ResourceManager.GetString("Vykon", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vykon40a30St() As String
            Get
                Return ResourceManager.GetString("Vykon40a30St", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vykon80a60St() As String
            Get
                Return ResourceManager.GetString("Vykon80a60St", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vykonal() As String
            Get
                Return ResourceManager.GetString("Vykonal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VykonalOsoba() As String
            Get
                Return ResourceManager.GetString("VykonalOsoba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VykonatRZD() As String
            Get
                Return ResourceManager.GetString("VykonatRZD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vykonavatel() As String
            Get
                Return ResourceManager.GetString("Vykonavatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vykonavatelprehliadky() As String
            Get
                Return ResourceManager.GetString("Vykonavatelprehliadky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VykonCerpadla() As String
            Get
                Return ResourceManager.GetString("VykonCerpadla", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VykonFunkcie() As String
            Get
                Return ResourceManager.GetString("VykonFunkcie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VykonPraceStat() As String
            Get
                Return ResourceManager.GetString("VykonPraceStat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VylucDobyObdobieDo() As String
            Get
                Return ResourceManager.GetString("VylucDobyObdobieDo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VylucDobyObdobieOd() As String
            Get
                Return ResourceManager.GetString("VylucDobyObdobieOd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VylucDobyTrva() As String
            Get
                Return ResourceManager.GetString("VylucDobyTrva", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VymeriavaciZaklad() As String
            Get
                Return ResourceManager.GetString("VymeriavaciZaklad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VymeriavaciZakladDane() As String
            Get
                Return ResourceManager.GetString("VymeriavaciZakladDane", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VymeriavaciZakladDividendy() As String
            Get
                Return ResourceManager.GetString("VymeriavaciZakladDividendy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VymeriavaciZakladInv() As String
            Get
                Return ResourceManager.GetString("VymeriavaciZakladInv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VymeriavaciZakladIPZamestnanec() As String
            Get
                Return ResourceManager.GetString("VymeriavaciZakladIPZamestnanec", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
