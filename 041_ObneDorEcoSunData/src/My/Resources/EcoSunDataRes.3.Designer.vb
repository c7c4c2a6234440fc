Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    Partial Friend Module EcoSunDataRes
        
        '<summary>
        '  Looks up a localized string similar to M.Z. &lt;$DanovyBonusMinDanZakl&gt; max. do výšky daňovej povinnosti.
        '</summary>
        Friend ReadOnly Property DanovyBonusMinDanZakl() As String
            Get
                Return ResourceManager.GetString("DanovyBonusMinDanZakl", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to M.Z. &lt;$DanovyBonusRZD&gt; na člena RZD poberajúceho daňový bonus.
        '</summary>
        Friend ReadOnly Property DanovyBonusRZD() As String
            Get
                Return ResourceManager.GetString("DanovyBonusRZD", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Daňový preplatok.
        '</summary>
        Friend ReadOnly Property DanovyPreplatok() As String
            Get
                Return ResourceManager.GetString("DanovyPreplatok", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Daňový úrad.
        '</summary>
        Friend ReadOnly Property DanovyUrad() As String
            Get
                Return ResourceManager.GetString("DanovyUrad", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Databáza.
        '</summary>
        Friend ReadOnly Property Databaza() As String
            Get
                Return ResourceManager.GetString("Databaza", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Data Bits.
        '</summary>
        Friend ReadOnly Property DataBits() As String
            Get
                Return ResourceManager.GetString("DataBits", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DataCelkom() As String
            Get
                Return ResourceManager.GetString("DataCelkom", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DataCelkomZakladna() As String
            Get
                Return ResourceManager.GetString("DataCelkomZakladna", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DataCelkomZnizena() As String
            Get
                Return ResourceManager.GetString("DataCelkomZnizena", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DataDph() As String
            Get
                Return ResourceManager.GetString("DataDph", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DataDphZakladna() As String
            Get
                Return ResourceManager.GetString("DataDphZakladna", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DataDphZnizena() As String
            Get
                Return ResourceManager.GetString("DataDphZnizena", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DataZaklad() As String
            Get
                Return ResourceManager.GetString("DataZaklad", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DataZakladNulova() As String
            Get
                Return ResourceManager.GetString("DataZakladNulova", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DataZakladZakladna() As String
            Get
                Return ResourceManager.GetString("DataZakladZakladna", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DataZakladZnizena() As String
            Get
                Return ResourceManager.GetString("DataZakladZnizena", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Date Created.
        '</summary>
        Friend ReadOnly Property DateCreated() As String
            Get
                Return ResourceManager.GetString("DateCreated", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Date Modified.
        '</summary>
        Friend ReadOnly Property DateModified() As String
            Get
                Return ResourceManager.GetString("DateModified", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum odoslania.
        '</summary>
        Friend ReadOnly Property DatOdoslania() As String
            Get
                Return ResourceManager.GetString("DatOdoslania", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum.
        '</summary>
        Friend ReadOnly Property Datum() As String
            Get
                Return ResourceManager.GetString("Datum", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum sviatku.
        '</summary>
        Friend ReadOnly Property Datum_sviatku() As String
            Get
                Return ResourceManager.GetString("Datum_sviatku", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum uzavretia.
        '</summary>
        Friend ReadOnly Property Datum_uzavretia() As String
            Get
                Return ResourceManager.GetString("Datum_uzavretia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum1.
        '</summary>
        Friend ReadOnly Property Datum1() As String
            Get
                Return ResourceManager.GetString("Datum1", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum aktivácie.
        '</summary>
        Friend ReadOnly Property DatumAktivacie() As String
            Get
                Return ResourceManager.GetString("DatumAktivacie", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum aktivity.
        '</summary>
        Friend ReadOnly Property DatumAktivity() As String
            Get
                Return ResourceManager.GetString("DatumAktivity", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum aktualizácie.
        '</summary>
        Friend ReadOnly Property DatumAktualizacie() As String
            Get
                Return ResourceManager.GetString("DatumAktualizacie", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum archivu.
        '</summary>
        Friend ReadOnly Property DatumArchivu() As String
            Get
                Return ResourceManager.GetString("DatumArchivu", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum a čas.
        '</summary>
        Friend ReadOnly Property DatumCas() As String
            Get
                Return ResourceManager.GetString("DatumCas", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum a čas koniec.
        '</summary>
        Friend ReadOnly Property DatumCasKoniec() As String
            Get
                Return ResourceManager.GetString("DatumCasKoniec", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum a čas začiatok.
        '</summary>
        Friend ReadOnly Property DatumCasZaciatok() As String
            Get
                Return ResourceManager.GetString("DatumCasZaciatok", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum a čas žiadosti.
        '</summary>
        Friend ReadOnly Property DatumCasZiadosti() As String
            Get
                Return ResourceManager.GetString("DatumCasZiadosti", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum čerpania.
        '</summary>
        Friend ReadOnly Property DatumCerpania() As String
            Get
                Return ResourceManager.GetString("DatumCerpania", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum daň. plnenia.
        '</summary>
        Friend ReadOnly Property DatumDanPln() As String
            Get
                Return ResourceManager.GetString("DatumDanPln", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum do.
        '</summary>
        Friend ReadOnly Property DatumDo() As String
            Get
                Return ResourceManager.GetString("DatumDo", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Doba určita.
        '</summary>
        Friend ReadOnly Property DatumDobaUrcita() As String
            Get
                Return ResourceManager.GetString("DatumDobaUrcita", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum dodania.
        '</summary>
        Friend ReadOnly Property DatumDodania() As String
            Get
                Return ResourceManager.GetString("DatumDodania", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum dodatočného DP.
        '</summary>
        Friend ReadOnly Property DatumDodatocDP() As String
            Get
                Return ResourceManager.GetString("DatumDodatocDP", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum dokladu.
        '</summary>
        Friend ReadOnly Property DatumDokladu() As String
            Get
                Return ResourceManager.GetString("DatumDokladu", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum doručenia.
        '</summary>
        Friend ReadOnly Property DatumDorucenia() As String
            Get
                Return ResourceManager.GetString("DatumDorucenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum expedície.
        '</summary>
        Friend ReadOnly Property DatumExpedicie() As String
            Get
                Return ResourceManager.GetString("DatumExpedicie", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum gener..
        '</summary>
        Friend ReadOnly Property DatumGener() As String
            Get
                Return ResourceManager.GetString("DatumGener", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum kalibrácie.
        '</summary>
        Friend ReadOnly Property DatumKalibracie() As String
            Get
                Return ResourceManager.GetString("DatumKalibracie", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum konfirmácie.
        '</summary>
        Friend ReadOnly Property DatumKonfirmacie() As String
            Get
                Return ResourceManager.GetString("DatumKonfirmacie", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum konfirmácie nevesty.
        '</summary>
        Friend ReadOnly Property DatumKonfirmacieNevesty() As String
            Get
                Return ResourceManager.GetString("DatumKonfirmacieNevesty", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum konfirmácie Ž.
        '</summary>
        Friend ReadOnly Property DatumKonfirmacieZenicha() As String
            Get
                Return ResourceManager.GetString("DatumKonfirmacieZenicha", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum koniec.
        '</summary>
        Friend ReadOnly Property DatumKoniec() As String
            Get
                Return ResourceManager.GetString("DatumKoniec", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum krstu.
        '</summary>
        Friend ReadOnly Property DatumKrstu() As String
            Get
                Return ResourceManager.GetString("DatumKrstu", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum krstu nevesty.
        '</summary>
        Friend ReadOnly Property DatumKrstuNevesty() As String
            Get
                Return ResourceManager.GetString("DatumKrstuNevesty", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum krstu Ž.
        '</summary>
        Friend ReadOnly Property DatumKrstuZenicha() As String
            Get
                Return ResourceManager.GetString("DatumKrstuZenicha", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum KV.
        '</summary>
        Friend ReadOnly Property DatumKV() As String
            Get
                Return ResourceManager.GetString("DatumKV", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum doručenia e-mailu.
        '</summary>
        Friend ReadOnly Property DatumMailDorucenie() As String
            Get
                Return ResourceManager.GetString("DatumMailDorucenie", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum výsledku odoslania e-mailu.
        '</summary>
        Friend ReadOnly Property DatumMailVysledok() As String
            Get
                Return ResourceManager.GetString("DatumMailVysledok", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum zadania odoslania e-mailu.
        '</summary>
        Friend ReadOnly Property DatumMailZadanie() As String
            Get
                Return ResourceManager.GetString("DatumMailZadanie", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum MZ.
        '</summary>
        Friend ReadOnly Property DatumMZ() As String
            Get
                Return ResourceManager.GetString("DatumMZ", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum narodenia.
        '</summary>
        Friend ReadOnly Property DatumN() As String
            Get
                Return ResourceManager.GetString("DatumN", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum nadobudnutia.
        '</summary>
        Friend ReadOnly Property DatumNadobudnutia() As String
            Get
                Return ResourceManager.GetString("DatumNadobudnutia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum narodenia.
        '</summary>
        Friend ReadOnly Property DatumNarodenia() As String
            Get
                Return ResourceManager.GetString("DatumNarodenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum narodenia dieťaťa.
        '</summary>
        Friend ReadOnly Property DatumNarodeniaDietata() As String
            Get
                Return ResourceManager.GetString("DatumNarodeniaDietata", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum nasledujúceho školenia.
        '</summary>
        Friend ReadOnly Property DatumNasledujucehoSkolenia() As String
            Get
                Return ResourceManager.GetString("DatumNasledujucehoSkolenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum nástupu.
        '</summary>
        Friend ReadOnly Property DatumNastupu() As String
            Get
                Return ResourceManager.GetString("DatumNastupu", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum notifikácie splnený predpis/úloha.
        '</summary>
        Friend ReadOnly Property DatumNotifikaciePredpisUloha() As String
            Get
                Return ResourceManager.GetString("DatumNotifikaciePredpisUloha", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum obchodného dňa.
        '</summary>
        Friend ReadOnly Property DatumObchodnyDen() As String
            Get
                Return ResourceManager.GetString("DatumObchodnyDen", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum obdobia.
        '</summary>
        Friend ReadOnly Property DatumObdobieProperty() As String
            Get
                Return ResourceManager.GetString("DatumObdobieProperty", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum obj..
        '</summary>
        Friend ReadOnly Property DatumObj() As String
            Get
                Return ResourceManager.GetString("DatumObj", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum od.
        '</summary>
        Friend ReadOnly Property DatumOd() As String
            Get
                Return ResourceManager.GetString("DatumOd", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum odhlásenia.
        '</summary>
        Friend ReadOnly Property DatumOdhlasenia() As String
            Get
                Return ResourceManager.GetString("DatumOdhlasenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum odoslania.
        '</summary>
        Friend ReadOnly Property DatumOdoslania() As String
            Get
                Return ResourceManager.GetString("DatumOdoslania", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum odstránenia.
        '</summary>
        Friend ReadOnly Property DatumOdstranenia() As String
            Get
                Return ResourceManager.GetString("DatumOdstranenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum otvorenia.
        '</summary>
        Friend ReadOnly Property DatumOtvorenia() As String
            Get
                Return ResourceManager.GetString("DatumOtvorenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum P.
        '</summary>
        Friend ReadOnly Property DatumP() As String
            Get
                Return ResourceManager.GetString("DatumP", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum platnosti.
        '</summary>
        Friend ReadOnly Property DatumPlatnosti() As String
            Get
                Return ResourceManager.GetString("DatumPlatnosti", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum pohrebu.
        '</summary>
        Friend ReadOnly Property DatumPohrebu() As String
            Get
                Return ResourceManager.GetString("DatumPohrebu", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum položky.
        '</summary>
        Friend ReadOnly Property DatumPolozky() As String
            Get
                Return ResourceManager.GetString("DatumPolozky", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum posledného školenia.
        '</summary>
        Friend ReadOnly Property DatumPoslednehoSkolenia() As String
            Get
                Return ResourceManager.GetString("DatumPoslednehoSkolenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum poslednej platby.
        '</summary>
        Friend ReadOnly Property DatumPoslPlatby() As String
            Get
                Return ResourceManager.GetString("DatumPoslPlatby", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum potvrdenia.
        '</summary>
        Friend ReadOnly Property DatumPotvdrenia() As String
            Get
                Return ResourceManager.GetString("DatumPotvdrenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum povinnosti zaplatenia (CP).
        '</summary>
        Friend ReadOnly Property DatumPovinnostiZaplateniaCP() As String
            Get
                Return ResourceManager.GetString("DatumPovinnostiZaplateniaCP", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum predpokladaného ukončenia.
        '</summary>
        Friend ReadOnly Property DatumPredpoklUkoncenia() As String
            Get
                Return ResourceManager.GetString("DatumPredpoklUkoncenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum prepoloženia.
        '</summary>
        Friend ReadOnly Property DatumPreposlania() As String
            Get
                Return ResourceManager.GetString("DatumPreposlania", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum prihlásenia.
        '</summary>
        Friend ReadOnly Property DatumPrihlasenia() As String
            Get
                Return ResourceManager.GetString("DatumPrihlasenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum príjatia.
        '</summary>
        Friend ReadOnly Property DatumPrijatia() As String
            Get
                Return ResourceManager.GetString("DatumPrijatia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum realizácie.
        '</summary>
        Friend ReadOnly Property DatumRealizacie() As String
            Get
                Return ResourceManager.GetString("DatumRealizacie", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum rozhodnutia.
        '</summary>
        Friend ReadOnly Property DatumRozhodnutia() As String
            Get
                Return ResourceManager.GetString("DatumRozhodnutia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum rozvozu.
        '</summary>
        Friend ReadOnly Property DatumRozvoz() As String
            Get
                Return ResourceManager.GetString("DatumRozvoz", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum schválenia.
        '</summary>
        Friend ReadOnly Property DatumSchvalenia() As String
            Get
                Return ResourceManager.GetString("DatumSchvalenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum skončenia MD.
        '</summary>
        Friend ReadOnly Property DatumSkonceniaMD() As String
            Get
                Return ResourceManager.GetString("DatumSkonceniaMD", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum skončenia RD.
        '</summary>
        Friend ReadOnly Property DatumSkonceniaRD() As String
            Get
                Return ResourceManager.GetString("DatumSkonceniaRD", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátumm sobáša.
        '</summary>
        Friend ReadOnly Property DatumSobasu() As String
            Get
                Return ResourceManager.GetString("DatumSobasu", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum splatnosti.
        '</summary>
        Friend ReadOnly Property DatumSplatnosti() As String
            Get
                Return ResourceManager.GetString("DatumSplatnosti", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum splatnosti zdroj.
        '</summary>
        Friend ReadOnly Property DatumSplatnostiZdroj() As String
            Get
                Return ResourceManager.GetString("DatumSplatnostiZdroj", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum štátneho sobáša.
        '</summary>
        Friend ReadOnly Property DatumStatnehoSobasa() As String
            Get
                Return ResourceManager.GetString("DatumStatnehoSobasa", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Sviatok.
        '</summary>
        Friend ReadOnly Property DatumSviatku() As String
            Get
                Return ResourceManager.GetString("DatumSviatku", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum-text.
        '</summary>
        Friend ReadOnly Property DatumText() As String
            Get
                Return ResourceManager.GetString("DatumText", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum tlače.
        '</summary>
        Friend ReadOnly Property DatumTlace() As String
            Get
                Return ResourceManager.GetString("DatumTlace", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum TLAGEN.
        '</summary>
        Friend ReadOnly Property datumTlaGener() As String
            Get
                Return ResourceManager.GetString("datumTlaGener", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum udelenia dispezu.
        '</summary>
        Friend ReadOnly Property DatumUdeleniaDispezu() As String
            Get
                Return ResourceManager.GetString("DatumUdeleniaDispezu", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum udelenia dispezu nevesty.
        '</summary>
        Friend ReadOnly Property DatumUdeleniaDispezuNevesty() As String
            Get
                Return ResourceManager.GetString("DatumUdeleniaDispezuNevesty", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum a čas.
        '</summary>
        Friend ReadOnly Property DatumUhr() As String
            Get
                Return ResourceManager.GetString("DatumUhr", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum úhrady.
        '</summary>
        Friend ReadOnly Property DatumUhrady() As String
            Get
                Return ResourceManager.GetString("DatumUhrady", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum uloženia prvej urny / pohrebu.
        '</summary>
        Friend ReadOnly Property DatumUlozeniaUrny() As String
            Get
                Return ResourceManager.GetString("DatumUlozeniaUrny", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum úmrtia.
        '</summary>
        Friend ReadOnly Property DatumUmrtia() As String
            Get
                Return ResourceManager.GetString("DatumUmrtia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum uzatvorenia.
        '</summary>
        Friend ReadOnly Property DatumUzatvorenia() As String
            Get
                Return ResourceManager.GetString("DatumUzatvorenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum uzavretia.
        '</summary>
        Friend ReadOnly Property DatumUzavretia() As String
            Get
                Return ResourceManager.GetString("DatumUzavretia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum V.
        '</summary>
        Friend ReadOnly Property DatumV() As String
            Get
                Return ResourceManager.GetString("DatumV", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum vrátenia odvodov v BPD.
        '</summary>
        Friend ReadOnly Property DatumVrateniaOdvodovBPD() As String
            Get
                Return ResourceManager.GetString("DatumVrateniaOdvodovBPD", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum vstupenia.
        '</summary>
        Friend ReadOnly Property DatumVstupenia() As String
            Get
                Return ResourceManager.GetString("DatumVstupenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum vyer. stavu.
        '</summary>
        Friend ReadOnly Property DatumVvytvorenia() As String
            Get
                Return ResourceManager.GetString("DatumVvytvorenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum výberu do.
        '</summary>
        Friend ReadOnly Property DatumVyberuDo() As String
            Get
                Return ResourceManager.GetString("DatumVyberuDo", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum vydania.
        '</summary>
        Friend ReadOnly Property DatumVydania() As String
            Get
                Return ResourceManager.GetString("DatumVydania", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum vyhlásenia.
        '</summary>
        Friend ReadOnly Property DatumVyhlasenia() As String
            Get
                Return ResourceManager.GetString("DatumVyhlasenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum výkazu.
        '</summary>
        Friend ReadOnly Property DatumVykaz() As String
            Get
                Return ResourceManager.GetString("DatumVykaz", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum výkonu RZD.
        '</summary>
        Friend ReadOnly Property DatumVykonaniaRZD() As String
            Get
                Return ResourceManager.GetString("DatumVykonaniaRZD", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum vyradenia.
        '</summary>
        Friend ReadOnly Property DatumVyradenia() As String
            Get
                Return ResourceManager.GetString("DatumVyradenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum výroby.
        '</summary>
        Friend ReadOnly Property DatumVyroby() As String
            Get
                Return ResourceManager.GetString("DatumVyroby", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum výst..
        '</summary>
        Friend ReadOnly Property DatumVyst() As String
            Get
                Return ResourceManager.GetString("DatumVyst", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum vystavenia.
        '</summary>
        Friend ReadOnly Property DatumVystavenia() As String
            Get
                Return ResourceManager.GetString("DatumVystavenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum výstupenia.
        '</summary>
        Friend ReadOnly Property DatumVystupenia() As String
            Get
                Return ResourceManager.GetString("DatumVystupenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum výstupu.
        '</summary>
        Friend ReadOnly Property DatumVystupu() As String
            Get
                Return ResourceManager.GetString("DatumVystupu", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum vytvorenia.
        '</summary>
        Friend ReadOnly Property DatumVytvorenia() As String
            Get
                Return ResourceManager.GetString("DatumVytvorenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum vytvorenia (CP).
        '</summary>
        Friend ReadOnly Property DatumVytvoreniaCP() As String
            Get
                Return ResourceManager.GetString("DatumVytvoreniaCP", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum vytvorenia oznámenia.
        '</summary>
        Friend ReadOnly Property DatumVytvoreniaOznamenia() As String
            Get
                Return ResourceManager.GetString("DatumVytvoreniaOznamenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum vytvorenia záznamu.
        '</summary>
        Friend ReadOnly Property DatumVytvoreniaZaznamu() As String
            Get
                Return ResourceManager.GetString("DatumVytvoreniaZaznamu", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum vytvorenia zbierky.
        '</summary>
        Friend ReadOnly Property DatumVytvoreniaZbierky() As String
            Get
                Return ResourceManager.GetString("DatumVytvoreniaZbierky", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum vzniku poistenia.
        '</summary>
        Friend ReadOnly Property DatumVznikuPoistenia() As String
            Get
                Return ResourceManager.GetString("DatumVznikuPoistenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum vzniku právneho vzťahu.
        '</summary>
        Friend ReadOnly Property DatumVznikuPravnehoVztahu() As String
            Get
                Return ResourceManager.GetString("DatumVznikuPravnehoVztahu", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum vzniku prerušenia.
        '</summary>
        Friend ReadOnly Property DatumVznikuPrerusenia() As String
            Get
                Return ResourceManager.GetString("DatumVznikuPrerusenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum vzniku zmeny.
        '</summary>
        Friend ReadOnly Property DatumVznikuZmeny() As String
            Get
                Return ResourceManager.GetString("DatumVznikuZmeny", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum web kontroly.
        '</summary>
        Friend ReadOnly Property DatumWebKont() As String
            Get
                Return ResourceManager.GetString("DatumWebKont", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum z..
        '</summary>
        Friend ReadOnly Property DatumZ() As String
            Get
                Return ResourceManager.GetString("DatumZ", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum začiatku MD.
        '</summary>
        Friend ReadOnly Property DatumZaciatkuMD() As String
            Get
                Return ResourceManager.GetString("DatumZaciatkuMD", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum začiatku RD.
        '</summary>
        Friend ReadOnly Property DatumZaciatkuRD() As String
            Get
                Return ResourceManager.GetString("DatumZaciatkuRD", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum začiatok.
        '</summary>
        Friend ReadOnly Property DatumZaciatok() As String
            Get
                Return ResourceManager.GetString("DatumZaciatok", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum záloha/sc..
        '</summary>
        Friend ReadOnly Property DatumZalohySc() As String
            Get
                Return ResourceManager.GetString("DatumZalohySc", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum zániku poistenia.
        '</summary>
        Friend ReadOnly Property DatumZanikuPoistenia() As String
            Get
                Return ResourceManager.GetString("DatumZanikuPoistenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum zániku prerušenia.
        '</summary>
        Friend ReadOnly Property DatumZanikuPrerusenia() As String
            Get
                Return ResourceManager.GetString("DatumZanikuPrerusenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum zápisu.
        '</summary>
        Friend ReadOnly Property DatumZapisu() As String
            Get
                Return ResourceManager.GetString("DatumZapisu", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum zaplatenia (CP).
        '</summary>
        Friend ReadOnly Property DatumZaplateniaCP() As String
            Get
                Return ResourceManager.GetString("DatumZaplateniaCP", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum zaradenia.
        '</summary>
        Friend ReadOnly Property DatumZaradenia() As String
            Get
                Return ResourceManager.GetString("DatumZaradenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum zaúč..
        '</summary>
        Friend ReadOnly Property DatumZauctovania() As String
            Get
                Return ResourceManager.GetString("DatumZauctovania", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum zavedenia.
        '</summary>
        Friend ReadOnly Property DatumZavedenia() As String
            Get
                Return ResourceManager.GetString("DatumZavedenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum zmeny.
        '</summary>
        Friend ReadOnly Property DatumZmeny() As String
            Get
                Return ResourceManager.GetString("DatumZmeny", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum zopakovať výzvu.
        '</summary>
        Friend ReadOnly Property DatumZopakovatVyzvu() As String
            Get
                Return ResourceManager.GetString("DatumZopakovatVyzvu", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum zrazenia dane.
        '</summary>
        Friend ReadOnly Property DatumZrazeniaDane() As String
            Get
                Return ResourceManager.GetString("DatumZrazeniaDane", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum zrušenia.
        '</summary>
        Friend ReadOnly Property DatumZrusenia() As String
            Get
                Return ResourceManager.GetString("DatumZrusenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum zrušenia prihlásenia.
        '</summary>
        Friend ReadOnly Property DatumZruseniaPrihlasenia() As String
            Get
                Return ResourceManager.GetString("DatumZruseniaPrihlasenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum zmeny ceny.
        '</summary>
        Friend ReadOnly Property DatZmCeny() As String
            Get
                Return ResourceManager.GetString("DatZmCeny", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Tlačová skupina.
        '</summary>
        Friend ReadOnly Property Davka() As String
            Get
                Return ResourceManager.GetString("Davka", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Doba do nasledujúceho meraného odstupu.
        '</summary>
        Friend ReadOnly Property DBdoNaslMes() As String
            Get
                Return ResourceManager.GetString("DBdoNaslMes", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Database Name.
        '</summary>
        Friend ReadOnly Property DbName() As String
            Get
                Return ResourceManager.GetString("DbName", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Daňový bonus na vybratie.
        '</summary>
        Friend ReadOnly Property DBonusNaVybratie() As String
            Get
                Return ResourceManager.GetString("DBonusNaVybratie", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Daňový bonus na vyplatenie.
        '</summary>
        Friend ReadOnly Property DBonusNaVyplatenie() As String
            Get
                Return ResourceManager.GetString("DBonusNaVyplatenie", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Daňový bonus na vyplatenie po zrazení dane.
        '</summary>
        Friend ReadOnly Property DBonusNaVyplZnizODan() As String
            Get
                Return ResourceManager.GetString("DBonusNaVyplZnizODan", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Daňový bonus vyplatený.
        '</summary>
        Friend ReadOnly Property DBonusVyplateny() As String
            Get
                Return ResourceManager.GetString("DBonusVyplateny", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dôb v mesiaci.
        '</summary>
        Friend ReadOnly Property DBvMesiaci() As String
            Get
                Return ResourceManager.GetString("DBvMesiaci", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Číslo platiteľa DPH.
        '</summary>
        Friend ReadOnly Property DdsCisloPlatitela() As String
            Get
                Return ResourceManager.GetString("DdsCisloPlatitela", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Identifikačná skratka DDS.
        '</summary>
        Friend ReadOnly Property DdsIdentifikacnaSkratka() As String
            Get
                Return ResourceManager.GetString("DdsIdentifikacnaSkratka", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Konštantný symbol DPH.
        '</summary>
        Friend ReadOnly Property DdsKonstantnySymbol() As String
            Get
                Return ResourceManager.GetString("DdsKonstantnySymbol", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Špecifický symbol DPH.
        '</summary>
        Friend ReadOnly Property DdsSpecifickySymbol() As String
            Get
                Return ResourceManager.GetString("DdsSpecifickySymbol", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Variabilný symbol DPH.
        '</summary>
        Friend ReadOnly Property DdsVariabilnySymbol() As String
            Get
                Return ResourceManager.GetString("DdsVariabilnySymbol", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to DDS zamestnanec.
        '</summary>
        Friend ReadOnly Property DDSZamestnanec() As String
            Get
                Return ResourceManager.GetString("DDSZamestnanec", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to DDS zamestnávateľ.
        '</summary>
        Friend ReadOnly Property DDSZamestnavatel() As String
            Get
                Return ResourceManager.GetString("DDSZamestnavatel", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Debet.
        '</summary>
        Friend ReadOnly Property Debet() As String
            Get
                Return ResourceManager.GetString("Debet", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Debet cena materiálu.
        '</summary>
        Friend ReadOnly Property DebetCM() As String
            Get
                Return ResourceManager.GetString("DebetCM", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Def. druhu školenia.
        '</summary>
        Friend ReadOnly Property DefDruhuSkolenia() As String
            Get
                Return ResourceManager.GetString("DefDruhuSkolenia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Definícia.
        '</summary>
        Friend ReadOnly Property Definicia() As String
            Get
                Return ResourceManager.GetString("Definicia", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Definícia kvalifikácie.
        '</summary>
        Friend ReadOnly Property DefiniciaKV() As String
            Get
                Return ResourceManager.GetString("DefiniciaKV", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Definícia majetku.
        '</summary>
        Friend ReadOnly Property DefiniciaMJ() As String
            Get
                Return ResourceManager.GetString("DefiniciaMJ", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Definícia prehliadky.
        '</summary>
        Friend ReadOnly Property DefiniciaPrehliadky() As String
            Get
                Return ResourceManager.GetString("DefiniciaPrehliadky", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Definícia skúšky.
        '</summary>
        Friend ReadOnly Property DefiniciaSV() As String
            Get
                Return ResourceManager.GetString("DefiniciaSV", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Delete Dodod.
        '</summary>
        Friend ReadOnly Property DeleteDodod() As String
            Get
                Return ResourceManager.GetString("DeleteDodod", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Deň.
        '</summary>
        Friend ReadOnly Property Den() As String
            Get
                Return ResourceManager.GetString("Den", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Deň do.
        '</summary>
        Friend ReadOnly Property DenDO() As String
            Get
                Return ResourceManager.GetString("DenDO", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Denná úhrada nákladov.
        '</summary>
        Friend ReadOnly Property DennaDavka() As String
            Get
                Return ResourceManager.GetString("DennaDavka", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Denná uzávierka.
        '</summary>
        Friend ReadOnly Property DennaUzavierka() As String
            Get
                Return ResourceManager.GetString("DennaUzavierka", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Denník.
        '</summary>
        Friend ReadOnly Property Dennik() As String
            Get
                Return ResourceManager.GetString("Dennik", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Denník doklad.
        '</summary>
        Friend ReadOnly Property DennikDoklad() As String
            Get
                Return ResourceManager.GetString("DennikDoklad", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Denník doklad FA.
        '</summary>
        Friend ReadOnly Property DennikDokladFa() As String
            Get
                Return ResourceManager.GetString("DennikDokladFa", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Denník doklad oid.
        '</summary>
        Friend ReadOnly Property DennikDokladOid() As String
            Get
                Return ResourceManager.GetString("DennikDokladOid", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Denník doklad SKL.
        '</summary>
        Friend ReadOnly Property DennikDokladSkl() As String
            Get
                Return ResourceManager.GetString("DennikDokladSkl", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Denný pracovný fond.
        '</summary>
        Friend ReadOnly Property DennyPracovnyFond() As String
            Get
                Return ResourceManager.GetString("DennyPracovnyFond", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Denný vklad.
        '</summary>
        Friend ReadOnly Property DennyVklad() As String
            Get
                Return ResourceManager.GetString("DennyVklad", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Denný vymeriavací základ.
        '</summary>
        Friend ReadOnly Property DennyVymeriavaciZaklad() As String
            Get
                Return ResourceManager.GetString("DennyVymeriavaciZaklad", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Denný VZ.
        '</summary>
        Friend ReadOnly Property DennyVZ() As String
            Get
                Return ResourceManager.GetString("DennyVZ", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Deň od.
        '</summary>
        Friend ReadOnly Property DenOD() As String
            Get
                Return ResourceManager.GetString("DenOD", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dependent Apt..
        '</summary>
        Friend ReadOnly Property DependentApt() As String
            Get
                Return ResourceManager.GetString("DependentApt", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Description.
        '</summary>
        Friend ReadOnly Property Description() As String
            Get
                Return ResourceManager.GetString("Description", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Devízová.
        '</summary>
        Friend ReadOnly Property Devizova() As String
            Get
                Return ResourceManager.GetString("Devizova", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Devízový.
        '</summary>
        Friend ReadOnly Property Devizovy() As String
            Get
                Return ResourceManager.GetString("Devizovy", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Diagnóza.
        '</summary>
        Friend ReadOnly Property Diagnoza() As String
            Get
                Return ResourceManager.GetString("Diagnoza", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to IČ DPH.
        '</summary>
        Friend ReadOnly Property DIC() As String
            Get
                Return ResourceManager.GetString("DIC", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dieta.
        '</summary>
        Friend ReadOnly Property Dieta() As String
            Get
                Return ResourceManager.GetString("Dieta", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dimenzia.
        '</summary>
        Friend ReadOnly Property Dimension_Code() As String
            Get
                Return ResourceManager.GetString("Dimension_Code", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Disk firmy.
        '</summary>
        Friend ReadOnly Property DiskFirma() As String
            Get
                Return ResourceManager.GetString("DiskFirma", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Disponibilný stav.
        '</summary>
        Friend ReadOnly Property DisponibilnyStav() As String
            Get
                Return ResourceManager.GetString("DisponibilnyStav", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Disp. stav.
        '</summary>
        Friend ReadOnly Property DispStav() As String
            Get
                Return ResourceManager.GetString("DispStav", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Distribučný zoznam.
        '</summary>
        Friend ReadOnly Property DistribucnyZoznam() As String
            Get
                Return ResourceManager.GetString("DistribucnyZoznam", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to DKP.
        '</summary>
        Friend ReadOnly Property DKP() As String
            Get
                Return ResourceManager.GetString("DKP", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to DL.
        '</summary>
        Friend ReadOnly Property DL() As String
            Get
                Return ResourceManager.GetString("DL", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dĺžka.
        '</summary>
        Friend ReadOnly Property Dlzka() As String
            Get
                Return ResourceManager.GetString("Dlzka", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dĺžka plynovodu.
        '</summary>
        Friend ReadOnly Property DlzkaPlynovodu() As String
            Get
                Return ResourceManager.GetString("DlzkaPlynovodu", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dlhná ciastka.
        '</summary>
        Friend ReadOnly Property DlznaCiastka() As String
            Get
                Return ResourceManager.GetString("DlznaCiastka", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dlhná suma.
        '</summary>
        Friend ReadOnly Property DlznaSuma() As String
            Get
                Return ResourceManager.GetString("DlznaSuma", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dni Do.
        '</summary>
        Friend ReadOnly Property DniDo() As String
            Get
                Return ResourceManager.GetString("DniDo", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dni dov. čerp.(aktuál. mesiac).
        '</summary>
        Friend ReadOnly Property DniDovCerpAktMesiac() As String
            Get
                Return ResourceManager.GetString("DniDovCerpAktMesiac", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dni náhrada príjmu.
        '</summary>
        Friend ReadOnly Property DniNahradaPrijmu() As String
            Get
                Return ResourceManager.GetString("DniNahradaPrijmu", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dni na odstránenie.
        '</summary>
        Friend ReadOnly Property DniNaOdstranenie() As String
            Get
                Return ResourceManager.GetString("DniNaOdstranenie", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dni obdobia par.26.
        '</summary>
        Friend ReadOnly Property DniObdPar26() As String
            Get
                Return ResourceManager.GetString("DniObdPar26", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dni od.
        '</summary>
        Friend ReadOnly Property DniOd() As String
            Get
                Return ResourceManager.GetString("DniOd", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dni pred nástupom.
        '</summary>
        Friend ReadOnly Property DniPredNastupom() As String
            Get
                Return ResourceManager.GetString("DniPredNastupom", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dni pre stravné.
        '</summary>
        Friend ReadOnly Property DniPreStravne() As String
            Get
                Return ResourceManager.GetString("DniPreStravne", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dni strajku.
        '</summary>
        Friend ReadOnly Property DniStrajku() As String
            Get
                Return ResourceManager.GetString("DniStrajku", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dni výluč. (obdobie).
        '</summary>
        Friend ReadOnly Property DniVylucDob() As String
            Get
                Return ResourceManager.GetString("DniVylucDob", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dni výluč.(doba).
        '</summary>
        Friend ReadOnly Property DniVylucDoba() As String
            Get
                Return ResourceManager.GetString("DniVylucDoba", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Do 03 kal. dní.
        '</summary>
        Friend ReadOnly Property Do3KalDni() As String
            Get
                Return ResourceManager.GetString("Do3KalDni", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Doba splatnosti.
        '</summary>
        Friend ReadOnly Property DobaSplatnosti() As String
            Get
                Return ResourceManager.GetString("DobaSplatnosti", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Doba určita do.
        '</summary>
        Friend ReadOnly Property DobaUrcitaDo() As String
            Get
                Return ResourceManager.GetString("DobaUrcitaDo", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dobropis.
        '</summary>
        Friend ReadOnly Property Dobropis() As String
            Get
                Return ResourceManager.GetString("Dobropis", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dočasne pozastavené.
        '</summary>
        Friend ReadOnly Property DocasnePozastavene() As String
            Get
                Return ResourceManager.GetString("DocasnePozastavene", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dochádzkový systém.
        '</summary>
        Friend ReadOnly Property DochadzkovySystem() As String
            Get
                Return ResourceManager.GetString("DochadzkovySystem", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Doch. dátumy.
        '</summary>
        Friend ReadOnly Property DochDatumy() As String
            Get
                Return ResourceManager.GetString("DochDatumy", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dochodca: nepost. čiastka deti (písm. e).
        '</summary>
        Friend ReadOnly Property DochodcaNepostihCiastkaDeti() As String
            Get
                Return ResourceManager.GetString("DochodcaNepostihCiastkaDeti", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dochodca: nepost. čiastka manželka (písm. b).
        '</summary>
        Friend ReadOnly Property DochodcaNepostihCiastkaManzelka() As String
            Get
                Return ResourceManager.GetString("DochodcaNepostihCiastkaManzelka", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Nepostihnuteľná podiel na zrážkach (povinný).
        '</summary>
        Friend ReadOnly Property DochodcaNepostihCiastkaPovinny() As String
            Get
                Return ResourceManager.GetString("DochodcaNepostihCiastkaPovinny", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dochodca: podiel na zrážkach.
        '</summary>
        Friend ReadOnly Property DochodcaZrazky() As String
            Get
                Return ResourceManager.GetString("DochodcaZrazky", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dochodky.
        '</summary>
        Friend ReadOnly Property Dochodkove() As String
            Get
                Return ResourceManager.GetString("Dochodkove", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dátum dosiahnutia verku.
        '</summary>
        Friend ReadOnly Property DochodkovyVekDatum() As String
            Get
                Return ResourceManager.GetString("DochodkovyVekDatum", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dochádzka typ.
        '</summary>
        Friend ReadOnly Property DochodokTyp() As String
            Get
                Return ResourceManager.GetString("DochodokTyp", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Typ dochádzky.
        '</summary>
        Friend ReadOnly Property DochodokTypKod() As String
            Get
                Return ResourceManager.GetString("DochodokTypKod", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Doch. výpočtu hotel.
        '</summary>
        Friend ReadOnly Property DochVycislenieHotel() As String
            Get
                Return ResourceManager.GetString("DochVycislenieHotel", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Číslo dokladu.
        '</summary>
        Friend ReadOnly Property DocumentNo() As String
            Get
                Return ResourceManager.GetString("DocumentNo", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Docx.
        '</summary>
        Friend ReadOnly Property Docx() As String
            Get
                Return ResourceManager.GetString("Docx", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dodacie podmienky.
        '</summary>
        Friend ReadOnly Property DodaciePodmienky() As String
            Get
                Return ResourceManager.GetString("DodaciePodmienky", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Looks up a localized string similar to Dodané.
        '</summary>
        Friend ReadOnly Property Dodane() As String
            Get
                Return ResourceManager.GetString("Dodane", resourceCulture)
            End Get
        End Property
        
    End Module
End Namespace
