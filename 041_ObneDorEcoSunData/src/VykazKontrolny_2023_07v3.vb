''' <summary>
''' Statement definition selected by Kod, Verzia and TypVykazu. These three values must stay
''' consistent with each other and with the description text.
''' </summary>
Public Class VykazKontrolny_2023_07v3
    Inherits VykazKontrolny


    ''' <summary>
    ''' The base constructor runs first, so Kod and Verzia set here override any value the base
    ''' assigns to them.
    ''' </summary>
    Public Sub New(lAplikaciaData As Fw.Data.AplikaciaData)

        MyBase.New(lAplikaciaData)
        ' The code text and version number are passed exactly as written, and the version is set
        ' to 3 to match the type value used in VytvorVykazKontrolny.
        Kod = "2023/07v3"
        Verzia = 3

    End Sub
    Public Overrides Sub VytvorVykazKontrolny()

        ' The header values are set after the base call, so they take precedence over anything the
        ' base assigns to Popis, PlatnostOd or TypVykazu.
        MyBase.VytvorVykazKontrolny()
        Vykaz.Popis = "Kontrolný výkaz DPH platný od 1.7.2023v3"
        ' The start date here and the date stated in Popis describe the same start of validity and
        ' must change together.
        Vykaz.PlatnostOd = New Date(2023, 7, 1)
        Vykaz.TypVykazu = eTypKontrolnyVykaz.KontrolnyVyk2023v3

        ' Rows are built first and totals second, and ZapisData is called last, after every row
        ' and total has been added.
        VytvorRiadky()
        VytvorSucty()
        ZapisData()

    End Sub

    ''' <summary>
    ''' The body is empty, so VytvorVykazKontrolny adds no totals for this statement.
    ''' </summary>
    Protected Sub VytvorSucty()

    End Sub

    ''' <summary>
    ''' Every row is created with eUplatnitPodlaZnamienka.Vždy, and every detail line uses
    ''' eFunkcia.Plus. The rows differ only in document code, VAT rate and the optional flags.
    ''' </summary>
    Protected Overrides Sub VytvorRiadky()

        ' Each VytvorDetailRiadkuKV call attaches its detail to the row most recently assigned to
        ' riadok. Moving a detail line across a VytvorRiadokKV call moves it into a different row.
        Dim riadok As tKontrolnyDefiniciaVykazRiadok

        '****
        '* A. Vyhotovené faktúry pri platení dane odberateľom
        '*****/
        ' A. 1.
        riadok = VytvorRiadokKV("A.1", "Vyhotovené faktúry, pri ktorých je osobou povinnou platiť daň (okrem zjednodušených a oslobodených)", eUplatnitPodlaZnamienka.Vždy)
        ' A.1 lists only the reduced and basic rates, while A.2 lists only the zero rate. The same
        ' document codes VT03 and VT04 are split between the two rows by rate alone.
        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená) ' Vykazujeme faktury na investicny majetok so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Základná) ' Vykazujeme faktury na investicny majetok so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená) ' Vykazujeme faktury na zasoby so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Základná)   ' Vykazujeme faktury na zasoby so základnou sadzbou

        ' A. 2.
        riadok = VytvorRiadokKV("A.2", "Vyhotovené faktúry, pri ktorých platí daň príjemca plnenia podľa §69 ods.12 písm.f až i", eUplatnitPodlaZnamienka.Vždy)
        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Nulová) ' Vykazujeme faktury na investicny majetok s nulovou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Nulová)  ' Vykazujeme faktury na zasoby s nulovou sadzbou
        VytvorDetailRiadkuKV(riadok, "N03", eFunkcia.Plus, eDphTyp.Nulová)   ' Vykazujeme faktury s nulovou sadzbou

        '******
        '* B Prijate faktúry od iných platiteľov dane
        '****/
        ' prijate faktury
        ' B. 1
        riadok = VytvorRiadokKV("B.1", "Prijaté faktúry, pri ktorých platí daň príjemca plnenia podľa §69 ods.2,3,6,7-12 (okrem oslobodených)", eUplatnitPodlaZnamienka.Vždy)
        ' B.1 pairs each received-document code with both the reduced and the basic rate. None of
        ' these lines passes any optional flag.
        VytvorDetailRiadkuKV(riadok, "PEU01", eFunkcia.Plus, eDphTyp.Znížená) '  z nadobudnutia tovaru so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PEU01", eFunkcia.Plus, eDphTyp.Základná) ' z nadobudnutia tovaru so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "PEU02", eFunkcia.Plus, eDphTyp.Znížená) ' z nadobudnutia tovaru so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PEU02", eFunkcia.Plus, eDphTyp.Základná) ' z nadobudnutia tovaru so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "PEU04", eFunkcia.Plus, eDphTyp.Znížená) ' z nadobudnutia tovaru so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PEU04", eFunkcia.Plus, eDphTyp.Základná) ' z nadobudnutia tovaru so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "PEU06", eFunkcia.Plus, eDphTyp.Znížená) ' so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PEU06", eFunkcia.Plus, eDphTyp.Základná) ' so základnou sadzbou

        VytvorDetailRiadkuKV(riadok, "PSL01", eFunkcia.Plus, eDphTyp.Znížená) ' z prijatych sluzieb so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PSL01", eFunkcia.Plus, eDphTyp.Základná) ' z prijatych sluzieb so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "PSL02", eFunkcia.Plus, eDphTyp.Znížená) ' z prijatych sluzieb so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PSL02", eFunkcia.Plus, eDphTyp.Základná) ' z prijatych sluzieb so základnou sadzbou

        VytvorDetailRiadkuKV(riadok, "PTK01", eFunkcia.Plus, eDphTyp.Znížená) ' z tovarov a sluzieb na zasobu
        VytvorDetailRiadkuKV(riadok, "PTK01", eFunkcia.Plus, eDphTyp.Základná) ' z tovarov a sluzieb na zasobu
        VytvorDetailRiadkuKV(riadok, "PTK02", eFunkcia.Plus, eDphTyp.Znížená) ' z tovarov a sluzieb na investicny majetok
        VytvorDetailRiadkuKV(riadok, "PTK02", eFunkcia.Plus, eDphTyp.Základná) ' z tovarov a sluzieb na investicny majetok

        ' B. 2.
        riadok = VytvorRiadokKV("B.2", "Prijaté faktúry, z ktorých príjemca uplatňuje odpočítanie dane a vyhotoviteľ je platiteľ dane podľa §69 ods.1", eUplatnitPodlaZnamienka.Vždy)
        ' B.2 uses PT01 and PT02 with no optional flags. The same codes reappear in B31, B32 and
        ' C.2, distinguished only by the flags passed there.
        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená)  ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Základná) ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená)   ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT02", eFunkcia.Plus, eDphTyp.Základná)   ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so základnou sadzbou

        ' B31 and B32 attach identical detail lists, line for line; only the row code and
        ' description differ. A change to one list usually has to be mirrored in the other.
        riadok = VytvorRiadokKV("B31", "Prijaté faktúry zjednodušené podľa §74 ods.3 písm.a-c, z ktorých príjemca uplatňuje odpočítanie dane (do 3000 EUR)", eUplatnitPodlaZnamienka.Vždy)         ' B. 3.
        ' In B31 and B32, PT01 appears with all four combinations of the fifth and eighth
        ' arguments, while PT02 appears only without the fifth-argument flag. Every line here
        ' passes True in the ninth argument.
        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, Nothing, Nothing, Nothing, Nothing, True) ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, Nothing, Nothing, Nothing, Nothing, True)  ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, Nothing, Nothing, Nothing, Nothing, True)   ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, Nothing, Nothing, Nothing, Nothing, True)  ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so základnou sadzbou

        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, Nothing, Nothing, Nothing, True)  ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, Nothing, Nothing, Nothing, True)  ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so základnou sadzbou

        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, Nothing, Nothing, Nothing, True, True)   ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, Nothing, Nothing, Nothing, True, True)  ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, Nothing, Nothing, Nothing, True, True)   ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, Nothing, Nothing, Nothing, True, True)  ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so základnou sadzbou

        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, Nothing, Nothing, True, True) ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, Nothing, Nothing, True, True)  ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so základnou sadzbou

        riadok = VytvorRiadokKV("B32", "Prijaté faktúry zjednodušené podľa §74 ods.3 písm.a-c, z ktorých príjemca uplatňuje odpočítanie dane (3000 EUR a viac)", eUplatnitPodlaZnamienka.Vždy)         ' B. 3.
        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, Nothing, Nothing, Nothing, Nothing, True) ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, Nothing, Nothing, Nothing, Nothing, True)  ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, Nothing, Nothing, Nothing, Nothing, True)   ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, Nothing, Nothing, Nothing, Nothing, True)  ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so základnou sadzbou

        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, Nothing, Nothing, Nothing, True)  ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, Nothing, Nothing, Nothing, True)  ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so základnou sadzbou

        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, Nothing, Nothing, Nothing, True, True)   ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, Nothing, Nothing, Nothing, True, True)  ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, Nothing, Nothing, Nothing, True, True)   ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, Nothing, Nothing, Nothing, True, True)  ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so základnou sadzbou

        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True, Nothing, Nothing, True, True) ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, True, Nothing, Nothing, True, True)  ' Vykazujeme doklady, z ktorych uplatnujeme odpocitanie dane so základnou sadzbou

        '**********
        '*  C. Opravne doklady
        '***/

        ' vydane opravne doklady
        riadok = VytvorRiadokKV("C.1", "Vyhotovené opravné faktúry", eUplatnitPodlaZnamienka.Vždy)
        ' Every C.1 and C.2 line passes True as the fifth argument. This is the first of the
        ' optional positional arguments after the VAT rate, so its position must be kept if
        ' parameters are added or reordered.
        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True) ' korekcia zakladu dane na investicny majetok so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, True) ' korekcia zakladu dane na investicny majetok so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True) ' korekcia zakladu dane na zasobu so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, True) ' korekcia zakladu dane na zasobu so základnou sadzbou
        ' N03 with the zero rate and VT07 are listed in C.1. Neither N03 for the corrections nor
        ' VT07 at all is attached to A.1, so these codes are picked up only by this row.
        VytvorDetailRiadkuKV(riadok, "N03", eFunkcia.Plus, eDphTyp.Nulová, True) ' korekcia zakladu dane s nulovou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT07", eFunkcia.Plus, eDphTyp.Znížená, True) ' korekcia zakladu dane so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT07", eFunkcia.Plus, eDphTyp.Základná, True) ' korekcia zakladu dane so základnou sadzbou

        ' prijate opravne doklady
        riadok = VytvorRiadokKV("C.2", "Prijaté opravné faktúry", eUplatnitPodlaZnamienka.Vždy)
        ' C.2 covers PT01, PT02 and PT04, the PEU codes, PSL02 and the PTK codes. PSL01 is not
        ' included here, although B.1 lists it.
        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(riadok, "PT01", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(riadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(riadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(riadok, "PT04", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(riadok, "PT04", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(riadok, "PEU01", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(riadok, "PEU01", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(riadok, "PEU02", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(riadok, "PEU02", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(riadok, "PEU04", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(riadok, "PEU04", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(riadok, "PEU06", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(riadok, "PEU06", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(riadok, "PSL02", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(riadok, "PSL02", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(riadok, "PTK01", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(riadok, "PTK01", eFunkcia.Plus, eDphTyp.Základná, True)
        VytvorDetailRiadkuKV(riadok, "PTK02", eFunkcia.Plus, eDphTyp.Znížená, True)
        VytvorDetailRiadkuKV(riadok, "PTK02", eFunkcia.Plus, eDphTyp.Základná, True)
        ' alebo vykazujeme celu opravu PT
        VytvorDetailRiadkuKV(riadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, Nothing, Nothing, True, True)
        VytvorDetailRiadkuKV(riadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, Nothing, Nothing, True, True)

        VytvorDetailRiadkuKV(riadok, "PT02", eFunkcia.Plus, eDphTyp.Znížená, True, Nothing, Nothing, Nothing, True)
        VytvorDetailRiadkuKV(riadok, "PT02", eFunkcia.Plus, eDphTyp.Základná, True, Nothing, Nothing, Nothing, True)

        '***********
        '*  D.1 Obrat evidovany cez ERP
        '***/
        riadok = VytvorRiadokKV("D.1", "Údaje o obratoch evidovaných všetkými elektronickými registračnými pokladnicami", eUplatnitPodlaZnamienka.Vždy)
        ' Every D.1 line passes True in the tenth argument. No other row sets it, so this flag is
        ' the only thing separating these lines from the matching D.2 lines.
        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, Nothing, Nothing, Nothing, Nothing, Nothing, True) ' na investicny majetok so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, Nothing, Nothing, Nothing, Nothing, Nothing, True) ' na investicny majetok so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, Nothing, Nothing, Nothing, Nothing, Nothing, True)  ' na zasoby so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, Nothing, Nothing, Nothing, Nothing, Nothing, True)  ' na zasoby so základnou sadzbou

        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, Nothing, Nothing, Nothing, Nothing, True) ' na investicny majetok so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, Nothing, Nothing, Nothing, Nothing, True) ' na investicny majetok so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, Nothing, Nothing, Nothing, Nothing, True)  ' na zasoby so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, Nothing, Nothing, Nothing, Nothing, True)  ' na zasoby so základnou sadzbou

        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, Nothing, Nothing, Nothing, True, Nothing, True)  ' na investicny majetok so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, Nothing, Nothing, Nothing, True, Nothing, True)  ' na investicny majetok so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, Nothing, Nothing, Nothing, True, Nothing, True)  ' na zasoby so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, Nothing, Nothing, Nothing, True, Nothing, True)  ' na zasoby so základnou sadzbou

        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, Nothing, Nothing, True, Nothing, True)  ' na investicny majetok so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, Nothing, Nothing, True, Nothing, True)  ' na investicny majetok so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, Nothing, Nothing, True, Nothing, True)  ' na zasoby so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, Nothing, Nothing, True, Nothing, True)  ' na zasoby so základnou sadzbou

        '***********
        '*  D.2 Obrat plnenia mimo ERP
        '***/
        riadok = VytvorRiadokKV("D.2", "Údaje o dodaní tovarov a služieb, ktoré sa neevidujú elektronickou registračnou pokladnicou", eUplatnitPodlaZnamienka.Vždy)
        ' Every D.2 line passes True in the eighth argument and nothing in the tenth. The fifth
        ' and ninth arguments vary across four blocks, so each VT03/VT04 and rate pair is listed
        ' once per combination.
        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, Nothing, Nothing, Nothing, True) ' na investicny majetok so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, Nothing, Nothing, Nothing, True) ' na investicny majetok so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, Nothing, Nothing, Nothing, True)  ' na zasoby so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, Nothing, Nothing, Nothing, True)  ' na zasoby so základnou sadzbou

        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, Nothing, Nothing, True) ' na investicny majetok so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, Nothing, Nothing, True) ' na investicny majetok so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, Nothing, Nothing, True)  ' na zasoby so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, Nothing, Nothing, True)  ' na zasoby so základnou sadzbou

        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, Nothing, Nothing, Nothing, True, True) ' na investicny majetok so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, Nothing, Nothing, Nothing, True, True) ' na investicny majetok so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, Nothing, Nothing, Nothing, True, True)  ' na zasoby so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, Nothing, Nothing, Nothing, True, True)  ' na zasoby so základnou sadzbou

        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Znížená, True, Nothing, Nothing, True, True) ' na investicny majetok so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT03", eFunkcia.Plus, eDphTyp.Základná, True, Nothing, Nothing, True, True) ' na investicny majetok so základnou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Znížená, True, Nothing, Nothing, True, True)  ' na zasoby so znizenou sadzbou
        VytvorDetailRiadkuKV(riadok, "VT04", eFunkcia.Plus, eDphTyp.Základná, True, Nothing, Nothing, True, True)  ' na zasoby so základnou sadzbou

        '************
        '* X Doklady nevstupujuce do kontrolneho výkazu
        '*/
        riadok = VytvorRiadokKV("X.X", "Doklady nevstupujúce do Kontrolného výkazu", eUplatnitPodlaZnamienka.Vždy)
    End Sub


End Class
