Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Friend Module EcoSunDataRes

        Friend ReadOnly Property PostaAktivity() As String
            Get
                Return ResourceManager.GetString("PostaAktivity", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PostaDorucovatel() As String
            Get
                Return ResourceManager.GetString("PostaDorucovatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PostaUloha() As String
            Get
                Return ResourceManager.GetString("PostaUloha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PostMailing() As String
            Get
                Return ResourceManager.GetString("PostMailing", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PostovaAdresa() As String
            Get
                Return ResourceManager.GetString("PostovaAdresa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PostupeneDatum() As String
            Get
                Return ResourceManager.GetString("PostupeneDatum", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PostupeneSubj() As String
            Get
                Return ResourceManager.GetString("PostupeneSubj", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PotrebnyPrepocet() As String
            Get
                Return ResourceManager.GetString("PotrebnyPrepocet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PotSysDlzkaPotrubia() As String
            Get
                Return ResourceManager.GetString("PotSysDlzkaPotrubia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PotSysMenovitaSvetlost() As String
            Get
                Return ResourceManager.GetString("PotSysMenovitaSvetlost", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PotSysNajnPracPretlak() As String
            Get
                Return ResourceManager.GetString("PotSysNajnPracPretlak", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PotSysNajvPracTeplota() As String
            Get
                Return ResourceManager.GetString("PotSysNajvPracTeplota", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PotSysPracovnaLatka() As String
            Get
                Return ResourceManager.GetString("PotSysPracovnaLatka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PotSysSkusPretlak() As String
            Get
                Return ResourceManager.GetString("PotSysSkusPretlak", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PotSysVykonCerpadla() As String
            Get
                Return ResourceManager.GetString("PotSysVykonCerpadla", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PotSysVypocPretlak() As String
            Get
                Return ResourceManager.GetString("PotSysVypocPretlak", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Potvrdenie() As String
            Get
                Return ResourceManager.GetString("Potvrdenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PouzitaOnlineAktivacia() As String
            Get
                Return ResourceManager.GetString("PouzitaOnlineAktivacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pouzitie() As String
            Get
                Return ResourceManager.GetString("Pouzitie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoveternostneVplyvy() As String
            Get
                Return ResourceManager.GetString("PoveternostneVplyvy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PovinnaPLatba() As String
            Get
                Return ResourceManager.GetString("PovinnaPLatba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Povod() As String
            Get
                Return ResourceManager.GetString("Povod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PovolenaIndividualnaZlava() As String
            Get
                Return ResourceManager.GetString("PovolenaIndividualnaZlava", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PovolenaIndividualnaZlavaPolozka() As String
            Get
                Return ResourceManager.GetString("PovolenaIndividualnaZlavaPolozka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PovolenaMnozstevnaZlava() As String
            Get
                Return ResourceManager.GetString("PovolenaMnozstevnaZlava", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PovolenaObratovaZlava() As String
            Get
                Return ResourceManager.GetString("PovolenaObratovaZlava", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PovolitObjednatNadDispStav() As String
            Get
                Return ResourceManager.GetString("PovolitObjednatNadDispStav", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PovolitObjednatNadOkamStav() As String
            Get
                Return ResourceManager.GetString("PovolitObjednatNadOkamStav", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PovolitZaporNaSklade() As String
            Get
                Return ResourceManager.GetString("PovolitZaporNaSklade", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PozadovaneSuma() As String
            Get
                Return ResourceManager.GetString("PozadovaneSuma", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoziarnaOdolnost() As String
            Get
                Return ResourceManager.GetString("PoziarnaOdolnost", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoziarnyUzaver() As String
            Get
                Return ResourceManager.GetString("PoziarnyUzaver", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoziciaVSklade() As String
            Get
                Return ResourceManager.GetString("PoziciaVSklade", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Poznamka() As String
            Get
                Return ResourceManager.GetString("Poznamka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Poznamka1() As String
            Get
                Return ResourceManager.GetString("Poznamka1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Poznamka2() As String
            Get
                Return ResourceManager.GetString("Poznamka2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoznamkaESC() As String
            Get
                Return ResourceManager.GetString("PoznamkaESC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoznamkaLocal() As String
            Get
                Return ResourceManager.GetString("PoznamkaLocal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoznamkaNevesta() As String
            Get
                Return ResourceManager.GetString("PoznamkaNevesta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoznamkaPrikazu() As String
            Get
                Return ResourceManager.GetString("PoznamkaPrikazu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoznamkaPrikazuSF() As String
            Get
                Return ResourceManager.GetString("PoznamkaPrikazuSF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoznamkaText() As String
            Get
                Return ResourceManager.GetString("PoznamkaText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoznamkaZariadenia() As String
            Get
                Return ResourceManager.GetString("PoznamkaZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoznamkaZariadeniaText() As String
            Get
                Return ResourceManager.GetString("PoznamkaZariadeniaText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PoznamkaZenich() As String
            Get
                Return ResourceManager.GetString("PoznamkaZenich", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Praca() As String
            Get
                Return ResourceManager.GetString("Praca", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracaNadcas() As String
            Get
                Return ResourceManager.GetString("PracaNadcas", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracaSpoluHod() As String
            Get
                Return ResourceManager.GetString("PracaSpoluHod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracaSpoluKsZaHod() As String
            Get
                Return ResourceManager.GetString("PracaSpoluKsZaHod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracaZaradenie() As String
            Get
                Return ResourceManager.GetString("PracaZaradenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracMiestoKod() As String
            Get
                Return ResourceManager.GetString("PracMiestoKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracMiestoSkratene() As String
            Get
                Return ResourceManager.GetString("PracMiestoSkratene", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracObuv() As String
            Get
                Return ResourceManager.GetString("PracObuv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracOdev() As String
            Get
                Return ResourceManager.GetString("PracOdev", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracovnaFunkcia() As String
            Get
                Return ResourceManager.GetString("PracovnaFunkcia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracovneDni() As String
            Get
                Return ResourceManager.GetString("PracovneDni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracovneFunkcie() As String
            Get
                Return ResourceManager.GetString("PracovneFunkcie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracovneMiesto() As String
            Get
                Return ResourceManager.GetString("PracovneMiesto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracovneVolnoBezNahrady() As String
            Get
                Return ResourceManager.GetString("PracovneVolnoBezNahrady", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracovneVolnoCerpanieDni() As String
            Get
                Return ResourceManager.GetString("PracovneVolnoCerpanieDni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracovneVolnoSnahradou() As String
            Get
                Return ResourceManager.GetString("PracovneVolnoSnahradou", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracovneVolnoSnáhradou() As String
            Get
                Return ResourceManager.GetString("PracovneVolnoSnáhradou", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracovneVolnoSnahradouDni() As String
            Get
                Return ResourceManager.GetString("PracovneVolnoSnahradouDni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracovneVolnoSnahradouHodiny() As String
            Get
                Return ResourceManager.GetString("PracovneVolnoSnahradouHodiny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pracovnik() As String
            Get
                Return ResourceManager.GetString("Pracovnik", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracovnyCasDo() As String
            Get
                Return ResourceManager.GetString("PracovnyCasDo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracovnyCasOd() As String
            Get
                Return ResourceManager.GetString("PracovnyCasOd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracovnyCasSpolu() As String
            Get
                Return ResourceManager.GetString("PracovnyCasSpolu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracovnyPomer() As String
            Get
                Return ResourceManager.GetString("PracovnyPomer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracovnyPomerKod() As String
            Get
                Return ResourceManager.GetString("PracovnyPomerKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracovnyPomerMesiac() As String
            Get
                Return ResourceManager.GetString("PracovnyPomerMesiac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracovnyPomerPodlaZakona() As String
            Get
                Return ResourceManager.GetString("PracovnyPomerPodlaZakona", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracovnyUraz() As String
            Get
                Return ResourceManager.GetString("PracovnyUraz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracPomer() As String
            Get
                Return ResourceManager.GetString("PracPomer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracPomerCislo() As String
            Get
                Return ResourceManager.GetString("PracPomerCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracPomerNaDobu() As String
            Get
                Return ResourceManager.GetString("PracPomerNaDobu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracPomerOid() As String
            Get
                Return ResourceManager.GetString("PracPomerOid", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracPomerPlny() As String
            Get
                Return ResourceManager.GetString("PracPomerPlny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracTeplotaNajnizsia() As String
            Get
                Return ResourceManager.GetString("PracTeplotaNajnizsia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PracTeplotaNajvyssia() As String
            Get
                Return ResourceManager.GetString("PracTeplotaNajvyssia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PravaDelete() As String
            Get
                Return ResourceManager.GetString("PravaDelete", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PravaOrganStrukt() As String
            Get
                Return ResourceManager.GetString("PravaOrganStrukt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PravaOrganStruktNadriad() As String
            Get
                Return ResourceManager.GetString("PravaOrganStruktNadriad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PravaRead() As String
            Get
                Return ResourceManager.GetString("PravaRead", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PravaWrite() As String
            Get
                Return ResourceManager.GetString("PravaWrite", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PravdepodobnyDVZ() As String
            Get
                Return ResourceManager.GetString("PravdepodobnyDVZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PravnaForma() As String
            Get
                Return ResourceManager.GetString("PravnaForma", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PravnaFormaEn() As String
            Get
                Return ResourceManager.GetString("PravnaFormaEn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PravnaFormaKod() As String
            Get
                Return ResourceManager.GetString("PravnaFormaKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PravnyPredpis() As String
            Get
                Return ResourceManager.GetString("PravnyPredpis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PravnySubjekt() As String
            Get
                Return ResourceManager.GetString("PravnySubjekt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PreBanku() As String
            Get
                Return ResourceManager.GetString("PreBanku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrechodnaAdresa() As String
            Get
                Return ResourceManager.GetString("PrechodnaAdresa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Precitane() As String
            Get
                Return ResourceManager.GetString("Precitane", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrecoChyba() As String
            Get
                Return ResourceManager.GetString("PrecoChyba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Predaj() As String
            Get
                Return ResourceManager.GetString("Predaj", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PredajnaCena() As String
            Get
                Return ResourceManager.GetString("PredajnaCena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PredaneMnozstvo() As String
            Get
                Return ResourceManager.GetString("PredaneMnozstvo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PredavatZaCenu() As String
            Get
                Return ResourceManager.GetString("PredavatZaCenu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PredchadzajuceNedostatky() As String
            Get
                Return ResourceManager.GetString("PredchadzajuceNedostatky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PredchDni() As String
            Get
                Return ResourceManager.GetString("PredchDni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PredchRoky() As String
            Get
                Return ResourceManager.GetString("PredchRoky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PredCisloUctu() As String
            Get
                Return ResourceManager.GetString("PredCisloUctu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Preddavok() As String
            Get
                Return ResourceManager.GetString("Preddavok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PreddavokDan() As String
            Get
                Return ResourceManager.GetString("PreddavokDan", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Predkontacia() As String
            Get
                Return ResourceManager.GetString("Predkontacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Predmet() As String
            Get
                Return ResourceManager.GetString("Predmet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PredmetSamozdanenia() As String
            Get
                Return ResourceManager.GetString("PredmetSamozdanenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrednostnaZrazka() As String
            Get
                Return ResourceManager.GetString("PrednostnaZrazka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Predosly() As String
            Get
                Return ResourceManager.GetString("Predosly", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Predpis() As String
            Get
                Return ResourceManager.GetString("Predpis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PredpisBezDPH() As String
            Get
                Return ResourceManager.GetString("PredpisBezDPH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PredpisPripad() As String
            Get
                Return ResourceManager.GetString("PredpisPripad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PredpisUloha() As String
            Get
                Return ResourceManager.GetString("PredpisUloha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prehliadka() As String
            Get
                Return ResourceManager.GetString("Prehliadka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrehliadkaHod() As String
            Get
                Return ResourceManager.GetString("PrehliadkaHod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrekrMaxPreDLNO() As String
            Get
                Return ResourceManager.GetString("PrekrMaxPreDLNO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrekrocenyKredit() As String
            Get
                Return ResourceManager.GetString("PrekrocenyKredit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrekrocenyODni() As String
            Get
                Return ResourceManager.GetString("PrekrocenyODni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Premie() As String
            Get
                Return ResourceManager.GetString("Premie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Preneseny() As String
            Get
                Return ResourceManager.GetString("Preneseny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PreplacatSviatMesMzd() As String
            Get
                Return ResourceManager.GetString("PreplacatSviatMesMzd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PreplatokDane() As String
            Get
                Return ResourceManager.GetString("PreplatokDane", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PreplatokNaDanBonuse() As String
            Get
                Return ResourceManager.GetString("PreplatokNaDanBonuse", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PreplatokNaZamPremii() As String
            Get
                Return ResourceManager.GetString("PreplatokNaZamPremii", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prerusenie() As String
            Get
                Return ResourceManager.GetString("Prerusenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PretlakPlynu() As String
            Get
                Return ResourceManager.GetString("PretlakPlynu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Preukaz() As String
            Get
                Return ResourceManager.GetString("Preukaz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prevadzka() As String
            Get
                Return ResourceManager.GetString("Prevadzka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrevadzkaNazov() As String
            Get
                Return ResourceManager.GetString("PrevadzkaNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrevadzkaPlusAdresa() As String
            Get
                Return ResourceManager.GetString("PrevadzkaPlusAdresa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrevadzkovyTlak() As String
            Get
                Return ResourceManager.GetString("PrevadzkovyTlak", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prevadzky() As String
            Get
                Return ResourceManager.GetString("Prevadzky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrevadzkySchopne() As String
            Get
                Return ResourceManager.GetString("PrevadzkySchopne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prevod() As String
            Get
                Return ResourceManager.GetString("Prevod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrevTeplotaDo() As String
            Get
                Return ResourceManager.GetString("PrevTeplotaDo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrevTeplotaOd() As String
            Get
                Return ResourceManager.GetString("PrevTeplotaOd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrevTlak() As String
            Get
                Return ResourceManager.GetString("PrevTlak", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prevzal() As String
            Get
                Return ResourceManager.GetString("Prevzal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PribuzenskyVztah() As String
            Get
                Return ResourceManager.GetString("PribuzenskyVztah", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PribuzenskyVztahKod() As String
            Get
                Return ResourceManager.GetString("PribuzenskyVztahKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prichádza() As String
            Get
                Return ResourceManager.GetString("Prichádza", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prichod() As String
            Get
                Return ResourceManager.GetString("Prichod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrichodCiel() As String
            Get
                Return ResourceManager.GetString("PrichodCiel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrichodStart() As String
            Get
                Return ResourceManager.GetString("PrichodStart", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PridavnaIzolacia() As String
            Get
                Return ResourceManager.GetString("PridavnaIzolacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriemCena() As String
            Get
                Return ResourceManager.GetString("PriemCena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Priemer() As String
            Get
                Return ResourceManager.GetString("Priemer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriemerDrotu() As String
            Get
                Return ResourceManager.GetString("PriemerDrotu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriemerLana() As String
            Get
                Return ResourceManager.GetString("PriemerLana", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriemerNaNahradu() As String
            Get
                Return ResourceManager.GetString("PriemerNaNahradu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriemernyVynos() As String
            Get
                Return ResourceManager.GetString("PriemernyVynos", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriemernyVynosDen() As String
            Get
                Return ResourceManager.GetString("PriemernyVynosDen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriemerPPU() As String
            Get
                Return ResourceManager.GetString("PriemerPPU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriemerPrePPU() As String
            Get
                Return ResourceManager.GetString("PriemerPrePPU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrierezKabla() As String
            Get
                Return ResourceManager.GetString("PrierezKabla", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prietok() As String
            Get
                Return ResourceManager.GetString("Prietok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrietokPlynu() As String
            Get
                Return ResourceManager.GetString("PrietokPlynu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Priezvisko() As String
            Get
                Return ResourceManager.GetString("Priezvisko", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriezviskoMeno() As String
            Get
                Return ResourceManager.GetString("PriezviskoMeno", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriezviskoMenoTitul() As String
            Get
                Return ResourceManager.GetString("PriezviskoMenoTitul", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriezviskoZaSlobodna() As String
            Get
                Return ResourceManager.GetString("PriezviskoZaSlobodna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prihlaseny() As String
            Get
                Return ResourceManager.GetString("Prihlaseny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prijem() As String
            Get
                Return ResourceManager.GetString("Prijem", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prijem_mj() As String
            Get
                Return ResourceManager.GetString("Prijem_mj", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prijem02() As String
            Get
                Return ResourceManager.GetString("Prijem02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prijem03() As String
            Get
                Return ResourceManager.GetString("Prijem03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prijem1() As String
            Get
                Return ResourceManager.GetString("Prijem1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prijemca() As String
            Get
                Return ResourceManager.GetString("Prijemca", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemCelkom() As String
            Get
                Return ResourceManager.GetString("PrijemCelkom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemCelkomPreOdpocitPol() As String
            Get
                Return ResourceManager.GetString("PrijemCelkomPreOdpocitPol", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemCiselnyRad() As String
            Get
                Return ResourceManager.GetString("PrijemCiselnyRad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemCM() As String
            Get
                Return ResourceManager.GetString("PrijemCM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemDalsi() As String
            Get
                Return ResourceManager.GetString("PrijemDalsi", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemDohoda() As String
            Get
                Return ResourceManager.GetString("PrijemDohoda", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemDPH() As String
            Get
                Return ResourceManager.GetString("PrijemDPH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemDruhDokladu() As String
            Get
                Return ResourceManager.GetString("PrijemDruhDokladu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemExt01() As String
            Get
                Return ResourceManager.GetString("PrijemExt01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemExt02() As String
            Get
                Return ResourceManager.GetString("PrijemExt02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemExt03() As String
            Get
                Return ResourceManager.GetString("PrijemExt03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemExt04() As String
            Get
                Return ResourceManager.GetString("PrijemExt04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemExt05() As String
            Get
                Return ResourceManager.GetString("PrijemExt05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemExt06() As String
            Get
                Return ResourceManager.GetString("PrijemExt06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemExt07() As String
            Get
                Return ResourceManager.GetString("PrijemExt07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemExt08() As String
            Get
                Return ResourceManager.GetString("PrijemExt08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemExt09() As String
            Get
                Return ResourceManager.GetString("PrijemExt09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemExt10() As String
            Get
                Return ResourceManager.GetString("PrijemExt10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemExt11() As String
            Get
                Return ResourceManager.GetString("PrijemExt11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemExt12() As String
            Get
                Return ResourceManager.GetString("PrijemExt12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemInt01() As String
            Get
                Return ResourceManager.GetString("PrijemInt01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemInt02() As String
            Get
                Return ResourceManager.GetString("PrijemInt02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemInt03() As String
            Get
                Return ResourceManager.GetString("PrijemInt03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemInt04() As String
            Get
                Return ResourceManager.GetString("PrijemInt04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemInt05() As String
            Get
                Return ResourceManager.GetString("PrijemInt05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemInt06() As String
            Get
                Return ResourceManager.GetString("PrijemInt06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemInt07() As String
            Get
                Return ResourceManager.GetString("PrijemInt07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemInt08() As String
            Get
                Return ResourceManager.GetString("PrijemInt08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemInt09() As String
            Get
                Return ResourceManager.GetString("PrijemInt09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemInt10() As String
            Get
                Return ResourceManager.GetString("PrijemInt10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemInt11() As String
            Get
                Return ResourceManager.GetString("PrijemInt11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemInt12() As String
            Get
                Return ResourceManager.GetString("PrijemInt12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prijemka() As String
            Get
                Return ResourceManager.GetString("Prijemka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemPredNulovanim() As String
            Get
                Return ResourceManager.GetString("PrijemPredNulovanim", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemPredNulovanim_mj() As String
            Get
                Return ResourceManager.GetString("PrijemPredNulovanim_mj", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemProdukt() As String
            Get
                Return ResourceManager.GetString("PrijemProdukt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaExt01() As String
            Get
                Return ResourceManager.GetString("PrijemSumaExt01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaExt02() As String
            Get
                Return ResourceManager.GetString("PrijemSumaExt02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaExt03() As String
            Get
                Return ResourceManager.GetString("PrijemSumaExt03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaExt04() As String
            Get
                Return ResourceManager.GetString("PrijemSumaExt04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaExt05() As String
            Get
                Return ResourceManager.GetString("PrijemSumaExt05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaExt06() As String
            Get
                Return ResourceManager.GetString("PrijemSumaExt06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaExt07() As String
            Get
                Return ResourceManager.GetString("PrijemSumaExt07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaExt08() As String
            Get
                Return ResourceManager.GetString("PrijemSumaExt08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaExt09() As String
            Get
                Return ResourceManager.GetString("PrijemSumaExt09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaExt10() As String
            Get
                Return ResourceManager.GetString("PrijemSumaExt10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaExt11() As String
            Get
                Return ResourceManager.GetString("PrijemSumaExt11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaExt12() As String
            Get
                Return ResourceManager.GetString("PrijemSumaExt12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaInt01() As String
            Get
                Return ResourceManager.GetString("PrijemSumaInt01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaInt02() As String
            Get
                Return ResourceManager.GetString("PrijemSumaInt02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaInt03() As String
            Get
                Return ResourceManager.GetString("PrijemSumaInt03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaInt04() As String
            Get
                Return ResourceManager.GetString("PrijemSumaInt04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaInt05() As String
            Get
                Return ResourceManager.GetString("PrijemSumaInt05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaInt06() As String
            Get
                Return ResourceManager.GetString("PrijemSumaInt06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaInt07() As String
            Get
                Return ResourceManager.GetString("PrijemSumaInt07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaInt08() As String
            Get
                Return ResourceManager.GetString("PrijemSumaInt08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaInt09() As String
            Get
                Return ResourceManager.GetString("PrijemSumaInt09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaInt10() As String
            Get
                Return ResourceManager.GetString("PrijemSumaInt10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaInt11() As String
            Get
                Return ResourceManager.GetString("PrijemSumaInt11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemSumaInt12() As String
            Get
                Return ResourceManager.GetString("PrijemSumaInt12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijemZahranicie() As String
            Get
                Return ResourceManager.GetString("PrijemZahranicie", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
