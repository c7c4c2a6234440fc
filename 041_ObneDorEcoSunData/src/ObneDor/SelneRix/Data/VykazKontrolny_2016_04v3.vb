' Builds the VAT control statement variant labelled "2016/04 v3" on top of the shared
' VykazKontrolny base. The constructor sets the identity values. VytvorVykazKontrolny first runs
' the base setup, then fills the header of Vykaz, builds the row table, runs VytvorSucty and
' finally calls ZapisData. Each row returned by VytvorRiadokKV is kept in a local variable and
' passed to the VytvorDetailRiadkuKV calls that follow it. A detail therefore belongs to whichever
' row variable it names, not to the row created nearest above it. All details use eFunkcia.Plus,
' so they differ only by document code, VAT rate and six positional boolean flags.
Option Strict Off

Imports ObneDor.EcoSun.Data
Namespace Global.ObneDor.EcoSun.Data
''' <summary>
''' Adds no fields and overrides no base logic except the statement build and the row table.
''' Everything else comes from VykazKontrolny.
''' </summary>
Public Class VykazKontrolny_2016_04v3 : Inherits VykazKontrolny


    ''' <summary>
    ''' The base constructor runs first with the application data, and only then are Kod and Verzia
    ''' assigned, so these two values replace anything the base constructor put there.
    ''' </summary>
    Sub New(ByVal lAplikaciaData As Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
        ' The Kod text, Verzia 3 and the KontrolnyVyk2016v3 type set in VytvorVykazKontrolny all
        ' name the same variant, so changing one without the others leaves the statement
        ' inconsistent.
        Me.Kod = "2016/04 v3"
        Me.Verzia = 3
    End Sub


    ''' <summary>
    ''' The order is required. Vykaz is touched only after the base call, rows are built before
    ''' sums, and ZapisData runs last so it sees every row and detail created in this call.
    ''' </summary>
    Public Overrides Sub VytvorVykazKontrolny()
        MyBase.VytvorVykazKontrolny()

        ' The description, the validity date and the type below are written after the base call,
        ' so they replace whatever header values the base build set.
        Vykaz.Popis = "Kontrolný výkaz DPH platný od 1.4.2016 v3"
        ' The validity start of 1 April 2016 matches the "2016/04" part of Kod.
        Vykaz.PlatnostOd = New Date(2016, 4, 1)
        Vykaz.TypVykazu = eTypKontrolnyVykaz.KontrolnyVyk2016v3

        ' Every row and detail definition is created inside VytvorRiadky, so VytvorSucty and
        ' ZapisData depend on it having finished.
        VytvorRiadky()
        VytvorSucty()
        ZapisData()
    End Sub

    Protected Sub VytvorSucty()
    End Sub


    Protected Overrides Sub VytvorRiadky()
        ' Every row in this method is created with eUplatnitPodlaZnamienka.Vždy and False. Detail
        ' arguments are the row, the document code, the function, the VAT rate and six flags. A.1
        ' gets four details, two codes times the reduced and base rate, with every flag False. C.1
        ' and the D rows reuse VT03 and VT04, and only their flags set them apart from these.
        Dim lRiadokA1 As tKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("A.1", "Vyhotovené faktúry, pri ktorých je osobou povinnou platiť daň (okrem zjednodušených a oslobodených)", eUplatnitPodlaZnamienka.Vždy, False)
        VytvorDetailRiadkuKV(lRiadokA1, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokA1, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokA1, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokA1, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)

        Dim lRiadokA2 As tKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("A.2", "Vyhotovené faktúry, pri ktorých platí daň príjemca plnenia podľa §69 ods.12 písm.f až i", eUplatnitPodlaZnamienka.Vždy, False)
        ' A.2 reuses VT03 and VT04 from A.1 and adds N03, all with the zero rate. The rate is the
        ' only argument that separates the VT03 and VT04 details here from those of A.1.
        VytvorDetailRiadkuKV(lRiadokA2, "VT03", eFunkcia.Plus, eDphTyp.Nulová, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokA2, "VT04", eFunkcia.Plus, eDphTyp.Nulová, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokA2, "N03", eFunkcia.Plus, eDphTyp.Nulová, False, False, False, False, False, False)

        ' B.1 gets sixteen details: eight received-document codes, each paired with the reduced
        ' and the base rate, with all flags False. The sixteen calls follow the same pattern, so
        ' adding a code means adding both rate lines.
        Dim lRiadokB1 As tKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("B.1", "Prijaté faktúry, pri ktorých platí daň príjemca plnenia podľa §69 ods.2,3,6,7-12 (okrem oslobodených)", eUplatnitPodlaZnamienka.Vždy, False)
        VytvorDetailRiadkuKV(lRiadokB1, "PEU01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokB1, "PEU01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokB1, "PEU02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokB1, "PEU02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokB1, "PEU04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokB1, "PEU04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokB1, "PEU06", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokB1, "PEU06", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokB1, "PSL01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokB1, "PSL01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokB1, "PSL02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokB1, "PSL02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokB1, "PTK01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokB1, "PTK01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokB1, "PTK02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokB1, "PTK02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)

        Dim lRiadokB2 As tKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("B.2", "Prijaté faktúry, z ktorých príjemca uplatňuje odpočítanie dane a vyhotoviteľ je platiteľ dane podľa §69 ods.1", eUplatnitPodlaZnamienka.Vždy, False)
        ' B.2 uses PT01 and PT02 with all flags False. B31, B32 and C.2 reuse the same two codes
        ' but set flags, and those flags are the only thing keeping their details apart from
        ' these.
        VytvorDetailRiadkuKV(lRiadokB2, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokB2, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokB2, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokB2, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)

        ' B31 gets sixteen details: PT01 and PT02, times two rates, times the four combinations of
        ' the fifth and eighth flags, with the ninth flag True throughout. For example, the B77Z
        ' group sets only the fifth flag, B78Z only the eighth, and B79Z both.
        Dim lRiadokB31 As tKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("B31", "Prijaté faktúry zjednodušené podľa §74 ods.3 písm.a-c, z ktorých príjemca uplatňuje odpočítanie dane (do 3000 EUR)", eUplatnitPodlaZnamienka.Vždy, False)
        '(B76Z)
        VytvorDetailRiadkuKV(lRiadokB31, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True, False)
        ' Each group repeats the same four code and rate pairs, so the groups differ only in their
        ' flag pattern.
        VytvorDetailRiadkuKV(lRiadokB31, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(lRiadokB31, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(lRiadokB31, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True, False)
        '(B77Z)
        VytvorDetailRiadkuKV(lRiadokB31, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, True, False)
        VytvorDetailRiadkuKV(lRiadokB31, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, True, False)
        VytvorDetailRiadkuKV(lRiadokB31, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, True, False)
        VytvorDetailRiadkuKV(lRiadokB31, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, True, False)
        '(B78Z)
        VytvorDetailRiadkuKV(lRiadokB31, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(lRiadokB31, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(lRiadokB31, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(lRiadokB31, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)
        '(B79Z)
        VytvorDetailRiadkuKV(lRiadokB31, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(lRiadokB31, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(lRiadokB31, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(lRiadokB31, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)

        ' B32 repeats the sixteen details of B31 argument for argument. The lower and higher
        ' amount ranges named in the two descriptions are therefore not expressed by anything in
        ' these calls.
        Dim lRiadokB32 As tKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("B32", "Prijaté faktúry zjednodušené podľa §74 ods.3 písm.a-c, z ktorých príjemca uplatňuje odpočítanie dane (3000 EUR a viac)", eUplatnitPodlaZnamienka.Vždy, False)
        '(B80Z)
        VytvorDetailRiadkuKV(lRiadokB32, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(lRiadokB32, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(lRiadokB32, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(lRiadokB32, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True, False)
        '(B81Z)
        VytvorDetailRiadkuKV(lRiadokB32, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, True, False)
        VytvorDetailRiadkuKV(lRiadokB32, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, True, False)
        VytvorDetailRiadkuKV(lRiadokB32, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, True, False)
        VytvorDetailRiadkuKV(lRiadokB32, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, True, False)
        '(B82Z)
        VytvorDetailRiadkuKV(lRiadokB32, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(lRiadokB32, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(lRiadokB32, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(lRiadokB32, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)
        '(B83Z)
        VytvorDetailRiadkuKV(lRiadokB32, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(lRiadokB32, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(lRiadokB32, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(lRiadokB32, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)

        ' C.1 gets seven details with the fifth flag True and the others False. It covers VT03 and
        ' VT04 at two rates each, N03 at the zero rate, and VT07 at two rates. The fifth flag is
        ' what separates the VT03 and VT04 lines here from A.1.
        Dim lRiadokC1 As tKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("C.1", "Vyhotovené opravné faktúry", eUplatnitPodlaZnamienka.Vždy, False)
        VytvorDetailRiadkuKV(lRiadokC1, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC1, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC1, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC1, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        ' N03 appears only with the zero rate, matching its use in A.2.
        VytvorDetailRiadkuKV(lRiadokC1, "N03", eFunkcia.Plus, eDphTyp.Nulová, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC1, "VT07", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC1, "VT07", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)

        ' C.2 gets twenty details: ten codes, each at the reduced and the base rate, all with only
        ' the fifth flag set. Compared with B.1 it adds PT01, PT02 and PT04 and leaves out PEU06.
        Dim lRiadokC2 As tKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("C.2", "Prijaté opravné faktúry", eUplatnitPodlaZnamienka.Vždy, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PEU01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PEU01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PEU02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PEU02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PEU04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PEU04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PSL01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PSL01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PSL02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PSL02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PTK01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PTK01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PTK02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(lRiadokC2, "PTK02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)

        ' D.1 gets sixteen details with the tenth flag True on every one. VT03 and VT04, at two
        ' rates each, are repeated for all four combinations of the fifth and eighth flags. The
        ' tenth flag is the only argument separating this row from the matching D.2 groups.
        Dim lRiadokD1 As tKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("D.1", "Údaje o obratoch evidovaných všetkými elektronickými registračnými pokladnicami", eUplatnitPodlaZnamienka.Vždy, False)
        VytvorDetailRiadkuKV(lRiadokD1, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, True)
        VytvorDetailRiadkuKV(lRiadokD1, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, True)
        VytvorDetailRiadkuKV(lRiadokD1, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, True)
        VytvorDetailRiadkuKV(lRiadokD1, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, True)

        ' The second group of D.1 sets the fifth flag.
        VytvorDetailRiadkuKV(lRiadokD1, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, True)
        VytvorDetailRiadkuKV(lRiadokD1, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, True)
        VytvorDetailRiadkuKV(lRiadokD1, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, True)
        VytvorDetailRiadkuKV(lRiadokD1, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, True)

        ' The third group of D.1 sets the eighth flag.
        VytvorDetailRiadkuKV(lRiadokD1, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, False, True)
        VytvorDetailRiadkuKV(lRiadokD1, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, False, True)
        VytvorDetailRiadkuKV(lRiadokD1, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, False, True)
        VytvorDetailRiadkuKV(lRiadokD1, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, False, True)

        ' The fourth group of D.1 sets both the fifth and the eighth flag.
        VytvorDetailRiadkuKV(lRiadokD1, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, False, True)
        VytvorDetailRiadkuKV(lRiadokD1, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, False, True)
        VytvorDetailRiadkuKV(lRiadokD1, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, False, True)
        VytvorDetailRiadkuKV(lRiadokD1, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, False, True)

        ' D.2 has the tenth flag False and the eighth flag True on every detail. The ninth flag
        ' splits the B88Z and B89Z halves, and the fifth flag doubles each half, giving sixteen
        ' details in all. For example, VT03 reduced with only the eighth flag set lands here,
        ' while the same line with the tenth flag also set belongs to D.1.
        Dim lRiadokD2 As tKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("D.2", "Údaje o dodaní tovarov a služieb, ktoré sa neevidujú elektronickou registračnou pokladnicou", eUplatnitPodlaZnamienka.Vždy, False)
        'dodanie tovaru, poskytnutie služby, ktorých cena je uhradená v hotovosti alebo šekom (B88Z)
        VytvorDetailRiadkuKV(lRiadokD2, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, False, False)
        VytvorDetailRiadkuKV(lRiadokD2, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, False, False)
        VytvorDetailRiadkuKV(lRiadokD2, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, False, False)
        VytvorDetailRiadkuKV(lRiadokD2, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, False, False)

        ' This group repeats the first B88Z group with the fifth flag also set.
        VytvorDetailRiadkuKV(lRiadokD2, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, False, False)
        VytvorDetailRiadkuKV(lRiadokD2, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, False, False)
        VytvorDetailRiadkuKV(lRiadokD2, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, False, False)
        VytvorDetailRiadkuKV(lRiadokD2, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, False, False)

        'dodanie tovaru, poskytnutie služby, ktorých cena nie je uhradená a ktoré sa neevidujú elektronickou registračnou pokladnicou (B89Z)
        VytvorDetailRiadkuKV(lRiadokD2, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        ' The B89Z lines match the B88Z lines above except that the ninth flag is True.
        VytvorDetailRiadkuKV(lRiadokD2, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(lRiadokD2, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(lRiadokD2, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)

        ' This group repeats the first B89Z group with the fifth flag also set.
        VytvorDetailRiadkuKV(lRiadokD2, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(lRiadokD2, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(lRiadokD2, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(lRiadokD2, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)

        ' X.X is created with no VytvorDetailRiadkuKV calls, so no code, rate or flag combination
        ' is defined for it here.
        Dim lRiadokX As tKontrolnyDefiniciaVykazRiadok = VytvorRiadokKV("X.X", "Doklady nevstupujúce do Kontrolného výkazu", eUplatnitPodlaZnamienka.Vždy, False)
    End Sub


End Class
End Namespace
