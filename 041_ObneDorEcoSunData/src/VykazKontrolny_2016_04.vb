' Defines one concrete VAT control statement. The constructor fixes its Kod and Verzia, and
' VytvorVykazKontrolny fills the header, builds rows A.1 to D.2 plus X.X, and commits. Each row
' gets its details through the VytvorDetailRiadkuKV overload whose positional flags after the rate
' are Dobropis, Koeficient, Samozdanenie, Obcan, ZjednodusenyDoklad and ERP. The base helpers look
' rows and details up before creating them, so running this again against the same database
' updates the stored definition in place.
Imports ObneDor.Fw.Data

Public Class VykazKontrolny_2016_04
    Inherits VykazKontrolny


    ''' <summary>
    ''' MyBase.New only opens the unit of work and the supply collection and does not touch Vykaz,
    ''' so setting Kod and Verzia afterwards is still early enough for the lazy lookup.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        ' This Kod is the lookup key for the stored statement. Changing it makes the next run
        ' create a separate statement instead of updating this one.
        Kod = "2016/04 v2"
        Verzia = 2
    End Sub

    ''' <summary>
    ''' The steps run in order: header, rows, sums, then commit. Because the commit comes last, an
    ''' exception in an earlier step leaves nothing from this run stored.
    ''' </summary>
    Public Overrides Sub VytvorVykazKontrolny()
        ' The base implementation is empty, so this call adds nothing.
        MyBase.VytvorVykazKontrolny()

        ' This is the first read of Vykaz, which finds or creates the statement using the Kod and
        ' Verzia set in the constructor.
        Vykaz.Popis = "Kontrolný výkaz DPH platný od 1.4.2016 v2"
        Vykaz.PlatnostOd = New Date(2016, 4, 1)
        Vykaz.PlatnostDo = New Date(2023, 5, 31)
        Vykaz.TypVykazu = eTypKontrolnyVykaz.KontrolnyVyk2016
        ' Rows are built in the unit of work opened by the constructor and are only stored by
        ' ZapisData below.
        VytvorRiadky()

        ' VytvorSucty is empty, so no sum rows are defined.
        VytvorSucty()

        ' A single commit stores the header, all rows and all details together.
        ZapisData()
    End Sub

    Protected Sub VytvorSucty()

    End Sub
    ''' <summary>
    ''' Each row's details are looked up only among that row's own details. The same supply code and
    ''' rate can therefore appear under several rows as separate detail objects; for example, VT03
    ''' Znížená sits under A.1, C.1, D.1 and D.2 with different flags.
    ''' </summary>
    Protected Overrides Sub VytvorRiadky()

        Dim newRiadok As tKontrolnyDefiniciaVykazRiadok
        ' A.1 takes only the reduced and standard rates of VT03 and VT04 with every flag False.
        ' The VT03 and VT04 details with flags set live under C.1, D.1 and D.2.
        newRiadok = VytvorRiadokKV("A.1", "Vyhotovené faktúry, pri ktorých je osobou povinnou platiť daň (okrem zjednodušených a oslobodených)", eUplatnitPodlaZnamienka.Vždy, False)
        ' Read positionally: Funkcia Plus, TypDph Znížená, then Dobropis, Koeficient,
        ' Samozdanenie, Obcan, ZjednodusenyDoklad and ERP all False. Koeficient and Samozdanenie
        ' are False in every call in this file, so the base overload's two uncompared flags never
        ' collide here.
        VytvorDetailRiadkuKV(newRiadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(newRiadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(newRiadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(newRiadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)

        ' A.2 uses only the zero rate (Nulová), for VT03, VT04 and N03, with no flags set.
        newRiadok = VytvorRiadokKV("A.2", "Vyhotovené faktúry, pri ktorých platí daň príjemca plnenia podľa §69 ods.12 písm.f až i", eUplatnitPodlaZnamienka.Vždy, False)
        VytvorDetailRiadkuKV(newRiadok, "VT03", eFunkcia.Plus, eDphTyp.Nulová, False, False, False, False, False, False) '- zdanitelna NU
        VytvorDetailRiadkuKV(newRiadok, "VT04", eFunkcia.Plus, eDphTyp.Nulová, False, False, False, False, False, False) '- zdanitelna NU
        VytvorDetailRiadkuKV(newRiadok, "N03", eFunkcia.Plus, eDphTyp.Nulová, False, False, False, False, False, False) '- NU

        ' B.1 collects sixteen details: eight supply codes (PEU01, PEU02, PEU04, PEU06, PSL01,
        ' PSL02, PTK01, PTK02), each at both the reduced and the standard rate, with all flags
        ' False.
        newRiadok = VytvorRiadokKV("B.1", "Prijaté faktúry, pri ktorých platí daň príjemca plnenia podľa §69 ods.2,3,6,7-12 (okrem oslobodených)", eUplatnitPodlaZnamienka.Vždy, False)
        VytvorDetailRiadkuKV(newRiadok, "PEU01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False) '- zdanitelne OP
        VytvorDetailRiadkuKV(newRiadok, "PEU01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False) '- zdanitelne OP
        VytvorDetailRiadkuKV(newRiadok, "PEU02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False) '- ine plnenia
        VytvorDetailRiadkuKV(newRiadok, "PEU02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False) '- ine plnenia
        VytvorDetailRiadkuKV(newRiadok, "PEU04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False) '- doplnujuce
        VytvorDetailRiadkuKV(newRiadok, "PEU04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False) '- doplnujuce
        VytvorDetailRiadkuKV(newRiadok, "PEU06", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False) '- MO
        VytvorDetailRiadkuKV(newRiadok, "PEU06", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False) '- MO

        VytvorDetailRiadkuKV(newRiadok, "PSL01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False) '- zdanitelne OP
        VytvorDetailRiadkuKV(newRiadok, "PSL01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False) '- zdanitelne OP
        VytvorDetailRiadkuKV(newRiadok, "PSL02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False) '- ine plnenia
        VytvorDetailRiadkuKV(newRiadok, "PSL02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False) '- ine plnenia

        VytvorDetailRiadkuKV(newRiadok, "PTK01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False) '- zdanitelne OP
        VytvorDetailRiadkuKV(newRiadok, "PTK01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False) '- zdanitelne OP
        VytvorDetailRiadkuKV(newRiadok, "PTK02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False) '- ine plnenia
        VytvorDetailRiadkuKV(newRiadok, "PTK02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False) '- ine plnenia

        ' B.2 is the plain case: PT01 and PT02 at both rates with no flags, four details in all.
        newRiadok = VytvorRiadokKV("B.2", "Prijaté faktúry, z ktorých príjemca uplatňuje odpočítanie dane a vyhotoviteľ je platiteľ dane podľa §69 ods.1", eUplatnitPodlaZnamienka.Vždy, False)
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False) '- zdanitelne OP
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False) '- zdanitelne OP
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False) '- ine plnenia
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False) '- ine plnenia

        ' B31 lists sixteen details: PT01 and PT02 at both rates, crossed with Dobropis and Obcan,
        ' all with ZjednodusenyDoklad set. The next call reads as PT01, Plus, Znížená, Dobropis
        ' False, Koeficient False, Samozdanenie False, Obcan False, ZjednodusenyDoklad True, ERP
        ' False.
        newRiadok = VytvorRiadokKV("B31", "Prijaté faktúry zjednodušené podľa §74 ods.3 písm.a-c, z ktorých príjemca uplatňuje odpočítanie dane (do 3000 EUR)", eUplatnitPodlaZnamienka.Vždy, False)
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True, False) '- do riadku 31
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True, False) '- do riadku 31
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True, False) '- do riadku 31
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True, False) '- do riadku 31
        ' From here Dobropis is True. These keys differ from the four above only in that flag, so
        ' they are separate details.
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, True, False) '- do riadku 31
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, True, False) '- do riadku 31
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, True, False) '- do riadku 31
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, True, False) '- do riadku 31

        ' Obcan, the fourth flag, is switched on while ZjednodusenyDoklad stays True.
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)
        ' Dobropis and Obcan are both True here, the fourth combination of the two flags.
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)

        ' B32 repeats B31's sixteen keys exactly. Because the lookup is scoped to the row, B32
        ' gets its own detail objects even though the keys are identical.
        newRiadok = VytvorRiadokKV("B32", "Prijaté faktúry zjednodušené podľa §74 ods.3 písm.a-c, z ktorých príjemca uplatňuje odpočítanie dane (3000 EUR a viac)", eUplatnitPodlaZnamienka.Vždy, False)
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, True, False)

        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)

        ' C.1 holds issued corrections, and every detail here has Dobropis True: VT03 and VT04 at
        ' both rates, N03 at the zero rate, and VT07 at both rates.
        newRiadok = VytvorRiadokKV("C.1", "Vyhotovené opravné faktúry", eUplatnitPodlaZnamienka.Vždy, False)
        VytvorDetailRiadkuKV(newRiadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(newRiadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(newRiadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(newRiadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        '- zdanitelne NU
        VytvorDetailRiadkuKV(newRiadok, "N03", eFunkcia.Plus, eDphTyp.Nulová, True, False, False, False, False, False)
        '- menoviteľ pomeru
        VytvorDetailRiadkuKV(newRiadok, "VT07", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(newRiadok, "VT07", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)

        ' C.2 holds received corrections with Dobropis True: PT01, PT02 and PT04 at both rates,
        ' followed by the PEU, PSL and PTK codes listed below.
        newRiadok = VytvorRiadokKV("C.2", "Prijaté opravné faktúry", eUplatnitPodlaZnamienka.Vždy, False)
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(newRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(newRiadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        ' PT04 appears only in this row of the definition.
        VytvorDetailRiadkuKV(newRiadok, "PT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(newRiadok, "PT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        '- PEU01 zdanitelne OP
        VytvorDetailRiadkuKV(newRiadok, "PEU01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(newRiadok, "PEU01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        '- PEU02 ine plnenia
        VytvorDetailRiadkuKV(newRiadok, "PEU02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(newRiadok, "PEU02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        '- PEU04 doplnujuce
        VytvorDetailRiadkuKV(newRiadok, "PEU04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(newRiadok, "PEU04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        '- PSL01 zdanitelne OP
        VytvorDetailRiadkuKV(newRiadok, "PSL01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(newRiadok, "PSL01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        '- PSL02 ine plnenia
        VytvorDetailRiadkuKV(newRiadok, "PSL02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(newRiadok, "PSL02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        '- PTK01 zdanitelne OP
        VytvorDetailRiadkuKV(newRiadok, "PTK01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(newRiadok, "PTK01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        '- PTK02 ine plnenia
        VytvorDetailRiadkuKV(newRiadok, "PTK02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(newRiadok, "PTK02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)

        ' D.1 is the only row with ERP True (the last argument). It covers VT03 and VT04 at both
        ' rates, first without Dobropis and then with it.
        newRiadok = VytvorRiadokKV("D.1", "Údaje o obratoch evidovaných všetkými elektronickými registračnými pokladnicami", eUplatnitPodlaZnamienka.Vždy, False)
        VytvorDetailRiadkuKV(newRiadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, True)
        VytvorDetailRiadkuKV(newRiadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, True)
        VytvorDetailRiadkuKV(newRiadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, True)
        VytvorDetailRiadkuKV(newRiadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, True)

        ' These are the same four keys with Dobropis True; the ERP flag stays on.
        VytvorDetailRiadkuKV(newRiadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, True)
        VytvorDetailRiadkuKV(newRiadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, True)
        VytvorDetailRiadkuKV(newRiadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, True)
        VytvorDetailRiadkuKV(newRiadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, True)

        ' D.2 has Obcan True in every detail and crosses it with Dobropis and ZjednodusenyDoklad,
        ' giving four groups of VT03 and VT04 at both rates.
        newRiadok = VytvorRiadokKV("D.2", "Údaje o dodaní tovarov a služieb, ktoré sa neevidujú elektronickou registračnou pokladnicou", eUplatnitPodlaZnamienka.Vždy, False)
        VytvorDetailRiadkuKV(newRiadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, False, False)
        VytvorDetailRiadkuKV(newRiadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, False, False)
        VytvorDetailRiadkuKV(newRiadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, False, False)
        VytvorDetailRiadkuKV(newRiadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, False, False)

        ' Second group: Dobropis True and ZjednodusenyDoklad False.
        VytvorDetailRiadkuKV(newRiadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, False, False)
        VytvorDetailRiadkuKV(newRiadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, False, False)
        VytvorDetailRiadkuKV(newRiadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, False, False)
        VytvorDetailRiadkuKV(newRiadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, False, False)

        ' Third group: ZjednodusenyDoklad True and Dobropis False.
        VytvorDetailRiadkuKV(newRiadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)

        ' Fourth group: Dobropis and ZjednodusenyDoklad both True.
        VytvorDetailRiadkuKV(newRiadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(newRiadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)


        ' X.X is created with no details at all, so this definition maps no supply code, rate or
        ' flag combination to it.
        newRiadok = VytvorRiadokKV("X.X", "Doklady nevstupujúce do Kontrolného výkazu", eUplatnitPodlaZnamienka.Vždy, False)

    End Sub

End Class
