''' <summary>
''' Defines the VAT control statement layout with code "2014/01", version 1, by filling in the
''' statement header and row structure that the VykazKontrolny base class holds in Vykaz.
''' VytvorVykazKontrolny lets the base class run first, then sets the description, validity window
''' and statement type, and then calls VytvorRiadky, VytvorSucty and ZapisData in that order.
''' VytvorRiadky builds sections A.1 to D.2 by creating each row with VytvorRiadokKV and then
''' attaching detail entries to it with VytvorDetailRiadkuKV. Each detail entry pairs a source code
''' such as VT03 or PEU01 with a VAT rate type and six Boolean arguments. Many rows reuse the same
''' source codes, and only those Boolean arguments tell them apart.
''' </summary>
Public Class VykazKontrolny_2014_01
    Inherits VykazKontrolny

    'konktruktor
    Sub New(lAplikaciaData As Fw.Data.AplikaciaData)
        ' The application data goes to the base constructor first, so Kod and Verzia are assigned
        ' after it returns and replace any values it may have set.
        MyBase.New(lAplikaciaData)
        Kod = "2014/01"
        Verzia = 1
    End Sub


#Region "Vytvorenie vykazu"
    Public Overrides Sub VytvorVykazKontrolny()
        ' The base implementation runs before any Vykaz property is touched, so the description,
        ' validity window and type below apply to the Vykaz it leaves in place.
        MyBase.VytvorVykazKontrolny()
        Vykaz.Popis = "Kontrolný výkaz DPH platný od 1.1.2014"
        ' PlatnostOd and PlatnostDo bound the period for which this layout is valid, and both ends
        ' are set here as fixed calendar dates.
        Vykaz.PlatnostOd = New Date(2014, 1, 1)
        Vykaz.PlatnostDo = New Date(2016, 3, 31)

        'uloz tu kedze ten sa zmenil
        Vykaz.TypVykazu = eTypKontrolnyVykaz.KontrolnyVyk2014

        ' Rows are built before sums and before ZapisData, so everything VytvorRiadky attaches is
        ' already in place when those later steps run.
        VytvorRiadky()

        VytvorSucty()

        ' ZapisData is the last step, after the header fields, the type and the rows have all been
        ' set on Vykaz.
        ZapisData()


    End Sub

    Protected Sub VytvorSucty()

    End Sub

    ''' <summary>
    ''' Each section follows the same pattern: one VytvorRiadokKV call creates the row, with
    ''' eUplatnitPodlaZnamienka.Vždy and False in every case, and the VytvorDetailRiadkuKV calls
    ''' that follow attach entries to that row. Every detail uses eFunkcia.Plus. Most source codes
    ''' appear twice, once with Znížená and once with Základná, and A.2 is the only section that
    ''' uses Nulová instead.
    ''' </summary>
    Protected Overrides Sub VytvorRiadky()

        'A.1.	Vyhotovené faktúry, pri ktorých je osobou povinnou platiť daň (okrem zjednodušených a oslobodených)
        'A.1. VT03=011; VT04=012; Z51=051; Z52=052; Z54=054; Z55=055
        Dim rkA1 = VytvorRiadokKV("A.1", "Vyhotovené faktúry, pri ktorých je osobou povinnou platiť daň (okrem zjednodušených a oslobodených)", eUplatnitPodlaZnamienka.Vždy, False)

        ' A.1 has four detail entries, VT03 and VT04 at each of the two rates, with all six flags
        ' False. C.1 uses the same four combinations, and only its first flag differs.
        VytvorDetailRiadkuKV(rkA1, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkA1, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkA1, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkA1, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)

        'A.2. Vyhotovené faktúry, pri ktorých platí daň príjemca plnenia podľa §69 ods.12 písm.f až i
        'A.2. VT03=021; VT04=022
        Dim rkA2 = VytvorRiadokKV("A.2", "Vyhotovené faktúry, pri ktorých platí daň príjemca plnenia podľa §69 ods.12 písm.f až i", eUplatnitPodlaZnamienka.Vždy, False)

        ' A.2 uses the same VT03 and VT04 codes as A.1 but with the Nulová rate type only, which
        ' gives two entries and keeps these documents apart from the Znížená and Základná entries
        ' in A.1.
        VytvorDetailRiadkuKV(rkA2, "VT03", eFunkcia.Plus, eDphTyp.Nulová, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkA2, "VT04", eFunkcia.Plus, eDphTyp.Nulová, False, False, False, False, False, False)


        '    B.1. Prijaté faktúry, pri ktorých platí daň príjemca plnenia podľa §69 ods.2,3,6,7-12 (okrem oslobodených)
        'B.1. PEU01=111; PEU02=112; PEU04=113; PSL01=114; PSL02=115; PTK014=116; PTK02=117
        Dim rkB1 = VytvorRiadokKV("B.1", "Prijaté faktúry, pri ktorých platí daň príjemca plnenia podľa §69 ods.2,3,6,7-12 (okrem oslobodených)", eUplatnitPodlaZnamienka.Vždy, False)
        ' B.1 has seven source codes, PEU01, PEU02, PEU04, PSL01, PSL02, PTK01 and PTK02, each at
        ' two rates, which gives 14 entries with every flag False. C.2 repeats all 14 with the
        ' first flag True.
        VytvorDetailRiadkuKV(rkB1, "PEU01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkB1, "PEU01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkB1, "PEU02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkB1, "PEU02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkB1, "PEU04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkB1, "PEU04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkB1, "PSL01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkB1, "PSL01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkB1, "PSL02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkB1, "PSL02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkB1, "PTK01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkB1, "PTK01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkB1, "PTK02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkB1, "PTK02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)

        '    B.2. Prijaté faktúry, z ktorých príjemca uplatňuje odpočítanie dane a vyhotoviteľ je platiteľ dane podľa §69 ods.1
        'B.2. PT01=121; PT02=122
        Dim rkB2 = VytvorRiadokKV("B.2", "Prijaté faktúry, z ktorých príjemca uplatňuje odpočítanie dane a vyhotoviteľ je platiteľ dane podľa §69 ods.1", eUplatnitPodlaZnamienka.Vždy, False)
        ' B.2 uses PT01 and PT02 with all flags False. B.3 and C.2 use these same codes too, so
        ' the flag values alone decide which of these rows an entry belongs to.
        VytvorDetailRiadkuKV(rkB2, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkB2, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkB2, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkB2, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)

        '    B.3. Prijaté faktúry zjednodušené podľa §74 ods.3 písm.a-c, z ktorých príjemca uplatňuje odpočítanie dane
        'B.3. PT01=131; PT02=132; PT01obr=133; PT 02obr=134; PT04=135; PT05=136; PT04obr=137; PT05obr=138
        Dim rkB3 = VytvorRiadokKV("B.3", "Prijaté faktúry zjednodušené podľa §74 ods.3 písm.a-c, z ktorých príjemca uplatňuje odpočítanie dane", eUplatnitPodlaZnamienka.Vždy, False)
        ' B.3 has 16 entries, and the fifth flag is True in every one of them, which separates it
        ' from B.2. This first group of four has the first and fourth flags both False.
        VytvorDetailRiadkuKV(rkB3, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(rkB3, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(rkB3, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(rkB3, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True, False)
        ' This group matches the previous one except that the first flag is True, the same flag
        ' that C.1 and C.2 set throughout.
        VytvorDetailRiadkuKV(rkB3, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, True, False)
        VytvorDetailRiadkuKV(rkB3, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, True, False)
        VytvorDetailRiadkuKV(rkB3, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, True, False)
        VytvorDetailRiadkuKV(rkB3, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, True, False)
        ' This group has the fourth flag True and the first flag False. Together with the next
        ' group, the four groups cover every True/False combination of the first and fourth flags.
        VytvorDetailRiadkuKV(rkB3, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(rkB3, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(rkB3, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(rkB3, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)
        ' This group has both the first and fourth flags True, which completes the four
        ' combinations: False/False, True/False, False/True and True/True, each for PT01 and PT02
        ' at two rates.
        VytvorDetailRiadkuKV(rkB3, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(rkB3, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(rkB3, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(rkB3, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)


        '    C.1.	Vyhotovené opravné faktúry
        'C.1. VT03=141; VT04=142
        Dim rkC1 = VytvorRiadokKV("C.1", "Vyhotovené opravné faktúry", eUplatnitPodlaZnamienka.Vždy, False)
        ' C.1 repeats the four A.1 entries, VT03 and VT04 at two rates, and sets only the first
        ' flag True. That one flag is what moves these documents from A.1 to C.1.
        VytvorDetailRiadkuKV(rkC1, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC1, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC1, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC1, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)


        '    C.2. 	Prijaté opravné faktúry
        'C.2. PT01=151; PT02=152; PEU01=153; PEU02=154; PEU04=155; PSL01=156; PSL02=157; PTK1=158; PTK2=159
        Dim rkC2 = VytvorRiadokKV("C.2", "Prijaté opravné faktúry", eUplatnitPodlaZnamienka.Vždy, False)
        ' C.2 has 18 entries. There are four PT01 and PT02 entries here, and the next block
        ' repeats all 14 B.1 combinations, all with only the first flag True.
        VytvorDetailRiadkuKV(rkC2, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC2, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC2, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC2, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)

        ' These entries mirror B.1 code by code and rate by rate, and differ from it only in the
        ' first flag being True.
        VytvorDetailRiadkuKV(rkC2, "PEU01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC2, "PEU01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC2, "PEU02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC2, "PEU02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC2, "PEU04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC2, "PEU04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC2, "PSL01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC2, "PSL01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC2, "PSL02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC2, "PSL02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC2, "PTK01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC2, "PTK01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC2, "PTK02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(rkC2, "PTK02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)


        '    D.1. Údaje o obratoch evidovaných všetkými elektronickými registračnými pokladnicami
        'D.1. VT03=161; VT04=162; VT03BezPokladnica=165; VT04BezPokladnica=166
        ' data rovnake ako vo vydanych kvartalnych faktrach , pouzivajju sa aj ed.teraz sa prida rk fl bez pokladnica
        Dim rkD1 = VytvorRiadokKV("D.1", "Údaje o obratoch evidovaných všetkými elektronickými registračnými pokladnicami", eUplatnitPodlaZnamienka.Vždy, False)
        ' Every D.1 entry has the sixth flag True, which no other section sets. This first block
        ' has the fifth flag True and the fourth False, and covers VT03 and VT04 at both rates
        ' with the first flag False and then True, for eight entries.
        VytvorDetailRiadkuKV(rkD1, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True, True)
        VytvorDetailRiadkuKV(rkD1, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True, True)
        VytvorDetailRiadkuKV(rkD1, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True, True)
        VytvorDetailRiadkuKV(rkD1, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True, True)
        VytvorDetailRiadkuKV(rkD1, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, True, True)
        VytvorDetailRiadkuKV(rkD1, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, True, True)
        VytvorDetailRiadkuKV(rkD1, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, True, True)
        VytvorDetailRiadkuKV(rkD1, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, True, True)

        ' The second D.1 block flips the fourth and fifth flags, with the fourth True and the
        ' fifth False, and again covers the first flag False and True. This gives D.1 16 entries
        ' in total.
        VytvorDetailRiadkuKV(rkD1, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, False, True)
        VytvorDetailRiadkuKV(rkD1, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, False, True)
        VytvorDetailRiadkuKV(rkD1, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, False, True)
        VytvorDetailRiadkuKV(rkD1, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, False, True)
        VytvorDetailRiadkuKV(rkD1, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, False, True)
        VytvorDetailRiadkuKV(rkD1, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, False, True)
        VytvorDetailRiadkuKV(rkD1, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, False, True)
        VytvorDetailRiadkuKV(rkD1, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, False, True)

        '    D.2. Údaje o dodaní tovarov a služieb, ktoré sa neevidujú elektronickou registračnou pokladnicou
        'D.2. VT03=171; VT04173; VT03obrat=175; VT04obrat=176
        Dim rkD2 = VytvorRiadokKV("D.2", "Údaje o dodaní tovarov a služieb, ktoré sa neevidujú elektronickou registračnou pokladnicou", eUplatnitPodlaZnamienka.Vždy, False)
        ' Every D.2 entry has the fourth flag True and the sixth False. This first block, with the
        ' fifth flag False, matches the second D.1 block in every argument except the sixth flag.
        VytvorDetailRiadkuKV(rkD2, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, False, False)
        VytvorDetailRiadkuKV(rkD2, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, False, False)
        VytvorDetailRiadkuKV(rkD2, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, False, False)
        VytvorDetailRiadkuKV(rkD2, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, False, False)
        VytvorDetailRiadkuKV(rkD2, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, False, False)
        VytvorDetailRiadkuKV(rkD2, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, False, False)
        VytvorDetailRiadkuKV(rkD2, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, False, False)
        VytvorDetailRiadkuKV(rkD2, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, False, False)

        ' The second D.2 block sets the fifth flag True as well, giving D.2 16 entries in total.
        ' It differs from the fourth-flag B.3 groups by using the VT03 and VT04 codes instead of
        ' PT01 and PT02.
        VytvorDetailRiadkuKV(rkD2, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(rkD2, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(rkD2, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(rkD2, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(rkD2, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(rkD2, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(rkD2, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(rkD2, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)

        'X. Doklady nevstupujúce do Kontrolného výkazu
        Dim rkX = VytvorRiadokKV("X.X", "Doklady nevstupujúce do Kontrolného výkazu", eUplatnitPodlaZnamienka.Vždy, False)


    End Sub
#End Region


End Class
