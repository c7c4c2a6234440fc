Namespace My.Resources
Partial Friend Module EcoSunDataRes

    Friend ReadOnly Property NezahrnatDoPlanuSkol As String
        Get
            Return ResourceManager.GetString("NezahrnatDoPlanuSkol", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NezaplatilCrikevnyPoplatok As String
        Get
            Return ResourceManager.GetString("NezaplatilCrikevnyPoplatok", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NezaplatilZbierku As String
        Get
            Return ResourceManager.GetString("NezaplatilZbierku", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NezdanOsoba_Obcan As String
        Get
            Return ResourceManager.GetString("NezdanOsoba_Obcan", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NezobrazovatAdresy As String
        Get
            Return ResourceManager.GetString("NezobrazovatAdresy", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NezobrazovatCenu As String
        Get
            Return ResourceManager.GetString("NezobrazovatCenu", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NezobrazovatNazvyUctov As String
        Get
            Return ResourceManager.GetString("NezobrazovatNazvyUctov", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NezobrazovatRodneCisla As String
        Get
            Return ResourceManager.GetString("NezobrazovatRodneCisla", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NezuctovanyDanovyBonus As String
        Get
            Return ResourceManager.GetString("NezuctovanyDanovyBonus", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NezuctovanyPreplatok As String
        Get
            Return ResourceManager.GetString("NezuctovanyPreplatok", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NieZlavy As String
        Get
            Return ResourceManager.GetString("NieZlavy", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property No As String
        Get
            Return ResourceManager.GetString("No", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NormaCas As String
        Get
            Return ResourceManager.GetString("NormaCas", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NormaCYREZA As String
        Get
            Return ResourceManager.GetString("NormaCYREZA", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NormoCas As String
        Get
            Return ResourceManager.GetString("NormoCas", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NormoKusy As String
        Get
            Return ResourceManager.GetString("NormoKusy", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NormoMin As String
        Get
            Return ResourceManager.GetString("NormoMin", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NormoMinuty As String
        Get
            Return ResourceManager.GetString("NormoMinuty", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Nosnost As String
        Get
            Return ResourceManager.GetString("Nosnost", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Note As String
        Get
            Return ResourceManager.GetString("Note", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NoteEn As String
        Get
            Return ResourceManager.GetString("NoteEn", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NovaHmotnost As String
        Get
            Return ResourceManager.GetString("NovaHmotnost", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NovaOrganizacia As String
        Get
            Return ResourceManager.GetString("NovaOrganizacia", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NovaZiadost As String
        Get
            Return ResourceManager.GetString("NovaZiadost", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NovePriezviskoNevesty As String
        Get
            Return ResourceManager.GetString("NovePriezviskoNevesty", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NovePriezviskoZenicha As String
        Get
            Return ResourceManager.GetString("NovePriezviskoZenicha", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NoveVierovyznanie As String
        Get
            Return ResourceManager.GetString("NoveVierovyznanie", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NovyObjem As String
        Get
            Return ResourceManager.GetString("NovyObjem", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NovyVzhladOrganizacieFormular As String
        Get
            Return ResourceManager.GetString("NovyVzhladOrganizacieFormular", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NovyVzhladOrganizacieZoznam As String
        Get
            Return ResourceManager.GetString("NovyVzhladOrganizacieZoznam", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NovyVzhladOsoby As String
        Get
            Return ResourceManager.GetString("NovyVzhladOsoby", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NovyVzhladPrace As String
        Get
            Return ResourceManager.GetString("NovyVzhladPrace", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NovyVzhladPripadyFormulare As String
        Get
            Return ResourceManager.GetString("NovyVzhladPripadyFormulare", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NovyVzhladPripadyZoznam As String
        Get
            Return ResourceManager.GetString("NovyVzhladPripadyZoznam", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NovyVzhladUlohyFormular As String
        Get
            Return ResourceManager.GetString("NovyVzhladUlohyFormular", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NpMaximalnyVZ As String
        Get
            Return ResourceManager.GetString("NpMaximalnyVZ", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NpMinimalnyVZ As String
        Get
            Return ResourceManager.GetString("NpMinimalnyVZ", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NpOdvodBPDZamestnanec As String
        Get
            Return ResourceManager.GetString("NpOdvodBPDZamestnanec", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NpOdvodZamestnanec As String
        Get
            Return ResourceManager.GetString("NpOdvodZamestnanec", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NpOdvodZamestnanecDividendy As String
        Get
            Return ResourceManager.GetString("NpOdvodZamestnanecDividendy", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NpOdvodZamestnanecNew As String
        Get
            Return ResourceManager.GetString("NpOdvodZamestnanecNew", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NpOdvodZamestnanecOld As String
        Get
            Return ResourceManager.GetString("NpOdvodZamestnanecOld", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NpOdvodZamestnanecZnizeny As String
        Get
            Return ResourceManager.GetString("NpOdvodZamestnanecZnizeny", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NpOdvodZamestnavatel As String
        Get
            Return ResourceManager.GetString("NpOdvodZamestnavatel", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NpOdvodZamestnavatelNew As String
        Get
            Return ResourceManager.GetString("NpOdvodZamestnavatelNew", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NpOdvodZamestnavatelOld As String
        Get
            Return ResourceManager.GetString("NpOdvodZamestnavatelOld", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NpOdvodZamestnavatelZnizeny As String
        Get
            Return ResourceManager.GetString("NpOdvodZamestnavatelZnizeny", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NPZamestnanec As String
        Get
            Return ResourceManager.GetString("NPZamestnanec", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NPZamestnavatel As String
        Get
            Return ResourceManager.GetString("NPZamestnavatel", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property NulovaDph As String
        Get
            Return ResourceManager.GetString("NulovaDph", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Oasis As String
        Get
            Return ResourceManager.GetString("Oasis", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property FenrevelModulyERP As String
        Get
            Return ResourceManager.GetString("FenrevelModulyERP", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property FenrevelModulyFaktury As String
        Get
            Return ResourceManager.GetString("FenrevelModulyFaktury", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property FenrevelModulyIndCenn As String
        Get
            Return ResourceManager.GetString("FenrevelModulyIndCenn", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property FenrevelModulyObj As String
        Get
            Return ResourceManager.GetString("FenrevelModulyObj", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property FenrevelModulyPF As String
        Get
            Return ResourceManager.GetString("FenrevelModulyPF", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property FenrevelModulySaldo As String
        Get
            Return ResourceManager.GetString("FenrevelModulySaldo", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property FenrevelModulySklad As String
        Get
            Return ResourceManager.GetString("FenrevelModulySklad", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property FenrevelModulyVyrCisla As String
        Get
            Return ResourceManager.GetString("FenrevelModulyVyrCisla", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property FenrevelModulyVyroba As String
        Get
            Return ResourceManager.GetString("FenrevelModulyVyroba", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property FenrevelModulyZberFA As String
        Get
            Return ResourceManager.GetString("FenrevelModulyZberFA", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Obal As String
        Get
            Return ResourceManager.GetString("Obal", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObalPolozka As String
        Get
            Return ResourceManager.GetString("ObalPolozka", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObchodnyRegister As String
        Get
            Return ResourceManager.GetString("ObchodnyRegister", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Obdobie As String
        Get
            Return ResourceManager.GetString("Obdobie", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObdobieDo As String
        Get
            Return ResourceManager.GetString("ObdobieDo", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObdobieMesiac As String
        Get
            Return ResourceManager.GetString("ObdobieMesiac", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObdobieOd As String
        Get
            Return ResourceManager.GetString("ObdobieOd", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObdobiePlanovanejUdrzby As String
        Get
            Return ResourceManager.GetString("ObdobiePlanovanejUdrzby", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObdobieRok As String
        Get
            Return ResourceManager.GetString("ObdobieRok", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObdobieVykazu As String
        Get
            Return ResourceManager.GetString("ObdobieVykazu", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObednajsiaPrestavka As String
        Get
            Return ResourceManager.GetString("ObednajsiaPrestavka", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OBJ As String
        Get
            Return ResourceManager.GetString("OBJ", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Objednane As String
        Get
            Return ResourceManager.GetString("Objednane", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Objednane_mj As String
        Get
            Return ResourceManager.GetString("Objednane_mj", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObjednanyCas As String
        Get
            Return ResourceManager.GetString("ObjednanyCas", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObjednanyCasPercento As String
        Get
            Return ResourceManager.GetString("ObjednanyCasPercento", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Objem As String
        Get
            Return ResourceManager.GetString("Objem", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Objem1 As String
        Get
            Return ResourceManager.GetString("Objem1", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObjemNakladu As String
        Get
            Return ResourceManager.GetString("ObjemNakladu", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObjemFENREVEL As String
        Get
            Return ResourceManager.GetString("ObjemFENREVEL", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObratMinRocny As String
        Get
            Return ResourceManager.GetString("ObratMinRocny", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObratovaZlavaId As String
        Get
            Return ResourceManager.GetString("ObratovaZlavaId", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObratovaZlavaNaDoklad As String
        Get
            Return ResourceManager.GetString("ObratovaZlavaNaDoklad", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObratPredMinRocny As String
        Get
            Return ResourceManager.GetString("ObratPredMinRocny", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObratRocny As String
        Get
            Return ResourceManager.GetString("ObratRocny", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObrazokAktivity As String
        Get
            Return ResourceManager.GetString("ObrazokAktivity", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObrazovkaTyp As String
        Get
            Return ResourceManager.GetString("ObrazovkaTyp", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObsahChladiva As String
        Get
            Return ResourceManager.GetString("ObsahChladiva", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ObsluhySchopne As String
        Get
            Return ResourceManager.GetString("ObsluhySchopne", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OchranaPredDotykom As String
        Get
            Return ResourceManager.GetString("OchranaPredDotykom", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Od As String
        Get
            Return ResourceManager.GetString("Od", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Od11KalDni As String
        Get
            Return ResourceManager.GetString("Od11KalDni", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Od4do10KalDni As String
        Get
            Return ResourceManager.GetString("Od4do10KalDni", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdberatelskaZlava As String
        Get
            Return ResourceManager.GetString("OdberatelskaZlava", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdborovyZvaz As String
        Get
            Return ResourceManager.GetString("OdborovyZvaz", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Odbory As String
        Get
            Return ResourceManager.GetString("Odbory", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdborZvaz As String
        Get
            Return ResourceManager.GetString("OdborZvaz", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdbZvazKod As String
        Get
            Return ResourceManager.GetString("OdbZvazKod", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Odchod As String
        Get
            Return ResourceManager.GetString("Odchod", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdchodCiel As String
        Get
            Return ResourceManager.GetString("OdchodCiel", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdchodStart As String
        Get
            Return ResourceManager.GetString("OdchodStart", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Odchylka As String
        Get
            Return ResourceManager.GetString("Odchylka", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Odchýlka As String
        Get
            Return ResourceManager.GetString("Odchýlka", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdDatum As String
        Get
            Return ResourceManager.GetString("OdDatum", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdDocha As String
        Get
            Return ResourceManager.GetString("OdDocha", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Odhlaseny As String
        Get
            Return ResourceManager.GetString("Odhlaseny", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Odkial As String
        Get
            Return ResourceManager.GetString("Odkial", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdKohoKomu As String
        Get
            Return ResourceManager.GetString("OdKohoKomu", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Odmena As String
        Get
            Return ResourceManager.GetString("Odmena", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdmenaSDph As String
        Get
            Return ResourceManager.GetString("OdmenaSDph", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdmenovanieDohody As String
        Get
            Return ResourceManager.GetString("OdmenovanieDohody", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdnatieSlobody As String
        Get
            Return ResourceManager.GetString("OdnatieSlobody", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Odosielatel As String
        Get
            Return ResourceManager.GetString("Odosielatel", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Odoslane As String
        Get
            Return ResourceManager.GetString("Odoslane", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdoslaneDoSP As String
        Get
            Return ResourceManager.GetString("OdoslaneDoSP", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Odoslany As String
        Get
            Return ResourceManager.GetString("Odoslany", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdoslanyMailBliziSaPrehliadka As String
        Get
            Return ResourceManager.GetString("OdoslanyMailBliziSaPrehliadka", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdoslanyMailKoniecPlatnosti As String
        Get
            Return ResourceManager.GetString("OdoslanyMailKoniecPlatnosti", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdoslatHromadneNeskor As String
        Get
            Return ResourceManager.GetString("OdoslatHromadneNeskor", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdOsoby As String
        Get
            Return ResourceManager.GetString("OdOsoby", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdpocetNaDieta As String
        Get
            Return ResourceManager.GetString("OdpocetNaDieta", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdpocitatelnaPolozka As String
        Get
            Return ResourceManager.GetString("OdpocitatelnaPolozka", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdpocitatelneMinimum As String
        Get
            Return ResourceManager.GetString("OdpocitatelneMinimum", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdporOchrannehoVodica As String
        Get
            Return ResourceManager.GetString("OdporOchrannehoVodica", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdpracovaneCiastka As String
        Get
            Return ResourceManager.GetString("OdpracovaneCiastka", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdpracovaneDni As String
        Get
            Return ResourceManager.GetString("OdpracovaneDni", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdpracovaneHodiny As String
        Get
            Return ResourceManager.GetString("OdpracovaneHodiny", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdpracovaneHodinyVoSviatok As String
        Get
            Return ResourceManager.GetString("OdpracovaneHodinyVoSviatok", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdpracovaneSpolu As String
        Get
            Return ResourceManager.GetString("OdpracovaneSpolu", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdpracovanyCas As String
        Get
            Return ResourceManager.GetString("OdpracovanyCas", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Odstranene As String
        Get
            Return ResourceManager.GetString("Odstranene", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdstraneneDatum As String
        Get
            Return ResourceManager.GetString("OdstraneneDatum", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdstraneneOsoba As String
        Get
            Return ResourceManager.GetString("OdstraneneOsoba", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdstranenieNedostatkov As String
        Get
            Return ResourceManager.GetString("OdstranenieNedostatkov", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Odstranil As String
        Get
            Return ResourceManager.GetString("Odstranil", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Odstranit0zVS As String
        Get
            Return ResourceManager.GetString("Odstranit0zVS", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Odvetvie As String
        Get
            Return ResourceManager.GetString("Odvetvie", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdvodDividendy As String
        Get
            Return ResourceManager.GetString("OdvodDividendy", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdvodyZamestnavatel As String
        Get
            Return ResourceManager.GetString("OdvodyZamestnavatel", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdvodZamestnanec As String
        Get
            Return ResourceManager.GetString("OdvodZamestnanec", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdvodZamestnanecZnizeny As String
        Get
            Return ResourceManager.GetString("OdvodZamestnanecZnizeny", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdvodZamestnavatel As String
        Get
            Return ResourceManager.GetString("OdvodZamestnavatel", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdvodZamestnavatelZnizeny As String
        Get
            Return ResourceManager.GetString("OdvodZamestnavatelZnizeny", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OdvysielanyCas As String
        Get
            Return ResourceManager.GetString("OdvysielanyCas", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OfficialTitle As String
        Get
            Return ResourceManager.GetString("OfficialTitle", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OfficialTitleEn As String
        Get
            Return ResourceManager.GetString("OfficialTitleEn", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OidMelvavelOsoby As String
        Get
            Return ResourceManager.GetString("OidMelvavelOsoby", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OidOriginal As String
        Get
            Return ResourceManager.GetString("OidOriginal", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OidPracPomeru As String
        Get
            Return ResourceManager.GetString("OidPracPomeru", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OidReport As String
        Get
            Return ResourceManager.GetString("OidReport", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OidWebID As String
        Get
            Return ResourceManager.GetString("OidWebID", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OidZiadosti As String
        Get
            Return ResourceManager.GetString("OidZiadosti", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkamzityStav As String
        Get
            Return ResourceManager.GetString("OkamzityStav", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Okec As String
        Get
            Return ResourceManager.GetString("Okec", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkecKod As String
        Get
            Return ResourceManager.GetString("OkecKod", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkecNazov As String
        Get
            Return ResourceManager.GetString("OkecNazov", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkremIDNadriad As String
        Get
            Return ResourceManager.GetString("OkremIDNadriad", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkremIDPodriad As String
        Get
            Return ResourceManager.GetString("OkremIDPodriad", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Okres As String
        Get
            Return ResourceManager.GetString("Okres", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkresKod As String
        Get
            Return ResourceManager.GetString("OkresKod", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkresPlatiDO As String
        Get
            Return ResourceManager.GetString("OkresPlatiDO", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkresPlatiOD As String
        Get
            Return ResourceManager.GetString("OkresPlatiOD", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkresPoznamka As String
        Get
            Return ResourceManager.GetString("OkresPoznamka", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkStav00 As String
        Get
            Return ResourceManager.GetString("OkStav00", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkStav01 As String
        Get
            Return ResourceManager.GetString("OkStav01", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkStav02 As String
        Get
            Return ResourceManager.GetString("OkStav02", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkStav03 As String
        Get
            Return ResourceManager.GetString("OkStav03", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkStav04 As String
        Get
            Return ResourceManager.GetString("OkStav04", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkStav05 As String
        Get
            Return ResourceManager.GetString("OkStav05", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkStav06 As String
        Get
            Return ResourceManager.GetString("OkStav06", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkStav07 As String
        Get
            Return ResourceManager.GetString("OkStav07", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkStav08 As String
        Get
            Return ResourceManager.GetString("OkStav08", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkStav09 As String
        Get
            Return ResourceManager.GetString("OkStav09", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkStav10 As String
        Get
            Return ResourceManager.GetString("OkStav10", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkStav11 As String
        Get
            Return ResourceManager.GetString("OkStav11", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkStav12 As String
        Get
            Return ResourceManager.GetString("OkStav12", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OkStavAktObd As String
        Get
            Return ResourceManager.GetString("OkStavAktObd", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Omeskanie As String
        Get
            Return ResourceManager.GetString("Omeskanie", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ON00 As String
        Get
            Return ResourceManager.GetString("ON00", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ON01 As String
        Get
            Return ResourceManager.GetString("ON01", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ON02 As String
        Get
            Return ResourceManager.GetString("ON02", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ON03 As String
        Get
            Return ResourceManager.GetString("ON03", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ON04 As String
        Get
            Return ResourceManager.GetString("ON04", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ON05 As String
        Get
            Return ResourceManager.GetString("ON05", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ON06 As String
        Get
            Return ResourceManager.GetString("ON06", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ON07 As String
        Get
            Return ResourceManager.GetString("ON07", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ON08 As String
        Get
            Return ResourceManager.GetString("ON08", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ON09 As String
        Get
            Return ResourceManager.GetString("ON09", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ON1 As String
        Get
            Return ResourceManager.GetString("ON1", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ON10 As String
        Get
            Return ResourceManager.GetString("ON10", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ON11 As String
        Get
            Return ResourceManager.GetString("ON11", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ON12 As String
        Get
            Return ResourceManager.GetString("ON12", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ON2 As String
        Get
            Return ResourceManager.GetString("ON2", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OpakovaneSkolenie As String
        Get
            Return ResourceManager.GetString("OpakovaneSkolenie", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Opakovanie As String
        Get
            Return ResourceManager.GetString("Opakovanie", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OpakovatHod As String
        Get
            Return ResourceManager.GetString("OpakovatHod", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OpakovatNotif As String
        Get
            Return ResourceManager.GetString("OpakovatNotif", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Operacia As String
        Get
            Return ResourceManager.GetString("Operacia", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OperatorM As String
        Get
            Return ResourceManager.GetString("OperatorM", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OpracovaneKusy As String
        Get
            Return ResourceManager.GetString("OpracovaneKusy", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OpravneniaOrganizacia As String
        Get
            Return ResourceManager.GetString("OpravneniaOrganizacia", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Opravnenie As String
        Get
            Return ResourceManager.GetString("Opravnenie", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Opravny As String
        Get
            Return ResourceManager.GetString("Opravny", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OpravnyDatum As String
        Get
            Return ResourceManager.GetString("OpravnyDatum", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OpravovatSumu As String
        Get
            Return ResourceManager.GetString("OpravovatSumu", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OPZP As String
        Get
            Return ResourceManager.GetString("OPZP", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ZenrilioAdresar As String
        Get
            Return ResourceManager.GetString("ZenrilioAdresar", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Organizacia As String
        Get
            Return ResourceManager.GetString("Organizacia", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Organizacia_PR As String
        Get
            Return ResourceManager.GetString("Organizacia_PR", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OrganizaciaHlavicka As String
        Get
            Return ResourceManager.GetString("OrganizaciaHlavicka", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OrganizaciaVCaseSkolenia As String
        Get
            Return ResourceManager.GetString("OrganizaciaVCaseSkolenia", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OrganizaciaZdroj As String
        Get
            Return ResourceManager.GetString("OrganizaciaZdroj", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OrganizacnaJednotka As String
        Get
            Return ResourceManager.GetString("OrganizacnaJednotka", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OrgJed As String
        Get
            Return ResourceManager.GetString("OrgJed", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Orientacne As String
        Get
            Return ResourceManager.GetString("Orientacne", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Original As String
        Get
            Return ResourceManager.GetString("Original", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OSC As String
        Get
            Return ResourceManager.GetString("OSC", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Osetrovne As String
        Get
            Return ResourceManager.GetString("Osetrovne", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OsetrovneOd11dna As String
        Get
            Return ResourceManager.GetString("OsetrovneOd11dna", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OslobPoistDo18Rok As String
        Get
            Return ResourceManager.GetString("OslobPoistDo18Rok", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OslobPoistDo26Rok As String
        Get
            Return ResourceManager.GetString("OslobPoistDo26Rok", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Oslovenie As String
        Get
            Return ResourceManager.GetString("Oslovenie", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Osoba As String
        Get
            Return ResourceManager.GetString("Osoba", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Osoba_PR As String
        Get
            Return ResourceManager.GetString("Osoba_PR", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OsobaAleboAdresa As String
        Get
            Return ResourceManager.GetString("OsobaAleboAdresa", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OsobaInfo As String
        Get
            Return ResourceManager.GetString("OsobaInfo", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OsobaJeSkolena As String
        Get
            Return ResourceManager.GetString("OsobaJeSkolena", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OsobaMeno As String
        Get
            Return ResourceManager.GetString("OsobaMeno", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OsobaSkolena As String
        Get
            Return ResourceManager.GetString("OsobaSkolena", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OsobitnyPriplatok As String
        Get
            Return ResourceManager.GetString("OsobitnyPriplatok", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OsobneOhodnotenie As String
        Get
            Return ResourceManager.GetString("OsobneOhodnotenie", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Osoby As String
        Get
            Return ResourceManager.GetString("Osoby", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OstatneZrazky As String
        Get
            Return ResourceManager.GetString("OstatneZrazky", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property OsvedceniaOsoba As String
        Get
            Return ResourceManager.GetString("OsvedceniaOsoba", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property Osvedcenie As String
        Get
            Return ResourceManager.GetString("Osvedcenie", resourceCulture)
        End Get
    End Property

End Module
End Namespace
