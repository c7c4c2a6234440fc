''' <summary>
''' Builds the "2023/07v2" variant of the control statement on top of the shared VykazKontrolny
''' base. The constructor passes the application data to the base and then sets this variant's code
''' and version. VytvorVykazKontrolny lets the base build the statement first and then sets the
''' description, validity date and type on Vykaz. It then builds the rows and the sums and calls
''' ZapisData last to write the result. VytvorRiadky defines each report section by creating a row
''' with VytvorRiadokKV and attaching detail mappings to it, each pairing a source code with a VAT
''' rate and a set of positional flags.
''' </summary>
Public Class VykazKontrolny_2023_07v2
    Inherits VykazKontrolny

    ''' <summary>
    ''' The application data goes straight to the base constructor. Nothing else in this class keeps
    ''' it.
    ''' </summary>
    Public Sub New(lAplikaciaData As Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
        ' These assignments run after MyBase.New, so they replace any values the base constructor
        ' gave Kod and Verzia.
        Kod = "2023/07v2"
        Verzia = 3
    End Sub

    ''' <summary>
    ''' Overrides the base build and adds this variant's header values, rows and sums. ZapisData
    ''' runs only after all of them are in place.
    ''' </summary>
    Public Overrides Sub VytvorVykazKontrolny()
        ' The base build runs before anything here touches Vykaz. The lines below only set
        ' properties on it.
        MyBase.VytvorVykazKontrolny()
        Vykaz.Popis = "Kontrolný výkaz DPH platný od 1.7.2023v2"
        ' Visual Basic date literals are always read month first, whatever the culture settings,
        ' so this literal does not change with locale.
        Vykaz.PlatnostOd = #7/1/2023#
        ' The enum value ties the stored statement to this layout, alongside the Kod set in the
        ' constructor.
        Vykaz.TypVykazu = eTypKontrolnyVykaz.KontrolnyVyk2023v2
        ' Rows are created before sums, so VytvorSucty already sees the complete row set.
        VytvorRiadky()
        VytvorSucty()

        ' Writing comes last, so it includes every row and detail created above.
        ZapisData()
    End Sub


    Protected Sub VytvorSucty()

    End Sub

    ''' <summary>
    ''' Each VytvorRiadokKV call returns a new row, and the single local variable is then reused.
    ''' Every VytvorDetailRiadkuKV call therefore attaches to the row created most recently. Moving
    ''' a detail call past a VytvorRiadokKV line moves it into a different row. Every detail in this
    ''' method uses eFunkcia.Plus, so no mapping here subtracts from a row.
    ''' </summary>
    Protected Overrides Sub VytvorRiadky()
        Dim lKontrolnyDefiniciaVykazRiadok As tKontrolnyDefiniciaVykazRiadok
        ' Four details: VT03 and VT04, each at the reduced and at the basic rate, with no optional
        ' flags passed.
        lKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("A.1", "Vyhotovené faktúry, pri ktorých je osobou povinnou platiť daň (okrem zjednodušených a oslobodených)")
        ' With no optional arguments, this detail takes the declared defaults for every flag
        ' parameter.
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Základná)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Základná)

        ' Only the zero rate is mapped here. It covers VT03, VT04 and N03, so entries at other
        ' rates for these codes go to A.1 instead.
        lKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("A.2", "Vyhotovené faktúry, pri ktorých platí daň príjemca plnenia podľa §69 ods.12 písm.f až i")
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Nulová)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Nulová)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "N03", eFunkcia.Plus, eDphTyp.Nulová)

        ' Sixteen details: eight codes (PEU01, PEU02, PEU04, PEU06, PSL01, PSL02, PTK01, PTK02),
        ' each at the reduced and at the basic rate, with default flags.
        lKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("B.1", "Prijaté faktúry, pri ktorých platí daň príjemca plnenia podľa §69 ods.2,3,6,7-12 (okrem oslobodených)")
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PEU01", eFunkcia.Plus, eDphTyp.Znížená)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PEU01", eFunkcia.Plus, eDphTyp.Základná)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PEU02", eFunkcia.Plus, eDphTyp.Znížená)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PEU02", eFunkcia.Plus, eDphTyp.Základná)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PEU04", eFunkcia.Plus, eDphTyp.Znížená)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PEU04", eFunkcia.Plus, eDphTyp.Základná)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PEU06", eFunkcia.Plus, eDphTyp.Znížená)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PEU06", eFunkcia.Plus, eDphTyp.Základná)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PSL01", eFunkcia.Plus, eDphTyp.Znížená)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PSL01", eFunkcia.Plus, eDphTyp.Základná)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PSL02", eFunkcia.Plus, eDphTyp.Znížená)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PSL02", eFunkcia.Plus, eDphTyp.Základná)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PTK01", eFunkcia.Plus, eDphTyp.Znížená)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PTK01", eFunkcia.Plus, eDphTyp.Základná)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PTK02", eFunkcia.Plus, eDphTyp.Znížená)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PTK02", eFunkcia.Plus, eDphTyp.Základná)

        ' Same shape as A.1 but for PT01 and PT02: two codes times two rates, default flags.
        lKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("B.2", "Prijaté faktúry, z ktorých príjemca uplatňuje odpočítanie dane a vyhotoviteľ je platiteľ dane podľa §69 ods.1")
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT02", eFunkcia.Plus, eDphTyp.Základná)

        ' Every detail in this row passes the fifth flag as True. The labelled groups differ only
        ' in the first and fourth flags: False/False for the line sum, True/False for the base
        ' correction, False/True for both the tax and coefficient corrections, and True/True for
        ' the deduction. The tax and coefficient groups carry identical flags and differ only in
        ' using PT01 versus PT02.
        lKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("B31", "Prijaté faktúry zjednodušené podľa §74 ods.3 písm.a-c, z ktorých príjemca uplatňuje odpočítanie dane (do 3000 EUR)")
        'Suma na riadku
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True)
        'Oprava k základu dane 
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, True)
        'Oprava k dani 
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True)
        'Oprava koeficientu
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True)
        'Odpočet 
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True)

        ' The detail list is identical, entry for entry, to B31. Only the code and name differ, so
        ' the mappings here do not separate the two rows. A change made to one list should be
        ' checked against the other.
        lKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("B32", "Prijaté faktúry zjednodušené podľa §74 ods.3 písm.a-c, z ktorých príjemca uplatňuje odpočítanie dane (3000 EUR a viac)")
        'Suma na riadku
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True)
        'Oprava k základu dane 
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, True)
        'Oprava k dani 
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True)
        'Oprava koeficientu
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True)
        'Odpočet 
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True)

        ' Every detail passes only the first flag as True. The row reuses the A.1 and A.2 pairings
        ' and adds VT07 at both rates.
        lKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("C.1", "Vyhotovené opravné faktúry")
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, True)
        ' N03 is mapped at the zero rate only, matching its pairing in A.2.
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "N03", eFunkcia.Plus, eDphTyp.Nulová, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT07", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT07", eFunkcia.Plus, eDphTyp.Základná, True)

        ' Every detail sets the first flag. The row gathers the B.2 codes, PT04, and all eight B.1
        ' codes, each at the reduced and at the basic rate.
        lKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("C.2", "Prijaté opravné faktúry")
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT04", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT04", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PEU01", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PEU01", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PEU02", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PEU02", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PEU04", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PEU04", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PSL01", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PSL01", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PSL02", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PSL02", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PTK01", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PTK01", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PTK02", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PTK02", eFunkcia.Plus, eDphTyp.Základná, True)
        ' These four PT02 entries also pass the fifth flag True, with the fourth flag True and
        ' then False. They sit alongside the plain corrected PT02 entries above, which pass only
        ' the first flag.
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, , , True, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, , , True, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, , , False, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, , , False, True)

        ' The five empty arguments keep the declared defaults, so only the sixth optional flag is
        ' set here. All sixteen details set it, covering VT03 and VT04 at both rates under each of
        ' the four combinations of the first and fourth flags.
        lKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("D.1", "Údaje o obratoch evidovaných všetkými elektronickými registračnými pokladnicami")
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, , , , , , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, , , , , , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, , , , , , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, , , , , , True)
        ' Second group: same four code and rate pairs as above, now with the first flag also True.
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, , , , , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, , , , , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, , , , , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, , , , , True)
        ' Third group: the fourth flag True, first flag at its default.
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, , , , True, , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, , , , True, , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, , , , True, , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, , , , True, , True)
        ' Fourth group: the first and fourth flags both True. This completes the four
        ' combinations.
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, , , True, , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, , , True, , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, , , True, , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, , , True, , True)

        ' No detail here passes the sixth flag, unlike D.1. Every entry sets the fourth flag. The
        ' first eight leave the fifth flag at its default and the last eight set it True, and
        ' within each half the first flag is off and then on. That gives 2 codes × 2 rates × 4
        ' combinations = 16 details.
        lKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("D.2", "Údaje o dodaní tovarov a služieb, ktoré sa neevidujú elektronickou registračnou pokladnicou")
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, , , , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, , , , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, , , , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, , , , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, , , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, , , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, , , True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, , , True)
        ' From here on, the fifth flag is also True. The rest of the pattern repeats the first
        ' half of the row.
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, , , , True, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, , , , True, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, , , , True, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, , , , True, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, , , True, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, , , True, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, , , True, True)
        VytvorDetailRiadkuKV(lKontrolnyDefiniciaVykazRiadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, , , True, True)

        ' Row "X.X" is created with no detail mappings attached, so no code and rate pairing in
        ' this method feeds it.
        lKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("X.X", "Doklady nevstupujúce do Kontrolného výkazu")
    End Sub

End Class
