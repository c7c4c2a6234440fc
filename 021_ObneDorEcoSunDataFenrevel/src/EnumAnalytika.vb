''' <summary>
''' Enumerations for the analytics settings: period granularity, plan grouping level, report view,
''' comparison basis and period preset. Each has explicit or implicit integer values. Most start at
''' zero, so a default-initialized field holds the first member, such as Den, Firma, Vyvoj,
''' PoloviceRozsahu or Vlastne.
''' </summary>
Public Enum FenrevelAnalytikaClenenie
    Den = 0
    Mesiac = 1
    Rok = 2
    ''' <summary>
    ''' Tyzden and Kvartal come after Rok, so numeric order does not follow period length and cannot
    ''' be used to rank granularity.
    ''' </summary>
    Tyzden = 3
    Kvartal = 4
End Enum

Public Enum FenrevelAnalytikaPlanSkupina
    Firma = 0
    Stredisko = 1
    Produkt = 2
    Zakazka = 3
End Enum

Public Enum FenrevelAnalytikaPohlad
    Vyvoj = 0
    ''' <summary>
    ''' Members from here to PlanZasob are numbered implicitly (Produkty 1 through PlanZasob 26), so
    ''' inserting or reordering one renumbers all that follow it.
    ''' </summary>
    Produkty
    Partneri
    Strediska
    StrediskaVyvoj
    Sklady
    Doklady
    Sezonnost
    TrendProduktov
    TrendPartnerov
    Ceny
    RozsahMarze
    Zlavy
    NevybaveneObjednavky
    TokPonuky
    TokObjednavky
    Zasoby
    NeobvyklePohyby
    HistoriaCien
    Predikcia
    Scenar
    SpravaniePartnerov
    PorovnanieDokladov
    UctovnyVyvoj
    UctovneUcty
    UctovneStrediska
    PlanZasob
    ''' <summary>
    ''' The explicit numbering resumes at 28, so 27 has no member.
    ''' </summary>
    VybavenieObjednavokKDatu = 28
    DodavatelskySortiment = 29
    DodavatelskeCeny = 30
    ZdrazeniePravidelnychNakupov = 31
    NakupPredajVyvoj = 32
    UctovneStrediskaVyvoj = 33
    UctovnaPredikcia = 34
    ZiskProdukty = 35
    ZiskPartneri = 36
    ZiskDodavatelia = 37
    ZosuladeniePU = 38
    DennyPlanZasob = 39
    RizikoZasob = 40
    PlanDodavatelov = 41
    SezonneRebricky = 42
    ScenarProdukty = 43
    SezonneSignaly = 44
    KoncentraciaPartnerov = 45
    KoncentraciaVyvoj = 46
    AlternativyDodavatelov = 47
    EfektivnostZasob = 48
    AbcXyz = 49
    StagnaciaZasob = 50
    PeniazePartneri = 51
    SplatnostiDoklady = 52
    UhradyVyvoj = 53
    PenaznyTok = 54
    ObchodnyLievik = 55
    PriebehObchodu = 56
    DodaneNevyfakturovane = 57
    PlanSkutocnost = 58
    PlanZakaziek = 59
    PricinyTrzieb = 60
    PricinyMarze = 61
    KvalitaDat = 62
    DodavateliaDodavky = 63
    DodavateliaKvalita = 64
    ' Views of another version of the analytics that FormFenrevelAnalytika (002) still names in its chart
    ' and snapshot branches; no builder of this version computes them and no section offers them.
    <System.ComponentModel.Browsable(False)> HlavnaKniha = 101
    ''' <summary>
    ''' Browsable(False) makes EnumConverter leave these members out of its standard values, so
    ''' property grids do not list them. Numbering from 101 keeps them clear of the 0 to 64 range
    ''' above.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> HlavnaKnihaSkupiny = 102
    <System.ComponentModel.Browsable(False)> PredajZaMesiac = 103
    <System.ComponentModel.Browsable(False)> PredajZaMesiacSkupiny = 104
    <System.ComponentModel.Browsable(False)> VyvojSkladovejZasoby = 105
    <System.ComponentModel.Browsable(False)> VyvojSkladovejZasobySkupiny = 106
    <System.ComponentModel.Browsable(False)> VyvojZasoby = 107
    <System.ComponentModel.Browsable(False)> VyvojZasobySkupiny = 108
    <System.ComponentModel.Browsable(False)> ZakaznikloObjem = 109
    <System.ComponentModel.Browsable(False)> PolozkySkladu = 110
End Enum

Public Enum FenrevelAnalytikaPorovnanie
    PoloviceRozsahu = 0
    PredchadzajuciRok = 1
    VlastneObdobie = 2
    PredchadzajuceRovnakeDni = 3
End Enum

Public Enum FenrevelAnalytikaPredvolbaObdobia
    Vlastne = 0
    Dnes = 1
    Tyzden = 2
    Mesiac = 3
    Kvartal = 4
    Rok = 5
    Poslednych12Mesiacov = 6
    HospodarskyRok = 7
    MesiacRovnakeDni = 8
End Enum
