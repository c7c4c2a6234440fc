' Builds the "2023/07" layout of the VAT control statement on top of VykazKontrolny. The
' constructor sets the code and version. VytvorVykazKontrolny lets the base run first, then sets
' the description, start of validity and type on Vykaz, then adds rows and calls ZapisData last.
' VytvorRiadky creates each section row with VytvorRiadokKV and keeps it in the shared local xRi,
' then attaches detail entries to it with VytvorDetailRiadkuKV. Each detail pairs a document-type
' code with a rate type and six flags, and every detail uses eFunkcia.Plus. The closing row X.X is
' created without any details.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo.DB.Helpers
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraEditors.Filtering

Public Class VykazKontrolny_2023_07
    Inherits VykazKontrolny

    ''' <summary>
    ''' Kod and Verzia are assigned after MyBase.New returns, so these are the values the instance
    ''' keeps, whatever the base constructor sets.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        Kod = "2023/07"
        Verzia = 3
    End Sub

    ''' <summary>
    ''' The order of steps matters. Header fields are set on Vykaz first, rows are created next, and
    ''' ZapisData is called only after VytvorRiadky and VytvorSucty have run.
    ''' </summary>
    Public Overrides Sub VytvorVykazKontrolny()
        ' Vykaz is used right after this call, so the base call must leave it assigned before
        ' Popis, PlatnostOd and TypVykazu are written.
        MyBase.VytvorVykazKontrolny()
        Vykaz.Popis = "Kontrolný výkaz DPH platný od 1.7.2023"
        ' The start of validity is a fixed value built here. It does not depend on any period the
        ' application is working with.
        Vykaz.PlatnostOd = New DateTime(2023, 7, 1)
        Vykaz.TypVykazu = eTypKontrolnyVykaz.KontrolnyVyk2023

        ' VytvorRiadky is Overridable in the chain, so a subclass overriding it would replace this
        ' whole row list and still get the header values set above.
        VytvorRiadky()
        VytvorSucty()
        ZapisData()
    End Sub

    Protected Sub VytvorSucty()
    End Sub


    ''' <summary>
    ''' Every row follows one pattern: VytvorRiadokKV returns the row, xRi keeps it, and each
    ''' following VytvorDetailRiadkuKV call attaches one detail to it. A detail belongs to whichever
    ''' row was assigned to xRi last, so moving a call across a VytvorRiadokKV line moves it into
    ''' another row. All rows pass eUplatnitPodlaZnamienka.Vždy and False. In every detail the
    ''' second and third flags are False, so only the first, fourth, fifth and sixth flags vary.
    ''' </summary>
    Protected Overrides Sub VytvorRiadky()

        ' Holds the current row. It is reassigned at each section and never cleared, and X.X is
        ' the last row assigned.
        Dim xRi As tKontrolnyDefiniciaVykazRiadok

        'A.1
        xRi = VytvorRiadokKV("A.1", "Vyhotovené faktúry, pri ktorých je osobou povinnou platiť daň (okrem zjednodušených a oslobodených)", eUplatnitPodlaZnamienka.Vždy, False)
        ' A.1 takes VT03 and VT04 at the Znížená and Základná rates with all six flags False. C.1,
        ' D.1 and D.2 use the same codes but always set at least one flag, so their details differ
        ' from these.
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)

        'A.2
        xRi = VytvorRiadokKV("A.2", "Vyhotovené faktúry, pri ktorých platí daň príjemca plnenia podľa §69 ods.12 písm.f až i", eUplatnitPodlaZnamienka.Vždy, False)
        ' A.2 uses only eDphTyp.Nulová. The VT03 and VT04 details therefore split between A.1 and
        ' A.2 by rate type alone.
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Nulová, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Nulová, False, False, False, False, False, False)
        ' N03 appears only with Nulová, here and in C.1, and the C.1 entry differs by having its
        ' first flag True.
        VytvorDetailRiadkuKV(xRi, "N03", eFunkcia.Plus, eDphTyp.Nulová, False, False, False, False, False, False)

        'B.1
        xRi = VytvorRiadokKV("B.1", "Prijaté faktúry, pri ktorých platí daň príjemca plnenia podľa §69 ods.2,3,6,7-12 (okrem oslobodených)", eUplatnitPodlaZnamienka.Vždy, False)
        ' B.1 lists eight codes (PEU01, PEU02, PEU04, PEU06, PSL01, PSL02, PTK01, PTK02), each at
        ' both rates. That gives 8 × 2 = 16 details, all with every flag False.
        VytvorDetailRiadkuKV(xRi, "PEU01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PEU01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PEU02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PEU02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PEU04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PEU04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PEU06", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PEU06", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PSL01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PSL01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PSL02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PSL02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PTK01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PTK01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PTK02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PTK02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)

        'B.2
        xRi = VytvorRiadokKV("B.2", "Prijaté faktúry, z ktorých príjemca uplatňuje odpočítanie dane a vyhotoviteľ je platiteľ dane podľa §69 ods.1", eUplatnitPodlaZnamienka.Vždy, False)
        ' B.2 uses the same two codes and two rates as B31 and B32. With every flag False, these
        ' details differ from theirs, where the fifth flag is always True.
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, False)

        'B31
        xRi = VytvorRiadokKV("B31", "Prijaté faktúry zjednodušené podľa §74 ods.3 písm.a-c, z ktorých príjemca uplatňuje odpočítanie dane (do 3000 EUR)", eUplatnitPodlaZnamienka.Vždy, False)
        ' Across B31 the fifth flag is always True, and the four blocks cover every combination of
        ' the first and fourth flags. This block has both False. Each block gives PT01 and PT02 at
        ' both rates, so the row gets 4 × 2 × 2 = 16 details.
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True, False)

        ' Second block: first flag True, fourth flag False, fifth still True.
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, True, False)
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, True, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, True, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, True, False)

        ' Third block: first flag False, fourth flag True.
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)

        ' Fourth block: first and fourth flags both True, completing the four combinations.
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)


        'B32
        xRi = VytvorRiadokKV("B32", "Prijaté faktúry zjednodušené podľa §74 ods.3 písm.a-c, z ktorých príjemca uplatňuje odpočítanie dane (3000 EUR a viac)", eUplatnitPodlaZnamienka.Vždy, False)
        ' B32 repeats B31's sixteen details argument for argument. The two rows differ only in the
        ' code and description passed to VytvorRiadokKV, so none of these detail arguments tells
        ' them apart.
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, True, False)
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, True, False)
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, True, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, True, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, True, False)

        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)

        'C.1
        xRi = VytvorRiadokKV("C.1", "Vyhotovené opravné faktúry", eUplatnitPodlaZnamienka.Vždy, False)
        ' C.1 takes A.1's codes and rates with the first flag True instead of False. It adds N03
        ' at Nulová and VT07 at both rates, for 2 + 2 + 1 + 2 = 7 details.
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "N03", eFunkcia.Plus, eDphTyp.Nulová, True, False, False, False, False, False)
        ' VT07 appears in no other row of this layout.
        VytvorDetailRiadkuKV(xRi, "VT07", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "VT07", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)

        'C.2
        xRi = VytvorRiadokKV("C.2", "Prijaté opravné faktúry", eUplatnitPodlaZnamienka.Vždy, False)
        ' C.2 sets only the first flag True, over ten codes at both rates, giving 10 × 2 = 20
        ' details. Compared with B.1 and B.2 together, it adds PT04 and leaves out PEU06.
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        ' PT04 is used only in this row within this layout.
        VytvorDetailRiadkuKV(xRi, "PT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PEU01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PEU01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PEU02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PEU02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PEU04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PEU04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PSL01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PSL01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PSL02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PSL02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PTK01", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PTK01", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PTK02", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, False)
        VytvorDetailRiadkuKV(xRi, "PTK02", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, False)

        'D.1
        xRi = VytvorRiadokKV("D.1", "Údaje o obratoch evidovaných všetkými elektronickými registračnými pokladnicami", eUplatnitPodlaZnamienka.Vždy, False)
        ' D.1 is the only row with the sixth flag True. Its four blocks vary the first and fourth
        ' flags for VT03 and VT04 at both rates, 4 × 2 × 2 = 16 details, with the fifth flag
        ' always False.
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, True)
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, True)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, False, False, True)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, False, False, True)

        ' Second block: first flag True and fourth False, with the sixth flag still True.
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, True)
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, True)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, False, False, True)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, False, False, True)

        ' Third block: fourth flag True alongside the sixth. This matches D.2's fourth-flag blocks
        ' except for the sixth flag, which is what separates the two rows.
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, False, True)
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, False, True)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, False, True)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, False, True)

        ' Fourth block: first, fourth and sixth flags all True.
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, False, True)
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, False, True)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, False, True)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, False, True)


        'D.2
        xRi = VytvorRiadokKV("D.2", "Údaje o dodaní tovarov a služieb, ktoré sa neevidujú elektronickou registračnou pokladnicou", eUplatnitPodlaZnamienka.Vždy, False)
        ' D.2 keeps the fourth flag True and the sixth False throughout. Its blocks vary the first
        ' and fifth flags over VT03 and VT04 at both rates, again 16 details.
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, False, False)
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, False, False)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, False, False)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, False, False)

        ' Second block: first flag True, fifth False.
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, False, False)
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, False, False)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, False, False)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, False, False)

        ' These blocks set the fifth flag True, as B31 and B32 do. They use VT03 and VT04 where
        ' those rows use PT01 and PT02, and the fourth flag is True here in every block.
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Znížená, False, False, False, True, True, False)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Základná, False, False, False, True, True, False)

        ' Fourth block: first, fourth and fifth flags all True.
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(xRi, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, False, False, True, True, False)
        ' This is the last detail attached to any row. The X.X row created next gets no
        ' VytvorDetailRiadkuKV calls.
        VytvorDetailRiadkuKV(xRi, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, False, False, True, True, False)


        'X
        xRi = VytvorRiadokKV("X.X", "Doklady nevstupujúce do Kontrolného výkazu", eUplatnitPodlaZnamienka.Vždy, False)


    End Sub

End Class
