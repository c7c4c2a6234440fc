Namespace My.Resources

    Partial Friend Module EcoSunDataRes

        Friend ReadOnly Property DodaneKorekcia() As String
            Get
                Return ResourceManager.GetString("DodaneKorekcia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DodatocnaDovolenka() As String
            Get
                Return ResourceManager.GetString("DodatocnaDovolenka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DoDatum() As String
            Get
                Return ResourceManager.GetString("DoDatum", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dodavatel() As String
            Get
                Return ResourceManager.GetString("Dodavatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DoDocha() As String
            Get
                Return ResourceManager.GetString("DoDocha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DohodaOPriezviskachDeti() As String
            Get
                Return ResourceManager.GetString("DohodaOPriezviskachDeti", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DohodaOVierovyzDet() As String
            Get
                Return ResourceManager.GetString("DohodaOVierovyzDet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Doklad() As String
            Get
                Return ResourceManager.GetString("Doklad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladCD() As String
            Get
                Return ResourceManager.GetString("DokladCD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladCP() As String
            Get
                Return ResourceManager.GetString("DokladCP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladCPCD() As String
            Get
                Return ResourceManager.GetString("DokladCPCD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladCrm() As String
            Get
                Return ResourceManager.GetString("DokladCrm", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladDennejUzavierky() As String
            Get
                Return ResourceManager.GetString("DokladDennejUzavierky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladFS() As String
            Get
                Return ResourceManager.GetString("DokladFS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladInv() As String
            Get
                Return ResourceManager.GetString("DokladInv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladInventura() As String
            Get
                Return ResourceManager.GetString("DokladInventura", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladNulovany() As String
            Get
                Return ResourceManager.GetString("DokladNulovany", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladOid() As String
            Get
                Return ResourceManager.GetString("DokladOid", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladON() As String
            Get
                Return ResourceManager.GetString("DokladON", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladOPF() As String
            Get
                Return ResourceManager.GetString("DokladOPF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladPDF() As String
            Get
                Return ResourceManager.GetString("DokladPDF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladPokladnicny() As String
            Get
                Return ResourceManager.GetString("DokladPokladnicny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladSaldoPol() As String
            Get
                Return ResourceManager.GetString("DokladSaldoPol", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladTabulka() As String
            Get
                Return ResourceManager.GetString("DokladTabulka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladUzavierky() As String
            Get
                Return ResourceManager.GetString("DokladUzavierky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DokladVE() As String
            Get
                Return ResourceManager.GetString("DokladVE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dokoncene() As String
            Get
                Return ResourceManager.GetString("Dokoncene", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dokumentacia() As String
            Get
                Return ResourceManager.GetString("Dokumentacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dolezitost() As String
            Get
                Return ResourceManager.GetString("Dolezitost", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DolneGrafickeLogo() As String
            Get
                Return ResourceManager.GetString("DolneGrafickeLogo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DolneTextoveLogo1() As String
            Get
                Return ResourceManager.GetString("DolneTextoveLogo1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DolneTextoveLogo2() As String
            Get
                Return ResourceManager.GetString("DolneTextoveLogo2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DolneTextoveLogo3() As String
            Get
                Return ResourceManager.GetString("DolneTextoveLogo3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DolneTextoveLogo4() As String
            Get
                Return ResourceManager.GetString("DolneTextoveLogo4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DolneTextoveLogo5() As String
            Get
                Return ResourceManager.GetString("DolneTextoveLogo5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DolneTextoveLogo6() As String
            Get
                Return ResourceManager.GetString("DolneTextoveLogo6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DolneTextoveLogo7() As String
            Get
                Return ResourceManager.GetString("DolneTextoveLogo7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DolneTextoveLogo8() As String
            Get
                Return ResourceManager.GetString("DolneTextoveLogo8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DolneTextoveLogo9() As String
            Get
                Return ResourceManager.GetString("DolneTextoveLogo9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DomacaAdresa() As String
            Get
                Return ResourceManager.GetString("DomacaAdresa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DomacaMena() As String
            Get
                Return ResourceManager.GetString("DomacaMena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DomaciStat() As String
            Get
                Return ResourceManager.GetString("DomaciStat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DomKonfirmacie() As String
            Get
                Return ResourceManager.GetString("DomKonfirmacie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DomKrstu() As String
            Get
                Return ResourceManager.GetString("DomKrstu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DomPohrebu() As String
            Get
                Return ResourceManager.GetString("DomPohrebu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DomSobasa() As String
            Get
                Return ResourceManager.GetString("DomSobasa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DoNasledMesiaca() As String
            Get
                Return ResourceManager.GetString("DoNasledMesiaca", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DoplatokStravnyListok() As String
            Get
                Return ResourceManager.GetString("DoplatokStravnyListok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DoplnkoveDochSpor() As String
            Get
                Return ResourceManager.GetString("DoplnkoveDochSpor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DoplnkovyKod() As String
            Get
                Return ResourceManager.GetString("DoplnkovyKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DoplnkovyKodKod() As String
            Get
                Return ResourceManager.GetString("DoplnkovyKodKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DoporucZasoba() As String
            Get
                Return ResourceManager.GetString("DoporucZasoba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Doprava() As String
            Get
                Return ResourceManager.GetString("Doprava", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dorucene() As String
            Get
                Return ResourceManager.GetString("Dorucene", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DorucenkaPodana() As String
            Get
                Return ResourceManager.GetString("DorucenkaPodana", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DorucenkaPrijata() As String
            Get
                Return ResourceManager.GetString("DorucenkaPrijata", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DosiahnuteVzdelanie() As String
            Get
                Return ResourceManager.GetString("DosiahnuteVzdelanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DosiahnuteVzdelanieKod() As String
            Get
                Return ResourceManager.GetString("DosiahnuteVzdelanieKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DosiahnuteVzdelaniePlny() As String
            Get
                Return ResourceManager.GetString("DosiahnuteVzdelaniePlny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovCerpAktMesiac() As String
            Get
                Return ResourceManager.GetString("DovCerpAktMesiac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dovod() As String
            Get
                Return ResourceManager.GetString("Dovod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovodAktivacie() As String
            Get
                Return ResourceManager.GetString("DovodAktivacie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovOdpracovaneDni() As String
            Get
                Return ResourceManager.GetString("DovOdpracovaneDni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovodPrerusenia() As String
            Get
                Return ResourceManager.GetString("DovodPrerusenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovodS() As String
            Get
                Return ResourceManager.GetString("DovodS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovodSkoncenia() As String
            Get
                Return ResourceManager.GetString("DovodSkoncenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovodText() As String
            Get
                Return ResourceManager.GetString("DovodText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovodVratenia() As String
            Get
                Return ResourceManager.GetString("DovodVratenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovodVyradenia() As String
            Get
                Return ResourceManager.GetString("DovodVyradenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovolenkaCerpanie() As String
            Get
                Return ResourceManager.GetString("DovolenkaCerpanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovolenkaCerpanieHodiny() As String
            Get
                Return ResourceManager.GetString("DovolenkaCerpanieHodiny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovolenkaHod() As String
            Get
                Return ResourceManager.GetString("DovolenkaHod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovolenkaKratene() As String
            Get
                Return ResourceManager.GetString("DovolenkaKratene", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovolenkaKrateneHodiny() As String
            Get
                Return ResourceManager.GetString("DovolenkaKrateneHodiny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovolenkaNarok() As String
            Get
                Return ResourceManager.GetString("DovolenkaNarok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovolenkaPreplatene() As String
            Get
                Return ResourceManager.GetString("DovolenkaPreplatene", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovolenkaPreplateneHodiny() As String
            Get
                Return ResourceManager.GetString("DovolenkaPreplateneHodiny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovolenkaZostatok() As String
            Get
                Return ResourceManager.GetString("DovolenkaZostatok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovolenkaZostatokHodiny() As String
            Get
                Return ResourceManager.GetString("DovolenkaZostatokHodiny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovolenkaZostatokMinulyRok() As String
            Get
                Return ResourceManager.GetString("DovolenkaZostatokMinulyRok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovVymeskaneDni() As String
            Get
                Return ResourceManager.GetString("DovVymeskaneDni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DovVymeskaneHodiny() As String
            Get
                Return ResourceManager.GetString("DovVymeskaneHodiny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Download() As String
            Get
                Return ResourceManager.GetString("Download", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DPH() As String
            Get
                Return ResourceManager.GetString("DPH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dph68d() As String
            Get
                Return ResourceManager.GetString("Dph68d", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphCast() As String
            Get
                Return ResourceManager.GetString("DphCast", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphCiastka() As String
            Get
                Return ResourceManager.GetString("DphCiastka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphDetaily() As String
            Get
                Return ResourceManager.GetString("DphDetaily", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphDph() As String
            Get
                Return ResourceManager.GetString("DphDph", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphDruh() As String
            Get
                Return ResourceManager.GetString("DphDruh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphHladina() As String
            Get
                Return ResourceManager.GetString("DphHladina", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphKorekcia() As String
            Get
                Return ResourceManager.GetString("DphKorekcia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DPHPDF() As String
            Get
                Return ResourceManager.GetString("DPHPDF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphPlnenie() As String
            Get
                Return ResourceManager.GetString("DphPlnenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphPlnenieKodPF() As String
            Get
                Return ResourceManager.GetString("DphPlnenieKodPF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphPlnenieNulova() As String
            Get
                Return ResourceManager.GetString("DphPlnenieNulova", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphPlnenieNulovaPrijem() As String
            Get
                Return ResourceManager.GetString("DphPlnenieNulovaPrijem", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphPlnenieNulovaVydaj() As String
            Get
                Return ResourceManager.GetString("DphPlnenieNulovaVydaj", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphPlneniePrijem() As String
            Get
                Return ResourceManager.GetString("DphPlneniePrijem", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphPlnenieVydaj() As String
            Get
                Return ResourceManager.GetString("DphPlnenieVydaj", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphPlnenieVys() As String
            Get
                Return ResourceManager.GetString("DphPlnenieVys", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphPlnenieZakladna() As String
            Get
                Return ResourceManager.GetString("DphPlnenieZakladna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphPlnenieZakladZnizen() As String
            Get
                Return ResourceManager.GetString("DphPlnenieZakladZnizen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphPlnenieZnizena() As String
            Get
                Return ResourceManager.GetString("DphPlnenieZnizena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphPolozky() As String
            Get
                Return ResourceManager.GetString("DphPolozky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphPre69D() As String
            Get
                Return ResourceManager.GetString("DphPre69D", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphPredKoeficinetom() As String
            Get
                Return ResourceManager.GetString("DphPredKoeficinetom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphPredOdpoctom() As String
            Get
                Return ResourceManager.GetString("DphPredOdpoctom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphRiadky() As String
            Get
                Return ResourceManager.GetString("DphRiadky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphSadzba() As String
            Get
                Return ResourceManager.GetString("DphSadzba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphSadzba2() As String
            Get
                Return ResourceManager.GetString("DphSadzba2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphSadzbaPaliva() As String
            Get
                Return ResourceManager.GetString("DphSadzbaPaliva", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphVykaz() As String
            Get
                Return ResourceManager.GetString("DphVykaz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphVykazDefinicia() As String
            Get
                Return ResourceManager.GetString("DphVykazDefinicia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphVykazDefiniciaDetail() As String
            Get
                Return ResourceManager.GetString("DphVykazDefiniciaDetail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphVykazDefiniciaRiadok() As String
            Get
                Return ResourceManager.GetString("DphVykazDefiniciaRiadok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphVykazDetail() As String
            Get
                Return ResourceManager.GetString("DphVykazDetail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphVykazovat() As String
            Get
                Return ResourceManager.GetString("DphVykazovat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphVykazRiadok() As String
            Get
                Return ResourceManager.GetString("DphVykazRiadok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphVypocet() As String
            Get
                Return ResourceManager.GetString("DphVypocet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphVypocetPF() As String
            Get
                Return ResourceManager.GetString("DphVypocetPF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphZaklad() As String
            Get
                Return ResourceManager.GetString("DphZaklad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphZakladna() As String
            Get
                Return ResourceManager.GetString("DphZakladna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphZakladnaPDF() As String
            Get
                Return ResourceManager.GetString("DphZakladnaPDF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphZnizena() As String
            Get
                Return ResourceManager.GetString("DphZnizena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DphZnizenaPDF() As String
            Get
                Return ResourceManager.GetString("DphZnizenaPDF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DrahaDlzka() As String
            Get
                Return ResourceManager.GetString("DrahaDlzka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DrahaRozchod() As String
            Get
                Return ResourceManager.GetString("DrahaRozchod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DrahaVyskovaUroven() As String
            Get
                Return ResourceManager.GetString("DrahaVyskovaUroven", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DrahaZatazenie() As String
            Get
                Return ResourceManager.GetString("DrahaZatazenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Druh() As String
            Get
                Return ResourceManager.GetString("Druh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Druh_smeny() As String
            Get
                Return ResourceManager.GetString("Druh_smeny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhDokladu() As String
            Get
                Return ResourceManager.GetString("DruhDokladu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhElektrickehoZariadenia() As String
            Get
                Return ResourceManager.GetString("DruhElektrickehoZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhHasiva() As String
            Get
                Return ResourceManager.GetString("DruhHasiva", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhHB() As String
            Get
                Return ResourceManager.GetString("DruhHB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhHodinovejNepritomnosti() As String
            Get
                Return ResourceManager.GetString("DruhHodinovejNepritomnosti", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhIzolacie() As String
            Get
                Return ResourceManager.GetString("DruhIzolacie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhKablaRozvadzaca() As String
            Get
                Return ResourceManager.GetString("DruhKablaRozvadzaca", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhKontroly() As String
            Get
                Return ResourceManager.GetString("DruhKontroly", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhMerania() As String
            Get
                Return ResourceManager.GetString("DruhMerania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhNedostatku() As String
            Get
                Return ResourceManager.GetString("DruhNedostatku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhNepritomnosti() As String
            Get
                Return ResourceManager.GetString("DruhNepritomnosti", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhObjektu() As String
            Get
                Return ResourceManager.GetString("DruhObjektu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhOdchylky() As String
            Get
                Return ResourceManager.GetString("DruhOdchylky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhPaliva() As String
            Get
                Return ResourceManager.GetString("DruhPaliva", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhPamUhrady() As String
            Get
                Return ResourceManager.GetString("DruhPamUhrady", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhPlatby() As String
            Get
                Return ResourceManager.GetString("DruhPlatby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhPlatidla() As String
            Get
                Return ResourceManager.GetString("DruhPlatidla", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhPlynu() As String
            Get
                Return ResourceManager.GetString("DruhPlynu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhPohonu() As String
            Get
                Return ResourceManager.GetString("DruhPohonu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhPohybu1() As String
            Get
                Return ResourceManager.GetString("DruhPohybu1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhPolozkyRozvadzaca() As String
            Get
                Return ResourceManager.GetString("DruhPolozkyRozvadzaca", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhPoruchy() As String
            Get
                Return ResourceManager.GetString("DruhPoruchy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhPrace() As String
            Get
                Return ResourceManager.GetString("DruhPrace", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhPracovnehoPomeru() As String
            Get
                Return ResourceManager.GetString("DruhPracovnehoPomeru", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhPracPomeru() As String
            Get
                Return ResourceManager.GetString("DruhPracPomeru", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhPrehliadky() As String
            Get
                Return ResourceManager.GetString("DruhPrehliadky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhPrehliadkyCis() As String
            Get
                Return ResourceManager.GetString("DruhPrehliadkyCis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhRLFO() As String
            Get
                Return ResourceManager.GetString("DruhRLFO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhSkolenia() As String
            Get
                Return ResourceManager.GetString("DruhSkolenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhSkoleniaOsoba() As String
            Get
                Return ResourceManager.GetString("DruhSkoleniaOsoba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhSkoleniaSkolenaOsoba() As String
            Get
                Return ResourceManager.GetString("DruhSkoleniaSkolenaOsoba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhSmeny() As String
            Get
                Return ResourceManager.GetString("DruhSmeny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhTextu() As String
            Get
                Return ResourceManager.GetString("DruhTextu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhTrakcieVozika() As String
            Get
                Return ResourceManager.GetString("DruhTrakcieVozika", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhUctDokladu() As String
            Get
                Return ResourceManager.GetString("DruhUctDokladu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhUctDokladuFA() As String
            Get
                Return ResourceManager.GetString("DruhUctDokladuFA", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhUctDokladuKomis() As String
            Get
                Return ResourceManager.GetString("DruhUctDokladuKomis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhUctDokladuSkl() As String
            Get
                Return ResourceManager.GetString("DruhUctDokladuSkl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhUctDokladuSklad() As String
            Get
                Return ResourceManager.GetString("DruhUctDokladuSklad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhUctovnehoDokladu() As String
            Get
                Return ResourceManager.GetString("DruhUctovnehoDokladu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhUtz() As String
            Get
                Return ResourceManager.GetString("DruhUtz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhViazaciehoProstriedku() As String
            Get
                Return ResourceManager.GetString("DruhViazaciehoProstriedku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhVlastnictva() As String
            Get
                Return ResourceManager.GetString("DruhVlastnictva", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhVlastnictvaEn() As String
            Get
                Return ResourceManager.GetString("DruhVlastnictvaEn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhVlastnictvaKod() As String
            Get
                Return ResourceManager.GetString("DruhVlastnictvaKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhVodica() As String
            Get
                Return ResourceManager.GetString("DruhVodica", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhVozidlaKod() As String
            Get
                Return ResourceManager.GetString("DruhVozidlaKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhVozidlaNazov() As String
            Get
                Return ResourceManager.GetString("DruhVozidlaNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhVozika() As String
            Get
                Return ResourceManager.GetString("DruhVozika", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhVtz() As String
            Get
                Return ResourceManager.GetString("DruhVtz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhVtzJednotneCislo() As String
            Get
                Return ResourceManager.GetString("DruhVtzJednotneCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhVtzSkratka() As String
            Get
                Return ResourceManager.GetString("DruhVtzSkratka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhVtzText() As String
            Get
                Return ResourceManager.GetString("DruhVtzText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhVykazu() As String
            Get
                Return ResourceManager.GetString("DruhVykazu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhyParameter() As String
            Get
                Return ResourceManager.GetString("DruhyParameter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhZamestnania() As String
            Get
                Return ResourceManager.GetString("DruhZamestnania", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhZariadenia() As String
            Get
                Return ResourceManager.GetString("DruhZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhZariadeniaDraha() As String
            Get
                Return ResourceManager.GetString("DruhZariadeniaDraha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhZariadeniaHydrant() As String
            Get
                Return ResourceManager.GetString("DruhZariadeniaHydrant", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhZariadeniaKalibracia() As String
            Get
                Return ResourceManager.GetString("DruhZariadeniaKalibracia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhZariadeniaNezaradene() As String
            Get
                Return ResourceManager.GetString("DruhZariadeniaNezaradene", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhZariadeniaPHP() As String
            Get
                Return ResourceManager.GetString("DruhZariadeniaPHP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhZariadeniaPlynove() As String
            Get
                Return ResourceManager.GetString("DruhZariadeniaPlynove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhZariadeniaText() As String
            Get
                Return ResourceManager.GetString("DruhZariadeniaText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhZariadeniaTlakove() As String
            Get
                Return ResourceManager.GetString("DruhZariadeniaTlakove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhZariadeniaUzaver() As String
            Get
                Return ResourceManager.GetString("DruhZariadeniaUzaver", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhZariadeniaZdvihacie() As String
            Get
                Return ResourceManager.GetString("DruhZariadeniaZdvihacie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhZaznamu() As String
            Get
                Return ResourceManager.GetString("DruhZaznamu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhZrazky() As String
            Get
                Return ResourceManager.GetString("DruhZrazky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DruhZrazkyKod() As String
            Get
                Return ResourceManager.GetString("DruhZrazkyKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SollatraCisloPlatitela() As String
            Get
                Return ResourceManager.GetString("SollatraCisloPlatitela", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SollatraKod() As String
            Get
                Return ResourceManager.GetString("SollatraKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SollatraKonstantnySymbol() As String
            Get
                Return ResourceManager.GetString("SollatraKonstantnySymbol", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SollatraSpecifickySymbol() As String
            Get
                Return ResourceManager.GetString("SollatraSpecifickySymbol", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SollatraVariabilnySymbol() As String
            Get
                Return ResourceManager.GetString("SollatraVariabilnySymbol", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DVPlatiDO() As String
            Get
                Return ResourceManager.GetString("DVPlatiDO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DVPlatiOD() As String
            Get
                Return ResourceManager.GetString("DVPlatiOD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DVPlnyNazov() As String
            Get
                Return ResourceManager.GetString("DVPlnyNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DVPlnyNazovEn() As String
            Get
                Return ResourceManager.GetString("DVPlnyNazovEn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DVPoznamka() As String
            Get
                Return ResourceManager.GetString("DVPoznamka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property dxc() As String
            Get
                Return ResourceManager.GetString("dxc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property dxd() As String
            Get
                Return ResourceManager.GetString("dxd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EAN() As String
            Get
                Return ResourceManager.GetString("EAN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ean_zk() As String
            Get
                Return ResourceManager.GetString("ean_zk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property eFormaVystupu() As String
            Get
                Return ResourceManager.GetString("eFormaVystupu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EFoxCesta() As String
            Get
                Return ResourceManager.GetString("EFoxCesta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EFoxComPortCOM() As String
            Get
                Return ResourceManager.GetString("EFoxComPortCOM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EFoxComPortRychlost() As String
            Get
                Return ResourceManager.GetString("EFoxComPortRychlost", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EfoxID() As String
            Get
                Return ResourceManager.GetString("EfoxID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EFoxLanPort() As String
            Get
                Return ResourceManager.GetString("EFoxLanPort", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EFoxLanServer() As String
            Get
                Return ResourceManager.GetString("EFoxLanServer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EFoxPrinterType() As String
            Get
                Return ResourceManager.GetString("EFoxPrinterType", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EFoxTcpPort() As String
            Get
                Return ResourceManager.GetString("EFoxTcpPort", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EFoxTcpPortCOM() As String
            Get
                Return ResourceManager.GetString("EFoxTcpPortCOM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EFoxTcpServer() As String
            Get
                Return ResourceManager.GetString("EFoxTcpServer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EFoxTyp() As String
            Get
                Return ResourceManager.GetString("EFoxTyp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EFoxUsbPortCOM() As String
            Get
                Return ResourceManager.GetString("EFoxUsbPortCOM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EFoxZdielanie() As String
            Get
                Return ResourceManager.GetString("EFoxZdielanie", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
