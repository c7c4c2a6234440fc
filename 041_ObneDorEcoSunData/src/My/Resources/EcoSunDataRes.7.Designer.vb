Option Strict On
Option Explicit On


Namespace My.Resources
    
    Partial Friend Module EcoSunDataRes
        
        Friend ReadOnly Property MaxPrevTlak() As String
            Get
                Return ResourceManager.GetString("MaxPrevTlak", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MaxSumaBlocku() As String
            Get
                Return ResourceManager.GetString("MaxSumaBlocku", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MaxVykonVozika() As String
            Get
                Return ResourceManager.GetString("MaxVykonVozika", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MaxVyskaOPpreZP() As String
            Get
                Return ResourceManager.GetString("MaxVyskaOPpreZP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MaxVyskaPreDNO() As String
            Get
                Return ResourceManager.GetString("MaxVyskaPreDNO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MaZlavy() As String
            Get
                Return ResourceManager.GetString("MaZlavy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MD() As String
            Get
                Return ResourceManager.GetString("MD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MediumTitle() As String
            Get
                Return ResourceManager.GetString("MediumTitle", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MediumTitleEn() As String
            Get
                Return ResourceManager.GetString("MediumTitleEn", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Mena() As String
            Get
                Return ResourceManager.GetString("Mena", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MenaCeny1() As String
            Get
                Return ResourceManager.GetString("MenaCeny1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MenaCeny2() As String
            Get
                Return ResourceManager.GetString("MenaCeny2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MenaCeny3() As String
            Get
                Return ResourceManager.GetString("MenaCeny3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MenaCeny4() As String
            Get
                Return ResourceManager.GetString("MenaCeny4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MenaCeny5() As String
            Get
                Return ResourceManager.GetString("MenaCeny5", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MenaCeny6() As String
            Get
                Return ResourceManager.GetString("MenaCeny6", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MenaCeny7() As String
            Get
                Return ResourceManager.GetString("MenaCeny7", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MenaCeny8() As String
            Get
                Return ResourceManager.GetString("MenaCeny8", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MeniEvidencnyStav() As String
            Get
                Return ResourceManager.GetString("MeniEvidencnyStav", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Meno() As String
            Get
                Return ResourceManager.GetString("Meno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Meno2() As String
            Get
                Return ResourceManager.GetString("Meno2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MenoOSC() As String
            Get
                Return ResourceManager.GetString("MenoOSC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MenoSuboru() As String
            Get
                Return ResourceManager.GetString("MenoSuboru", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MenoTlaSuboru() As String
            Get
                Return ResourceManager.GetString("MenoTlaSuboru", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MenovitaRychlost() As String
            Get
                Return ResourceManager.GetString("MenovitaRychlost", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MenoviteNapatie() As String
            Get
                Return ResourceManager.GetString("MenoviteNapatie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MenovityPrud() As String
            Get
                Return ResourceManager.GetString("MenovityPrud", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MenoZaSlobodna() As String
            Get
                Return ResourceManager.GetString("MenoZaSlobodna", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MeraciPristroj() As String
            Get
                Return ResourceManager.GetString("MeraciPristroj", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Merania() As String
            Get
                Return ResourceManager.GetString("Merania", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MernaHmotnost() As String
            Get
                Return ResourceManager.GetString("MernaHmotnost", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MernaJednotka() As String
            Get
                Return ResourceManager.GetString("MernaJednotka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MesacnaMzda() As String
            Get
                Return ResourceManager.GetString("MesacnaMzda", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MesacnaZrazka() As String
            Get
                Return ResourceManager.GetString("MesacnaZrazka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Mesacne() As String
            Get
                Return ResourceManager.GetString("Mesacne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MesacnyDnovyFond() As String
            Get
                Return ResourceManager.GetString("MesacnyDnovyFond", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MesacnyHodinovyFond() As String
            Get
                Return ResourceManager.GetString("MesacnyHodinovyFond", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Mesiac() As String
            Get
                Return ResourceManager.GetString("Mesiac", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MesiacDO() As String
            Get
                Return ResourceManager.GetString("MesiacDO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MesiaceZuctovania() As String
            Get
                Return ResourceManager.GetString("MesiaceZuctovania", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MesiacOD() As String
            Get
                Return ResourceManager.GetString("MesiacOD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MesiacSpatne() As String
            Get
                Return ResourceManager.GetString("MesiacSpatne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Mesto() As String
            Get
                Return ResourceManager.GetString("Mesto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MestoCiel() As String
            Get
                Return ResourceManager.GetString("MestoCiel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MestoCielSC() As String
            Get
                Return ResourceManager.GetString("MestoCielSC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MestoCirkZborbu() As String
            Get
                Return ResourceManager.GetString("MestoCirkZborbu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MestoKod() As String
            Get
                Return ResourceManager.GetString("MestoKod", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MestoNazov() As String
            Get
                Return ResourceManager.GetString("MestoNazov", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MestoStart() As String
            Get
                Return ResourceManager.GetString("MestoStart", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MestoStat() As String
            Get
                Return ResourceManager.GetString("MestoStat", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MetodaOcenovania() As String
            Get
                Return ResourceManager.GetString("MetodaOcenovania", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Mierka() As String
            Get
                Return ResourceManager.GetString("Mierka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Miesto() As String
            Get
                Return ResourceManager.GetString("Miesto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MiestoKazualie() As String
            Get
                Return ResourceManager.GetString("MiestoKazualie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MiestoKonfirmacie() As String
            Get
                Return ResourceManager.GetString("MiestoKonfirmacie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MiestoKonfirmacieNevesty() As String
            Get
                Return ResourceManager.GetString("MiestoKonfirmacieNevesty", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MiestoKonfirmacieZenicha() As String
            Get
                Return ResourceManager.GetString("MiestoKonfirmacieZenicha", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MiestoKrstu() As String
            Get
                Return ResourceManager.GetString("MiestoKrstu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MiestoKrstuNevesty() As String
            Get
                Return ResourceManager.GetString("MiestoKrstuNevesty", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MiestoKrstuZenicha() As String
            Get
                Return ResourceManager.GetString("MiestoKrstuZenicha", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MiestoNarodenia() As String
            Get
                Return ResourceManager.GetString("MiestoNarodenia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MiestoPodnikania() As String
            Get
                Return ResourceManager.GetString("MiestoPodnikania", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MiestoPohrebu() As String
            Get
                Return ResourceManager.GetString("MiestoPohrebu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MiestoSobasa() As String
            Get
                Return ResourceManager.GetString("MiestoSobasa", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MiestoStatnehoSobasa() As String
            Get
                Return ResourceManager.GetString("MiestoStatnehoSobasa", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MiestoUlozUrny() As String
            Get
                Return ResourceManager.GetString("MiestoUlozUrny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property miestoZamestnavatela() As String
            Get
                Return ResourceManager.GetString("miestoZamestnavatela", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MimoPrevadzku() As String
            Get
                Return ResourceManager.GetString("MimoPrevadzku", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MinCislo() As String
            Get
                Return ResourceManager.GetString("MinCislo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MinHodinovaTarifa() As String
            Get
                Return ResourceManager.GetString("MinHodinovaTarifa", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MinHodnota() As String
            Get
                Return ResourceManager.GetString("MinHodnota", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MinimalnaMzda() As String
            Get
                Return ResourceManager.GetString("MinimalnaMzda", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MinimalnyDVZ() As String
            Get
                Return ResourceManager.GetString("MinimalnyDVZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MinimalnyVZ() As String
            Get
                Return ResourceManager.GetString("MinimalnyVZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MinMax() As String
            Get
                Return ResourceManager.GetString("MinMax", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MinRokDL() As String
            Get
                Return ResourceManager.GetString("MinRokDL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MinRokMD() As String
            Get
                Return ResourceManager.GetString("MinRokMD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MinRokRozdiel() As String
            Get
                Return ResourceManager.GetString("MinRokRozdiel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MinTeplotaNapVody() As String
            Get
                Return ResourceManager.GetString("MinTeplotaNapVody", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MJ() As String
            Get
                Return ResourceManager.GetString("MJ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MJPV() As String
            Get
                Return ResourceManager.GetString("MJPV", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MnozstevnaZlavaId() As String
            Get
                Return ResourceManager.GetString("MnozstevnaZlavaId", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MnozstevnaZlavaNaPolozku() As String
            Get
                Return ResourceManager.GetString("MnozstevnaZlavaNaPolozku", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Mnozstvo() As String
            Get
                Return ResourceManager.GetString("Mnozstvo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MnozVyrobPary() As String
            Get
                Return ResourceManager.GetString("MnozVyrobPary", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Mobil() As String
            Get
                Return ResourceManager.GetString("Mobil", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Mobily() As String
            Get
                Return ResourceManager.GetString("Mobily", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Modul() As String
            Get
                Return ResourceManager.GetString("Modul", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Moduly() As String
            Get
                Return ResourceManager.GetString("Moduly", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MzdaNadcas() As String
            Get
                Return ResourceManager.GetString("MzdaNadcas", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MzdaSpolu() As String
            Get
                Return ResourceManager.GetString("MzdaSpolu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MzdaZakazka() As String
            Get
                Return ResourceManager.GetString("MzdaZakazka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MzdovaPolozka() As String
            Get
                Return ResourceManager.GetString("MzdovaPolozka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MzdovePolozky() As String
            Get
                Return ResourceManager.GetString("MzdovePolozky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MzdPolozka() As String
            Get
                Return ResourceManager.GetString("MzdPolozka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MzdyPolozky() As String
            Get
                Return ResourceManager.GetString("MzdyPolozky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MzdyVypocet() As String
            Get
                Return ResourceManager.GetString("MzdyVypocet", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MzdyZamokDatum() As String
            Get
                Return ResourceManager.GetString("MzdyZamokDatum", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MzdyZamokObdobie() As String
            Get
                Return ResourceManager.GetString("MzdyZamokObdobie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MzdyZamokUser() As String
            Get
                Return ResourceManager.GetString("MzdyZamokUser", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NadcasHod() As String
            Get
                Return ResourceManager.GetString("NadcasHod", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NadcasSpolu() As String
            Get
                Return ResourceManager.GetString("NadcasSpolu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NadmernyOdpocet() As String
            Get
                Return ResourceManager.GetString("NadmernyOdpocet", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NadmernyOdpocetZpredoslehoObdobia() As String
            Get
                Return ResourceManager.GetString("NadmernyOdpocetZpredoslehoObdobia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NadpisHlavny() As String
            Get
                Return ResourceManager.GetString("NadpisHlavny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NadradenaKapitola() As String
            Get
                Return ResourceManager.GetString("NadradenaKapitola", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NadradeneZariadenie() As String
            Get
                Return ResourceManager.GetString("NadradeneZariadenie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NadUloha() As String
            Get
                Return ResourceManager.GetString("NadUloha", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahlaseneDatum() As String
            Get
                Return ResourceManager.GetString("NahlaseneDatum", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nahrada() As String
            Get
                Return ResourceManager.GetString("Nahrada", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaDovolenka() As String
            Get
                Return ResourceManager.GetString("NahradaDovolenka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaDruh() As String
            Get
                Return ResourceManager.GetString("NahradaDruh", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaNevycerDov() As String
            Get
                Return ResourceManager.GetString("NahradaNevycerDov", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaPlatiOd() As String
            Get
                Return ResourceManager.GetString("NahradaPlatiOd", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaPracovneVolno() As String
            Get
                Return ResourceManager.GetString("NahradaPracovneVolno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaPracVolnoNesled() As String
            Get
                Return ResourceManager.GetString("NahradaPracVolnoNesled", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaPracVolnoSNahr() As String
            Get
                Return ResourceManager.GetString("NahradaPracVolnoSNahr", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaPrav() As String
            Get
                Return ResourceManager.GetString("NahradaPrav", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaPrijmu() As String
            Get
                Return ResourceManager.GetString("NahradaPrijmu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaPrijmuDalsieDni() As String
            Get
                Return ResourceManager.GetString("NahradaPrijmuDalsieDni", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaPrijmuNeslMaxVZ() As String
            Get
                Return ResourceManager.GetString("NahradaPrijmuNeslMaxVZ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaPrijmuOdbory() As String
            Get
                Return ResourceManager.GetString("NahradaPrijmuOdbory", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaPrijmuPocDniZam() As String
            Get
                Return ResourceManager.GetString("NahradaPrijmuPocDniZam", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaPrijmuPrve3Dni() As String
            Get
                Return ResourceManager.GetString("NahradaPrijmuPrve3Dni", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaPVOdboryZamRada() As String
            Get
                Return ResourceManager.GetString("NahradaPVOdboryZamRada", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaSprevClRod() As String
            Get
                Return ResourceManager.GetString("NahradaSprevClRod", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaSviatok() As String
            Get
                Return ResourceManager.GetString("NahradaSviatok", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaVlastneVozidlo() As String
            Get
                Return ResourceManager.GetString("NahradaVlastneVozidlo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaVyska() As String
            Get
                Return ResourceManager.GetString("NahradaVyska", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaZaCas() As String
            Get
                Return ResourceManager.GetString("NahradaZaCas", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradaZaDovolenku() As String
            Get
                Return ResourceManager.GetString("NahradaZaDovolenku", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradenaDefinicia() As String
            Get
                Return ResourceManager.GetString("NahradenaDefinicia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradeneSkolenie() As String
            Get
                Return ResourceManager.GetString("NahradeneSkolenie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradneVolno() As String
            Get
                Return ResourceManager.GetString("NahradneVolno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradzaDatNaslSkol() As String
            Get
                Return ResourceManager.GetString("NahradzaDatNaslSkol", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahradzaDatPoslSkol() As String
            Get
                Return ResourceManager.GetString("NahradzaDatPoslSkol", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahrCestAdv() As String
            Get
                Return ResourceManager.GetString("NahrCestAdv", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahrCestAdvSDph() As String
            Get
                Return ResourceManager.GetString("NahrCestAdvSDph", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahrStratCasAdv() As String
            Get
                Return ResourceManager.GetString("NahrStratCasAdv", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NahrStratCasAdvSDph() As String
            Get
                Return ResourceManager.GetString("NahrStratCasAdvSDph", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Najomca() As String
            Get
                Return ResourceManager.GetString("Najomca", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NajvyssieVzdelanie() As String
            Get
                Return ResourceManager.GetString("NajvyssieVzdelanie", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NajvyssieVzdelanieKod() As String
            Get
                Return ResourceManager.GetString("NajvyssieVzdelanieKod", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NajvyssiPracovnyTlak() As String
            Get
                Return ResourceManager.GetString("NajvyssiPracovnyTlak", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Naklady() As String
            Get
                Return ResourceManager.GetString("Naklady", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Naklady2() As String
            Get
                Return ResourceManager.GetString("Naklady2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Naklady3() As String
            Get
                Return ResourceManager.GetString("Naklady3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Naklady4() As String
            Get
                Return ResourceManager.GetString("Naklady4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NakladyMzdove() As String
            Get
                Return ResourceManager.GetString("NakladyMzdove", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NakladyOasis() As String
            Get
                Return ResourceManager.GetString("NakladyOasis", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NakladyOstatne() As String
            Get
                Return ResourceManager.GetString("NakladyOstatne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NakladyPlan() As String
            Get
                Return ResourceManager.GetString("NakladyPlan", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NakladyPrace() As String
            Get
                Return ResourceManager.GetString("NakladyPrace", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nakup() As String
            Get
                Return ResourceManager.GetString("Nakup", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Name() As String
            Get
                Return ResourceManager.GetString("Name", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Napocet() As String
            Get
                Return ResourceManager.GetString("Napocet", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NariadeneVolno() As String
            Get
                Return ResourceManager.GetString("NariadeneVolno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NariadeneVolno60PercZamestnavatelom() As String
            Get
                Return ResourceManager.GetString("NariadeneVolno60PercZamestnavatelom", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NariadVolno60PercZamtel() As String
            Get
                Return ResourceManager.GetString("NariadVolno60PercZamtel", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NarodenyAko() As String
            Get
                Return ResourceManager.GetString("NarodenyAko", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Narodnost() As String
            Get
                Return ResourceManager.GetString("Narodnost", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NarodnostKod() As String
            Get
                Return ResourceManager.GetString("NarodnostKod", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NarokDovCelkom() As String
            Get
                Return ResourceManager.GetString("NarokDovCelkom", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NarokNaDBonus() As String
            Get
                Return ResourceManager.GetString("NarokNaDBonus", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NasledujucaAktivita() As String
            Get
                Return ResourceManager.GetString("NasledujucaAktivita", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NasledujucaKalibracia() As String
            Get
                Return ResourceManager.GetString("NasledujucaKalibracia", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NasledujucePrehliadky() As String
            Get
                Return ResourceManager.GetString("NasledujucePrehliadky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nasledujuci() As String
            Get
                Return ResourceManager.GetString("Nasledujuci", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nasobok() As String
            Get
                Return ResourceManager.GetString("Nasobok", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NasobokZivotnehoMinima() As String
            Get
                Return ResourceManager.GetString("NasobokZivotnehoMinima", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NaUcet() As String
            Get
                Return ResourceManager.GetString("NaUcet", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NaVedomie2() As String
            Get
                Return ResourceManager.GetString("NaVedomie2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NaVedomie2Str() As String
            Get
                Return ResourceManager.GetString("NaVedomie2Str", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NavigEcosun() As String
            Get
                Return ResourceManager.GetString("NavigEcosun", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NavigLista() As String
            Get
                Return ResourceManager.GetString("NavigLista", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NavrhHodnota() As String
            Get
                Return ResourceManager.GetString("NavrhHodnota", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NaVyplatu() As String
            Get
                Return ResourceManager.GetString("NaVyplatu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Navyse() As String
            Get
                Return ResourceManager.GetString("Navyse", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nazov() As String
            Get
                Return ResourceManager.GetString("Nazov", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nazov2() As String
            Get
                Return ResourceManager.GetString("Nazov2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nazov3() As String
            Get
                Return ResourceManager.GetString("Nazov3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NazovDruhehoParametra() As String
            Get
                Return ResourceManager.GetString("NazovDruhehoParametra", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NazovKarty() As String
            Get
                Return ResourceManager.GetString("NazovKarty", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NazovPiatehoParametra() As String
            Get
                Return ResourceManager.GetString("NazovPiatehoParametra", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NazovPLU() As String
            Get
                Return ResourceManager.GetString("NazovPLU", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NazovPolozky() As String
            Get
                Return ResourceManager.GetString("NazovPolozky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NazovPrvehoParametra() As String
            Get
                Return ResourceManager.GetString("NazovPrvehoParametra", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NazovSidlo() As String
            Get
                Return ResourceManager.GetString("NazovSidlo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NazovSkr() As String
            Get
                Return ResourceManager.GetString("NazovSkr", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NazovStvrtehoParametra() As String
            Get
                Return ResourceManager.GetString("NazovStvrtehoParametra", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NazovSuboru() As String
            Get
                Return ResourceManager.GetString("NazovSuboru", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NazovTretiehoParametra() As String
            Get
                Return ResourceManager.GetString("NazovTretiehoParametra", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NazovZlavy() As String
            Get
                Return ResourceManager.GetString("NazovZlavy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NazovZrazky() As String
            Get
                Return ResourceManager.GetString("NazovZrazky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nczd() As String
            Get
                Return ResourceManager.GetString("Nczd", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NebolKurz() As String
            Get
                Return ResourceManager.GetString("NebolKurz", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NedanoveNV() As String
            Get
                Return ResourceManager.GetString("NedanoveNV", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NedoplatokDane() As String
            Get
                Return ResourceManager.GetString("NedoplatokDane", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nedostatky() As String
            Get
                Return ResourceManager.GetString("Nedostatky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NedostatkySchopne() As String
            Get
                Return ResourceManager.GetString("NedostatkySchopne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NedostatkyUtzSchopne() As String
            Get
                Return ResourceManager.GetString("NedostatkyUtzSchopne", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NedostatokOdstraneny() As String
            Get
                Return ResourceManager.GetString("NedostatokOdstraneny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NemaParu() As String
            Get
                Return ResourceManager.GetString("NemaParu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nemoc() As String
            Get
                Return ResourceManager.GetString("Nemoc", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NemocDavkaDalsieDni() As String
            Get
                Return ResourceManager.GetString("NemocDavkaDalsieDni", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NemocDavkaPrve3Dni() As String
            Get
                Return ResourceManager.GetString("NemocDavkaPrve3Dni", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nemocenske() As String
            Get
                Return ResourceManager.GetString("Nemocenske", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NeodhlasovatZPDohoda() As String
            Get
                Return ResourceManager.GetString("NeodhlasovatZPDohoda", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NeotacatAdresy() As String
            Get
                Return ResourceManager.GetString("NeotacatAdresy", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NeplateneVolno() As String
            Get
                Return ResourceManager.GetString("NeplateneVolno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NeplatiGarancnyFond() As String
            Get
                Return ResourceManager.GetString("NeplatiGarancnyFond", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NeplatitNevycerpanuDov() As String
            Get
                Return ResourceManager.GetString("NeplatitNevycerpanuDov", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Neplatna() As String
            Get
                Return ResourceManager.GetString("Neplatna", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Neplatny() As String
            Get
                Return ResourceManager.GetString("Neplatny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NeplatnyUcet() As String
            Get
                Return ResourceManager.GetString("NeplatnyUcet", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NepocitajSocialnyFond() As String
            Get
                Return ResourceManager.GetString("NepocitajSocialnyFond", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nepocitat() As String
            Get
                Return ResourceManager.GetString("Nepocitat", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NeposielatUpomienky() As String
            Get
                Return ResourceManager.GetString("NeposielatUpomienky", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NepouzivatDiakritiku() As String
            Get
                Return ResourceManager.GetString("NepouzivatDiakritiku", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NepracovnyUraz() As String
            Get
                Return ResourceManager.GetString("NepracovnyUraz", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NepravidelnyPrijem() As String
            Get
                Return ResourceManager.GetString("NepravidelnyPrijem", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NepravidSmeny() As String
            Get
                Return ResourceManager.GetString("NepravidSmeny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NepretrzitaPrevadzka() As String
            Get
                Return ResourceManager.GetString("NepretrzitaPrevadzka", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nepritomny() As String
            Get
                Return ResourceManager.GetString("Nepritomny", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NeratajTarifu() As String
            Get
                Return ResourceManager.GetString("NeratajTarifu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NeuhradzatFakturu() As String
            Get
                Return ResourceManager.GetString("NeuhradzatFakturu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NeuvadzatDatNaslSkol() As String
            Get
                Return ResourceManager.GetString("NeuvadzatDatNaslSkol", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Nevesta() As String
            Get
                Return ResourceManager.GetString("Nevesta", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NevestaInfo() As String
            Get
                Return ResourceManager.GetString("NevestaInfo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Neviazana() As String
            Get
                Return ResourceManager.GetString("Neviazana", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Neviazany() As String
            Get
                Return ResourceManager.GetString("Neviazany", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NeVyhovuje() As String
            Get
                Return ResourceManager.GetString("NeVyhovuje", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NevzniklaPovinnost() As String
            Get
                Return ResourceManager.GetString("NevzniklaPovinnost", resourceCulture)
            End Get
        End Property
        
    End Module
End Namespace
